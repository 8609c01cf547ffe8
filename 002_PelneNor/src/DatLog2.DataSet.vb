Option Strict Off
Option Explicit On

Partial Public Class DatLog2

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    Public ReadOnly Property eqslRecord() As eqslRecordDataTable
        Get
            Return CType(MyBase.Tables("eqslRecord"), eqslRecordDataTable)
        End Get
    End Property

    Public ReadOnly Property LOTWRecord() As LOTWRecordDataTable
        Get
            Return CType(MyBase.Tables("LOTWRecord"), LOTWRecordDataTable)
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "DatLog"
        MyBase.Tables.Add(New BKRecordDataTable())
        MyBase.Tables.Add(New CallRecordDataTable())
        MyBase.Tables.Add(New CallRecord2DataTable())
        MyBase.Tables.Add(New dtlotwDataTable())
        MyBase.Tables.Add(New eqslRecordDataTable())
        MyBase.Tables.Add(New LOTWRecordDataTable())
        Dim eqslRADDY1 As New Global.System.Data.DataTable("eqslRADDY1")
        AddColumns(eqslRADDY1, "CALL", "qso_date", "time_on", "bands", "modes", "RST_SENT", "RST_RCVD", "GRIDSQUARE")
        MyBase.Tables.Add(eqslRADDY1)
        Dim LOTWRADDY As New Global.System.Data.DataTable("LOTWRADDY")
        LOTWRADDY.Columns.Add("Qso_id", GetType(Integer))
        AddColumns(LOTWRADDY, "CALL", "qso_date", "time_on")
        MyBase.Tables.Add(LOTWRADDY)
    End Sub

    Private Shared Sub AddColumns(ByVal table As Global.System.Data.DataTable, ByVal ParamArray names() As String)
        For Each name As String In names
            table.Columns.Add(name, GetType(String))
        Next
    End Sub

    ' A table whose rows take their Qso_id from AutoIncrement, as the Add...Row methods pass Nothing for it.
    Private Shared Sub AddRecordColumns(ByVal table As Global.System.Data.DataTable, ByVal ParamArray names() As String)
        With table.Columns.Add("Qso_id", GetType(Integer))
            .AutoIncrement = True
            .AutoIncrementSeed = 1
        End With
        AddColumns(table, names)
    End Sub

    Partial Public Class BKRecordDataTable

        Public Event BKRecordRowChanging As BKRecordRowChangeEventHandler

        Public Sub New()
            MyBase.New
            Me.TableName = "BKRecord"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
    End Class

    Partial Public Class CallRecordDataTable

        Public Sub New()
            MyBase.New
            Me.TableName = "CallRecord"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property DateNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateNumber
            End Get
        End Property
    End Class

    Partial Public Class CallRecord2DataTable

        Private Sub InitClass()
            MyBase.Columns.Add("Qso_id", GetType(Integer))
            MyBase.Columns.Add("CALL", GetType(String))
            MyBase.Columns.Add("qso_date", GetType(Date))
            AddColumns(Me, "timek", "bands", "modes", "Lfullname", "station_callsign", "dxcc", "cqz", "ituz", "rst_sent", "rst_rcvd",
                       "lotw_qsl_sent", "lotw_qsl_rcvd", "eqsl_qsl_sent", "eqsl_qsl_rcvd", "qsl_sent", "qsl_rcvd", "qsl_print", "country",
                       "qth", "LAT", "LON", "GRIDSQUARE", "Lqslmgr", "PFX", "freq", "DateNumber", "iota", "bk_qsl_sent", "time_on",
                       "state", "operato", "nameop")
            Me.InitVars()
        End Sub

        Friend Sub InitVars()
            Me.columnQso_id = MyBase.Columns("Qso_id")
            Me.columnCALL = MyBase.Columns("CALL")
            Me.columnqso_date = MyBase.Columns("qso_date")
            Me.columntimek = MyBase.Columns("timek")
            Me.columnbands = MyBase.Columns("bands")
            Me.columnmodes = MyBase.Columns("modes")
            Me.columnLfullname = MyBase.Columns("Lfullname")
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
            Me.columnPFX = MyBase.Columns("PFX")
            Me.columnfreq = MyBase.Columns("freq")
            Me.columnDateNumber = MyBase.Columns("DateNumber")
            Me.columniota = MyBase.Columns("iota")
            Me.columnbk_qsl_sent = MyBase.Columns("bk_qsl_sent")
            Me.columntime_on = MyBase.Columns("time_on")
            Me.columnstate = MyBase.Columns("state")
            Me.columnoperato = MyBase.Columns("operato")
            Me.columnnameop = MyBase.Columns("nameop")
        End Sub
    End Class

    Public Class eqslRecordDataTable
        Inherits Global.System.Data.TypedTableBase(Of eqslRecordRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "eqslRecord"
            AddRecordColumns(Me, "CALL", "qso_date", "time_on", "bands", "modes", "RST_SENT", "RST_RCVD", "GRIDSQUARE")
        End Sub

        Public Function AddeqslRecordRow(ByVal _CALL As String, ByVal qso_date As String, ByVal time_on As String, ByVal bands As String, ByVal modes As String, ByVal RST_SENT As String, ByVal RST_RCVD As String, ByVal GRIDSQUARE As String) As eqslRecordRow
            Dim roweqslRecordRow As eqslRecordRow = CType(Me.NewRow, eqslRecordRow)
            roweqslRecordRow.ItemArray = New Object() {Nothing, _CALL, qso_date, time_on, bands, modes, RST_SENT, RST_RCVD, GRIDSQUARE}
            Me.Rows.Add(roweqslRecordRow)
            Return roweqslRecordRow
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New eqslRecordRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(eqslRecordRow)
        End Function
    End Class

    Public Class LOTWRecordDataTable
        Inherits Global.System.Data.TypedTableBase(Of LOTWRecordRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "LOTWRecord"
            AddRecordColumns(Me, "CALL", "qso_date", "time_on", "bands", "modes", "dxcc", "cqz", "ituz", "country", "GRIDSQUARE", "PFX", "freq")
        End Sub

        Public Function AddLOTWRecordRow(ByVal _CALL As String, ByVal qso_date As String, ByVal time_on As String, ByVal bands As String, ByVal modes As String, ByVal dxcc As String, ByVal cqz As String, ByVal ituz As String, ByVal country As String, ByVal GRIDSQUARE As String, ByVal PFX As String, ByVal freq As String) As LOTWRecordRow
            Dim rowLOTWRecordRow As LOTWRecordRow = CType(Me.NewRow, LOTWRecordRow)
            rowLOTWRecordRow.ItemArray = New Object() {Nothing, _CALL, qso_date, time_on, bands, modes, dxcc, cqz, ituz, country, GRIDSQUARE, PFX, freq}
            Me.Rows.Add(rowLOTWRecordRow)
            Return rowLOTWRecordRow
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LOTWRecordRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LOTWRecordRow)
        End Function
    End Class

    Public Class BKRecordRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class CallRecordRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class CallRecord2Row
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class dtlotwRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class eqslRecordRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class LOTWRecordRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Delegate Sub BKRecordRowChangeEventHandler(ByVal sender As Object, ByVal e As BKRecordRowChangeEvent)

    Public Delegate Sub CallRecordRowChangeEventHandler(ByVal sender As Object, ByVal e As CallRecordRowChangeEvent)

    Public Delegate Sub dtlotwRowChangeEventHandler(ByVal sender As Object, ByVal e As dtlotwRowChangeEvent)

    Public Class BKRecordRowChangeEvent
        Inherits Global.System.EventArgs

        Public Sub New(ByVal row As BKRecordRow, ByVal action As Global.System.Data.DataRowAction)
            Me.Row = row
            Me.Action = action
        End Sub

        Public ReadOnly Property Row As BKRecordRow
        Public ReadOnly Property Action As Global.System.Data.DataRowAction
    End Class

    Public Class CallRecordRowChangeEvent
        Inherits Global.System.EventArgs

        Public Sub New(ByVal row As CallRecordRow, ByVal action As Global.System.Data.DataRowAction)
            Me.Row = row
            Me.Action = action
        End Sub

        Public ReadOnly Property Row As CallRecordRow
        Public ReadOnly Property Action As Global.System.Data.DataRowAction
    End Class

    Public Class dtlotwRowChangeEvent
        Inherits Global.System.EventArgs

        Public Sub New(ByVal row As dtlotwRow, ByVal action As Global.System.Data.DataRowAction)
            Me.Row = row
            Me.Action = action
        End Sub

        Public ReadOnly Property Row As dtlotwRow
        Public ReadOnly Property Action As Global.System.Data.DataRowAction
    End Class

End Class
