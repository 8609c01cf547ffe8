' Shows a summary of the current contest log: the distinct prefixes, CQ zones and ITU zones in the
' DBqsos table, each in its own list box, with a count of each in a label. Load takes the contest
' name from an INI file to choose the database file, and the button only closes the form.
Imports System.Data.SQLite

Public Class FormDXcontestsmlte
    Private bklogcontest As String

    Private Sub CmdConnect_Click(sender As Object, e As EventArgs) Handles cmdConnect.Click
        Me.Close()
    End Sub

    Private Sub FormDXcontestsmlte_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The value under FunctionKeyText1 becomes part of the database file name, so a value X
        ' selects DBX.s3db in the callsign's contest folder.
        bklogcontest = GetFromINI("FunctionKeyText", "FunctionKeyText1", String.Empty,
                                  String.Format("C:\BKHAMLOG\contest\{0}\Do_Not_Use_Or_Erase.ini", strcallbk))
        Using connection As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db",
                                                             strcallbk, bklogcontest))


        Dim sqlcommand As New SQLiteCommand("select DISTINCT PFX from DBqsos ORDER BY PFX ASC ")


        sqlcommand.Connection = connection
        ' The connection is opened once here and stays open until the outer Using ends, so every
        ' later fill and count runs on it and the repeated State checks do not reopen it.
        If connection.State <> ConnectionState.Open Then connection.Open()
        Dim da As New SQLiteDataAdapter(sqlcommand)
        Dim dt As New DataTable()
        da.Fill(dt)
        ' If DBqsos holds the PFX values W, DL and W, the list shows DL, then W.
        ListBox1.DataSource = dt
        ListBox1.DisplayMember = "PFX"
        ListBox1.ValueMember = "PFX"

        Dim sqlcommand1 As New SQLiteCommand("select DISTINCT cqz from DBqsos ORDER BY cqz ASC ")


        sqlcommand1.Connection = connection
        Dim da1 As New SQLiteDataAdapter(sqlcommand1)
        Dim dt1 As New DataTable()
        da1.Fill(dt1)
        ListBox2.DataSource = dt1
        ListBox2.DisplayMember = "cqz"
        ListBox2.ValueMember = "cqz"

        Dim sqlcommand2 As New SQLiteCommand("select DISTINCT ituz from DBqsos ORDER BY ituz ASC ")

        sqlcommand2.Connection = connection
        Dim da2 As New SQLiteDataAdapter(sqlcommand2)
        Dim dt2 As New DataTable()
        da2.Fill(dt2)
        ListBox3.DataSource = dt2
        ListBox3.DisplayMember = "ituz"
        ListBox3.ValueMember = "ituz"


        ' mlte is reused for all three counts, and each label is set before the next query
        ' overwrites it.
        Dim mlte As Integer

        ' COUNT(DISTINCT) skips NULLs while SELECT DISTINCT keeps a NULL row, so a column with
        ' NULLs lists one more entry than its label reports; for W, DL, W the label reads Total
        ' Multipliers - 2.
        Using countcmd As New SQLiteCommand("select count(DISTINCT PFX) from DBqsos", connection)
            If connection.State <> ConnectionState.Open Then connection.Open()
            mlte = Convert.ToInt32(countcmd.ExecuteScalar())

        End Using

        Label1.Text = String.Format("Total Multipliers - {0}", mlte)


        Using countcmd As New SQLiteCommand("select count(DISTINCT cqz) from DBqsos", connection)
            If connection.State <> ConnectionState.Open Then connection.Open()
            mlte = Convert.ToInt32(countcmd.ExecuteScalar())

        End Using

        Label2.Text = String.Format("Total CQ Zones - {0}", mlte)


        Using countcmd As New SQLiteCommand("select count(DISTINCT ituz) from DBqsos", connection)
            If connection.State <> ConnectionState.Open Then connection.Open()
            mlte = Convert.ToInt32(countcmd.ExecuteScalar())

        End Using

        Label3.Text = String.Format("Total ITU Zone - {0}", mlte)

        End Using
    End Sub
End Class
