Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.FindInPlus.findInPlus
        End Sub
    End Class
End Namespace
