Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Shaku8Editor002.Form1
        End Sub
    End Class
End Namespace
