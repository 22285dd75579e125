Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Desktop_Background_Changer__Cars_Edition_.Form1
        End Sub
    End Class
End Namespace
