''' <summary>
''' Help > About: the program's title, version, description and copyright; OK closes it.
''' </summary>
Public Class AboutPentominoes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The form is built entirely in code. The label fills whatever space the docked OK button
    ''' leaves. Enter or a click on OK sets DialogResult.OK, which closes the dialog when it is
    ''' shown modally.
    ''' </summary>
    Public Sub New()
        Dim Info As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        Info.Text = My.Application.Info.Title & vbCrLf & "Version " & My.Application.Info.Version.ToString & vbCrLf & vbCrLf &
                    My.Application.Info.Description & vbCrLf & vbCrLf & My.Application.Info.Copyright
        Dim OK As New Button With {.Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
        Me.Controls.Add(Info)
        Me.Controls.Add(OK)
        Me.AcceptButton = OK
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(360, 200)
        Me.Text = "About " & My.Application.Info.Title
    End Sub

End Class
