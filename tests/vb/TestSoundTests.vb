''' <summary>
''' Runs the sound program two ways: as its own process under mono, reading its first output line,
''' and as a form inside the runner, where the missing sound file must turn it red.
''' </summary>
Public Class TestSoundTests

    <Test()> Public Sub StartedPlaysTheSoundFileBesideTheProgram()
        Dim program As Process = Start("testSound.exe", "")
        Try
            Assert.That(NextLine(program), Does.StartWith("Playing " & TestContext.CurrentContext.TestDirectory).And.EndWith("1_begging_MultiChanel.wav"))
        Finally
            program.Kill()
        End Try
    End Sub

    ' The runner's folder, which Application.StartupPath gives here, has no sound file.
    <Test()> Public Sub MissingSoundFileShowsTheProblemInRed()
        Assert.That(IO.File.Exists(IO.Path.Combine(Application.StartupPath, "1_begging_MultiChanel.wav")), [Is].False)
        Using form As New test_Sound.Form1, closer As New Timer With {.Interval = 200, .Enabled = True}
            Dim box As Form = Nothing
            ' The message box holds Form1_Load until this closes it.
            AddHandler closer.Tick, Sub()
                                        ' The newest open form is taken to be the message box,
                                        ' which the assertion below checks.
                                        box = Application.OpenForms(Application.OpenForms.Count - 1)
                                        box.Close()
                                    End Sub
            form.Show()
            closer.Stop()
            Assert.That(box, [Is].Not.Null.And.Not.SameAs(form))
            Assert.That(form.BackColor, [Is].EqualTo(Color.Red))
        End Using
    End Sub
End Class
