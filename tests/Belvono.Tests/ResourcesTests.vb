''' <summary>
''' Checks that ConfirmClose follows the thread's UI culture across zh-TW and en-US, restoring the
''' saved culture in Finally so that later tests keep it.
''' </summary>
Public Class ResourcesTests
    <Fact>
    Sub StringsFollowTheUiCulture()
        Dim Culture = Threading.Thread.CurrentThread.CurrentUICulture
        Try
            Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("zh-TW")
            Assert.Equal("是否取消安裝程式?", Global.Belvono.My.Resources.ConfirmClose)
            Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("en-US")
            Assert.Equal("Are you sure to cancel install process?", Global.Belvono.My.Resources.ConfirmClose)
        Finally
            Threading.Thread.CurrentThread.CurrentUICulture = Culture
        End Try
    End Sub
End Class
