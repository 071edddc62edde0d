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

    ''' <summary>The id of the program's visible window whose title matches, once it shows.</summary>
    Function Window(ByVal title As String, Optional ByVal seconds As Integer = 30) As String
        Dim deadline = DateTime.Now.AddSeconds(seconds)
        Do
            Dim found = Shell("xdotool", $"search --pid {Process.Id} --onlyvisible --name ""{title}""")
            If found <> "" Then Return found.Split(ControlChars.Lf)(0)
            Thread.Sleep(200)
        Loop Until DateTime.Now > deadline OrElse Process.HasExited
        Throw New TimeoutException("No window " & title)
    End Function

    ''' <summary>Clicks the middle of the control or window whose text matches, as a user does.</summary>
    Sub Click(ByVal text As String)
        Dim id = Window(text)
        Dim size = Shell("xdotool", "getwindowgeometry --shell " & id).Split(ControlChars.Lf).
            ToDictionary(Function(line) line.Split("="c)(0), Function(line) CInt(line.Split("="c)(1)))
        Shell("xdotool", $"mousemove --window {id} {size("WIDTH") \ 2} {size("HEIGHT") \ 2} click 1")
    End Sub

    Function Ended(Optional ByVal seconds As Integer = 15) As Boolean
        Return Process.WaitForExit(seconds * 1000)
    End Function

    Sub Dispose() Implements IDisposable.Dispose
        If Not Process.HasExited Then Process.Kill()
    End Sub
End Class
