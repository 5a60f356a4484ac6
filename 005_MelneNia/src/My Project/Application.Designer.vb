Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.MelneNia.ActiveX_VB
        End Sub
    End Class
End Namespace
