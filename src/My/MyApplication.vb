Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            ' Form1's default instance opens first, the one MainWindow.Form returns.
            Me.MainForm = Global.DomainControl.Form1
        End Sub
    End Class
End Namespace
