Namespace StrangeAI.Setup
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.ExpressInstallRadioButton = New System.Windows.Forms.RadioButton()
        Me.ExpressInstallTipLabel = New System.Windows.Forms.Label()
        Me.CustomInstallRadioButton = New System.Windows.Forms.RadioButton()
        Me.CustomInstallTipLabel = New System.Windows.Forms.Label()
        Me.CustomInstallPanel = New System.Windows.Forms.Panel()
        Me.DestinationPathSeparatorLabel = New Global.Belvono.Windows.Forms.SeparatorLabel()
        Me.TargetDirTextBox = New System.Windows.Forms.TextBox()
        Me.BrowseButton = New System.Windows.Forms.Button()
        Me.DefaultButton = New System.Windows.Forms.Button()
        Me.CreateShortcutSeparatorLabel = New Global.Belvono.Windows.Forms.SeparatorLabel()
        Me.DesktopCheckBox = New System.Windows.Forms.CheckBox()
        Me.StartMenuCheckBox = New System.Windows.Forms.CheckBox()
        Me.UserInterfaceLanguageSeparatorLabel = New Global.Belvono.Windows.Forms.SeparatorLabel()
        Me.CultureComboBox = New System.Windows.Forms.ComboBox()
        Me.ShellModeSeparatorLabel = New Global.Belvono.Windows.Forms.SeparatorLabel()
        Me.ShellModeCheckBox = New System.Windows.Forms.CheckBox()
        Me.InstallButton = New System.Windows.Forms.Button()
        Me.TargetDirFolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.CustomInstallPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ExpressInstallRadioButton
        '
        Me.ExpressInstallRadioButton.AutoSize = True
        Me.ExpressInstallRadioButton.Checked = True
        Me.ExpressInstallRadioButton.Location = New System.Drawing.Point(12, 12)
        Me.ExpressInstallRadioButton.Name = "ExpressInstallRadioButton"
        Me.ExpressInstallRadioButton.Size = New System.Drawing.Size(14, 13)
        Me.ExpressInstallRadioButton.TabIndex = 0
        Me.ExpressInstallRadioButton.TabStop = True
        '
        'ExpressInstallTipLabel
        '
        Me.ExpressInstallTipLabel.Location = New System.Drawing.Point(30, 34)
        Me.ExpressInstallTipLabel.Name = "ExpressInstallTipLabel"
        Me.ExpressInstallTipLabel.Size = New System.Drawing.Size(442, 80)
        Me.ExpressInstallTipLabel.TabIndex = 1
        '
        'CustomInstallRadioButton
        '
        Me.CustomInstallRadioButton.AutoSize = True
        Me.CustomInstallRadioButton.Location = New System.Drawing.Point(12, 122)
        Me.CustomInstallRadioButton.Name = "CustomInstallRadioButton"
        Me.CustomInstallRadioButton.Size = New System.Drawing.Size(14, 13)
        Me.CustomInstallRadioButton.TabIndex = 2
        '
        'CustomInstallTipLabel
        '
        Me.CustomInstallTipLabel.Location = New System.Drawing.Point(30, 144)
        Me.CustomInstallTipLabel.Name = "CustomInstallTipLabel"
        Me.CustomInstallTipLabel.Size = New System.Drawing.Size(442, 30)
        Me.CustomInstallTipLabel.TabIndex = 3
        '
        'CustomInstallPanel
        '
        Me.CustomInstallPanel.Controls.Add(Me.DestinationPathSeparatorLabel)
        Me.CustomInstallPanel.Controls.Add(Me.TargetDirTextBox)
        Me.CustomInstallPanel.Controls.Add(Me.BrowseButton)
        Me.CustomInstallPanel.Controls.Add(Me.DefaultButton)
        Me.CustomInstallPanel.Controls.Add(Me.CreateShortcutSeparatorLabel)
        Me.CustomInstallPanel.Controls.Add(Me.DesktopCheckBox)
        Me.CustomInstallPanel.Controls.Add(Me.StartMenuCheckBox)
        Me.CustomInstallPanel.Controls.Add(Me.UserInterfaceLanguageSeparatorLabel)
        Me.CustomInstallPanel.Controls.Add(Me.CultureComboBox)
        Me.CustomInstallPanel.Controls.Add(Me.ShellModeSeparatorLabel)
        Me.CustomInstallPanel.Controls.Add(Me.ShellModeCheckBox)
        Me.CustomInstallPanel.Enabled = False
        Me.CustomInstallPanel.Location = New System.Drawing.Point(30, 180)
        Me.CustomInstallPanel.Name = "CustomInstallPanel"
        Me.CustomInstallPanel.Size = New System.Drawing.Size(442, 210)
        Me.CustomInstallPanel.TabIndex = 4
        '
        'DestinationPathSeparatorLabel
        '
        Me.DestinationPathSeparatorLabel.Location = New System.Drawing.Point(0, 0)
        Me.DestinationPathSeparatorLabel.Name = "DestinationPathSeparatorLabel"
        Me.DestinationPathSeparatorLabel.Size = New System.Drawing.Size(442, 12)
        Me.DestinationPathSeparatorLabel.TabIndex = 0
        '
        'TargetDirTextBox
        '
        Me.TargetDirTextBox.Location = New System.Drawing.Point(12, 22)
        Me.TargetDirTextBox.Name = "TargetDirTextBox"
        Me.TargetDirTextBox.Size = New System.Drawing.Size(262, 22)
        Me.TargetDirTextBox.TabIndex = 1
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(280, 21)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(78, 25)
        Me.BrowseButton.TabIndex = 2
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'DefaultButton
        '
        Me.DefaultButton.Location = New System.Drawing.Point(364, 21)
        Me.DefaultButton.Name = "DefaultButton"
        Me.DefaultButton.Size = New System.Drawing.Size(78, 25)
        Me.DefaultButton.TabIndex = 3
        Me.DefaultButton.UseVisualStyleBackColor = True
        '
        'CreateShortcutSeparatorLabel
        '
        Me.CreateShortcutSeparatorLabel.Location = New System.Drawing.Point(0, 56)
        Me.CreateShortcutSeparatorLabel.Name = "CreateShortcutSeparatorLabel"
        Me.CreateShortcutSeparatorLabel.Size = New System.Drawing.Size(442, 12)
        Me.CreateShortcutSeparatorLabel.TabIndex = 4
        '
        'DesktopCheckBox
        '
        Me.DesktopCheckBox.AutoSize = True
        Me.DesktopCheckBox.Checked = True
        Me.DesktopCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DesktopCheckBox.Location = New System.Drawing.Point(12, 78)
        Me.DesktopCheckBox.Name = "DesktopCheckBox"
        Me.DesktopCheckBox.Size = New System.Drawing.Size(15, 14)
        Me.DesktopCheckBox.TabIndex = 5
        Me.DesktopCheckBox.UseVisualStyleBackColor = True
        '
        'StartMenuCheckBox
        '
        Me.StartMenuCheckBox.AutoSize = True
        Me.StartMenuCheckBox.Checked = True
        Me.StartMenuCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StartMenuCheckBox.Location = New System.Drawing.Point(180, 78)
        Me.StartMenuCheckBox.Name = "StartMenuCheckBox"
        Me.StartMenuCheckBox.Size = New System.Drawing.Size(15, 14)
        Me.StartMenuCheckBox.TabIndex = 6
        Me.StartMenuCheckBox.UseVisualStyleBackColor = True
        '
        'UserInterfaceLanguageSeparatorLabel
        '
        Me.UserInterfaceLanguageSeparatorLabel.Location = New System.Drawing.Point(0, 106)
        Me.UserInterfaceLanguageSeparatorLabel.Name = "UserInterfaceLanguageSeparatorLabel"
        Me.UserInterfaceLanguageSeparatorLabel.Size = New System.Drawing.Size(442, 12)
        Me.UserInterfaceLanguageSeparatorLabel.TabIndex = 7
        '
        'CultureComboBox
        '
        Me.CultureComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CultureComboBox.FormattingEnabled = True
        Me.CultureComboBox.Location = New System.Drawing.Point(12, 128)
        Me.CultureComboBox.Name = "CultureComboBox"
        Me.CultureComboBox.Size = New System.Drawing.Size(262, 20)
        Me.CultureComboBox.TabIndex = 8
        '
        'ShellModeSeparatorLabel
        '
        Me.ShellModeSeparatorLabel.Location = New System.Drawing.Point(0, 162)
        Me.ShellModeSeparatorLabel.Name = "ShellModeSeparatorLabel"
        Me.ShellModeSeparatorLabel.Size = New System.Drawing.Size(442, 12)
        Me.ShellModeSeparatorLabel.TabIndex = 9
        '
        'ShellModeCheckBox
        '
        Me.ShellModeCheckBox.AutoSize = True
        Me.ShellModeCheckBox.Location = New System.Drawing.Point(12, 184)
        Me.ShellModeCheckBox.Name = "ShellModeCheckBox"
        Me.ShellModeCheckBox.Size = New System.Drawing.Size(15, 14)
        Me.ShellModeCheckBox.TabIndex = 10
        Me.ShellModeCheckBox.UseVisualStyleBackColor = True
        '
        'InstallButton
        '
        Me.InstallButton.Location = New System.Drawing.Point(382, 400)
        Me.InstallButton.Name = "InstallButton"
        Me.InstallButton.Size = New System.Drawing.Size(90, 27)
        Me.InstallButton.TabIndex = 5
        Me.InstallButton.UseVisualStyleBackColor = True
        '
        'FrmMain
        '
        Me.AcceptButton = Me.InstallButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(484, 439)
        Me.Controls.Add(Me.ExpressInstallRadioButton)
        Me.Controls.Add(Me.ExpressInstallTipLabel)
        Me.Controls.Add(Me.CustomInstallRadioButton)
        Me.Controls.Add(Me.CustomInstallTipLabel)
        Me.Controls.Add(Me.CustomInstallPanel)
        Me.Controls.Add(Me.InstallButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.CustomInstallPanel.ResumeLayout(False)
        Me.CustomInstallPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ExpressInstallRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ExpressInstallTipLabel As System.Windows.Forms.Label
    Friend WithEvents CustomInstallRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents CustomInstallTipLabel As System.Windows.Forms.Label
    Friend WithEvents CustomInstallPanel As System.Windows.Forms.Panel
    Friend WithEvents DestinationPathSeparatorLabel As Global.Belvono.Windows.Forms.SeparatorLabel
    Friend WithEvents TargetDirTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents DefaultButton As System.Windows.Forms.Button
    Friend WithEvents CreateShortcutSeparatorLabel As Global.Belvono.Windows.Forms.SeparatorLabel
    Friend WithEvents DesktopCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents StartMenuCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents UserInterfaceLanguageSeparatorLabel As Global.Belvono.Windows.Forms.SeparatorLabel
    Friend WithEvents CultureComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ShellModeSeparatorLabel As Global.Belvono.Windows.Forms.SeparatorLabel
    Friend WithEvents ShellModeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents InstallButton As System.Windows.Forms.Button
    Friend WithEvents TargetDirFolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog

End Class
End Namespace
