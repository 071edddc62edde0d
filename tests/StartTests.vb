''' <summary>
''' Checks that the built program opens on the welcome step, and that About on step_4 shows the
''' assembly version and opens again after OK closes it.
''' </summary>
Public Class StartTests
    <Fact>
    Sub StartOpensTheWelcomeStep()
        Using program As New Started()
            Assert.NotEmpty(program.Window("^Noisy Emailer - Welcome!$"))
        End Using
    End Sub

    <Fact>
    Sub AboutShowsTheVersionAndOpensAgainAfterClosing()
        Run(Sub()
                Wizard.step_4.Show()
                ' The second round proves that closing with OK does not stop the dialog from
                ' showing again.
                For Each time In {1, 2}
                    Wizard.step_4.AboutToolStripMenuItem.PerformClick()
                    Pump(Function() Wizard.AboutBox1.Visible)
                    Assert.Equal("Version " & GetType(WindowsApplication2.Form2).Assembly.GetName().Version.ToString(), Wizard.AboutBox1.LabelVersion.Text)
                    Wizard.AboutBox1.OKButton.PerformClick()
                    Assert.True(Wizard.AboutBox1.IsDisposed OrElse Not Wizard.AboutBox1.Visible)
                Next
                Assert.True(Wizard.step_4.Visible)
            End Sub)
    End Sub
End Class
