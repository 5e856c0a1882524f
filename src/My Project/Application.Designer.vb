Namespace My

    'Form1's default instance is the main window
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.XeenSGE.Form1
        End Sub

    End Class

End Namespace
