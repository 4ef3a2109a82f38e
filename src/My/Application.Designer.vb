Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global._3107写频软件_XP_.Form1
        End Sub

    End Class

End Namespace
