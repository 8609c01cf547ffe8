Option Strict Off
Option Explicit On

Partial Public Class DatLog2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class BKRecordDataTable
        Inherits Global.System.Data.TypedTableBase(Of BKRecordRow)
        
        Private columnQso_id As Global.System.Data.DataColumn
        
        Private columnCALL As Global.System.Data.DataColumn
        
        Private columnqso_date As Global.System.Data.DataColumn
        
        Private columntime_on As Global.System.Data.DataColumn
        
        Private columnbands As Global.System.Data.DataColumn
        
        Private columnmodes As Global.System.Data.DataColumn
        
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
        
        Private columnqsl_print As Global.System.Data.DataColumn
        
        Private columncountry As Global.System.Data.DataColumn
        
        Private columnqth As Global.System.Data.DataColumn
        
        Private columnLAT As Global.System.Data.DataColumn
        
        Private columnLON As Global.System.Data.DataColumn
        
        Private columnGRIDSQUARE As Global.System.Data.DataColumn
        
        Private columnLqslmgr As Global.System.Data.DataColumn
        
        Private columnLfullname As Global.System.Data.DataColumn
        
        Private columnPFX As Global.System.Data.DataColumn
        
        Private columnfreq As Global.System.Data.DataColumn
        
        Private columnDateNumber As Global.System.Data.DataColumn
        
        Private columntimek As Global.System.Data.DataColumn
        
        Private columniota As Global.System.Data.DataColumn
        
        Private columnbk_qsl_sent As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event BKRecordRowChanged As BKRecordRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event BKRecordRowDeleting As BKRecordRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event BKRecordRowDeleted As BKRecordRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddBKRecordRow(ByVal row As BKRecordRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddBKRecordRow( _
                    ByVal _CALL As String,  _
                    ByVal qso_date As Date,  _
                    ByVal time_on As String,  _
                    ByVal bands As String,  _
                    ByVal modes As String,  _
                    ByVal station_callsign As String,  _
                    ByVal dxcc As String,  _
                    ByVal cqz As String,  _
                    ByVal ituz As String,  _
                    ByVal rst_sent As String,  _
                    ByVal rst_rcvd As String,  _
                    ByVal lotw_qsl_sent As String,  _
                    ByVal lotw_qsl_rcvd As String,  _
                    ByVal eqsl_qsl_sent As String,  _
                    ByVal eqsl_qsl_rcvd As String,  _
                    ByVal qsl_sent As String,  _
                    ByVal qsl_rcvd As String,  _
                    ByVal qsl_print As String,  _
                    ByVal country As String,  _
                    ByVal qth As String,  _
                    ByVal LAT As String,  _
                    ByVal LON As String,  _
                    ByVal GRIDSQUARE As String,  _
                    ByVal Lqslmgr As String,  _
                    ByVal Lfullname As String,  _
                    ByVal PFX As String,  _
                    ByVal freq As String,  _
                    ByVal DateNumber As String,  _
                    ByVal timek As String,  _
                    ByVal iota As String,  _
                    ByVal bk_qsl_sent As String) As BKRecordRow
            Dim rowBKRecordRow As BKRecordRow = CType(Me.NewRow,BKRecordRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, _CALL, qso_date, time_on, bands, modes, station_callsign, dxcc, cqz, ituz, rst_sent, rst_rcvd, lotw_qsl_sent, lotw_qsl_rcvd, eqsl_qsl_sent, eqsl_qsl_rcvd, qsl_sent, qsl_rcvd, qsl_print, country, qth, LAT, LON, GRIDSQUARE, Lqslmgr, Lfullname, PFX, freq, DateNumber, timek, iota, bk_qsl_sent}
            rowBKRecordRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBKRecordRow)
            Return rowBKRecordRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByQso_id(ByVal Qso_id As Integer) As BKRecordRow
            Return CType(Me.Rows.Find(New Object() {Qso_id}),BKRecordRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BKRecordDataTable = CType(MyBase.Clone,BKRecordDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BKRecordDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnQso_id = MyBase.Columns("Qso_id")
            Me.columnCALL = MyBase.Columns("CALL")
            Me.columnqso_date = MyBase.Columns("qso_date")
            Me.columntime_on = MyBase.Columns("time_on")
            Me.columnbands = MyBase.Columns("bands")
            Me.columnmodes = MyBase.Columns("modes")
            Me.columnstation_callsign = MyBase.Columns("station_callsign")
            Me.columndxcc = MyBase.Columns("dxcc")
            Me.columncqz = MyBase.Columns("cqz")
            Me.columnituz = MyBase.Columns("ituz")
            Me.columnrst_sent = MyBase.Columns("rst_sent")
            Me.columnrst_rcvd = MyBase.Columns("rst_rcvd")
            Me.columnlotw_qsl_sent = MyBase.Columns("lotw_qsl_sent")
            Me.columnlotw_qsl_rcvd = MyBase.Columns("lotw_qsl_rcvd")
            Me.columneqsl_qsl_sent = MyBase.Columns("eqsl_qsl_sent")
            Me.columneqsl_qsl_rcvd = MyBase.Columns("eqsl_qsl_rcvd")
            Me.columnqsl_sent = MyBase.Columns("qsl_sent")
            Me.columnqsl_rcvd = MyBase.Columns("qsl_rcvd")
            Me.columnqsl_print = MyBase.Columns("qsl_print")
            Me.columncountry = MyBase.Columns("country")
            Me.columnqth = MyBase.Columns("qth")
            Me.columnLAT = MyBase.Columns("LAT")
            Me.columnLON = MyBase.Columns("LON")
            Me.columnGRIDSQUARE = MyBase.Columns("GRIDSQUARE")
            Me.columnLqslmgr = MyBase.Columns("Lqslmgr")
            Me.columnLfullname = MyBase.Columns("Lfullname")
            Me.columnPFX = MyBase.Columns("PFX")
            Me.columnfreq = MyBase.Columns("freq")
            Me.columnDateNumber = MyBase.Columns("DateNumber")
            Me.columntimek = MyBase.Columns("timek")
            Me.columniota = MyBase.Columns("iota")
            Me.columnbk_qsl_sent = MyBase.Columns("bk_qsl_sent")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnQso_id = New Global.System.Data.DataColumn("Qso_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQso_id)
            Me.columnCALL = New Global.System.Data.DataColumn("CALL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnCALL.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "CALLColumn")
            Me.columnCALL.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnCALL")
            Me.columnCALL.ExtendedProperties.Add("Generator_UserColumnName", "CALL")
            MyBase.Columns.Add(Me.columnCALL)
            Me.columnqso_date = New Global.System.Data.DataColumn("qso_date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqso_date)
            Me.columntime_on = New Global.System.Data.DataColumn("time_on", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntime_on)
            Me.columnbands = New Global.System.Data.DataColumn("bands", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbands)
            Me.columnmodes = New Global.System.Data.DataColumn("modes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmodes)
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
            Me.columnLfullname = New Global.System.Data.DataColumn("Lfullname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLfullname)
            Me.columnPFX = New Global.System.Data.DataColumn("PFX", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPFX)
            Me.columnfreq = New Global.System.Data.DataColumn("freq", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfreq)
            Me.columnDateNumber = New Global.System.Data.DataColumn("DateNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateNumber)
            Me.columntimek = New Global.System.Data.DataColumn("timek", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntimek)
            Me.columniota = New Global.System.Data.DataColumn("iota", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniota)
            Me.columnbk_qsl_sent = New Global.System.Data.DataColumn("bk_qsl_sent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbk_qsl_sent)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnQso_id}, true))
            Me.columnQso_id.AutoIncrement = true
            Me.columnQso_id.AutoIncrementSeed = 1
            Me.columnQso_id.AllowDBNull = false
            Me.columnQso_id.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewBKRecordRow() As BKRecordRow
            Return CType(Me.NewRow,BKRecordRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BKRecordRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BKRecordRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.BKRecordRowChangedEvent) Is Nothing) Then
                RaiseEvent BKRecordRowChanged(Me, New BKRecordRowChangeEvent(CType(e.Row,BKRecordRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.BKRecordRowChangingEvent) Is Nothing) Then
                RaiseEvent BKRecordRowChanging(Me, New BKRecordRowChangeEvent(CType(e.Row,BKRecordRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.BKRecordRowDeletedEvent) Is Nothing) Then
                RaiseEvent BKRecordRowDeleted(Me, New BKRecordRowChangeEvent(CType(e.Row,BKRecordRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.BKRecordRowDeletingEvent) Is Nothing) Then
                RaiseEvent BKRecordRowDeleting(Me, New BKRecordRowChangeEvent(CType(e.Row,BKRecordRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveBKRecordRow(ByVal row As BKRecordRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DatLog2 = New DatLog2()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "BKRecordDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class CallRecord2DataTable
        Inherits Global.System.Data.TypedTableBase(Of CallRecord2Row)
        
        Private columnQso_id As Global.System.Data.DataColumn
        
        Private columnCALL As Global.System.Data.DataColumn
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CallRecord2"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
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
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Qso_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQso_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CALLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCALL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property qso_dateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqso_date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property timekColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntimek
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property bandsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbands
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property modesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmodes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property LfullnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLfullname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property station_callsignColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstation_callsign
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property dxccColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndxcc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property cqzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncqz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ituzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnituz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property rst_sentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrst_sent
            End Get
        End Property
        
    End Class
    
End Class
