Imports System.Threading

''' <summary>
''' The built program started as the start command starts it (the launch script), in a folder of
''' its own with a registry of its own, under the test's display, and driven through xdotool.
''' </summary>
Friend Class Started
    Implements IDisposable

    Public ReadOnly Folder As String = NewFolder()
    Public ReadOnly Registry As String = NewFolder()
    Public ReadOnly Process As Process

    Sub New(Optional ByVal installed As Boolean = True, Optional ByVal prepare As Action(Of Started) = Nothing)
        If installed Then Install(Registry)
        If prepare IsNot Nothing Then prepare(Me)
        Dim info As New ProcessStartInfo("bash", """" & Path.Combine(Root, "launch") & """") With {
            .UseShellExecute = False, .RedirectStandardInput = True, .WorkingDirectory = Folder}
        info.EnvironmentVariables("MONO_REGISTRY_PATH") = Registry
        Process = System.Diagnostics.Process.Start(info)
    End Sub

    ''' <summary>The id of the visible window whose title matches, once it shows (the tests hide their own).</summary>
    Function Window(ByVal title As String, Optional ByVal seconds As Integer = 30) As String
        Dim deadline = DateTime.Now.AddSeconds(seconds)
        Do
            Dim found = Shell("xdotool", $"search --onlyvisible --name ""{title}""")
            If found <> "" Then Return found.Split(ControlChars.Lf)(0)
            Thread.Sleep(200)
        Loop Until DateTime.Now > deadline OrElse Process.HasExited
        Throw New TimeoutException("No window " & title)
    End Function

    ''' <summary>
    ''' Clicks the middle of the control or window whose text matches, as a user does, or the point
    ''' given from its upper-left corner (a menu's items have no window of their own).
    ''' </summary>
    Sub Click(ByVal text As String, Optional ByVal x As Integer = -1, Optional ByVal y As Integer = -1)
        Dim place = Shell("xwininfo", "-id " & Window(text)).Split(ControlChars.Lf).Where(Function(line) line.Contains(":")).
            ToDictionary(Function(line) line.Split(":"c)(0).Trim(), Function(line) line.Split(":"c)(1).Trim())
        x = CInt(place("Absolute upper-left X")) + If(x < 0, CInt(place("Width")) \ 2, x)
        y = CInt(place("Absolute upper-left Y")) + If(y < 0, CInt(place("Height")) \ 2, y)
        Shell("xdotool", $"mousemove {x} {y} click 1")
        Thread.Sleep(500)
    End Sub

    ''' <summary>Types into the focused field, then presses the keys given (such as Tab).</summary>
    Sub Type(ByVal text As String, Optional ByVal keys As String = "")
        Shell("xdotool", $"type --delay 20 ""{text}""")
        If keys <> "" Then Shell("xdotool", "key --delay 50 " & keys)
    End Sub

    ''' <summary>Answers the trial check's message of the runs left with OK.</summary>
    Sub AnswerTrial()
        Window("^WindowsApplication2$")
        Click("^OK$")
    End Sub

    ''' <summary>The program's exit code once it has ended, or Nothing while it goes on.</summary>
    Function Ended(Optional ByVal seconds As Integer = 15) As Integer?
        If Process.WaitForExit(seconds * 1000) Then Return Process.ExitCode
        Return Nothing
    End Function

    Sub Dispose() Implements IDisposable.Dispose
        If Not Process.HasExited Then Process.Kill()
    End Sub
End Class
