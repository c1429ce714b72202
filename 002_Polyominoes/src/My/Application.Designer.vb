Namespace My

    Partial Friend Class MyApplication

        ' The application framework starts here: GameScreen's default instance is the main form,
        ' the one that Tile and Colours reach by name.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Polyominoes.GameScreen
        End Sub

    End Class

End Namespace
