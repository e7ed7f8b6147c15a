''' <summary>
''' A screen-centered window animates dots: each Timer1 tick calls leetime, which appends a dot to
''' TransparentRichTextBox3 while the form is visible, picks its color from the Countd counter, then
''' increments it.
''' </summary>
Public Class Leeloo
    Public Countd As Integer

    Private Sub Leeloo_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate

    End Sub
    Public Sub Leeloo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Centers the form on the primary working area; e.g. an area height of 800 and a form
        ' height of 200 give a Top of 300.
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Timer1.Start()

        Me.Countd = 1

    End Sub
    Public Sub leetime()

        Dim leedot As String = "."
        Select Case Me.Countd
            ' Only odd counts up to 9 choose gold, so the colors alternate for ten ticks and then
            ' stay yellow.
            Case 1, 3, 5, 7, 9
                If Me.Visible = True Then
                    Me.TransparentRichTextBox3.Text = Me.TransparentRichTextBox3.Text & leedot
                    Me.TransparentRichTextBox3.ForeColor = Color.Gold
                End If
            Case Else
                If Me.Visible = True Then
                    Me.TransparentRichTextBox3.Text = Me.TransparentRichTextBox3.Text & leedot
                    Me.TransparentRichTextBox3.ForeColor = Color.Yellow
                End If
        End Select
        Countd = Countd + 1
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Call leetime()

    End Sub
End Class
