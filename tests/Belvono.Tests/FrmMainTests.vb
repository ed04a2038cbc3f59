''' <summary>
''' Drives a shown FrmMain by pressing its controls, then checks the msiexec arguments that Install
''' produces and whether the close confirmation appears. Each test builds a fresh window through
''' ShowWindow, and StandIn's helpers capture the arguments and answer message boxes.
''' </summary>
Public Class FrmMainTests
    ''' <summary>
    ''' The window as Main creates it, shown, with the default folder under C:\Program Files.
    ''' </summary>
    Private Shared Function ShowWindow() As FrmMain
        ' This is set before construction because DefaultTargetDir expands %ProgramFiles% in its
        ' field initializer when the window is created.
        Environment.SetEnvironmentVariable("ProgramFiles", "C:\Program Files")
        ' Host, port and SSL flag, in the order InstallButton_Click copies them into the first
        ' three silent-path arguments.
        Dim Window As New FrmMain({"example.com", "443", "True"})
        Window.Show()
        Return Window
    End Function

    <Fact>
    Sub ExpressInstallPassesTheStandardConfiguration()
        Dim Window = ShowWindow()
        Dim Asked As String = "not run"
        ' Nothing is expected here: Install sets Installed before Close, so FormClosing skips its
        ' confirmation box.
        Dim Arguments = MsiExecArguments(Sub() Asked = AnswerMessageBox(DialogResult.No, AddressOf Find(Of Button)(Window, "InstallButton").PerformClick))
        ' Express passes an empty culture and shell mode off, so the list stops after the two
        ' shortcut flags, and SSL True gives the https scheme.
        Assert.Equal({"/passive", "/i", "https://example.com/?s=443," & Platform, "TARGETDIR=C:\Program Files\StrangeAI", "DESKTOPSHORTCUT=True", "STARTMENUSHORTCUT=True"}, Arguments)
        Assert.Null(Asked)
        Assert.True(Window.IsDisposed)
    End Sub

    <Fact>
    Sub CustomInstallPassesWhatTheControlsHold()
        Dim Window = ShowWindow()
        Dim TargetDir = Find(Of TextBox)(Window, "TargetDirTextBox")
        Assert.False(Find(Of Panel)(Window, "CustomInstallPanel").Enabled)
        Find(Of RadioButton)(Window, "CustomInstallRadioButton").Checked = True
        Assert.True(Find(Of Panel)(Window, "CustomInstallPanel").Enabled)

        TargetDir.Text = "D:\Apps"
        Find(Of Button)(Window, "DefaultButton").PerformClick()
        Assert.Equal("C:\Program Files\StrangeAI", TargetDir.Text)

        TargetDir.Text = "D:\Apps\StrangeAI"
        Find(Of CheckBox)(Window, "DesktopCheckBox").Checked = False
        ' Index 2 selects CultureNames(2), "zh-TW", which shows up below as CULTURE=zh-TW.
        Find(Of ComboBox)(Window, "CultureComboBox").SelectedIndex = 2
        Find(Of CheckBox)(Window, "ShellModeCheckBox").Checked = True
        Dim Arguments = MsiExecArguments(AddressOf Find(Of Button)(Window, "InstallButton").PerformClick)
        Assert.Equal({"/passive", "/i", "https://example.com/?s=443," & Platform, "TARGETDIR=D:\Apps\StrangeAI", "DESKTOPSHORTCUT=False", "STARTMENUSHORTCUT=True", "CULTURE=zh-TW", "SHELLMODE=True", "REBOOT=Force"}, Arguments)
    End Sub

    <Fact>
    Sub ClosingBeforeInstallAsksAndNoKeepsTheWindow()
        Dim Window = ShowWindow()
        ' The English text holds because this test leaves the UI culture alone, and answering No
        ' sets e.Cancel, so the window stays.
        Assert.Equal("Are you sure to cancel install process?", AnswerMessageBox(DialogResult.No, AddressOf Window.Close))
        Assert.True(Window.Visible)
        Assert.NotNull(AnswerMessageBox(DialogResult.Yes, AddressOf Window.Close))
        Assert.True(Window.IsDisposed)
    End Sub

    <Fact>
    Sub TitleIsTraditionalChineseUnderZhTw()
        Dim Culture = Threading.Thread.CurrentThread.CurrentUICulture
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("zh-TW")
        Try
            Using Window As New FrmMain({"example.com", "443", "True"})
                Assert.Equal("安裝 StrangeAI", Window.Text)
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentUICulture = Culture
        End Try
    End Sub
End Class
