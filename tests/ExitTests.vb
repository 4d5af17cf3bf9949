''' <summary>Ending the program, watched from outside its process, since it ends the whole process.</summary>
Public Class ExitTests
    <Theory>
    <InlineData("yes", "exit panel shown: True")>
    <InlineData("exit", "asked: Email and Phone Extractor Files")>
    <InlineData("close", "asked: Email and Phone Extractor Files")>
    Public Sub ExitEndsTheProgram(ByVal way As String, ByVal seen As String)
        ' This runs ExitDriver.exe under mono from the test output folder with the chosen way as
        ' its argument, and captures its output.
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ExitDriver.exe") & """ " & way) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        Using program = Process.Start(start)
            Dim output = program.StandardOutput.ReadToEndAsync()
            ' The 15 s limit bounds a hang if ending the program never ends the process.
            Assert.True(program.WaitForExit(15000), "The program did not end within 15 s")
            Assert.Contains(seen, output.Result)
            ' Ending the program ends the process, so the driver's entry call never returns.
            Assert.DoesNotContain("program returned", output.Result)
            Assert.NotEqual(0, program.ExitCode)
        End Using
    End Sub
End Class
