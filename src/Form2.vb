''' <summary>
''' Dialog that closes on OK and passes one fixed web address to the shell from both its link label
''' and its picture box.
''' </summary>
Public Class Form2

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://software.example/index.php")
    End Sub
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Kept identical to the link label's target.
        System.Diagnostics.Process.Start("http://software.example/index.php")
    End Sub
End Class
