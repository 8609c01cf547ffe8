Option Strict Off
Option Explicit On

Public Class QsoDataSet
    Inherits Global.System.Data.DataSet

    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.DataSetName = "qsoDataSet"
        MyBase.Tables.Add(New BKprintDataTable())
        MyBase.Tables.Add(New BKLprintDataTable())
        Me.EndInit
    End Sub

    Public ReadOnly Property BKprint() As BKprintDataTable
        Get
            Return CType(MyBase.Tables("BKprint"), BKprintDataTable)
        End Get
    End Property

    Public ReadOnly Property BKLprint() As BKLprintDataTable
        Get
            Return CType(MyBase.Tables("BKLprint"), BKLprintDataTable)
        End Get
    End Property

    ' The columns of the SQLite tables BKprint, BKprintok and BKLprint (Qso_id is VARCHAR there), plus mycall.
    Private Shared Sub InitColumns(ByVal table As Global.System.Data.DataTable)
        table.Columns.Add("id", GetType(Integer))
        For Each name As String In New String() {"Qso_id", "swl", "omcall", "mycall", "qso_date", "timeutc", "bands", "modes", "rst_sent", "PSETNX"}
            table.Columns.Add(name, GetType(String))
        Next
    End Sub

    Public Class BKprintDataTable
        Inherits Global.System.Data.TypedTableBase(Of BKprintRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "BKprint"
            InitColumns(Me)
        End Sub

        Public Function NewBKprintRow() As BKprintRow
            Return CType(Me.NewRow, BKprintRow)
        End Function

        Public Sub AddBKprintRow(ByVal row As BKprintRow)
            Me.Rows.Add(row)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BKprintRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BKprintRow)
        End Function
    End Class

    Public Class BKLprintDataTable
        Inherits Global.System.Data.TypedTableBase(Of BKLprintRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "BKLprint"
            InitColumns(Me)
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Function NewBKLprintRow() As BKLprintRow
            Return CType(Me.NewRow, BKLprintRow)
        End Function

        Public Sub AddBKLprintRow(ByVal row As BKLprintRow)
            Me.Rows.Add(row)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BKLprintRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BKLprintRow)
        End Function
    End Class

    Public Class BKprintRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public ReadOnly Property omcall() As String
            Get
                Return CStr(Me("omcall"))
            End Get
        End Property

        Public ReadOnly Property swl() As String
            Get
                Return CStr(Me("swl"))
            End Get
        End Property
    End Class

    Public Class BKLprintRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public ReadOnly Property omcall() As String
            Get
                Return CStr(Me("omcall"))
            End Get
        End Property
    End Class

End Class
