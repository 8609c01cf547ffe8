' Defines two strongly typed tables inside the DatLog2 DataSet: a call record table whose rows
' carry about three dozen fields keyed by an auto-incrementing integer, and a three-column dtlotw
' table keyed the same way. Each table builds its columns in InitClass and keeps them in private
' fields, and NewRowFromBuilder makes NewRow produce the table's own row type, so the typed casts
' elsewhere succeed. Row change and delete notifications from the DataTable base class are
' re-raised as typed events, but only when a handler is attached. GetTypedTableSchema supplies the
' XML schema used for serialization and adds the DataSet's schema to the caller's schema set
' unless a byte-identical copy is already there.
Option Strict Off
Option Explicit On

Partial Public Class DatLog2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CallRecordDataTable
        Inherits Global.System.Data.TypedTableBase(Of CallRecordRow)
        
        ''' <summary>
        ''' Primary key column, made unique, non-null and auto-incrementing in InitClass; every
        ''' other column here is a nullable String except qso_date.
        ''' </summary>
        Private columnQso_id As Global.System.Data.DataColumn
        
        Private columnCALLop As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The only Date-typed column; any other date-like value in this table, such as
        ''' qsl_sent_date or DateNumber, is stored as a String and gets no date validation.
        ''' </summary>
        Private columnqso_date As Global.System.Data.DataColumn
        
        Private columntimek As Global.System.Data.DataColumn
        
        Private columnbands As Global.System.Data.DataColumn
        
        Private columnmodes As Global.System.Data.DataColumn
        
        Private columnLfullname As Global.System.Data.DataColumn
        
        Private columnstation_callsign As Global.System.Data.DataColumn
        
        Private columndxcc As Global.System.Data.DataColumn
        
        Private columncqz As Global.System.Data.DataColumn
        
        Private columnituz As Global.System.Data.DataColumn
        
        Private columnrst_sent As Global.System.Data.DataColumn
        
        Private columnrst_rcvd As Global.System.Data.DataColumn
        
        Private columnlotw_qsl_sent As Global.System.Data.DataColumn
        
        Private columnlotw_qsl_rcvd As Global.System.Data.DataColumn
        
        Private columneqsl_qsl_sent As Global.System.Data.DataColumn
        
        Private columneqsl_qsl_rcvd As Global.System.Data.DataColumn
        
        Private columnqsl_sent As Global.System.Data.DataColumn
        
        Private columnqsl_rcvd As Global.System.Data.DataColumn
        
        Private columnqsl_sent_date As Global.System.Data.DataColumn
        
        Private columnqsl_print As Global.System.Data.DataColumn
        
        Private columncountry As Global.System.Data.DataColumn
        
        Private columnqth As Global.System.Data.DataColumn
        
        Private columnLAT As Global.System.Data.DataColumn
        
        Private columnLON As Global.System.Data.DataColumn
        
        Private columnGRIDSQUARE As Global.System.Data.DataColumn
        
        Private columnLqslmgr As Global.System.Data.DataColumn
        
        Private columnPFX As Global.System.Data.DataColumn
        
        Private columnfreq As Global.System.Data.DataColumn
        
        Private columnDateNumber As Global.System.Data.DataColumn
        
        Private columniota As Global.System.Data.DataColumn
        
        Private columnbk_qsl_sent As Global.System.Data.DataColumn
        
        Private columntime_on As Global.System.Data.DataColumn
        
        Private columnstate As Global.System.Data.DataColumn
        
        Private columnoperato As Global.System.Data.DataColumn
        
        Private columnnameop As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The four typed events below are raised by the OnRow overrides after the base DataTable
        ''' events, with the row cast to CallRecordRow.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CallRecordRowChanging As CallRecordRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CallRecordRowChanged As CallRecordRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CallRecordRowDeleting As CallRecordRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event CallRecordRowDeleted As CallRecordRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            ' Columns are added in a fixed order, and each column's ordinal is its position in
            ' this sequence, so reordering these Add calls changes what ItemArray and positional
            ' Rows(i)(n) access return.
            Me.columnQso_id = New Global.System.Data.DataColumn("Qso_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQso_id)
            Me.columnCALLop = New Global.System.Data.DataColumn("CALLop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCALLop)
            Me.columnqso_date = New Global.System.Data.DataColumn("qso_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqso_date)
            Me.columntimek = New Global.System.Data.DataColumn("timek", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntimek)
            Me.columnbands = New Global.System.Data.DataColumn("bands", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbands)
            Me.columnmodes = New Global.System.Data.DataColumn("modes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmodes)
            Me.columnLfullname = New Global.System.Data.DataColumn("Lfullname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLfullname)
            Me.columnstation_callsign = New Global.System.Data.DataColumn("station_callsign", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstation_callsign)
            Me.columndxcc = New Global.System.Data.DataColumn("dxcc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndxcc)
            Me.columncqz = New Global.System.Data.DataColumn("cqz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncqz)
            Me.columnituz = New Global.System.Data.DataColumn("ituz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnituz)
            Me.columnrst_sent = New Global.System.Data.DataColumn("rst_sent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrst_sent)
            Me.columnrst_rcvd = New Global.System.Data.DataColumn("rst_rcvd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrst_rcvd)
            Me.columnlotw_qsl_sent = New Global.System.Data.DataColumn("lotw_qsl_sent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlotw_qsl_sent)
            Me.columnlotw_qsl_rcvd = New Global.System.Data.DataColumn("lotw_qsl_rcvd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlotw_qsl_rcvd)
            Me.columneqsl_qsl_sent = New Global.System.Data.DataColumn("eqsl_qsl_sent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneqsl_qsl_sent)
            Me.columneqsl_qsl_rcvd = New Global.System.Data.DataColumn("eqsl_qsl_rcvd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneqsl_qsl_rcvd)
            Me.columnqsl_sent = New Global.System.Data.DataColumn("qsl_sent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqsl_sent)
            Me.columnqsl_rcvd = New Global.System.Data.DataColumn("qsl_rcvd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqsl_rcvd)
            Me.columnqsl_sent_date = New Global.System.Data.DataColumn("qsl_sent_date", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqsl_sent_date)
            Me.columnqsl_print = New Global.System.Data.DataColumn("qsl_print", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqsl_print)
            Me.columncountry = New Global.System.Data.DataColumn("country", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncountry)
            Me.columnqth = New Global.System.Data.DataColumn("qth", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqth)
            Me.columnLAT = New Global.System.Data.DataColumn("LAT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAT)
            Me.columnLON = New Global.System.Data.DataColumn("LON", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLON)
            Me.columnGRIDSQUARE = New Global.System.Data.DataColumn("GRIDSQUARE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGRIDSQUARE)
            Me.columnLqslmgr = New Global.System.Data.DataColumn("Lqslmgr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLqslmgr)
            Me.columnPFX = New Global.System.Data.DataColumn("PFX", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPFX)
            Me.columnfreq = New Global.System.Data.DataColumn("freq", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfreq)
            Me.columnDateNumber = New Global.System.Data.DataColumn("DateNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateNumber)
            Me.columniota = New Global.System.Data.DataColumn("iota", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniota)
            Me.columnbk_qsl_sent = New Global.System.Data.DataColumn("bk_qsl_sent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbk_qsl_sent)
            Me.columntime_on = New Global.System.Data.DataColumn("time_on", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntime_on)
            Me.columnstate = New Global.System.Data.DataColumn("state", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstate)
            Me.columnoperato = New Global.System.Data.DataColumn("operato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoperato)
            Me.columnnameop = New Global.System.Data.DataColumn("nameop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnameop)
            ' The True argument makes this constraint the table's primary key, which is what lets
            ' Rows.Find locate a row by Qso_id.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnQso_id}, true))
            ' With seed 1 and the default step of 1, rows added to an empty table get Qso_id
            ' values 1, 2, 3 in turn, so callers do not need to supply a key.
            Me.columnQso_id.AutoIncrement = true
            Me.columnQso_id.AutoIncrementSeed = 1
            ' Because nulls are refused and values must be unique, adding or changing a row so
            ' that Qso_id is null or repeats an existing value throws instead of storing it.
            Me.columnQso_id.AllowDBNull = false
            Me.columnQso_id.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewCallRecordRow() As CallRecordRow
            ' The row is created detached; it belongs to this table's schema but is not in Rows
            ' until it is passed to Rows.Add. The cast is valid because NewRow builds rows through
            ' NewRowFromBuilder below.
            Return CType(Me.NewRow,CallRecordRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' DataTable calls this whenever it needs a new row, including during loading and
            ' NewRow, so every row in this table is a CallRecordRow.
            Return New CallRecordRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base class which row class to use when it creates typed arrays of rows.
            Return GetType(CallRecordRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call runs first so untyped RowChanged handlers see the change before the
            ' typed event fires.
            MyBase.OnRowChanged(e)
            ' The backing field of the event is Nothing while no handler is attached, so no event
            ' argument object is built in that case.
            If (Not (Me.CallRecordRowChangedEvent) Is Nothing) Then
                RaiseEvent CallRecordRowChanged(Me, New CallRecordRowChangeEvent(CType(e.Row,CallRecordRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' An exception thrown by a RowChanging handler propagates out of the edit, so handlers
            ' of the typed event can reject a proposed change.
            MyBase.OnRowChanging(e)
            If (Not (Me.CallRecordRowChangingEvent) Is Nothing) Then
                RaiseEvent CallRecordRowChanging(Me, New CallRecordRowChangeEvent(CType(e.Row,CallRecordRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' By the time this runs the row is in the Deleted state, so handlers can read its
            ' Original values but reading its current values throws.
            MyBase.OnRowDeleted(e)
            If (Not (Me.CallRecordRowDeletedEvent) Is Nothing) Then
                RaiseEvent CallRecordRowDeleted(Me, New CallRecordRowChangeEvent(CType(e.Row,CallRecordRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Runs before the delete completes; the row's values are still readable here.
            MyBase.OnRowDeleting(e)
            If (Not (Me.CallRecordRowDeletingEvent) Is Nothing) Then
                RaiseEvent CallRecordRowDeleting(Me, New CallRecordRowChangeEvent(CType(e.Row,CallRecordRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveCallRecordRow(ByVal row As CallRecordRow)
            ' Rows.Remove takes the row out at once rather than marking it Deleted, so a later
            ' data adapter update will not see a delete for it; use the row's Delete method when
            ' the removal must be saved.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' The returned type describes the table as any elements from the XML Schema namespace
            ' followed by one required DiffGram element, both validated laxly, plus two fixed
            ' attributes naming the DataSet's namespace and this table type.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A fresh DatLog2 is created only to read its Namespace and its serializable schema;
            ' it is not otherwise used.
            Dim ds As DatLog2 = New DatLog2()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with MaxOccurs Decimal.MaxValue means the first wildcard may appear any
            ' number of times, including none.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' The DiffGram wildcard must appear at least once, and its MaxOccurs is left at the
            ' default of one.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "CallRecordDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The DataSet schema is added only if the caller's set does not already hold an
            ' identical schema for the same target namespace, so repeated calls do not register
            ' duplicates.
            If xs.Contains(dsSchema.TargetNamespace) Then
                ' Both schemas are written to memory streams and compared byte by byte, since
                ' XmlSchema objects are not compared by content.
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is emptied before each candidate is written, so leftover bytes from a
                        ' longer previous candidate cannot affect the comparison.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Comparing lengths first skips the byte loop for candidates that cannot
                        ' match.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Reads one byte from each stream per pass and stops at the end of s1
                            ' or at the first differing pair; the loop body is empty because the
                            ' condition itself does the reading.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched. For two 500-byte
                            ' schemas that differ at byte index 120, s1.Position stops at 121, the
                            ' test fails, and the next candidate is tried.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on every exit, including the early
                    ' Return of a match.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when no schema exists for the namespace or no candidate matched byte for
            ' byte; the type description is returned in both paths.
            xs.Add(dsSchema)
            Return type
        End Function
        
        Private Sub CallRecordDataTable_ColumnChanging(ByVal sender As Object, ByVal e As Global.System.Data.DataColumnChangeEventArgs)
            If (e.Column.ColumnName = Me.DateNumberColumn.ColumnName) Then
                
            End If
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class dtlotwDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtlotwRow)
        
        ''' <summary>
        ''' Key column, set up in InitClass as a unique, non-null, auto-incrementing primary key.
        ''' </summary>
        Private columnid As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' These column fields are assigned in InitClass for a new table and in InitVars for
        ''' deserialized or cloned tables; the property getters below return them as they stand.
        ''' </summary>
        Private columnlotw_call As Global.System.Data.DataColumn
        
        Private columnDataColumn1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            ' The table name is set before the columns are created, and InitClass runs between
            ' BeginInit and EndInit.
            MyBase.New
            Me.TableName = "dtlotw"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings from an existing table without copying its columns or rows;
        ''' table.DataSet must not be Nothing, since each comparison reads from it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' Case sensitivity, locale and namespace are copied only when the source table
            ' overrides its DataSet's value, so values inherited from the DataSet stay inherited.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name, so two different culture objects with the same
            ' name count as equal and the locale is not copied.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base constructor restores the columns from the serialized data, so InitVars only
            ' re-binds the private fields to them by name instead of creating new columns.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                ' Returns Nothing until InitClass or InitVars has assigned the field.
                Return Me.columnid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property lotw_callColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlotw_call
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DataColumn1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataColumn1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every row in Rows, including rows marked Deleted but not yet accepted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As dtlotwRow
            Get
                ' The index is passed straight to Rows, so indexes outside 0 to Count minus 1
                ' throw; the cast relies on NewRowFromBuilder creating every row as a dtlotwRow.
                Return CType(Me.Rows(index),dtlotwRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtlotwRowChanging As dtlotwRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtlotwRowChanged As dtlotwRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtlotwRowDeleting As dtlotwRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event dtlotwRowDeleted As dtlotwRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AdddtlotwRow(ByVal row As dtlotwRow)
            ' The row must have been created by this table, for example with NewdtlotwRow, and
            ' must not already be in a table, or Rows.Add throws.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AdddtlotwRow(ByVal lotw_call As String, ByVal DataColumn1 As String) As dtlotwRow
            Dim rowdtlotwRow As dtlotwRow = CType(Me.NewRow,dtlotwRow)
            ' Values are given in column order: id, lotw_call, DataColumn1. Passing Nothing for id
            ' lets AutoIncrement supply it, so on an empty table the first row gets id 1 and the
            ' next gets id 2.
            Dim columnValuesArray() As Object = New Object() {Nothing, lotw_call, DataColumn1}
            rowdtlotwRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtlotwRow)
            Return rowdtlotwRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByid(ByVal id As Integer) As dtlotwRow
            ' Looks the value up through the primary key set in InitClass and returns Nothing when
            ' no row has that id.
            Return CType(Me.Rows.Find(New Object() {id}),dtlotwRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone copies the schema but not the rows and creates new column objects, so
            ' InitVars must re-bind the private fields or the column properties would point at the
            ' source table's columns.
            Dim cln As dtlotwDataTable = CType(MyBase.Clone,dtlotwDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' DataTable uses this when cloning or copying, which keeps the result a
            ' dtlotwDataTable rather than a plain DataTable.
            Return New dtlotwDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            ' Columns are found by name, so these strings must match the names used in InitClass;
            ' a name with no matching column leaves its field Nothing.
            Me.columnid = MyBase.Columns("id")
            Me.columnlotw_call = MyBase.Columns("lotw_call")
            Me.columnDataColumn1 = MyBase.Columns("DataColumn1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            ' Column order here fixes the ItemArray order that AdddtlotwRow depends on.
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnlotw_call = New Global.System.Data.DataColumn("lotw_call", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlotw_call)
            Me.columnDataColumn1 = New Global.System.Data.DataColumn("DataColumn1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataColumn1)
            ' As in the call record table, True makes id the primary key, which FindByid requires.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            ' Seed 1 with the default step numbers rows 1, 2, 3 as they are added; a null or
            ' duplicate id throws because of the two settings that follow.
            Me.columnid.AutoIncrement = true
            Me.columnid.AutoIncrementSeed = 1
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnlotw_call.Caption = "eqsl_call"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewdtlotwRow() As dtlotwRow
            ' Returns a detached row that is in the table only after AdddtlotwRow or Rows.Add.
            Return CType(Me.NewRow,dtlotwRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Makes every row this table creates a dtlotwRow, which the casts in Item, FindByid
            ' and the event overrides rely on.
            Return New dtlotwRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtlotwRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Base handlers run first; the typed event is raised only when a handler is attached.
            MyBase.OnRowChanged(e)
            If (Not (Me.dtlotwRowChangedEvent) Is Nothing) Then
                RaiseEvent dtlotwRowChanged(Me, New dtlotwRowChangeEvent(CType(e.Row,dtlotwRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' An exception thrown by a handler here propagates out of the edit and stops the
            ' change.
            MyBase.OnRowChanging(e)
            If (Not (Me.dtlotwRowChangingEvent) Is Nothing) Then
                RaiseEvent dtlotwRowChanging(Me, New dtlotwRowChangeEvent(CType(e.Row,dtlotwRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The row is already Deleted here, so handlers can read only its Original values.
            MyBase.OnRowDeleted(e)
            If (Not (Me.dtlotwRowDeletedEvent) Is Nothing) Then
                RaiseEvent dtlotwRowDeleted(Me, New dtlotwRowChangeEvent(CType(e.Row,dtlotwRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
