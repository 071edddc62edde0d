''' <summary>
''' Final wizard form that either hands control back to step_3 or ends the whole program. Back hides
''' this form and shows step_3 again. Menu items open the about box or web pages. Finish deletes the
''' file named in the shared data form's text box, if one is given, before ending. Any other way of
''' closing ends the program without that deletion.
''' </summary>
Public Class step_4
    ''' <summary>
    ''' End stops the program at once, so the file deletion done by the finish button is skipped
    ''' here.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub BackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackToolStripMenuItem.Click
        step_3.Show()
        ' Hiding rather than closing matters, because closing this form runs FormClosing, which
        ' ends the program.
        Me.Hide()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' Show rather than ShowDialog leaves this form usable while the about box is open.
        AboutBox1.Show()
    End Sub

    Private Sub OnlineSupportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineSupportToolStripMenuItem.Click
        Dim mypro As New System.Diagnostics.Process
        ' Starting a process with a web address relies on shell execution to open it in the
        ' default browser.
        mypro.StartInfo.FileName = "http://product-home.example/support"
        mypro.Start()
    End Sub

    Private Sub NoisyEmailerHomepageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoisyEmailerHomepageToolStripMenuItem.Click
        Dim mypro As New System.Diagnostics.Process
        mypro.StartInfo.FileName = "http://product-home.example/"
        mypro.Start()
    End Sub

    Private Sub step_4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btn_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_back.Click
        Me.Hide()
        step_3.Show()
    End Sub

    Private Sub btn_finish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_finish.Click
        ' The path is read from the data form's text box; it is empty after the dictation path,
        ' which records nothing. The file must be deleted before End, because End stops the
        ' program at once.
        If data.txt_data1.Text <> "" Then My.Computer.FileSystem.DeleteFile(data.txt_data1.Text)
        End
    End Sub

    ''' <summary>
    ''' Closing the window by any means, including its close box, ends the program instead of
    ''' returning to earlier steps.
    ''' </summary>
    Private Sub step_4_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        End
    End Sub
End Class
