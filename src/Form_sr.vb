''' <summary>
''' Lets the user dictate text through the shared speech recognizer and moves between the other
''' forms of the program. Start creates the recognition context and a dictation grammar on first
''' use, then switches dictation on, and Stop switches it off. The context's Hypothesis, Recognition
''' and FalseRecognition events then update the status label and the Stop button, and each final
''' phrase is appended to txtBox. The next and back controls show another form and hide this one,
''' while closing or exiting ends the whole application. Menu items and the profile label open web
''' pages.
''' </summary>
Public Class Form_sr

    Private Sub menu_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_next.Click
        sr_email.Show()
        Me.Hide()

    End Sub

    Private Sub menu_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_back.Click
        Form_select.Show()
        Me.Hide()

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.Show()

    End Sub

    ''' <summary>
    ''' End stops the whole process, so closing this window also ends the forms that are only hidden
    ''' and never shows them again.
    ''' </summary>
    Private Sub form_sr_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        End

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End

    End Sub

    Private Sub menu_support_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_support.Click
        ' The web address is given as the file to start, which relies on the shell opening it with
        ' the default handler for that address.
        Dim p As System.Diagnostics.Process = New System.Diagnostics.Process
        p.StartInfo.FileName = "http://product.example/support"
        p.Start()

    End Sub

    Private Sub menu_home_page_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_home_page.Click
        Dim p As System.Diagnostics.Process = New System.Diagnostics.Process
        p.StartInfo.FileName = "http://product.example"
        p.Start()

    End Sub

    Private Sub lblProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblProfile.Click
        Dim p As System.Diagnostics.Process = New System.Diagnostics.Process
        p.StartInfo.FileName = "http://product.example/support/sr/profile.php"
        p.Start()

    End Sub

    ''' <summary>
    ''' Declaring the context WithEvents is what connects the Handles clauses below to it. The
    ''' context and grammar are shared by Start, Stop and the event handlers.
    ''' </summary>
    Private WithEvents RecoContext As SpeechLib.SpSharedRecoContext
    Private Grammar As SpeechLib.ISpeechRecoGrammar
    ''' <summary>
    ''' This is the offset in txtBox where the next phrase goes. Only OnReco advances it, so typing
    ''' in the box by hand does not move it.
    ''' </summary>
    Private CharCount As Integer

    Private Voice As New SpeechLib.SpVoice

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Try


            ' The context and grammar are built only once. Later Start clicks only turn dictation
            ' back on, using the grammar already loaded.
            If RecoContext Is Nothing Then
                RecoContext = New SpeechLib.SpSharedRecoContext
                Grammar = RecoContext.CreateGrammar(1)

                Grammar.DictationLoad()
            End If
            lblStatus.Text = "Recognition Started"
            Grammar.DictationSetState(SpeechLib.SpeechRuleState.SGDSActive)


            ' Disabling Start while dictation is active stops a second activation from being
            ' requested.
            btnStart.Enabled = False
            btnStop.Enabled = True
        Catch ex As Exception
            MsgBox("An error has occured. The error returned was: " & ex.Message, MsgBoxStyle.OkOnly, "Noisy Emailer - ERROR")
        End Try

    End Sub


    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Try
            ' Dictation is only made inactive, and the context and grammar are kept, so a later
            ' Start can resume without loading them again.
            Grammar.DictationSetState(SpeechLib.SpeechRuleState.SGDSInactive)
            lblStatus.Text = "Recognition Stopped"
            btnStart.Enabled = True
            btnStop.Enabled = False
        Catch ex As Exception
            MsgBox("An error has occured. The error returned was: " & ex.Message, MsgBoxStyle.OkOnly, "Noisy Emailer - ERROR")
        End Try

    End Sub


    ''' <summary>
    ''' Stop stays disabled while a phrase is still being heard. OnReco turns it back on once the
    ''' phrase is final, or OnFalseReco once it is rejected.
    ''' </summary>
    Private Sub OnHypo(ByVal StreamNumber As Integer, ByVal StreamPosition As Object, ByVal Result As SpeechLib.ISpeechRecoResult) Handles RecoContext.Hypothesis
        Try

            btnStop.Enabled = False
            ' This check sets the label only when its text differs, since hypotheses arrive many
            ' times for each phrase.
            If lblStatus.Text <> "Receiving" Then
                lblStatus.Text = "Receiving"

            End If
        Catch ex As Exception
            MsgBox("An error has occured. The error returned was: " & ex.Message, MsgBoxStyle.OkOnly, "Noisy Emailer - ERROR")
        End Try

    End Sub

    Private Sub OnReco(ByVal StreamNumber As Integer, ByVal StreamPosition As Object, ByVal RecognitionType As SpeechLib.SpeechRecognitionType, ByVal Result As SpeechLib.ISpeechRecoResult) Handles RecoContext.Recognition
        Try

            Dim NewWord As String

            'Get the recognised string
            NewWord = Result.PhraseInfo.GetText()

            'Append the recognised word (and trailing space) into our text box
            txtBox.SelectionStart = CharCount
            ' The selection is empty at CharCount, so assigning SelectedText inserts the text
            ' rather than replacing anything.
            txtBox.SelectedText = NewWord & " "

            'Put us ready for the next word.
            CharCount = CharCount + 1 + Len(NewWord)
            lblStatus.Text = "Finished Dictating"
            btnStop.Enabled = True

        Catch ex As Exception
            MsgBox("An error has occured. The error returned was: " & ex.Message, MsgBoxStyle.OkOnly, "Noisy Emailer - ERROR")
        End Try

    End Sub

    ''' <summary>
    ''' What was heard was not taken as a phrase (noise, say), so no Recognition follows.
    ''' </summary>
    Private Sub OnFalseReco(ByVal StreamNumber As Integer, ByVal StreamPosition As Object, ByVal Result As SpeechLib.ISpeechRecoResult) Handles RecoContext.FalseRecognition
        ' Unlike the other handlers, this one has no error trap.
        btnStop.Enabled = True
    End Sub

    ''' <summary>
    ''' These buttons do the same as the matching menu items.
    ''' </summary>
    Private Sub btn_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next.Click
        sr_email.Show()
        Me.Hide()

    End Sub

    Private Sub btn_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_back.Click
        Form_select.Show()
        Me.Hide()

    End Sub

    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        End

    End Sub

    Private Sub Form_sr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load


    End Sub

    Private Sub lblProfile_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblProfile.MouseHover
        ' The cursor is changed for the whole form, not just the label, so MouseLeave has to
        ' restore it.
        Me.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub

    Private Sub lblProfile_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblProfile.MouseLeave
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

End Class
