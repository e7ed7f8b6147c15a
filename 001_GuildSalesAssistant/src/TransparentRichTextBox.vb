''' <summary>
''' A RichTextBox whose background lets the form behind it show through.
''' </summary>
Public Class TransparentRichTextBox
    Inherits RichTextBox

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        BackColor = Color.Transparent
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim params As CreateParams = MyBase.CreateParams
            ' WS_EX_TRANSPARENT: the window is painted after the windows beneath it.
            params.ExStyle = params.ExStyle Or &H20
            Return params
        End Get
    End Property
End Class
