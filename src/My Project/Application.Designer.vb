Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Simple_Calculator__Windows_.Form1
        End Sub
    End Class
End Namespace
