Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports WindowsApplication2.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test's steps on a thread of their own, so that each test gets fresh default instances
''' of the forms, behind the Install Program's registry key (in a registry of the tests' own) and
''' an empty folder standing for the drive's parent as the current directory. Every message box shown is answered with OK and recorded as "title: message"; at the
''' end the forms are hidden, so that they cover no window of a program started later.
''' </summary>
Friend Module Ui
    Public ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
    Public ReadOnly Boxes As New List(Of String)
    Private ReadOnly Posted As New LoopContext()

    ''' <summary>What is posted to the test's thread, kept until it pumps.</summary>
    Private Class LoopContext
        Inherits SynchronizationContext
        Public ReadOnly Queue As New ConcurrentQueue(Of Action)

        Public Overrides Sub Post(ByVal callback As SendOrPostCallback, ByVal state As Object)
            Queue.Enqueue(Sub() callback(state))
        End Sub
    End Class

    ''' <summary>
    ''' Makes what is posted to this thread run when it pumps, as the program's message loop does.
    ''' (The context that Mono sets when a form is made posts to the first thread that made one.)
    ''' </summary>
    Sub PostHere()
        SynchronizationContext.SetSynchronizationContext(Posted)
    End Sub

    Public ReadOnly Property Wizard As MyProject.MyForms
        Get
            Return MyProject.Forms
        End Get
    End Property

    Function NewFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "noisy-emailer-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' The Install Program's part and nothing more: its registry key, in the registry folder given.
    ''' Mono keeps a key as a folder (and reads where the registry is once per process).
    ''' </summary>
    Function Install(ByVal registry As String) As String
        Dim key = Path.Combine(registry, "LocalMachine", "software", "example software co", "noisy emailer")
        Directory.CreateDirectory(key)
        Return key
    End Function

    Sub Run(ByVal steps As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim thread As New Thread(
            Sub()
                Try
                    If Environment.GetEnvironmentVariable("MONO_REGISTRY_PATH") Is Nothing Then
                        Dim registry = NewFolder()
                        Install(registry)
                        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", registry)
                    End If
                    Dim drive = NewFolder()
                    Directory.CreateDirectory(Path.Combine(drive, "C:"))
                    Shell("ln", "-s C: c:", drive)
                    Directory.SetCurrentDirectory(drive)
                    Boxes.Clear()
                    Using answer As New System.Windows.Forms.Timer With {.Interval = 100}
                        AddHandler answer.Tick, AddressOf AnswerBoxes
                        answer.Start()
                        Try
                            steps()
                        Finally
                            For Each form In Application.OpenForms.Cast(Of Form)().ToList()
                                form.Hide()
                            Next
                            Application.DoEvents()
                        End Try
                    End Using
                Catch ex As Exception
                    failure = ExceptionDispatchInfo.Capture(ex)
                End Try
            End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Private Sub AnswerBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.GetType().Name = "MessageBoxForm").ToList()
            Dim text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
            Boxes.Add(box.Text & ": " & CStr(text))
            box.Close()
        Next
    End Sub

    ''' <summary>Lets the message loop run until the condition holds or the time is up.</summary>
    Function Pump(ByVal until As Func(Of Boolean), Optional ByVal seconds As Double = 10) As Boolean
        Dim deadline = DateTime.Now.AddSeconds(seconds)
        Dim callback As Action = Nothing
        Do Until until()
            If DateTime.Now > deadline Then Return False
            Application.DoEvents()
            Do While Posted.Queue.TryDequeue(callback)
                callback()
            Loop
            Thread.Sleep(20)
        Loop
        Return True
    End Function

    Function Shell(ByVal program As String, ByVal arguments As String, Optional ByVal folder As String = Nothing) As String
        Dim info As New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        If folder IsNot Nothing Then info.WorkingDirectory = folder
        Using process = System.Diagnostics.Process.Start(info)
            Dim output = process.StandardOutput.ReadToEnd()
            process.WaitForExit()
            Return output.Trim()
        End Using
    End Function
End Module
