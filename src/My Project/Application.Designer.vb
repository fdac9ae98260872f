Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.FE_IMRF_Reporter.Form1
        End Sub
    End Class
End Namespace
