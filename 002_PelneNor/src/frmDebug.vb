''' <summary>
''' Builds and sends an error report. The constructor writes a header (product, version, callsign,
''' email, OS platform) and an "Error Output:" marker into rtfError. Load copies part of rtfError
''' into RichTextBox1, saves a capture of the current screen to a fixed file, then enlarges and
''' centers the form to fit the text. OK mails the full rtfError text with that file attached, so it
''' depends on Load having saved it first. Copy, and the menu item that calls it, deletes the file
''' and closes the form.
''' </summary>
Public Class frmDebug
    ''' <summary>
    ''' Read once from settings when the form is created and used only in the header's version line.
    ''' </summary>
    Private ReadOnly ver As String = My.Settings.VERSION
    Public Sub New()
        'This call is required by the designer.
        Try
            InitializeComponent()
            ' Each header line ends with vbCrLf, so Load's scan of rtfError.Lines measures each
            ' line separately.
            rtfError.AppendText(String.Format("Product Name:      {0}{1}", My.Application.Info.ProductName, vbCrLf))
            rtfError.AppendText(String.Format("Product Version:   {0}{1}", ver, vbCrLf))
            rtfError.AppendText(String.Format("Callsign:   {0}{1}", strcallbk, vbCrLf))
            rtfError.AppendText(String.Format("email:   {0}{1}", OPControls.opemail.Text, vbCrLf))
            rtfError.AppendText(vbCrLf)
            rtfError.AppendText(String.Format("OS Platform:       {0}{1}", IIf(Environment.Is64BitOperatingSystem, "x64", "x86"), vbCrLf))
            rtfError.AppendText(vbCrLf)
            ' Load passes this same marker text to After, so the two strings must be changed
            ' together.
            rtfError.AppendText("Error Output:" & vbCrLf)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        'Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub MNUCOPY_Click(sender As Object, e As EventArgs) Handles mnuCopy.Click
        Try
            ' Reuses the button handler, passing btnCopy as the sender.
            BtnCopy_Click(btnCopy, e)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BtnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        Try
            ' Removes the capture saved by Load. The form closes only if the delete succeeds,
            ' because an exception jumps straight to the message box.
            If (System.IO.File.Exists("C:\BKHAMLOG\form.jpg")) Then
                System.IO.File.Delete("C:\BKHAMLOG\form.jpg")
            End If
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub FrmDebug_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Text = "unexpected error occurred! - حدث خطأ غير متوقع!"
            Me.TopMost = True

            ' After receives the whole rtfError text and the marker. Before receives that result
            ' and "at System.". RichTextBox1 shows what Before returns.
            Dim afterText As String = After(rtfError.Text, "Error Output:")
            Dim beforeText As String = Before(afterText, "at System.")
            RichTextBox1.Text = beforeText
            ' An image of the screen, as PrintScreen takes it, is saved for the report. If the save
            ' throws, the resizing after it is skipped.
            Dim shot As Rectangle = Screen.FromControl(Me).Bounds
            ' Only the screen that holds the form is captured. Its top-left corner, which may be
            ' non-zero on a second monitor, is copied to the bitmap's origin.
            Dim img As New Bitmap(shot.Width, shot.Height)
            Using shotGraphics As Graphics = Graphics.FromImage(img)
                shotGraphics.CopyFromScreen(shot.Location, Point.Empty, shot.Size)
            End Using
            ' The C:\BKHAMLOG folder must already exist. If it doesn't, this throws and none of
            ' the resizing below runs.
            img.Save("C:\BKHAMLOG\form.jpg")
            img.Dispose()

            Dim longestLine As String = String.Empty
            ' Picks the longest line by character count, not by rendered width.
            For Each line As String In rtfError.Lines
                If line.Length > longestLine.Length Then longestLine = line
            Next

            Dim desiredWidthInPixels As Integer
            Dim desiredHeightInPixels As Integer
            Dim g As Graphics = rtfError.CreateGraphics()
            ' A measured width of 600 adds 88 for a desired width of 688. A text height of 300
            ' adds 200 for a desired height of 500.
            desiredWidthInPixels = CInt(g.MeasureString(longestLine, rtfError.Font).Width) + 88
            desiredHeightInPixels = CInt(g.MeasureString(rtfError.Text, rtfError.Font).Height) + 200
            g.Dispose()

            Dim workScreen As Screen = Screen.FromControl(Me)
            ' The form only grows, never shrinks, and stays 88 pixels inside the working area.
            ' With a 1920-wide area and a desired 2000, width becomes 1832 and Left becomes 0 +
            ' 960 − 916 = 44.
            If Me.Width < desiredWidthInPixels Then
                If desiredWidthInPixels < (workScreen.WorkingArea.Width - 88) Then
                    Me.Width = desiredWidthInPixels
                Else
                    Me.Width = workScreen.WorkingArea.Width - 88
                End If
                Me.Left = CInt(workScreen.WorkingArea.Left + ((workScreen.WorkingArea.Width / 2) - (Me.Width / 2)))
            End If

            If Me.Height < desiredHeightInPixels Then
                If desiredHeightInPixels < (workScreen.WorkingArea.Height - 88) Then
                    Me.Height = desiredHeightInPixels
                Else
                    Me.Height = workScreen.WorkingArea.Height - 88
                End If
                ' The form is re-centered only on an axis that was enlarged.
                Me.Top = CInt(workScreen.WorkingArea.Top + ((workScreen.WorkingArea.Height / 2) - (Me.Height / 2)))
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Try
            If CheckInternetConnection() Then

                Try
                    ' Both Using blocks dispose the client and the message, along with its
                    ' attachment, even when Send throws.
                    Using SmtpServer As New System.Net.Mail.SmtpClient()
                    Using mail As New System.Net.Mail.MailMessage()
                    SmtpServer.UseDefaultCredentials = False
                    SmtpServer.Credentials = New Net.NetworkCredential("error@support.example", My.Settings.ErrorSmtpPassword)
                    SmtpServer.Port = 587
                    SmtpServer.EnableSsl = True
                    SmtpServer.Host = My.Settings.ErrorSmtpHost
                    mail.From = New System.Net.Mail.MailAddress("error@support.example")
                    mail.[To].Add("error@support.example")
                    mail.Subject = "PelneNor ERROR"
                    mail.IsBodyHtml = False
                    ' The mail carries the full rtfError text, not the part shown in RichTextBox1.
                    mail.Body = rtfError.Text
                    Dim attachment As System.Net.Mail.Attachment
                    ' Throws if Load failed to save the capture. That failure is reported by the
                    ' inner catch below.
                    attachment = New System.Net.Mail.Attachment("C:\BKHAMLOG\form.jpg")
                    mail.Attachments.Add(attachment)
                    SmtpServer.Send(mail)
                    MsgBox("Mail Sent Thanks 73 --  تم ارسال الرساله شكرا لك 73 ")
                    End Using
                    End Using
                Catch ex As Exception
                    ' The inner catch shows the full exception with its stack trace. The outer
                    ' catch shows only the message.
                    MsgBox(ex.ToString())
                End Try

            Else
                MsgBox("Computer is not connected to the internet !!!")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            System.Diagnostics.Process.Start("http://www.support.example/forums/")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            ' Opens the same page as LinkLabel1.
            System.Diagnostics.Process.Start("http://www.support.example/forums/")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
