Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.OEMI_1._3.Form1
        End Sub
    End Class
End Namespace
