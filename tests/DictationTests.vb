Imports System.Collections.Concurrent

''' <summary>
''' Tests the speech recognition path: dictating into Form_sr, sending from sr_email and finishing.
''' Microphone replaces standard input, from which the speech context reads one phrase per line
''' while dictation is active. PostHere makes the recognition events posted back to this thread run
''' whenever Pump runs. The send tests check mail through Mailbox.Delivered and boxes through Boxes,
''' and the last test runs the built program end to end.
''' </summary>
Public Class DictationTests
    ''' <summary>Standard input as the SpeechLib stand-in hears it: each line said is a phrase.</summary>
    Private Class Microphone
        Inherits TextReader
        ''' <summary>
        ''' BlockingCollection makes ReadLine wait until a phrase is said; Take never returns
        ''' Nothing, so the listener never sees an end of input.
        ''' </summary>
        Private ReadOnly Lines As New BlockingCollection(Of String)

        Sub Say(ByVal phrase As String)
            Lines.Add(phrase)
        End Sub

        Public Overrides Function ReadLine() As String
            Return Lines.Take()
        End Function
    End Class

    <Fact>
    Sub EachPhraseHeardIsAddedToTheTextUntilStopped()
        Run(Sub()
                Dim microphone As New Microphone()
                Console.SetIn(microphone)
                Dim form = Wizard.Form_sr
                form.Show()
                ' Set before Start, so recognition events posted to this thread wait in the queue
                ' until Pump runs them.
                PostHere()
                form.btnStart.PerformClick()
                microphone.Say("dear john")
                microphone.Say("see you soon")
                ' Each phrase is appended with a trailing space; Pump gives False after ten
                ' seconds if the text never matches.
                Assert.True(Pump(Function() form.txtBox.Text = "dear john see you soon "))
                Assert.Equal("Finished Dictating", form.lblStatus.Text)
                Assert.True(form.btnStop.Enabled)
                form.btnStop.PerformClick()
                Assert.Equal("Recognition Stopped", form.lblStatus.Text)
                Assert.True(form.btnStart.Enabled)
                ' Restarting keeps the earlier text and appends to it, as the next check shows.
                form.btnStart.PerformClick()
                microphone.Say("bye")
                Assert.True(Pump(Function() form.txtBox.Text = "dear john see you soon bye "))
                ' No message box may appear at any point during dictation.
                Assert.Empty(Boxes)
            End Sub)
    End Sub

    <Fact>
    Sub SendWithoutToIsRefusedAndNothingIsSent()
        Run(Sub()
                Wizard.sr_email.Show()
                Wizard.sr_email.box_from.Text = "me@sender.example"
                Assert.Null(Mailbox.Delivered(Sub() Wizard.sr_email.btn_send.PerformClick()))
                Assert.EndsWith(": You have not entered the recipient's email address in the 'TO' field", Assert.Single(Boxes))
            End Sub)
    End Sub

    <Fact>
    Sub SendFromTheMenuMailsTheDictatedText()
        Run(Sub()
                Wizard.Form_sr.txtBox.Text = "dear john see you soon "
                Dim form = Wizard.sr_email
                form.Show()
                form.box_from.Text = "me@sender.example"
                form.box_to.Text = "you@receiver.example"
                form.box_cc.Text = "copy@receiver.example"
                form.box_subject.Text = "Dictated"
                ' The menu's Next item sends the mail too, then moves on to step_4.
                Dim mail = Mailbox.Delivered(Sub() form.NextToolStripMenuItem.PerformClick())
                Assert.Contains(vbLf & "Cc: copy@receiver.example" & vbLf, mail)
                Assert.Contains(vbLf & "Subject: Dictated" & vbLf, mail)
                ' The dictated text, trailing space included, is quoted in the body.
                Assert.Contains("'dear john see you soon '", mail)
                ' With no attachment the message must be a single part, not multipart.
                Assert.DoesNotContain("multipart", mail)
                Assert.Equal({"NoisyEmailer - SUCCESS!: Email successfully sent to: you@receiver.example, copy@receiver.example"}, Boxes)
                Assert.True(Wizard.step_4.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub FinishAfterDictationEndsTheProgram()
        Using program As New Started()
            program.AnswerTrial()
            program.Click("^Next$")
            program.Click("^Speech Recognition$")
            program.Click("^Next$")
            program.Click("^Next$")
            ' On this path one tab reaches the TO field, unlike the audio path's two.
            program.Type("me@sender.example", "Tab")
            program.Type("you@receiver.example")
            program.Click("^Send!$")
            program.Window("^NoisyEmailer - SUCCESS!$")
            program.Click("^OK$")
            program.Click("^Finish$")
            Assert.Equal(Of Integer?)(0, program.Ended())
        End Using
    End Sub
End Class
