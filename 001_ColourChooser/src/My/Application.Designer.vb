Namespace My

    Partial Friend Class MyApplication

        ' The application framework starts here: Form1 is the main form.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ColourChooser.Form1
        End Sub

    End Class

End Namespace
