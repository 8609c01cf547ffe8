Imports System.Data.SQLite

''' <summary>
''' The open contest's CQ zones worked, with the QSOs in each, read again every two seconds.
''' FormDXCONTESTitu shows the ITU zones and FormDXCONTESTactivity the bands the same way.
''' </summary>
Public Class FormDXCONTESTcqz
    Private bklogcontest As String

    Protected Overridable ReadOnly Property Column As String
        Get
            Return "cqz"
        End Get
    End Property

    Private Sub FormDXCONTESTcqz_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        bklogcontest = GetFromINI("FunctionKeyText", "FunctionKeyText1", String.Empty, String.Format("C:\BKHAMLOG\contest\{0}\Do_Not_Use_Or_Erase.ini", strcallbk))
        Timer1_Tick(sender, e)
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Using con As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest)),
              da As New SQLiteDataAdapter(String.Format("SELECT {0}, COUNT(*) AS QSOs FROM DBqsos WHERE IFNULL({0},'') <> '' GROUP BY {0} ORDER BY CAST({0} AS INTEGER)", Column), con)
            Dim dt As New DataTable
            da.Fill(dt)
            DataGridView1.DataSource = dt
            Label1.Text = String.Format("Total - {0}", dt.Rows.Count)
        End Using
    End Sub
End Class
