Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.EasyLogger.EasyLogger
        End Sub

    End Class

End Namespace
