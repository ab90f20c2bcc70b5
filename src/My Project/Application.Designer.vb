Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CALRALIX.ArwApp
        End Sub
    End Class
End Namespace
