''' <summary>
''' Walks the wizard's steps with Next, Back and menu items, checking after each click which single
''' form is visible, then checks the support link and Exit. Move compares the names of all visible
''' open forms with the expected one, so a step left showing behind the next fails. The browser test
''' points BROWSER at a script that appends its argument to a file. The Exit test drives the built
''' program's menu by screen position.
''' </summary>
Public Class NavigationTests
    ''' <summary>Clicks the button or menu item, then checks that only the named step shows.</summary>
    Private Shared Sub Move(ByVal button As Object, ByVal shown As String)
        ' button is an Object, so PerformClick is late bound and serves both buttons and menu
        ' items.
        button.PerformClick()
        ' A list of one name: any other visible form makes the comparison fail.
        Assert.Equal({shown}, Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).Select(Function(f) f.Name))
    End Sub

    <Fact>
    Sub NextAndBackWalkBothPaths()
        Run(Sub()
                Wizard.Form2.Show()
                Move(Wizard.Form2.btn_next, "Form_select")
                ' The step's focus checks its first choice, as on Windows: here no choice is made.
                Wizard.Form_select.rdobtn1.Checked = False
                Move(Wizard.Form_select.btn_next, "Form_select")
                Assert.Contains(Boxes, Function(box) box.EndsWith(": You have not made a selection"))
                Wizard.Form_select.rdobtn1.Checked = True
                Move(Wizard.Form_select.btn_next, "Form_sr")
                Move(Wizard.Form_sr.btn_next, "sr_email")
                Move(Wizard.sr_email.btn_back, "Form_sr")
                Move(Wizard.Form_sr.btn_back, "Form_select")
                Move(Wizard.Form_select.btn_back, "Form2")
                Move(Wizard.Form2.btn_next, "Form_select")
                Wizard.Form_select.rdobtn2.Checked = True
                Move(Wizard.Form_select.btn_next, "Form2_5")
                ' An immediate RECORD and STOP leave a recording, so the next Next is accepted.
                Wizard.Form2_5.btn_record.PerformClick()
                Wizard.Form2_5.btn_stop.PerformClick()
                Move(Wizard.Form2_5.btn_next, "step_3")
                Move(Wizard.step_3.NextToolStripMenuItem, "step_4")
                Move(Wizard.step_4.BackToolStripMenuItem, "step_3")
                Move(Wizard.step_3.btn_back, "Form2_5")
                Move(Wizard.Form2_5.btn_back, "Form_select")
            End Sub)
    End Sub

    <Fact>
    Sub OnlineSupportOpensItsPageInTheBrowser()
        Dim opened = Path.Combine(NewFolder(), "opened")
        Dim browser = Path.Combine(NewFolder(), "browser")
        ' The script appends the address it is given to the opened file, so the test can read what
        ' the program asked to open.
        File.WriteAllText(browser, "#!/bin/sh" & vbLf & "echo ""$1"" >> '" & opened & "'" & vbLf)
        Shell("chmod", "+x " & browser)
        Environment.SetEnvironmentVariable("BROWSER", browser)
        Run(Sub()
                Wizard.step_4.OnlineSupportToolStripMenuItem.PerformClick()
                ' The browser runs as its own process, so the file is waited for rather than read
                ' at once.
                Assert.True(Pump(Function() File.Exists(opened)))
            End Sub)
        Assert.Equal("http://product-home.example/support", File.ReadAllText(opened).Trim())
    End Sub

    <Fact>
    Sub ExitFromAStepEndsTheProgramCleanly()
        Using program As New Started()
            program.AnswerTrial()
            ' Menu items have no window of their own, so they are clicked at offsets from the
            ' strip's corner.
            program.Click("^MenuStrip1$", x:=70) ' GoTo
            program.Click("^MenuStrip1$", x:=70, y:=39) ' its Next, in the menu opened below it
            Assert.NotEmpty(program.Window("^Noisy Emailer - STEP 3$"))
            program.Click("^Exit$")
            Assert.Equal(Of Integer?)(0, program.Ended())
        End Using
    End Sub
End Class
