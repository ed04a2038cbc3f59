Namespace StrangeAI.Setup
''' <summary>
''' The install window. Express Install takes the standard configuration that ExpressInstallTip
''' describes, and Custom Install takes what its controls hold; Install hands both, after the
''' server values from the command line, to the silent path of Main.
''' </summary>
Public Class FrmMain
    ''' <summary>
    ''' The cultures that My.Resources holds, after SameWithWindows ("") in the drop-down list.
    ''' </summary>
    Private Shared ReadOnly CultureNames As String() = {String.Empty, "en-US", "zh-TW"}

    ''' <summary>
    ''' HOST PORT SSL, in the silent path's order.
    ''' </summary>
    Private ReadOnly Args As String()
    Private ReadOnly DefaultTargetDir As String = Environment.ExpandEnvironmentVariables("%ProgramFiles%\StrangeAI")
    Private Installed As Boolean

    Public Sub New(Args As String())
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Args = Args
        Text = String.Format(My.Resources.FrmMainText, "StrangeAI")
        ExpressInstallRadioButton.Text = My.Resources.ExpressInstall
        ExpressInstallTipLabel.Text = String.Format(My.Resources.ExpressInstallTip, "StrangeAI", DefaultTargetDir)
        CustomInstallRadioButton.Text = My.Resources.CustomInstall
        CustomInstallTipLabel.Text = My.Resources.CustomInstallTip
        DestinationPathSeparatorLabel.Text = My.Resources.DestinationPath
        TargetDirTextBox.Text = DefaultTargetDir
        BrowseButton.Text = My.Resources.Browse
        DefaultButton.Text = My.Resources.DefaultButton
        CreateShortcutSeparatorLabel.Text = My.Resources.CreateShortcut
        DesktopCheckBox.Text = My.Resources.Desktop
        StartMenuCheckBox.Text = My.Resources.StartMenu
        UserInterfaceLanguageSeparatorLabel.Text = My.Resources.UserInterfaceLanguage
        For Each CultureName As String In CultureNames
            CultureComboBox.Items.Add(If(CultureName = String.Empty, My.Resources.SameWithWindows, New Globalization.CultureInfo(CultureName).NativeName))
        Next
        CultureComboBox.SelectedIndex = 0
        ShellModeSeparatorLabel.Text = My.Resources.ShellModeLabel
        ShellModeCheckBox.Text = My.Resources.ShellModeCheckBox
        InstallButton.Text = My.Resources.Install
    End Sub

    Private Sub CustomInstallRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles CustomInstallRadioButton.CheckedChanged
        CustomInstallPanel.Enabled = CustomInstallRadioButton.Checked
    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        If TargetDirFolderBrowserDialog.ShowDialog(Me) = DialogResult.OK Then
            TargetDirTextBox.Text = TargetDirFolderBrowserDialog.SelectedPath
        End If
    End Sub

    Private Sub DefaultButton_Click(sender As Object, e As EventArgs) Handles DefaultButton.Click
        TargetDirTextBox.Text = DefaultTargetDir
    End Sub

    ''' <summary>
    ''' A missing server argument throws here, and Main's ThreadException handler shows it.
    ''' </summary>
    Private Sub InstallButton_Click(sender As Object, e As EventArgs) Handles InstallButton.Click
        Dim MainArgs As String()
        If CustomInstallRadioButton.Checked Then
            MainArgs = {Args(0), Args(1), Args(2), TargetDirTextBox.Text, DesktopCheckBox.Checked.ToString(), StartMenuCheckBox.Checked.ToString(), CultureNames(CultureComboBox.SelectedIndex), ShellModeCheckBox.Checked.ToString()}
        Else
            MainArgs = {Args(0), Args(1), Args(2), DefaultTargetDir, True.ToString(), True.ToString(), String.Empty, False.ToString()}
        End If
        Hide()
        [Module].Main(MainArgs)
        Installed = True
        Close()
    End Sub

    Private Sub FrmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not Installed AndAlso MsgBox(My.Resources.ConfirmClose, MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
            e.Cancel = True
        End If
    End Sub
End Class
End Namespace
