''' <summary>
''' Form2 is a window that handles navigation, opens web pages and, on its timer's first tick,
''' enforces a launch-count trial. The remaining count is stored twice, as a registry value under
''' the local machine hive and as the text of a file at the drive root. Both copies are seeded to 20
''' when the file is absent. The copies must match or the program ends. Each launch that passes the
''' check lowers both copies by one.
''' </summary>
Public Class Form2
    ''' <summary>
    ''' End stops the whole application at once, not just this form.
    ''' </summary>
    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        End
    End Sub

    Private Sub btn_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_back.Click

    End Sub

    Private Sub btn_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next.Click
        ' The Next button goes to Form_select, while the Next menu item goes to Form2_5.
        Form_select.Show()
        Me.Hide()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub menu_support_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_support.Click
        Dim browser As New Process()
        ' Starting a process with a web address as its file name opens it in the default browser.
        browser.StartInfo.FileName = "http://speakmail.example/support"
        browser.Start()
    End Sub

    Private Sub menu_home_page_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_home_page.Click
        Dim browser As New Process()
        browser.StartInfo.FileName = "http://speakmail.example"
        browser.Start()
    End Sub

    Private Sub theLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles theLink.LinkClicked
        Dim browser As New Process()
        browser.StartInfo.FileName = "http://speakmail.example"
        browser.Start()
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    Private Sub menu_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_next.Click
        Form2_5.Show()
        Me.Hide()
    End Sub

    Private Sub menu_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_back.Click

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub

    ''' <summary>
    ''' Closing this form by any means ends the application.
    ''' </summary>
    Private Sub form2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        End
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' The timer is disabled first so the check runs only once, even while the message
            ' boxes below wait for the user.
            Timer1.Enabled = False
            Dim SAVED_LICENCE_SERIAL As String
            Dim SYSTEM As Boolean
            Dim BUY_LINK As String
            Dim REG_EXISTS As Boolean = True
            Try
                ' A missing key means the setup step never ran, so the program ends after the
                ' message.
                If My.Computer.Registry.LocalMachine.OpenSubKey("Software\Example Software Co\Noisy Emailer") Is Nothing Then
                    REG_EXISTS = False
                    If MsgBox("Sorry, but you have not setup this program using the Install Program. Please run the Install Program to fix this problem.", MsgBoxStyle.Critical + vbOKOnly, "Noisy Emailer - Invalid Setup") = vbOK Then
                        End
                    End If
                End If
            Catch
                MsgBox("There has been an error in loading the program", MsgBoxStyle.OkOnly, "Noisy Emailer - ERROR")
            End Try
            ' A missing file is treated as a first run, and both copies are set to 20.
            SYSTEM = My.Computer.FileSystem.FileExists("C:\system.dll")
            If SYSTEM = True Then

            Else
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Example Software Co\Noisy Emailer", "Noisy Emailer", "20")
                My.Computer.FileSystem.WriteAllText("C:\system.dll", "20", True)
            End If

            ' The empty-string default makes a missing value compare unequal to the file text,
            ' which ends the program below.
            Dim RLICENCE As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Example Software Co\Noisy Emailer", "Noisy Emailer", "")

            SAVED_LICENCE_SERIAL = My.Computer.FileSystem.ReadAllText("c:\system.dll")
            Dim TRIAL As Integer
            If SAVED_LICENCE_SERIAL.Equals(RLICENCE) Then

            Else
                MsgBox("We have detected an error. Error returned was: POSSIBLE LICENCE TAMPERING", MsgBoxStyle.Critical + vbOKOnly, "Noisy Emailer - ERROR")
                End
            End If
            ' Val reads the leading number, so text with no number gives 0 and the trial counts as
            ' expired.
            TRIAL = Val(RLICENCE)
            ' The count shown is the one before this launch is deducted: it shows 20, then 19 is
            ' stored.
            MsgBox("This program is a TRIAL. You can run it " & TRIAL & " more times")
            BUY_LINK = "http://www.speakmail.example"
            ' Zero ends the program before the decrement, so this path never stores a negative
            ' count.
            If TRIAL = 0 Then
                MsgBox("Your trial of this program has expired", MsgBoxStyle.OkOnly, "Noisy Emailer - TRIAL EXPIRED")
                End
            End If
            TRIAL = TRIAL - 1
            ' The file is deleted before the write because the write appends. Without the delete,
            ' "20" would become "2019" and fail the match on the next launch.
            My.Computer.FileSystem.DeleteFile("C:\system.dll")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Example Software Co\Noisy Emailer", "Noisy Emailer", TRIAL)
            My.Computer.FileSystem.WriteAllText("C:\system.dll", TRIAL, True)
        Catch ex As Exception
            ' Any failure is reported but does not end the program.
            MsgBox("There has been an error for some reason. The error returned was: '" & ex.Message & "'", MsgBoxStyle.OkOnly, "NoisyEmailer - FAILURE")
        End Try

    End Sub
End Class
