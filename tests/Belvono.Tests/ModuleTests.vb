''' <summary>
''' Calls Main directly and checks the msiexec arguments it builds, the inputs it rejects, the
''' already-installed message and the window path taken when Main gets only a host. A Nothing from
''' MsiExecArguments means msiexec never ran.
''' </summary>
Public Class ModuleTests
    <Fact>
    Sub SilentInstallPassesEveryValueToMsiExec()
        ' The eight values are host, port, SSL, folder, desktop, start menu, culture and shell
        ' mode, and the port appears after ?s=, as in s=8443.
        Dim Arguments = MsiExecArguments(Sub() [Module].Main({"example.com", "8443", "True", "C:\Program Files\StrangeAI", "True", "False", "zh-TW", "True"}))
        Assert.Equal({"/passive", "/i", "https://example.com/?s=8443," & Platform, "TARGETDIR=C:\Program Files\StrangeAI", "DESKTOPSHORTCUT=True", "STARTMENUSHORTCUT=False", "CULTURE=zh-TW", "SHELLMODE=True", "REBOOT=Force"}, Arguments)

        ' An empty folder drops TARGETDIR, and an empty culture with shell mode off ends the list
        ' at the shortcut flags, while SSL False gives http.
        Arguments = MsiExecArguments(Sub() [Module].Main({"example.com", "80", "False", "", "False", "True", "", "False"}))
        Assert.Equal({"/passive", "/i", "http://example.com/?s=80," & Platform, "DESKTOPSHORTCUT=False", "STARTMENUSHORTCUT=True"}, Arguments)
    End Sub

    <Fact>
    Sub MalformedPortOrBooleanThrowsAndInstallsNothing()
        ' Assert.Throws keeps the FormatException inside the action, so MsiExecArguments still
        ' returns and can show that no record was written.
        Assert.Null(MsiExecArguments(Sub() Assert.Throws(Of FormatException)(Sub() [Module].Main({"example.com", "port", "True", "", "True", "True", "", "False"}))))
        Assert.Null(MsiExecArguments(Sub() Assert.Throws(Of FormatException)(Sub() [Module].Main({"example.com", "443", "True", "", "yes", "True", "", "False"}))))
    End Sub

    <Fact>
    Sub AlreadyInstalledShowsMessageAndInstallsNothing()
        Const ProductKey As String = "Installer\Products\610AC1196435BEB4D94D71FB1202E155"
        ' The key is deleted in Finally so it does not carry into later tests.
        Microsoft.Win32.Registry.ClassesRoot.CreateSubKey(ProductKey).Close()
        Try
            Dim Message As String = Nothing
            Assert.Null(MsiExecArguments(Sub() Message = AnswerMessageBox(DialogResult.OK, Sub() [Module].Main({"example.com", "443", "True", "", "True", "True", "", "False"}))))
            Assert.Equal("StrangeAI is already installed.", Message)
        Finally
            Microsoft.Win32.Registry.ClassesRoot.DeleteSubKey(ProductKey)
        End Try
    End Sub

    <Fact>
    Sub WindowPathOpensInstallWindowAndShowsUiThreadExceptions()
        Dim Title As String = Nothing
        Dim Shown As String = Nothing
        ' Main blocks in the window's message loop, so this timer polls every 100 ms until FrmMain
        ' is open and then drives it from inside that loop.
        Dim Opener As New Timer With {.Interval = 100}
        AddHandler Opener.Tick,
            Sub()
                Dim Window = Application.OpenForms.OfType(Of FrmMain)().FirstOrDefault()
                If Window Is Nothing Then Return
                Opener.Stop()
                Title = Window.Text
                ' Install from a dispatched message, where the missing port throws on the UI thread.
                Dim InstallButton = Find(Of Button)(Window, "InstallButton")
                ' Clicking from a Paint message that DoEvents dispatches makes the missing-port
                ' IndexOutOfRangeException arise on the UI thread, where Main's handler shows it.
                ' The handler unhooks itself first so that repaints do not click again.
                Dim Press As PaintEventHandler = Sub()
                                                     RemoveHandler InstallButton.Paint, Press
                                                     InstallButton.PerformClick()
                                                 End Sub
                AddHandler InstallButton.Paint, Press
                Shown = AnswerMessageBox(DialogResult.OK,
                    Sub()
                        InstallButton.Invalidate()
                        Application.DoEvents()
                    End Sub)
                ' Answering Yes confirms the close, which ends the loop and lets Main return.
                AnswerMessageBox(DialogResult.Yes, AddressOf Window.Close)
            End Sub
        Opener.Start()
        [Module].Main({"example.com"})
        Opener.Dispose()
        Assert.Equal("Install StrangeAI", Title)
        Assert.StartsWith("System.IndexOutOfRangeException", Shown)
        Assert.Contains("FrmMain.InstallButton_Click", Shown)
    End Sub
End Class
