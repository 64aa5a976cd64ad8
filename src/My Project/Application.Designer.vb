Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Mouse_Click.Main
        End Sub

    End Class

End Namespace
