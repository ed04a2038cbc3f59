Namespace StrangeAI.Setup
Module [Module]

    <STAThread>
    Sub Main(Args As String())

        ' The product counts as installed when this registry key opens, and the message then stops
        ' both the silent path and the window path.
        If Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("Installer\Products\610AC1196435BEB4D94D71FB1202E155") IsNot Nothing Then
            MsgBox(String.Format(My.Resources.AlreadyInstalled, "StrangeAI"), MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Exactly eight arguments choose the silent install, and any other count opens the window.
        ' A malformed port or boolean makes Parse throw, which ends Main.
        If Args.Length = 8 Then
            Dim Host As String = Args(0)
            Dim Port As Integer = Integer.Parse(Args(1))
            Dim UseSsl As Boolean = Boolean.Parse(Args(2))
            Dim TargetDir As String = Args(3)
            Dim CreateShortcutOnDesktop As Boolean = Boolean.Parse(Args(4))
            Dim CreateShortcutOnStartMenu As Boolean = Boolean.Parse(Args(5))
            Dim Culture As String = Args(6)
            Dim ShellMode As Boolean = Boolean.Parse(Args(7))

            Dim MsiExec As String = Environment.ExpandEnvironmentVariables("%SystemRoot%\System32\msiexec.exe")
            Dim MsiExecParameter As String = String.Format("/passive /i http{0}://{1}/?s={2},{3}", If(UseSsl, "s", String.Empty), Host, Port, If(Environment.Is64BitOperatingSystem, "x64", "x86"))
            If Not String.IsNullOrEmpty(TargetDir) Then
                ' Doubling embedded quotes keeps the path inside one quoted property value.
                MsiExecParameter = String.Format("{0} TARGETDIR=""{1}""", MsiExecParameter, TargetDir.Replace("""", """"""))
            End If
            ' The booleans format as "True" or "False".
            MsiExecParameter = String.Format("{0} DESKTOPSHORTCUT=""{1}"" STARTMENUSHORTCUT=""{2}""", MsiExecParameter, CreateShortcutOnDesktop, CreateShortcutOnStartMenu)
            If Not String.IsNullOrEmpty(Culture) Then
                MsiExecParameter = String.Format("{0} CULTURE=""{1}""", MsiExecParameter, Culture.Replace("""", """"""))
            End If
            ' Shell mode also forces a reboot; when it is off, neither property is passed.
            If ShellMode Then
                MsiExecParameter = String.Format("{0} SHELLMODE=""{1}"" REBOOT=""Force""", MsiExecParameter, ShellMode)
            End If
            ' Waiting keeps the launcher alive until msiexec finishes.
            With Process.Start(New ProcessStartInfo With {.FileName = MsiExec, .Arguments = MsiExecParameter})
                .WaitForExit()
            End With
            Exit Sub
        End If

        ' This runs only on the window path and lets the OS choose the TLS versions.
        Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.SystemDefault

        ' CatchException sends UI-thread exceptions to the handler below, which shows their full
        ' text.
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)

        AddHandler Application.ThreadException,
            Sub(sender As Object, e As Threading.ThreadExceptionEventArgs)
                MsgBox(e.Exception.ToString())
            End Sub

        Application.Run(New FrmMain(Args))

    End Sub

End Module
End Namespace
