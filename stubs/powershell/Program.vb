' Stand-in for Windows PowerShell (powershell.exe), which this machine lacks: it hands its
' arguments on to PowerShell 7 (pwsh, a dotnet tool), waits for it and returns its exit code.
Module Program

    Function Main(ByVal args As String()) As Integer
        Dim quoted As String() = Array.ConvertAll(args, Function(a) """" & a & """")
        Dim pwsh As Process = Process.Start(New ProcessStartInfo("pwsh", String.Join(" ", quoted)) With {.UseShellExecute = False})
        pwsh.WaitForExit()
        Return pwsh.ExitCode
    End Function

End Module
