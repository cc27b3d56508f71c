Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.DRARETRA.Form48
        End Sub

    End Class

End Namespace
