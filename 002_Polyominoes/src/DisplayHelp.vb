''' <summary>
''' Help > Instructions: how to play, from the Instructions resource.
''' </summary>
Public Class DisplayHelp
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Dim HowToPlay As New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(10), .Text = My.Resources.Instructions}
        Me.Controls.Add(HowToPlay)
        Me.ClientSize = New Size(520, 360)
        Me.Text = "Instructions"
    End Sub

End Class
