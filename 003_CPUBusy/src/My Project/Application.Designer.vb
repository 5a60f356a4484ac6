Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CPUBusy.CPUBusy
        End Sub
    End Class
End Namespace
