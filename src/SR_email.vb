' A form step that gathers sender, recipient, optional CC, subject and an optional attachment,
' then builds a mail message whose body wraps the text from Form_sr and sends it over SMTP. The
' account comes from app settings. On success the form hides itself and shows step_4. On failure
' it reports the exception message and stays put. The send button and the Next menu item share one
' handler, and back navigation swaps visibility with Form_sr.
Imports System.Net.Mail
Public Class sr_email

    Private Sub btn_send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_send.Click
        Try

            ' Only empty fields are rejected here. A malformed address gets through and makes the
            ' MailMessage constructor throw, which ends up in the Catch below.
            If box_from.Text = "" Then
                MsgBox("You have not entered your email address in the 'FROM' field")
                Exit Sub
            ElseIf box_to.Text = "" Then
                MsgBox("You have not entered the recipient's email address in the 'TO' field")
                Exit Sub
            Else

            End If


            ' The button is disabled while the synchronous send runs. Both the success path and
            ' the Catch restore it to "SEND".
            btn_send.Text = "SENDING..."
            btn_send.Enabled = False

            Dim SMTPserver As New SmtpClient
            Dim from As String
            Dim to1 As String
            Dim cc As String
            Dim subject As String
            Dim body As String

            from = box_from.Text
            to1 = box_to.Text
            cc = box_cc.Text
            subject = box_subject.Text
            ' The dictated text is read from Form_sr.txtBox at send time. With no CC the greeting
            ' ends in ", ".
            body = vbNewLine + "Dear " + box_to.Text + ", " + box_cc.Text + vbNewLine + vbNewLine + box_from.Text + " has just sent you an email." & vbNewLine & "His/Her message is below." & vbNewLine & vbNewLine & vbNewLine & vbNewLine & "'" + Form_sr.txtBox.Text _
            + "'" + vbNewLine + vbNewLine + "Email sent by Noisy Emailer. [http://product.example]" & vbNewLine & "Email scanned for viruses and spyware by PelbeRix" _
                + vbNewLine + vbNewLine + "***END OF MESSAGE***"

            ' The constructor parses from and to1 into addresses, so a bad address fails here,
            ' before any connection is made.
            Dim mail As New Net.Mail.MailMessage(from, to1, subject, body)

            ' When the box is ticked, the sender receives a blind copy of the same message.
            If CheckBox.Checked = True Then
                mail.Bcc.Add(box_from.Text)
            Else
            End If


            ' The CC text is passed as given to CC.Add only when it is non-empty.
            If box_cc.Text = "" Then
            Else
                mail.CC.Add(box_cc.Text)
            End If

            ' Default credentials are switched off so that the explicit account below is the one
            ' presented to the server.
            SMTPserver.UseDefaultCredentials = False
            ' The account is read from the program's settings (App.config), and sent only over TLS.
            SMTPserver.Credentials = New Net.NetworkCredential(Configuration.ConfigurationManager.AppSettings("sr_email.SmtpUser"), Configuration.ConfigurationManager.AppSettings("sr_email.SmtpPassword"))
            SMTPserver.EnableSsl = True
            SMTPserver.Host = "mail.product.example"
            SMTPserver.Port = 25

            If box_attachment.Text = "" Then
            Else
                ' The file is opened here, so a missing path throws and reaches the Catch. Any
                ' kind of file may be chosen, so it goes as binary data.
                mail.Attachments.Add(New Attachment(box_attachment.Text, System.Net.Mime.MediaTypeNames.Application.Octet))
            End If

            ' An exception from Send still propagates to the outer Catch once the Finally has
            ' disposed the message and the client.
            Try
                SMTPserver.Send(mail)
            Finally
                ' Closes the attached file and the connection, whether or not the send succeeded.
                mail.Dispose()
                SMTPserver.Dispose()
            End Try

            ' With no CC the confirmation ends in ", ".
            MsgBox("Email successfully sent to: " + to1 + ", " + cc, , "NoisyEmailer - SUCCESS!")

            btn_send.Enabled = True
            btn_send.Text = "SEND"

            ' The form is hidden rather than closed, because closing it raises FormClosing, which
            ' ends the program.
            Me.Hide()

            step_4.Show()


        Catch ex As Exception

            MsgBox("There has been an error when trying to send your email. The error returned was:  '" + ex.Message + "'", , "NoisyEmailer - FAILURE")

            btn_send.Enabled = True
            btn_send.Text = "SEND"

        End Try




    End Sub

    ''' <summary>
    ''' End stops the whole process at once, without closing the other forms in the usual way.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub NextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextToolStripMenuItem.Click
        ' The Next menu item reuses the send handler, so it gets the same validation, sending and
        ' navigation.
        btn_send_Click(sender, e)
    End Sub

    Private Sub BackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackToolStripMenuItem.Click

        ' Only visibility changes, so the fields on this form keep their text if the user comes
        ' back.
        Form_sr.Show()

        Me.Hide()

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click

        AboutBox1.Show()


    End Sub

    Private Sub OnlineSupportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineSupportToolStripMenuItem.Click
        ' Starting a Process with an address as its file name relies on shell execution to open it
        ' in the default handler.
        Dim link As New Process

        link.StartInfo.FileName = "http://product.example/support"
        link.Start()
    End Sub

    Private Sub NoisyEmailerHomepageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoisyEmailerHomepageToolStripMenuItem.Click
        Dim link As New Process

        link.StartInfo.FileName = "http://product.example/"
        link.Start()
    End Sub

    Private Sub sr_email_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        End
    End Sub

    Private Sub btn_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_back.Click

        Me.Hide()

        Form_sr.Show()

    End Sub


    Private Sub openFD_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles openFD.FileOk

    End Sub

    Private Sub btn_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_browse.Click

        openFD.Title = "Noisy Emailer - Browse for attachment"
        ' FileName is cleared first so that cancelling the dialog leaves an empty path. The send
        ' path treats that as "no attachment".
        openFD.FileName = ""
        openFD.Filter = "All Files|*.*"
        openFD.ShowDialog()

        box_attachment.Text = openFD.FileName

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

    End Sub

    ''' <summary>
    ''' Any close of this form terminates the application, which is why navigation between steps
    ''' uses Hide.
    ''' </summary>
    Private Sub sr_email_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        End

    End Sub
End Class
