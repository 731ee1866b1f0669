Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.饥荒不慌.Mainform
        End Sub
    End Class
End Namespace
