' Collects a call sign, special event and DX pedition call signs, and a date range from five text
' boxes, then emails them as plain text over SMTP on port 587 with SSL. The host and password come
' from application settings. The first box is filled on load, and the form closes only after a
' successful send.
Imports System.Net.Mail
Imports System.Net

Public Class FormSPCsend

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If CheckInternetConnection() = True Then
            Try
                Using SmtpMail As New SmtpClient(), MailMsg As New MailMessage()
                SmtpMail.UseDefaultCredentials = False
                SmtpMail.Credentials = New NetworkCredential("error@mail.example", My.Settings.SpcSmtpPassword)
                SmtpMail.Port = 587
                SmtpMail.EnableSsl = True
                SmtpMail.Host = My.Settings.SpcSmtpHost
                ' ==================
                ' From
                MailMsg.From = New MailAddress("error@mail.example")
                ' =================
                ' To
                MailMsg.To.Add("error@mail.example")
                ' =================
                'Subject
                MailMsg.Subject = "Special Event or DX Peditions "
                ' ================
                ' Body Message
                MailMsg.IsBodyHtml = False
                ' Argument {1} is vbCrLf, placed after each value so every label and its entry end
                ' on their own line, while TextBox2 through TextBox5 fill {2} to {5}.
                MailMsg.Body = String.Format("your call {0}{1} Special Event Call Signs {2}{1} DX Peditions Call Signs  {3}{1} Starting Date  {4}{1} End Date  {5}{1}", TextBox1.Text, vbCrLf, TextBox2.Text, TextBox3.Text, TextBox4.Text, TextBox5.Text)

                ' Send
                SmtpMail.Send(MailMsg)
                MsgBox("Mail Sent Thanks 73 ")
                ' This is reached only if Send returned without throwing, so a failed send keeps
                ' the form open with its entries.
                Me.Close()
                End Using

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        Else
            MsgBox("Computer is not connected to the internet !!!")
        End If
    End Sub


    Private Sub FormSPCsend_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.Text = strcallbk
    End Sub
End Class
