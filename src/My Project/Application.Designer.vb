Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.PribeTix.vbLauncher
        End Sub

    End Class

End Namespace
