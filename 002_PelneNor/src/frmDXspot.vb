' A small always-on-top dialog that sends a DX spot command to a cluster connection. On load it
' reads the dxcontest setting from the per-callsign SQLite info table. On OK, that value picks
' which open form's socket gets a CRLF-wrapped "dx station freq [comment]" line, and then the
' dialog closes. Resizing is handed to a ResizeControls helper bound to the form.
Imports System.Data.SQLite
Imports System.Text.RegularExpressions


Public Class FrmDXspot
    Private ReadOnly R As New ResizeControls

    Private Sub FormMain_HandleCreated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.HandleCreated

        ' Binds the resize helper to this form so later Resize calls have a container to lay out.
        R.Container = Me

    End Sub

    Private Sub FormMain_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize

        R.ad()

    End Sub

    ''' <summary>
    ''' Set in Load to "yes" or "no". Any other value makes OK send nothing and leave the dialog
    ''' open.
    ''' </summary>
    Private dxcontestx As String

    Private Sub DXspotOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DXspotOK.Click

        If dxcontestx = "yes" Then

            If DXcomment.Text <> String.Empty Then

                ' For example, station X, freq 14025 and comment cq give CRLF + "dx X 14025 cq" +
                ' CRLF.
                My.Forms.FormDXcontestinfodxclaster.Winsock2.Send(String.Format("{0}dx {1} {2} {3}{0}", vbCrLf, DXstation.Text, DXfreq.Text, DXcomment.Text))

            Else

                My.Forms.FormDXcontestinfodxclaster.Winsock2.Send(String.Format("{0}dx {1} {2}{0}", vbCrLf, DXstation.Text, DXfreq.Text))

            End If
            Me.Close()

        ElseIf dxcontestx = "no" Then

            If DXcomment.Text <> String.Empty Then

                My.Forms.FormDXclustbk.Winsock1.Send(String.Format("{0}dx {1} {2} {3}{0}", vbCrLf, DXstation.Text, DXfreq.Text, DXcomment.Text))

            Else

                My.Forms.FormDXclustbk.Winsock1.Send(String.Format("{0}dx {1} {2}{0}", vbCrLf, DXstation.Text, DXfreq.Text))

            End If

            Me.Close()

        End If

    End Sub

    Private Sub DXspotCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DXspotCancel.Click

        Me.Close()


    End Sub

    Private Sub DXfreq_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DXfreq.TextChanged


        ' Removes every comma so the frequency goes out as one token, for example "14,025" becomes
        ' "14025".
        DXfreq.Text = Regex.Replace(DXfreq.Text, ",", String.Empty)


    End Sub

    Private Sub FrmDXspot_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.TopMost = True
        DXcomment.Focus()

        Using sqlite_connInfo As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", strcallbk))

            Using sqlite_cmdinfo As New SQLiteCommand(String.Format("SELECT * FROM info{0} ORDER BY id", strcallbk), sqlite_connInfo)
            If sqlite_connInfo.State <> ConnectionState.Open Then

                sqlite_connInfo.Open()

            End If
            Using readerinfo As SQLiteDataReader = sqlite_cmdinfo.ExecuteReader()
            ' Each row overwrites the value, so the row with the highest id decides the mode.
            While readerinfo.Read()

                dxcontestx = readerinfo("dxcontest").ToString

            End While
            End Using
            End Using
        End Using

    End Sub

    Private Sub DXcomment_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DXcomment.TextChanged

        DXcomment.Focus()

    End Sub
End Class
