' Stand-in for Windows Installer's msiexec.exe, which is a host program and is not rebuilt here.
' It installs nothing: it writes each argument it received on a line of its own to standard output
' and to %SystemRoot%\System32\msiexec.args beside this program, where tests read it, and exits 0.
Module Program

    Function Main(Args As String()) As Integer
        For Each Argument As String In Args
            Console.WriteLine(Argument)
        Next
        File.WriteAllLines(Environment.ExpandEnvironmentVariables("%SystemRoot%\System32\msiexec.args"), Args)
        Return 0
    End Function

End Module
