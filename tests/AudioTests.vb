''' <summary>
''' Drives the audio attachment path of the wizard: recording on Form2_5, moving to step_3, sending
''' and finishing. The Run tests use the default form instances, read message boxes through Boxes,
''' and read sent mail through Mailbox.Delivered, which gives the one new message or Nothing. Record
''' is the shared first step wherever a recording must exist on disk. The last test starts the built
''' program and clicks through it on screen, checking its exit code and that the recording is
''' deleted.
''' </summary>
Public Class AudioTests
    ''' <summary>
    ''' The file the recorder is expected to write under Documents; tests compare it with the path
    ''' the step data holds.
    ''' </summary>
    Private Shared ReadOnly Recording As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "noisy_emailer", "audio_voice_attachment.wav")

    ''' <summary>RECORD, a wait, STOP on Form2_5; returns the seconds recorded.</summary>
    Private Shared Function Record() As Double
        Wizard.Form2_5.Show()
        Dim clock = Stopwatch.StartNew()
        Wizard.Form2_5.btn_record.PerformClick()
        ' Keeps the message loop running for a full second so the recording has real length; the
        ' result is ignored because the condition depends only on time.
        Pump(Function() clock.ElapsedMilliseconds >= 1000)
        Wizard.Form2_5.btn_stop.PerformClick()
        ' Elapsed is read after STOP, so it is an upper bound on the audio length, which is why up
        ' to 0.3 s less is accepted below.
        Return clock.Elapsed.TotalSeconds
    End Function

    <Fact>
    Sub RecordSavesAWavFileAsLongAsTheRecordingAndPlaysItBack()
        Run(Sub()
                Dim seconds = Record()
                ' Backslashes become forward slashes so GetFullPath can resolve the stored path
                ' here before comparing.
                Assert.Equal(Recording, Path.GetFullPath(Wizard.data.txt_data1.Text.Replace("\", "/")))
                Dim wav = File.ReadAllBytes(Recording)
                Assert.Equal("RIFF", Text.Encoding.ASCII.GetString(wav, 0, 4))
                Assert.Equal("WAVE", Text.Encoding.ASCII.GetString(wav, 8, 4))
                ' Offset 20 of a WAV header is the format tag; 1 means uncompressed PCM.
                Assert.Equal(1, BitConverter.ToInt16(wav, 20))
                ' With the canonical 44-byte header the data size sits at offset 40, so nothing
                ' may follow the audio.
                Assert.Equal(44 + BitConverter.ToInt32(wav, 40), wav.Length)
                ' Data bytes over the byte rate at offset 28 give the duration: 176400 bytes at
                ' 176400 bytes per second is 1.0 s, which passes if the stopwatch read 1.0 to 1.3
                ' s.
                Assert.InRange(BitConverter.ToInt32(wav, 40) / BitConverter.ToInt32(wav, 28), seconds - 0.3, seconds)
                Assert.Equal("1", Wizard.data.txt_data5.Text)
                Wizard.Form2_5.btn_playback.PerformClick()
                ' Playback disables its own button; stopping must turn it back on without any
                ' message box.
                Assert.False(Wizard.Form2_5.btn_playback.Enabled)
                Wizard.Form2_5.btn_stop_playback.PerformClick()
                Assert.Empty(Boxes)
                Assert.True(Wizard.Form2_5.btn_playback.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub NextWithoutARecordingStaysOnTheStep()
        Run(Sub()
                Wizard.Form2_5.Show()
                ' Fresh form instances mean no recording exists, so Next must refuse with one box
                ' and leave step_3 hidden.
                Wizard.Form2_5.btn_next.PerformClick()
                Assert.EndsWith(": You have not recorded your file yet!", Assert.Single(Boxes))
                Assert.True(Wizard.Form2_5.Visible)
                Assert.False(Wizard.step_3.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub SendWithoutFromIsRefusedAndNothingIsSent()
        Run(Sub()
                Wizard.step_3.Show()
                Wizard.step_3.box_to.Text = "you@receiver.example"
                ' Nothing means no new file reached the Maildir, so the refused send delivered
                ' nothing.
                Assert.Null(Mailbox.Delivered(Sub() Wizard.step_3.btn_send.PerformClick()))
                Assert.EndsWith(": You have not entered your email address in the 'FROM' field", Assert.Single(Boxes))
            End Sub)
    End Sub

    <Fact>
    Sub SendMailsTheRecordingWithTheCommentsAndACopyToTheSender()
        Run(Sub()
                Record()
                Wizard.Form2_5.btn_next.PerformClick()
                Dim form = Wizard.step_3
                form.box_from.Text = "me@sender.example"
                form.box_to.Text = "you@receiver.example"
                form.box_cc.Text = "copy@receiver.example"
                form.box_subject.Text = "A voice message"
                form.box_body.Text = "Call me back"
                form.CheckBox.Checked = True
                Dim mail = Mailbox.Delivered(Sub() form.btn_send.PerformClick())
                ' The received message's X-RcptTo line lists To, then CC, then the sender, who is
                ' added because the copy checkbox is ticked.
                Assert.Contains(vbLf & "X-RcptTo: you@receiver.example, copy@receiver.example, me@sender.example" & vbLf, mail)
                Assert.Contains(vbLf & "Subject: A voice message" & vbLf, mail)
                Assert.Contains("Dear you@receiver.example, copy@receiver.example", mail)
                Assert.Contains("me@sender.example has these addittional comments: " & vbLf & vbLf & "''Call me back''", mail)
                Assert.Contains("attachment; filename=audio_voice_attachment.wav", mail)
                ' Exactly one box appears, and it names To and CC but not the sender's copy.
                Assert.Equal({"NoisyEmailer - SUCCESS!: Email successfully sent to: you@receiver.example, copy@receiver.example"}, Boxes)
                Assert.True(Wizard.step_4.Visible)
                Assert.False(form.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub SendWithAMissingExtraAttachmentFailsAndTurnsTheButtonBackOn()
        Run(Sub()
                ' The recording exists, so the send can fail only because the extra attachment
                ' path does not.
                Record()
                Dim form = Wizard.step_3
                form.Show()
                form.box_from.Text = "me@sender.example"
                form.box_to.Text = "you@receiver.example"
                form.box_attachment.Text = "/nowhere/notes.txt"
                Assert.Null(Mailbox.Delivered(Sub() form.btn_send.PerformClick()))
                Assert.StartsWith("NoisyEmailer - FAILURE: There has been an error when trying to send your email.", Assert.Single(Boxes))
                ' After a failure the button must be usable again with its first caption, so the
                ' user can retry.
                Assert.True(form.btn_send.Enabled)
                Assert.Equal("SEND", form.btn_send.Text)
            End Sub)
    End Sub

    <Fact>
    Sub FinishDeletesTheRecordingAndEndsTheProgram()
        Using program As New Started()
            program.AnswerTrial()
            program.Click("^Next$")
            program.Click("^Audio Voice Attachment$")
            program.Click("^Next$")
            program.Click("^RECORD$")
            program.Click("^STOP$")
            Assert.True(File.Exists(Recording))
            program.Click("^Next$")
            ' Two tabs move focus from the FROM field to the TO field.
            program.Type("me@sender.example", "Tab Tab")
            program.Type("you@receiver.example")
            program.Click("^Send!$")
            program.Window("^NoisyEmailer - SUCCESS!$")
            program.Click("^OK$")
            program.Click("^Finish$")
            Assert.Equal(Of Integer?)(0, program.Ended())
            Assert.False(File.Exists(Recording))
        End Using
    End Sub
End Class
