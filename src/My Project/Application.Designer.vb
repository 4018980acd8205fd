Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.MD25_Board_Test.Form1
        End Sub
    End Class
End Namespace
