' Collects a sender, a recipient, an optional CC, a subject, comments and an optional extra file,
' then emails the audio recording whose path is held on the data form. The send handler checks the
' two required addresses, wraps the entered text in a fixed greeting and footer, attaches the
' files, sends over SMTP and moves on to step_4. Any exception during the send is shown to the
' user and the button is restored. Menu and button handlers move between Form2_5 and step_4 by
' hiding this form, or end the program.
Imports System.Net.Mail

Public Class step_3

    Private Sub btn_send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_send.Click
        Try
            ' Only empty FROM and TO fields are rejected here; a malformed address throws later,
            ' from the MailMessage constructor or CC.Add, and ends up in the outer Catch.
            If box_from.Text = "" Then

                MsgBox("You have not entered your email address in the 'FROM' field")
                Exit Sub

            End If

            If box_to.Text = "" Then

                MsgBox("You have not entered the recipient's email address in the 'TO' field")
                Exit Sub

            End If
            ' From this point, the success path and the Catch both restore the button's label and
            ' enabled state.
            btn_send.Text = "SENDING..."
            btn_send.Enabled = False
            Dim oMsg As MailMessage
            Dim oSmtp As New SmtpClient

            Dim from_email As String
            Dim cc_email As String
            Dim to_email As String
            Dim subject As String

            Dim body As String
            body = "" & vbCrLf & "Dear " & box_to.Text & ", " & box_cc.Text & vbCrLf & vbCrLf & box_from.Text & " has just sent you an audio email." & vbCrLf & "His/Her audio message is attached." & vbCrLf & "You will need speakers to hear the audio message."

            If box_body.Text <> "" Then
                ' Comments are added only when present, and each side is wrapped in two single
                ' quotes.
                body = body + vbCrLf & vbCrLf & box_from.Text & " has these addittional comments: " & vbCrLf & vbCrLf & "''" & box_body.Text & "''"
            End If

            from_email = box_from.Text
            to_email = box_to.Text
            cc_email = box_cc.Text
            subject = box_subject.Text

            ' The footer is appended after any comments, so it always ends the body.
            body = body + vbCrLf & vbCrLf & vbCrLf & vbCrLf & "Email sent by Noisy Emailer. [http://audiomail.example]" & vbCrLf & vbCrLf & _
            "Email scanned for viruses, spam and spyware by PelbeRix" & vbCrLf & "***END OF MESSAGE***"

            oMsg = New MailMessage(from_email, to_email, subject, body)

            ' When the box is ticked, the sender gets a blind copy at the FROM address.
            If CheckBox.Checked = True Then
                oMsg.Bcc.Add(box_from.Text)
            End If

            'Add the optional carbon copy recipient
            If cc_email <> "" Then
                oMsg.CC.Add(cc_email)
            End If

            oSmtp.UseDefaultCredentials = False
            ' The account is read from the program's settings (App.config), and sent only over TLS.
            oSmtp.Credentials = New System.Net.NetworkCredential(Configuration.ConfigurationManager.AppSettings("step_3.SmtpUser"), Configuration.ConfigurationManager.AppSettings("step_3.SmtpPassword"))
            oSmtp.EnableSsl = True
            oSmtp.Host = "mail.audiomail.example"
            oSmtp.Port = 25

            'If they want to add an additional attachment, then add it in!
            If box_attachment.Text <> "" Then
                oMsg.Attachments.Add(New Attachment(box_attachment.Text, "application/octet-stream"))
            End If

            ' The recording's path comes from the data form and is attached on every send, after
            ' any extra file. A missing or locked file throws here, before anything is sent.
            oMsg.Attachments.Add(New Attachment(data.txt_data1.Text, "audio/wav"))
            Try
                ' Send blocks the form until the server accepts the message or throws. A throw
                ' still runs the Finally, then jumps to the outer Catch, which skips the success
                ' message and navigation.
                oSmtp.Send(oMsg)
            Finally
                ' Closes the attached files and the connection, whether or not the send succeeded.
                oMsg.Dispose()
                oSmtp.Dispose()
            End Try
            MsgBox("Email successfully sent to: " & to_email & ", " & cc_email, , "NoisyEmailer - SUCCESS!")
            btn_send.Enabled = True
            btn_send.Text = "SEND"

            ' The form moves on to step_4 only after a successful send.
            Me.Hide()
            step_4.Show()

        Catch ex As Exception
            MsgBox("There has been an error when trying to send your email. The error returned was:  '" & ex.Message & "'", , "NoisyEmailer - FAILURE")
            btn_send.Enabled = True
            btn_send.Text = "SEND"
        End Try
    End Sub

    ''' <summary>
    ''' End stops the whole application, not only this form.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub NextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextToolStripMenuItem.Click
        ' This handler skips sending. Hiding rather than closing keeps this form's entered values
        ' if it is shown again.
        step_4.Show()
        Me.Hide()
    End Sub

    Private Sub BackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackToolStripMenuItem.Click
        Form2_5.Show()
        Me.Hide()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub

    Private Sub OnlineSupportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineSupportToolStripMenuItem.Click
        Dim Browser As New Process
        ' Starting a process with a URL as the file name lets the shell open it in the default
        ' browser.
        Browser.StartInfo.FileName = "http://audiomail.example/support"
        Browser.Start()
    End Sub

    Private Sub NoisyEmailerHomepageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoisyEmailerHomepageToolStripMenuItem.Click
        Dim Browser As New Process
        Browser.StartInfo.FileName = "http://audiomail.example/"
        Browser.Start()
    End Sub

    Private Sub step_3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        End
    End Sub

    Private Sub btn_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_back.Click
        Me.Hide()
        Form2_5.Show()
    End Sub

    Private Sub openFD_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles openFD.FileOk

    End Sub

    Private Sub btn_browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_browse.Click

        openFD.Title = "Noisy Emailer - Browse for attachment"
        openFD.FileName = ""
        openFD.Filter = "All Files|*.*"
        ' If the dialog is cancelled, FileName stays empty because of the reset above. The box is
        ' then cleared, and no extra attachment is added.
        openFD.ShowDialog()
        box_attachment.Text = openFD.FileName


    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

    End Sub

    ''' <summary>
    ''' Closing this window in any way ends the program, even while other forms are hidden.
    ''' </summary>
    Private Sub step_3_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        End
    End Sub
End Class
