' Downloads the eQSL inbox as an ADIF file, splits it into records and fills the eqslRecord table
' bound to DataGridView1 with each record's call, date, time, band, mode, reports and grid.
' Button2 does the download and fills the grid, and Button1 then marks each grid row as received
' in the log database inside one transaction. Load must run first, because it sets the UPDATE text
' and the four parameters that AddData fills by name. The login, QTH and since-date come from the
' per-callsign info database, and Button1 writes the date back there.
Imports System.IO
Imports System.Data.SQLite
Imports System.Text
Imports System.Net
Imports System.Text.RegularExpressions
Public Class Formeqsldown
    Dim txt As String
    ''' <summary>
    ''' Holds the file text split on "eor&gt;", one piece per record plus whatever follows the last
    ''' separator.
    ''' </summary>
    Dim ms$()
    ''' <summary>
    ''' Declared as a string, but Button2 assigns it an integer row count, which VB converts.
    ''' </summary>
    Dim okin1 As String = "0"
    Dim cv As String

    ''''''''' moi

    Private ReadOnly cn As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk))
    ''' <summary>
    ''' One command is reused for every row, with only the parameter values changing between calls.
    ''' </summary>
    Private ReadOnly cmdInsert As SQLiteCommand = New SQLiteCommand(String.Empty, cn)
    ''' <summary>
    ''' Label6 is set before each AddData call, so it shows the count of rows already done, one
    ''' behind the current row.
    ''' </summary>
    Private InsertedCount As Integer = 0


    ''''''''' end moi

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Settings database, used only to save the since-date after the updates.
    ''' </summary>
    Private ReadOnly con As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", strcallbk))

    ''' <summary>
    ''' Reads grid cells 0, 2 and 3 of row i as call, date and time, and sets the flag to "Y". It
    ''' needs cn open and the parameters from Load, or the lookup by name fails. DoEvents lets the
    ''' form repaint during the long loop.
    ''' </summary>
    Private Sub AddData(ByVal i As Integer)

        Debug.Print(String.Format("{0} | Start Add :{1:mm:ssss}", i, Now))
        Button1.Enabled = False

        Button2.Enabled = False

        cmdInsert.Parameters("@eqsl_qsl_rcvd").Value = "Y"

        cmdInsert.Parameters("@CALLop").Value = DataGridView1.Rows(i).Cells(0).Value
        cmdInsert.Parameters("@DateNumber").Value = DataGridView1.Rows(i).Cells(2).Value
        cmdInsert.Parameters("@time_on").Value = DataGridView1.Rows(i).Cells(3).Value
        cmdInsert.ExecuteNonQuery()

        System.Windows.Forms.Application.DoEvents()
        InsertedCount += 1

    End Sub

    Private Sub Formlotwdownload_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        '''''' moi
        cmdInsert.CommandText = String.Format("UPDATE DB{0} SET eqsl_qsl_rcvd=@eqsl_qsl_rcvd WHERE CALLop=@CALLop and   DateNumber=@DateNumber  and  time_on=@time_on ", strcallbk)

        ' Clearing first stops a repeated Load from adding the same parameter names twice.
        cmdInsert.Parameters.Clear()

        cmdInsert.Parameters.Add("@eqsl_qsl_rcvd", DbType.AnsiStringFixedLength)

        cmdInsert.Parameters.Add("@CALLop", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@DateNumber", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@time_on", DbType.AnsiStringFixedLength)


        '''''' end moi
        ''infoname
        Dim filepatch As String = AllMod.GetSavePatinfoh()

        If File.Exists(filepatch) Then
            Dim cnx As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", strcallbk))
            Dim cmd1 As New SQLiteCommand(String.Format("SELECT * FROM info{0} ORDER BY id", strcallbk), cnx)
            Dim dr1 As SQLiteDataReader

            If cnx.State <> ConnectionState.Open Then
                cnx.Open()
            End If

            dr1 = cmd1.ExecuteReader
            ' Each info row overwrites the text boxes, so with several rows the one with the
            ' highest id wins.
            While dr1.Read

                eqslu.Text = dr1.Item("eqslname").ToString
                eqslp.Text = dr1.Item("eqslpas").ToString
                eqslq.Text = dr1.Item("eqslqth").ToString
                eqsld.Text = dr1.Item("eqsld").ToString
            End While
        End If

        ' With no stored date it uses today, formatted with en-US culture so the separators stay
        ' as slashes.
        If eqsld.Text = String.Empty Then


            Dim today As String
            today = DateTime.Now.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.GetCultureInfo("en-US"))

            eqsld.Text = today
        Else
            Dim dateupdate As String = eqsld.Text
            eqsld.Text = dateupdate
        End If
    End Sub


    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim link As String
        If CheckInternetConnection() Then
            If eqslu.Text = String.Empty Or eqslp.Text = String.Empty Then
                MsgBox("Must enter call sign.")
                Exit Sub

            End If
            ' Removing the slashes turns yyyy/MM/dd into the yyyyMMdd value sent as RcvdSince.
            cv = Regex.Replace(eqsld.Text, "/", String.Empty)
            link = String.Format(My.Settings.EqslUrl & "DownloadInBox.cfm?UserName={0}&Password={1}&QTHNickname={2}&RcvdSince={3}", eqslu.Text, eqslp.Text, eqslq.Text, cv)
            Dim wc As WebClient = New WebClient
            wc.Encoding = Encoding.UTF8
            Using wb As WebClient = wc
                '==== update here for tls12 ===
                ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
                Dim response As String = wb.DownloadString(link)
                ' The first reply is a page that names the file. The lazy match takes the first
                ' path ending in ".adi", and with no match nothing is downloaded.
                Dim attach As String = Regex.Match(response, "downloadedfiles/.+?\.adi", RegexOptions.IgnoreCase).Value
                If attach <> String.Empty Then
                    Dim data As Byte() = wb.DownloadData(My.Settings.EqslUrl & attach)
                    ' The file is saved under C:\BKHAMLOG with the server's file name, and
                    ' lblAttach keeps that path for reading.
                    System.IO.File.WriteAllBytes("C:\BKHAMLOG\" & Path.GetFileName(attach), data)
                    lblAttach.Text = String.Format("C:\BKHAMLOG\{0}", Path.GetFileName(attach))
                End If
            End Using


            If lblAttach.Text = String.Empty Then
                Exit Sub
            End If

            txt = My.Computer.FileSystem.ReadAllText(lblAttach.Text)
            ' CompareMethod.Text makes the split ignore case, so "<EOR>" and "<eor>" both end a
            ' record. The header stays in the first piece.
            ms = Split(txt, String.Empty & "eor>", , CompareMethod.Text)

            Button2.Enabled = False
            ' lblAttach is known to be non-empty here, so the Else branch runs and enables
            ' Button1.
            If lblAttach.Text = String.Empty Then
                Panels1.Text = "Sending information request to eQSL Server"
                Button2.Enabled = False
                Button1.Enabled = False
            Else
                Panels1.Text = "receive  information from eQSL Server"
                Button2.Enabled = False
                Button1.Enabled = True
            End If
            Dim T = ms.Count - 1


            ' A row is added for every piece, including the text after the last separator, which
            ' gives empty fields when it has no tags.
            For i = 0 To T


                ' The lookbehind skips the ":length" part of the tag. The value runs to the next
                ' "<", so call, date and time are trimmed because they take part in the UPDATE match.
                Dim call1 As String = Trim(Regex.Match(ms(i), "(?<=<call.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value)

                Dim dateq As String = Trim(Regex.Match(ms(i), "(?<=<qso_date.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value)
                Dim timeon As String = Trim(Regex.Match(ms(i), "(?<=<time_on.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value)
                ' Unlike call, date and time, these values keep any trailing whitespace or line
                ' breaks before the next tag.
                Dim band As String = Regex.Match(ms(i), "(?<=<band.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
                Dim modee As String = Regex.Match(ms(i), "(?<=<mode.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
                Dim rst_sent As String = Regex.Match(ms(i), "(?<=<rst_sent.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
                Dim rst_rcvd As String = Regex.Match(ms(i), "(?<=<rst_rcvd.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
                Dim grid As String = Regex.Match(ms(i), "(?<=<GRIDSQUARE.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value


                Dim timeon2 As String = timeon.Trim()


                ' The last three characters are used as a regex pattern and every match is
                ' removed. For example, "123456" gives the pattern "456", which leaves "123".
                timeon2 = Regex.Replace(timeon, Microsoft.VisualBasic.Right(Trim(timeon), 3), "")


                ProgressBar1.Maximum = ms.Count - 1

                ' Argument order sets the column order, and AddData depends on call, date and time
                ' sitting in cells 0, 2 and 3.
                DatLog.eqslRecord.AddeqslRecordRow(call1, dateq, timeon, band, modee, rst_sent, rst_rcvd, grid)


                eqslRecordBindingSource.EndEdit()
                okin1 = DataGridView1.Rows.Count - 1
                Label63.Text = String.Format(" There {0} records ", okin1)


            Next

        Else
            MsgBox("Computer is not connected to the internet !!!")
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Value runs from 0 to Count minus 1 in the loop, so it stays within this maximum.
        ProgressBar1.Maximum = (DataGridView1.Rows.Count - 0)
        If cn.State <> ConnectionState.Open Then
            cn.Open()
        End If

        ' FormDXclustbk is driven by clicking its buttons. cmdConnect stays disabled until the
        ' updates are committed.
        FormDXclustbk.Button3.PerformClick()
        FormDXclustbk.cmdConnect.Enabled = False
        Dim i As Integer = 0
        ' Commit is reached only after every row succeeds. An exception leaves the transaction
        ' uncommitted when the Using block disposes it.
        Using transaction As SQLiteTransaction = cn.BeginTransaction()

            cmdInsert.Transaction = transaction

            ' The loop variable is unused, and the counter i picks the grid row passed to AddData.
            For Each row As DataGridViewRow In DataGridView1.Rows
                ProgressBar1.Value = i

                Label6.Text = InsertedCount

                AddData(i)
                i += 1
            Next

            transaction.Commit()
        End Using
        ' Saves the since-date used for this download, or today's date if none was stored, into
        ' the info row chosen by AllMod.Getid for the next request.
        Dim sq As New SQLiteCommand(String.Format("UPDATE info{0} SET eqsld=@eqsld WHERE id=@id ", strcallbk), con)
        If con.State <> ConnectionState.Open Then
            con.Open()
        End If
        sq.Parameters.AddWithValue("@eqsld", eqsld.Text)
        sq.Parameters.AddWithValue("@id", AllMod.Getid)

        sq.ExecuteNonQuery()
        sq.Dispose()
        con.Close()

        MsgBox(String.Format(" QSOs UPDATE ", vbCrLf))
        If AllMod.CheckInternetConnection() Then
            FormDXclustbk.cmdConnect.Enabled = True

            FormDXclustbk.cmdConnect.PerformClick()
        Else

            MsgBox("Computer is not connected to the internet !!!")

        End If

        ' The form closes after the reconnect attempt, whatever its result.
        Me.Close()

    End Sub


End Class
