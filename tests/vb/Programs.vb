' Starts programs for the tests, with their standard output to read.
Public Module Programs

    ' One of the project's programs, built beside this assembly, run under mono.
    Public Function Start(ByVal exe As String, ByVal arguments As String) As Process
        Return Run("mono", """" & IO.Path.Combine(TestContext.CurrentContext.TestDirectory, exe) & """ " & arguments)
    End Function

    Public Function Run(ByVal program As String, ByVal arguments As String) As Process
        Dim info As New ProcessStartInfo(program, arguments)
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Return Process.Start(info)
    End Function

    ' The next line that the program writes, or Nothing after 20 seconds.
    Public Function NextLine(ByVal program As Process) As String
        Dim line As Task(Of String) = program.StandardOutput.ReadLineAsync()
        Return If(line.Wait(20000), line.Result, Nothing)
    End Function

    ' What the action writes to standard output.
    Public Function Output(ByVal action As Action) As String
        Dim writer As New IO.StringWriter
        Dim original As IO.TextWriter = Console.Out
        Console.SetOut(writer)
        Try
            action()
        Finally
            Console.SetOut(original)
        End Try
        Return writer.ToString
    End Function
End Module
