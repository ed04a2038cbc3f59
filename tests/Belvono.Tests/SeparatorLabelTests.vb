''' <summary>
''' Checks SeparatorLabel's layout: the rule starts 3 pixels after the caption and ends 3 short of
''' the right edge, so a width of 300 gives Right 297, and it follows later width changes.
''' </summary>
Public Class SeparatorLabelTests
    <Fact>
    Sub RuleFollowsCaptionAndWidth()
        Using Separator As New SeparatorLabel()
            Dim Caption = Find(Of Label)(Separator, "TextLabel")
            Dim Rule = Find(Of Label)(Separator, "SLabel")
            Separator.Width = 300
            Separator.Text = "Destination folder:"
            Assert.Equal("Destination folder:", Caption.Text)
            Assert.True(Caption.Width > 0)
            Assert.Equal(Caption.Width + 3, Rule.Left)
            Assert.Equal(297, Rule.Right)
            Assert.Equal(Caption.Height, Separator.Height)
            ' Integer division centres the rule, so a height of 13 would give Top 5.
            Assert.Equal(Separator.Height \ 2 - 1, Rule.Top)

            Separator.Width = 400
            Assert.Equal(Caption.Width + 3, Rule.Left)
            Assert.Equal(397, Rule.Right)
        End Using
    End Sub
End Class
