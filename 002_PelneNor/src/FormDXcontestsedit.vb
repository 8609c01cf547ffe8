' Lists the contests recorded in the DBSetting table of the callsign's DBDXContest database and
' passes the chosen one to FormDXcontestseditlast. Load fills ListBox1 once through the connection
' field, and the Connect button reads its selected value, opens the next form and closes this one.
Imports System.IO
Imports System.Data.SQLite
Public Class FormDXcontestsedit
    ''' <summary>
    ''' The path is built from strcallbk when the form is constructed, so changing strcallbk later
    ''' does not move this form to another database.
    ''' </summary>
    ReadOnly connection As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", strcallbk))


    Private Sub CmdConnect_Click(sender As Object, e As EventArgs) Handles cmdConnect.Click
        ' SelectedValue is the row's contestnyear because of the ValueMember set in Load; an empty
        ' string shows a message and closes the form without opening the edit form.
        If ListBox1.SelectedValue = System.String.Empty Then
            MsgBox(" Error  " & vbCrLf & vbCrLf & " There are no Contests Available ")
            Me.Close()
            Exit Sub
        End If

        Dim frm As New FormDXcontestseditlast With {
        .Opencontest = ListBox1.SelectedValue
        }
        frm.Show()
        Me.Close()

    End Sub

    Private Sub FormDXcontestsDXContinue_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim path As String = String.Format("C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", strcallbk)

        If File.Exists(path) Then
            ' This runs before DataSource is assigned, so it counts only items already in the list
            ' before binding.
            If ListBox1.Items.Count > 0 Then
                cmdConnect.Enabled = False
            Else
                cmdConnect.Enabled = True
            End If
            Dim sqlcommand As SQLiteCommand
            sqlcommand = New SQLiteCommand("select * from DBSetting")
            sqlcommand.Connection = connection

            Dim da As New SQLiteDataAdapter(sqlcommand)
            Dim dt As New DataTable()
            da.Fill(dt)
            da.Dispose()
            sqlcommand.Dispose()
            ' The connection is disposed after this single fill, so the field cannot serve another
            ' query on this form.
            connection.Dispose()

            ListBox1.DataSource = dt
            ListBox1.DisplayMember = "contestnyear"
            ListBox1.ValueMember = "contestnyear"
        Else


            Exit Sub
        End If


    End Sub

End Class
