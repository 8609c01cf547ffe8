' Fills in the Continent column of the log table named from strcallbk. On load, when the file from
' GetSavePath exists, it sets up a COM callsign parser and a parameterised UPDATE, shows
' per-continent QSO counts and lists every logged callsign in the grid. Clicking Button3 walks the
' grid rows inside one transaction, and AddData parses each callsign and writes its continent
' back. Reads go through con and writes through cn, two connections to the same database file, and
' AddData depends on Load having created CallParser and the command parameters.
Imports System.Data.SQLite

Public Class FormcheckContinent
    ''' <summary>
    ''' Read connection used by Load for the counts and the grid; its string adds pooling,
    ''' Synchronous off and an in-memory journal.
    ''' </summary>
    Private ReadOnly con As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db; version=3;Pooling=True;Synchronous=Off;journal mode=Memory", strcallbk))
    Private ReadOnly cn As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk))
    ''' <summary>
    ''' Shared UPDATE command on cn: Load sets its text and parameters, Button3 attaches the
    ''' transaction and AddData runs it once per row.
    ''' </summary>
    Private ReadOnly cmdInsert As New SQLiteCommand(String.Empty, cn)
    Private InsertedCount As Integer = 0
    Private ReadOnly R As New ResizeControls()
    Private CallParser As CallPars.CallsignParser

    Private Sub FormMain_HandleCreated(sender As Object, e As EventArgs) Handles Me.HandleCreated
        ' Container is handed the form once its handle exists, so later resizes can go through
        ' R.ad.
        R.Container = Me
    End Sub

    Private Sub FormMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        R.ad()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim i As Integer
        ProgressBar1.Maximum = DataGridView1.Rows.Count - 0
        ' cn may already be open from an earlier click.
        If cn.State <> ConnectionState.Open Then
            cn.Open()
        End If

        FormDXclustbk.Button3.PerformClick()

        i = 0
        Using _
            t As SQLiteTransaction = cn.BeginTransaction
            cmdInsert.Transaction = t
            For Each row As DataGridViewRow In DataGridView1.Rows
                ProgressBar1.Value = i
                ' Label6 is set before AddData runs, so it shows the rows already finished, not
                ' the current one.
                Label6.Text = InsertedCount
                AddData(i)
                i = i + 1
            Next
            t.Commit()
        End Using

        MsgBox(String.Format(" QSOs UPDATE ", vbNewLine))
        If CheckInternetConnection() = True Then
            FormDXclustbk.cmdConnect.PerformClick()
        Else
            MsgBox("Computer is not connected to the internet !!!")
        End If

        Close()

    End Sub

    Private Sub AddData(i As Integer)

        Debug.Print(String.Format("{0} | Start Add :{1:mm:ssss}", i, Now))
        Button3.Enabled = False
        Dim l As CallPars.PrefixInfo
        Dim ii As Integer

        Dim ss As String = String.Empty
        Dim s As String = String.Empty


        ' The whole callsign goes to the parser.
        CallParser.Callsign = Convert.ToString(DataGridView1.Rows(i).Cells(0).Value)

        ' With several hits, ss keeps the continent of the last one; with no hits it stays empty
        ' and an empty continent is written.
        For ii = 0 To CallParser.HitCount - 1
            l = CallParser.Item(ii)

            s = String.Format("{0}Lat={1}  Lon={2}    Prefix={3}    Territory={4} / Province={5} / City={6}{7}", s, l.Latitude, l.Longitude, l.Prefix, l.Territory, l.Province, l.City, vbNewLine)

            ss = l.Continent
        Next


        ' The UPDATE matches on CALLop, so every log row with this callsign gets the same
        ' continent; a callsign listed three times in the grid is updated three times.
        cmdInsert.Parameters("@Continent").Value = ss
        cmdInsert.Parameters("@CALLop").Value = DataGridView1.Rows(i).Cells(0).Value
        cmdInsert.ExecuteNonQuery()

        ' DoEvents lets the progress bar and label repaint during the long loop.
        Application.DoEvents()
        InsertedCount += 1

    End Sub

    Private Sub FormcheckContinent_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim path As String = GetSavePath()

        If System.IO.File.Exists(path) = True Then

            CallParser = CreateObject("CallPars.CallsignParser")
            CallParser.PrefixFile = "C:\bklogdata\prefix.lst"


            cmdInsert.CommandText =
                String.Format("UPDATE DB{0} SET Continent=@Continent WHERE CALLop=@CALLop ",
                              strcallbk)
            cmdInsert.Parameters.Clear()
            ' Parameters are created once here, and only their values change per row.
            cmdInsert.Parameters.Add("@Continent", DbType.AnsiStringFixedLength)
            cmdInsert.Parameters.Add("@CALLop", DbType.AnsiStringFixedLength)

            ' One COUNT query per continent code; rows holding any other value, or none, appear in
            ' no label.
            Dim qhc As New SQLiteCommand(String.Format(" SELECT COUNT(Continent) FROM DB{0} where Continent = 'AS'", strcallbk), con)
            Dim Ohc As New SQLiteCommand(String.Format(" SELECT COUNT(Continent) FROM DB{0} where Continent = 'EU'", strcallbk), con)
            Dim Pchc As New SQLiteCommand(String.Format(" SELECT COUNT(Continent) FROM DB{0} where Continent = 'OC'", strcallbk), con)
            Dim Cchc As New SQLiteCommand(String.Format(" SELECT COUNT(Continent) FROM DB{0} where Continent = 'AF'", strcallbk), con)
            Dim Schc As New SQLiteCommand(String.Format(" SELECT COUNT(Continent) FROM DB{0} where Continent = 'NA'", strcallbk), con)
            Dim Zchc As New SQLiteCommand(String.Format(" SELECT COUNT(Continent) FROM DB{0} where Continent = 'SA'", strcallbk), con)

            If con.State <> ConnectionState.Open Then
                con.Open()
            End If

            Label1.Text = String.Format("AS : {0}", qhc.ExecuteScalar())
            Label2.Text = String.Format("EU : {0}", Ohc.ExecuteScalar())
            Label3.Text = String.Format("OC : {0}", Pchc.ExecuteScalar())
            Label4.Text = String.Format("AF : {0}", Cchc.ExecuteScalar())
            Label5.Text = String.Format("NA : {0}", Schc.ExecuteScalar())
            Label7.Text = String.Format("SA : {0}", Zchc.ExecuteScalar())

            ' Newest QSOs come first. Only CALLop and Continent are loaded, so grid column 0 is
            ' the callsign that AddData reads.
            Dim viewlog As String = String.Format("select CALLop,Continent  FROM DB{0} order by qso_date DESC , timek desc",
                                                  strcallbk)
            Using slog As New SQLiteDataAdapter(viewlog, con)
                Dim dslog As New DataSet()

                slog.Fill(dslog, String.Format("DB{0}", strcallbk))

                DataGridView1.DataSource = dslog.Tables(String.Format("DB{0}", strcallbk)).DefaultView
            End Using

        End If
    End Sub
End Class
