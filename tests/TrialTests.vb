Imports Microsoft.Win32

''' <summary>
''' Checks the trial counter, kept both in a registry key and in a file under the drive folder. A
''' first run with no stored count announces twenty runs and stores nineteen in both places. Counts
''' prepares a started program with given values: mismatched counts end it with an error, and zero
''' ends it as expired. Without the install key the program reports an invalid setup and writes no
''' count file.
''' </summary>
Public Class TrialTests
    Const Key = "Software\Example Software Co\Noisy Emailer"

    <Fact>
    Sub FirstRunSeedsTwentyRunsAndStoresOneLess()
        Run(Sub()
                Wizard.Form2.Show()
                Assert.True(Pump(Function() Boxes.Count > 0))
                Assert.EndsWith(": This program is a TRIAL. You can run it 20 more times", Assert.Single(Boxes))
                Assert.Equal("19", CStr(Registry.LocalMachine.OpenSubKey(Key).GetValue("Noisy Emailer")))
                ' The current directory is the folder Run made, where C: is a real subfolder, so
                ' this relative path resolves inside it.
                Assert.Equal("19", File.ReadAllText("C:/system.dll"))
            End Sub)
    End Sub

    ''' <summary>A state the program itself could have stored: the two counts given.</summary>
    Private Shared Function Counts(ByVal stored As Integer, ByVal inFile As String) As Action(Of Started)
        Return Sub(program)
                   ' Writes the key's value file directly, since this registry keeps a key's
                   ' values in values.xml in its folder.
                   File.WriteAllText(Path.Combine(Install(program.Registry), "values.xml"),
                       $"<values><value name=""Noisy Emailer"" type=""int"">{stored}</value></values>")
                   Directory.CreateDirectory(Path.Combine(program.Folder, "C:"))
                   File.WriteAllText(Path.Combine(program.Folder, "C:", "system.dll"), inFile)
               End Sub
    End Function

    <Fact>
    Sub DifferentCountsAreTamperingAndEndTheProgram()
        ' Twelve stored against fifteen in the file is treated as tampering.
        Using program As New Started(prepare:=Counts(12, "15"))
            Assert.NotEmpty(program.Window("^Noisy Emailer - ERROR$"))
            program.Click("^OK$")
            Assert.Equal(Of Integer?)(0, program.Ended())
        End Using
    End Sub

    <Fact>
    Sub NoRunsLeftExpiresAndEndsTheProgram()
        Using program As New Started(prepare:=Counts(0, "0"))
            program.AnswerTrial()
            Assert.NotEmpty(program.Window("^Noisy Emailer - TRIAL EXPIRED$"))
            program.Click("^OK$")
            Assert.Equal(Of Integer?)(0, program.Ended())
        End Using
    End Sub

    <Fact>
    Sub WithoutTheInstallProgramKeyTheSetupIsInvalidAndTheProgramEnds()
        Using program As New Started(installed:=False)
            Assert.NotEmpty(program.Window("^Noisy Emailer - Invalid Setup$"))
            program.Click("^OK$")
            Assert.Equal(Of Integer?)(0, program.Ended())
            ' The invalid setup ends the program before any count file is written.
            Assert.False(File.Exists(Path.Combine(program.Folder, "C:", "system.dll")))
        End Using
    End Sub
End Class
