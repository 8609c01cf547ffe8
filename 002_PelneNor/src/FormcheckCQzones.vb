Imports System.Data.SQLite
Imports System.IO

''' <summary>
''' Updates the CQ zone of every logged contact from its call sign prefix, all in one transaction.
''' FormcheckITUzones does the same for the ITU zone.
''' </summary>
Public Class FormcheckCQzones
    Private ReadOnly cnsss As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk))
    Private ReadOnly cmdInsert As New SQLiteCommand(String.Empty, cnsss)
    Private InsertedCount As Integer = 0
    Private ReadOnly R As New ResizeControls()
    Private CallParser As CallPars.CallsignParser

    Protected Overridable ReadOnly Property Column As String
        Get
            Return "cqz"
        End Get
    End Property

    Protected Overridable Function Zone(info As CallPars.PrefixInfo) As String
        Return info.CQ
    End Function

    Private Sub FormMain_HandleCreated(sender As Object, e As EventArgs) Handles Me.HandleCreated
        R.Container = Me
    End Sub

    Private Sub FormMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        R.ad()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ProgressBar1.Maximum = DataGridView1.Rows.Count
        If cnsss.State <> ConnectionState.Open Then cnsss.Open()
        FormDXclustbk.Button3.PerformClick()
        Dim iCount As Integer = 0
        Using cmd2 = cnsss.BeginTransaction()
            cmdInsert.Transaction = cmd2
            For Each row As DataGridViewRow In DataGridView1.Rows
                ProgressBar1.Value = iCount
                Label6.Text = CStr(InsertedCount)
                AddData(iCount)
                iCount += 1
            Next
            cmd2.Commit()
        End Using
        MsgBox(" QSOs UPDATE ")
        If CheckInternetConnection() = True Then FormDXclustbk.cmdConnect.PerformClick()
        Close()
    End Sub

    Private Sub AddData(ByVal i As Integer)
        Button3.Enabled = False
        Dim value As String = String.Empty
        ' The whole callsign goes to the parser; the last hit wins.
        CallParser.Callsign = Convert.ToString(DataGridView1.Rows(i).Cells(0).Value)
        For j As Integer = 0 To CallParser.HitCount - 1
            value = Zone(CallParser.Item(j))
        Next
        cmdInsert.Parameters("@zone").Value = value
        cmdInsert.Parameters("@CALLop").Value = CType(DataGridView1.Rows(i).Cells(0).Value, String)
        cmdInsert.ExecuteNonQuery()
        Application.DoEvents()
        InsertedCount += 1
    End Sub

    Private Sub FormcheckCQzones_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If File.Exists(GetSavePath()) Then
            CallParser = CreateObject("CallPars.CallsignParser")
            CallParser.PrefixFile = "C:\bklogdata\prefix.lst"
            cmdInsert.CommandText = String.Format("UPDATE DB{0} SET {1}=@zone WHERE CALLop=@CALLop ", strcallbk, Column)
            cmdInsert.Parameters.Add("@zone", DbType.AnsiStringFixedLength)
            cmdInsert.Parameters.Add("@CALLop", DbType.AnsiStringFixedLength)
            Using da As New SQLiteDataAdapter(String.Format("select CALLop,{1} FROM DB{0} order by qso_date DESC , timek desc", strcallbk, Column), cnsss)
                Dim ds As New DataSet()
                da.Fill(ds)
                DataGridView1.DataSource = ds.Tables(0).DefaultView
                DataGridView1.RowHeadersVisible = False
            End Using
        End If
    End Sub
End Class
