Option Strict On
Option Explicit On


Namespace My
    
    '''<summary>
    '''  用於查詢當地語系化字串等之類的資源類別，依此等字串等進行強型別處理。
    '''</summary>
    Public Class Resources

        Private MustInherit Class Resource
            Public MustOverride ReadOnly Property AlreadyInstalled() As String
            Public MustOverride ReadOnly Property Browse() As String
            Public MustOverride ReadOnly Property ConfirmClose() As String
            Public MustOverride ReadOnly Property CreateShortcut() As String
            Public MustOverride ReadOnly Property CustomInstall() As String
            Public MustOverride ReadOnly Property CustomInstallTip() As String
            Public MustOverride ReadOnly Property DefaultButton() As String
            Public MustOverride ReadOnly Property Desktop() As String
            Public MustOverride ReadOnly Property DestinationPath() As String
            Public MustOverride ReadOnly Property ExpressInstall() As String
            Public MustOverride ReadOnly Property ExpressInstallLiveTip() As String
            Public MustOverride ReadOnly Property ExpressInstallTip() As String
            Public MustOverride ReadOnly Property FrmMainText() As String
            Public MustOverride ReadOnly Property Install() As String
            Public MustOverride ReadOnly Property SameWithWindows() As String
            Public MustOverride ReadOnly Property ShellModeCheckBox() As String
            Public MustOverride ReadOnly Property ShellModeLabel() As String
            Public MustOverride ReadOnly Property StartMenu() As String
            Public MustOverride ReadOnly Property UserInterfaceLanguage() As String
        End Class

        Private Class EnglishResource
            Inherits Resource

            Public Overrides ReadOnly Property AlreadyInstalled() As String
                Get
                    Return "{0} is already installed."
                End Get
            End Property

            Public Overrides ReadOnly Property Browse() As String
                Get
                    Return "&Browse"
                End Get
            End Property

            Public Overrides ReadOnly Property ConfirmClose() As String
                Get
                    Return "Are you sure to cancel install process?"
                End Get
            End Property

            Public Overrides ReadOnly Property CreateShortcut() As String
                Get
                    Return "Create application shortcuts in the following places:"
                End Get
            End Property

            Public Overrides ReadOnly Property CustomInstall() As String
                Get
                    Return "Custom Install"
                End Get
            End Property

            Public Overrides ReadOnly Property CustomInstallTip() As String
                Get
                    Return "Choose destination folder to install. Recommended choice for advanced users."
                End Get
            End Property

            Public Overrides ReadOnly Property DefaultButton() As String
                Get
                    Return "&Default"
                End Get
            End Property

            Public Overrides ReadOnly Property Desktop() As String
                Get
                    Return "Desktop"
                End Get
            End Property

            Public Overrides ReadOnly Property DestinationPath() As String
                Get
                    Return "Destination folder:"
                End Get
            End Property

            Public Overrides ReadOnly Property ExpressInstall() As String
                Get
                    Return "Express Install (recommended)"
                End Get
            End Property

            Public Overrides ReadOnly Property ExpressInstallLiveTip() As String
                Get
                    Return "Install the software in its standard configuration." & Global.Microsoft.VisualBasic.vbCrLf & "{0} will install in {1}" & Global.Microsoft.VisualBasic.vbCrLf & "Setup will create shortcut at Desktop and Start Menu." & Global.Microsoft.VisualBasic.vbCrLf & "User interface language is same with Windows."
                End Get
            End Property

            Public Overrides ReadOnly Property ExpressInstallTip() As String
                Get
                    Return "Install the software in its standard configuration." & Global.Microsoft.VisualBasic.vbCrLf & "{0} will install in {1}" & Global.Microsoft.VisualBasic.vbCrLf & "Setup will create shortcut at Desktop and Start Menu." & Global.Microsoft.VisualBasic.vbCrLf & "User interface language is same with Windows." & Global.Microsoft.VisualBasic.vbCrLf & "Reserve the default Windows Shell."
                End Get
            End Property

            Public Overrides ReadOnly Property FrmMainText() As String
                Get
                    Return "Install {0}"
                End Get
            End Property

            Public Overrides ReadOnly Property Install() As String
                Get
                    Return "&Install"
                End Get
            End Property

            Public Overrides ReadOnly Property SameWithWindows() As String
                Get
                    Return "Same with Windows"
                End Get
            End Property

            Public Overrides ReadOnly Property ShellModeCheckBox() As String
                Get
                    Return "Overwrite windows shell"
                End Get
            End Property

            Public Overrides ReadOnly Property ShellModeLabel() As String
                Get
                    Return "Shell:"
                End Get
            End Property

            Public Overrides ReadOnly Property StartMenu() As String
                Get
                    Return "Start Menu"
                End Get
            End Property

            Public Overrides ReadOnly Property UserInterfaceLanguage() As String
                Get
                    Return "User interface language:"
                End Get
            End Property
        End Class

        Private Class TraditionalChineseResource
            Inherits Resource

            Public Overrides ReadOnly Property AlreadyInstalled() As String
                Get
                    Return "{0}已安裝"
                End Get
            End Property

            Public Overrides ReadOnly Property Browse() As String
                Get
                    Return "瀏覽(&B)"
                End Get
            End Property

            Public Overrides ReadOnly Property ConfirmClose() As String
                Get
                    Return "是否取消安裝程式?"
                End Get
            End Property

            Public Overrides ReadOnly Property CreateShortcut() As String
                Get
                    Return "在下列路徑中建立應用程式捷徑："
                End Get
            End Property

            Public Overrides ReadOnly Property CustomInstall() As String
                Get
                    Return "自訂安裝"
                End Get
            End Property

            Public Overrides ReadOnly Property CustomInstallTip() As String
                Get
                    Return "選取安裝的路徑。建議進階使用者採用此選項。"
                End Get
            End Property

            Public Overrides ReadOnly Property DefaultButton() As String
                Get
                    Return "預設(&D)"
                End Get
            End Property

            Public Overrides ReadOnly Property Desktop() As String
                Get
                    Return "桌面"
                End Get
            End Property

            Public Overrides ReadOnly Property DestinationPath() As String
                Get
                    Return "安裝目錄："
                End Get
            End Property

            Public Overrides ReadOnly Property ExpressInstall() As String
                Get
                    Return "快速安裝 (建議使用)"
                End Get
            End Property

            Public Overrides ReadOnly Property ExpressInstallLiveTip() As String
                Get
                    Return "安裝程序將會使用標準設定。" & Global.Microsoft.VisualBasic.vbCrLf & "{0} 將會被安裝於 {1}" & Global.Microsoft.VisualBasic.vbCrLf & "安裝程式將會在「桌面」與「開始功能表」中建立捷徑" & Global.Microsoft.VisualBasic.vbCrLf & "使用者介面語言與 Windows 相同"
                End Get
            End Property

            Public Overrides ReadOnly Property ExpressInstallTip() As String
                Get
                    Return "安裝程序將會使用標準設定。" & Global.Microsoft.VisualBasic.vbCrLf & "{0} 將會被安裝於 {1}" & Global.Microsoft.VisualBasic.vbCrLf & "安裝程式將會在「桌面」與「開始功能表」中建立捷徑" & Global.Microsoft.VisualBasic.vbCrLf & "使用者介面語言與 Windows 相同" & Global.Microsoft.VisualBasic.vbCrLf & "使用 Windows 預設介面"
                End Get
            End Property

            Public Overrides ReadOnly Property FrmMainText() As String
                Get
                    Return "安裝 {0}"
                End Get
            End Property

            Public Overrides ReadOnly Property Install() As String
                Get
                    Return "安裝(&I)"
                End Get
            End Property

            Public Overrides ReadOnly Property SameWithWindows() As String
                Get
                    Return "與 Windows 相同"
                End Get
            End Property

            Public Overrides ReadOnly Property ShellModeCheckBox() As String
                Get
                    Return "取代 Windows 預設介面"
                End Get
            End Property

            Public Overrides ReadOnly Property ShellModeLabel() As String
                Get
                    Return "執行介面："
                End Get
            End Property

            Public Overrides ReadOnly Property StartMenu() As String
                Get
                    Return "開始功能表"
                End Get
            End Property

            Public Overrides ReadOnly Property UserInterfaceLanguage() As String
                Get
                    Return "使用者介面語言："
                End Get
            End Property
        End Class

        Private Shared Function GetResource(ByVal CultureName As String) As Resource
            Select Case CultureName
                Case "zh-TW"
                    Return New TraditionalChineseResource
                Case Else
                    Return New EnglishResource
            End Select
        End Function

        Private Shared Function GetStringResource(<Global.System.Runtime.CompilerServices.CallerMemberName> Optional ByVal Name As String = Nothing) As String
            Dim PropertyInfo As System.Reflection.PropertyInfo = GetType(Resource).GetProperty(Name)
            Dim ResourceObject As Resource = GetResource(Global.System.Globalization.CultureInfo.CurrentUICulture.Name)
            Return CStr(PropertyInfo.GetValue(ResourceObject, Nothing))
        End Function

        Public Shared ReadOnly Property AlreadyInstalled() As String
            Get
                Return GetStringResource()
            End Get
        End Property

        Public Shared ReadOnly Property Browse() As String
            Get
                Return GetStringResource()
            End Get
        End Property

        Public Shared ReadOnly Property ConfirmClose() As String
            Get
                Return GetStringResource()
            End Get
        End Property

        Public Shared ReadOnly Property CreateShortcut() As String
            Get
                Return GetStringResource()
            End Get
        End Property

        Public Shared ReadOnly Property CustomInstall() As String
            Get
                Return GetStringResource()
            End Get
        End Property

        Public Shared ReadOnly Property CustomInstallTip() As String
            Get
                Return GetStringResource()
            End Get
        End Property

        Public Shared ReadOnly Property DefaultButton() As String
            Get
                Return GetStringResource()
            End Get
        End Property

        Public Shared ReadOnly Property Desktop() As String
            Get
                Return GetStringResource()
            End Get
        End Property

        Public Shared ReadOnly Property DestinationPath() As String
            Get
                Return GetStringResource()
            End Get
        End Property

        Public Shared ReadOnly Property ExpressInstall() As String
            Get
                Return GetStringResource()
            End Get
        End Property

        Public Shared ReadOnly Property ExpressInstallLiveTip() As String
            Get
                Return GetStringResource()
            End Get
        End Property

        Public Shared ReadOnly Property ExpressInstallTip() As String
            Get
                Return GetStringResource()
            End Get
        End Property

        Public Shared ReadOnly Property FrmMainText() As String
            Get
                Return GetStringResource()
            End Get
        End Property

        Public Shared ReadOnly Property Install() As String
            Get
                Return GetStringResource()
            End Get
        End Property

        Public Shared ReadOnly Property SameWithWindows() As String
            Get
                Return GetStringResource()
            End Get
        End Property

        Public Shared ReadOnly Property ShellModeCheckBox() As String
            Get
                Return GetStringResource()
            End Get
        End Property

        Public Shared ReadOnly Property ShellModeLabel() As String
            Get
                Return GetStringResource()
            End Get
        End Property

        Public Shared ReadOnly Property StartMenu() As String
            Get
                Return GetStringResource()
            End Get
        End Property

        Public Shared ReadOnly Property UserInterfaceLanguage() As String
            Get
                Return GetStringResource()
            End Get
        End Property
    End Class
End Namespace
