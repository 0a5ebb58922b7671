Namespace My

    Partial Friend Class MyApplication

        'Opens the main window when the program starts.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SunPosition.SunPosition
        End Sub

    End Class

End Namespace
