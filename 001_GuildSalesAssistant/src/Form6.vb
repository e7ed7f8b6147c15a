''' <summary>
''' A small window whose link label, when clicked, asks the shell to open a fixed web page in the
''' default browser.
''' </summary>
Public Class Form6

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.esoui.com/downloads/fileinfo.php?s=8ba1953e1613a1b4aa97278a04174cfe&id=928#info")

    End Sub

    Private Sub Form6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load


    End Sub
End Class
