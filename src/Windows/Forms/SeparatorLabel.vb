Namespace Windows.Forms
''' <summary>
''' Shows a caption followed by a sunken rule. The control's Text is copied into an auto-sizing
''' caption label, and each change in the caption's size moves and stretches the rule and sets the
''' control's height to the caption's.
''' </summary>
Public Class SeparatorLabel
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        TabStop = False
    End Sub

    ''' <summary>
    ''' Hidden from the property grid and editor, with a default of False to match the constructor.
    ''' </summary>
    <ComponentModel.Browsable(False)>
    <ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    <ComponentModel.DefaultValue(False)>
    Public Overloads Property TabStop As Boolean
        Get
            Return MyBase.TabStop
        End Get
        Set(value As Boolean)
            MyBase.TabStop = value
        End Set
    End Property

    ''' <summary>
    ''' With Width 150 and caption 40x12, the rule runs from 43 to 147 (width 104) and sits at Top
    ''' 5.
    ''' </summary>
    Private Sub TextLabel_SizeChanged(sender As Object, e As EventArgs) Handles TextLabel.SizeChanged
        SLabel.Left = TextLabel.Width + 3
        SLabel.Width = Me.Width - TextLabel.Width - 6
        Me.Height = TextLabel.Height
        SLabel.Top = Me.Height \ 2 - 1
    End Sub

    ''' <summary>
    ''' Height is reset only when it differs, so the SizeChanged that the reset raises stops there.
    ''' </summary>
    Private Sub SeparatorLabel_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        SLabel.Width = Me.Width - TextLabel.Width - 6
        If Me.Height <> TextLabel.Height Then Me.Height = TextLabel.Height
    End Sub

    ''' <summary>
    ''' The auto-sized caption then raises SizeChanged, which re-lays out the rule.
    ''' </summary>
    Private Sub SeparatorLabel_TextChanged(sender As Object, e As EventArgs) Handles Me.TextChanged
        TextLabel.Text = Me.Text
    End Sub

    ''' <summary>
    ''' Shows Text in the designer and saves it.
    ''' </summary>
    <System.ComponentModel.Browsable(True)>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible)>
    Public Overrides Property Text As String
        Get
            Return MyBase.Text
        End Get
        Set(value As String)
            MyBase.Text = value
        End Set
    End Property
End Class
End Namespace
