' Records microphone audio through MCI string commands, saves it as a WAV file in a folder under
' the user's documents, and plays it back. Record opens and starts the "recsound" device. Stop
' then saves and closes that device, stores the file path in data.txt_data1, and sets
' data.txt_data5 to "1" only when the save succeeds. Playback and the next button read that stored
' path. The record, stop and playback handlers enable and disable each other's buttons so the
' steps run in order.
Option Explicit On
Imports System.Runtime.InteropServices
Public Class Form2_5

    ''' <summary>
    ''' mciSendString returns 0 when a command succeeds. No reply text is read here, because each
    ''' call passes an empty buffer with a length of 0.
    ''' </summary>
    Private Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer

    Private Sub btn_record_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_record.Click
        Try
            btn_record.Enabled = False
            btn_record.Text = "RECORDING"
            btn_stop.Enabled = True
            ' The "recsound" alias is shared with the save and close in btn_stop_Click. It must be
            ' opened before "record".
            mciSendString("open new Type waveaudio Alias recsound", "", 0, 0)
            mciSendString("record recsound", "", 0, 0)
        Catch ex As Exception
            MsgBox("An error has occured. The error returned was: " & ex.Message, , "Noisy Emailer - ERROR")
        End Try
    End Sub

    Private Sub btn_stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_stop.Click
        btn_record.Enabled = True
        btn_playback.Enabled = True
        ' CreateDirectory does nothing if the folder already exists, so every stop saves to the
        ' same folder and file name.
        My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\noisy_emailer")
        ' MCI command strings are split on spaces, so the folder is passed in its short path form;
        ' a documents path that contains spaces would otherwise break the save command.
        Dim strPathofDocs As String = GetShortName(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\noisy_emailer")
        data.txt_data1.Text = strPathofDocs & "\audio_voice_attachment.wav"
        ' The save result is kept so that close still runs before the error check, which frees the
        ' alias for the next recording.
        Dim saved As Integer = mciSendString("save recsound " & data.txt_data1.Text, "", 0, 0)
        mciSendString("close recsound", "", 0, 0)
        btn_stop.Enabled = False
        btn_record.Text = "RECORD"
        ' On failure txt_data5 keeps its previous value, which is "0" after the form loads.
        If saved <> 0 Then
            MsgBox("Your recording could not be saved.", , "Noisy Emailer - ERROR")
            Exit Sub
        End If
        data.txt_data5.Text = "1"
    End Sub

    Private Sub btn_playback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_playback.Click
        Try
            btn_playback.Enabled = False
            btn_stop_playback.Enabled = True
            btn_stop.Enabled = False
            btn_record.Enabled = False
            ' FileExists returns False for an empty path, so playback before any stop click also
            ' reaches this message.
            If My.Computer.FileSystem.FileExists(data.txt_data1.Text) = False Then
                MsgBox("You have not recorded a file to playback", , "Noisy Emailer - ERROR")
                Exit Sub
            End If
            ' Background mode returns at once, which lets btn_stop_playback end the sound with
            ' Audio.Stop.
            My.Computer.Audio.Play(data.txt_data1.Text, AudioPlayMode.Background)
        Catch ex As Exception
            MsgBox("An error has occured. The error returned was: " & ex.Message, , "Noisy Emailer - ERROR")
        End Try
    End Sub

    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        End
    End Sub

    Private Sub btn_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form_select.Show()
    End Sub

    Private Sub btn_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        step_3.Show()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub menu_support_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_support.Click
        Dim proc As New Process
        proc.StartInfo.FileName = "http://vendor.example/support"
        proc.Start()
    End Sub

    Private Sub menu_home_page_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_home_page.Click
        Dim proc As New Process
        proc.StartInfo.FileName = "http://vendor.example/"
        proc.Start()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        System.Diagnostics.Process.Start(e.Link.LinkData.ToString())
    End Sub

    Private Sub menu_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_next.Click
        step_3.Show()
        Me.Hide()
    End Sub

    Private Sub menu_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_back.Click
        Me.Hide()
        Form_select.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub

    Private Sub Form2_5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        data.txt_data5.Text = "0"
    End Sub

    Private Sub btn_exit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        End
    End Sub

    Private Sub btn_next_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_next.Click
        ' The wizard moves on only when the file named in txt_data1 exists on disk.
        If My.Computer.FileSystem.FileExists(data.txt_data1.Text) = True Then
            Me.Hide()
            step_3.Show()
        Else
            MsgBox("You have not recorded your file yet!")
        End If

    End Sub

    Private Sub btn_back_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_back.Click
        Me.Hide()
        Form_select.Show()
    End Sub

    ''' <summary>
    ''' End shuts down the whole application, so navigation handlers hide this form rather than
    ''' close it.
    ''' </summary>
    Private Sub form2_5_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        End
    End Sub

    Private Sub btn_stop_playback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_stop_playback.Click
        My.Computer.Audio.Stop()
        btn_record.Enabled = True
        btn_playback.Enabled = True
        btn_stop_playback.Enabled = False
    End Sub

    Private Declare Function GetShortPathName Lib "kernel32" _
        Alias "GetShortPathNameA" (ByVal lpszLongPath As String, ByVal lpszShortPath As String, _
        ByVal cchBuffer As Integer) As Integer

    ''' <summary>
    ''' Shortens only the parent folder and keeps the last segment as it is. For example, "C:\My
    ''' Files\noisy_emailer" passes "C:\My Files\" to the API. The result is that folder's short
    ''' form, such as "C:\MYFILE~1\", with its trailing backslash, followed by "noisy_emailer".
    ''' </summary>
    Public Function GetShortName(ByVal fileNameToShorten As String) As String

        Dim fi As New System.IO.FileInfo(fileNameToShorten)
        Dim bufferLength As Integer, resultLength As Integer
        Dim fpath As String

        Dim sName As String = fi.Name
        Dim lName As String = fi.DirectoryName

        ' The API fills this padded buffer and returns the number of characters it wrote, so Left
        ' trims away the padding. If the call returns 0, only the last segment is returned.
        fpath = Space(255)
        ' make space in the buffer; to hold the string
        bufferLength = Len(fpath)
        ' determine the length of the string

        resultLength = GetShortPathName(lName & "\", fpath, bufferLength)
        ' observe the trailing \ following the PathName

        Return Strings.Left(fpath, resultLength) & sName
        ' extracts just the string portion from the buffer

    End Function

End Class
