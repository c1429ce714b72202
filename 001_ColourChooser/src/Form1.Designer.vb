<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.HlsPalette1 = New HLSPalette()
        Me.SuspendLayout()
        '
        'HlsPalette1
        '
        Me.HlsPalette1.Colour = System.Drawing.Color.Red
        Me.HlsPalette1.Location = New System.Drawing.Point(12, 12)
        Me.HlsPalette1.MaximumSize = New System.Drawing.Size(420, 476)
        Me.HlsPalette1.MinimumSize = New System.Drawing.Size(420, 476)
        Me.HlsPalette1.Name = "HlsPalette1"
        Me.HlsPalette1.ShowReadout = True
        Me.HlsPalette1.Size = New System.Drawing.Size(420, 476)
        Me.HlsPalette1.TabIndex = 0
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(1083, 648)
        Me.Controls.Add(Me.HlsPalette1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents HlsPalette1 As HLSPalette

End Class
