Public Class TestTextToSpeechTests

    ' The runner's own arguments send Form1_Load down its command-line branch, so a form shown here
    ' speaks them first; the start without arguments is tested as a process of the built program.
    Private Function ShownForm() As test_TextToSpeech.Form1
        Dim form As New test_TextToSpeech.Form1
        Output(AddressOf form.Show)
        Return form
    End Function

    <Test()> Public Sub StartedWithoutArgumentsSaysTheWelcomeText()
        ' The windows of forms that other tests disposed go only now; they would lie over the program's.
        Application.DoEvents()
        Dim program As Process = Start("testTextToSpeech.exe", "")
        Try
            ' WINDOW=id X=x Y=y WIDTH=w HEIGHT=h, one a line.
            Dim window() As String = Run("timeout", "20 xdotool search --sync --onlyvisible --name ^Form1$ getwindowgeometry --shell %1").StandardOutput.ReadToEnd.Split(New Char() {"="c, ControlChars.Lf})
            ' The middle of "Say Text", which lies at 32..512 x 472..504 of the 552 x 510 client area.
            Run("xdotool", "mousemove --window " & window(1) & " " & CInt(window(7)) * 272 \ 552 & " " & CInt(window(9)) * 488 \ 510 & " click 1").WaitForExit()
            Assert.That(NextLine(program), [Is].EqualTo("Welcome to Words In Context.  Text to speech module is working perfectly!"))
        Finally
            program.Kill()
        End Try
    End Sub

    <Test()> Public Sub SayTextSpeaksWhatTheUserTyped()
        Using form As test_TextToSpeech.Form1 = ShownForm()
            form.Controls("TextBox1").Text = "typed by the user"
            Assert.That(Output(AddressOf CType(form.Controls("Button1"), Button).PerformClick), [Is].EqualTo("typed by the user" & Environment.NewLine))
        End Using
    End Sub

    <Test()> Public Sub SayTextWithoutEspeakShowsTheProblemInRed()
        Using form As test_TextToSpeech.Form1 = ShownForm()
            Dim path As String = Environment.GetEnvironmentVariable("PATH")
            Environment.SetEnvironmentVariable("PATH", TestContext.CurrentContext.TestDirectory)
            Try
                CType(form.Controls("Button1"), Button).PerformClick()
            Finally
                Environment.SetEnvironmentVariable("PATH", path)
            End Try
            Assert.That(form.Controls("TextBox1").Text, Does.StartWith("Connection to Database failed").And.Contains("Problem is:"))
            Assert.That(form.Controls("TextBox1").Top, [Is].EqualTo(10))
            Assert.That(form.BackColor, [Is].EqualTo(Color.Red))
        End Using
    End Sub

    <Test()> Public Sub ArgumentsAreSpokenAndTheProgramEnds()
        Dim program As Process = Start("testTextToSpeech.exe", "hello there")
        Try
            Assert.That(NextLine(program), [Is].EqualTo(" hello there"))
            Assert.That(program.WaitForExit(20000))
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub

    <Test()> Public Sub SayWordSpeaksItsText()
        Using form As test_TextToSpeech.Form1 = ShownForm()
            Assert.That(Output(Sub() form.SayWord("hello")), [Is].EqualTo("hello" & Environment.NewLine))
        End Using
    End Sub
End Class
