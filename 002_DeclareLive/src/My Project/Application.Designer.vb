Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.DeclareLive.DeclareLive
        End Sub

    End Class

End Namespace
