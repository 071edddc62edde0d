''' <summary>
''' Runs a wizard step where the user picks one of two radio options and then moves forward or back.
''' Next, from the button or the menu, shows Form_sr for the first option or Form2_5 for the second,
''' then hides this form. If neither option is checked, it shows an error box and stays on this
''' form. Back shows Form2 and hides this form, so every form stays loaded and keeps its state.
''' Every exit path, including closing the window, calls End, which stops the whole application at
''' once.
''' </summary>
Public Class Form_select
 
    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        End
    End Sub

    Private Sub btn_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_back.Click
        Form2.Show()
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Hide comes after the branch, so the early exit on no selection leaves this form visible for
    ''' another try.
    ''' </summary>
    Private Sub btn_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next.Click
        If rdobtn1.Checked = True Then
            Form_sr.Show()
        ElseIf rdobtn2.Checked = True Then
            Form2_5.Show()
        Else

            MsgBox("You have not made a selection")
            Exit Sub
        End If
        Me.Hide()

    End Sub


    ''' <summary>
    ''' Same logic as btn_next_Click, except the error box has a title; keep the two handlers in
    ''' step.
    ''' </summary>
    Private Sub menu_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_next.Click
        If rdobtn1.Checked = True Then
            Form_sr.Show()
        ElseIf rdobtn2.Checked = True Then
            Form2_5.Show()
        Else

            MsgBox("You have not made a selection", , "Noisy Emailer - ERROR")
            Exit Sub
        End If
        Me.Hide()

    End Sub

    Private Sub menu_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_back.Click
        Form2.Show()
        Me.Hide()

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub

    ''' <summary>
    ''' Because the other forms are only hidden, End is what stops the process when this window is
    ''' closed.
    ''' </summary>
    Private Sub form_select_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        End
    End Sub


    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub menu_support_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_support.Click
        ' The address goes in as the file name, so opening it depends on the shell passing it to
        ' the default browser.
        Dim wbrowser As New System.Diagnostics.Process()
        wbrowser.StartInfo.FileName = "http://product-site.example/support"
        wbrowser.Start()

    End Sub

    Private Sub menu_home_page_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_home_page.Click
        Dim wbrowser As New System.Diagnostics.Process()
        wbrowser.StartInfo.FileName = "http://product-site.example"
        wbrowser.Start()

    End Sub
End Class
