Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Kille_3._1.Form1
        End Sub
    End Class
End Namespace
