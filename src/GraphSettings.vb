''' <summary>
''' Opens Form1's chart in a property grid for editing; its button only closes the form.
''' </summary>
Public Class GraphSettings

    Private Sub GraphSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Goes through Form1's default instance, so the grid edits the chart on that form.
        Me.PropertyGridEx1.SelectedObject = Form1.Chart1
        Me.PropertyGridEx1.Refresh()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
