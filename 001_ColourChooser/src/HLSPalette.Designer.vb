<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HLSPalette
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.MainImage = New System.Windows.Forms.PictureBox()
        Me.DrawMainPalette = New System.ComponentModel.BackgroundWorker()
        Me.DrawZBar = New System.ComponentModel.BackgroundWorker()
        Me.ZImage = New System.Windows.Forms.PictureBox()
        Me.Preview = New System.Windows.Forms.Label()
        Me.CompPreview = New System.Windows.Forms.Label()
        Me.Readouts = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BrightVal = New System.Windows.Forms.Label()
        Me.SatBVal = New System.Windows.Forms.Label()
        Me.HueBVal = New System.Windows.Forms.Label()
        Me.LightVal = New System.Windows.Forms.Label()
        Me.SatVal = New System.Windows.Forms.Label()
        Me.HueVal = New System.Windows.Forms.Label()
        Me.BlueVal = New System.Windows.Forms.Label()
        Me.GreenVal = New System.Windows.Forms.Label()
        Me.RedVal = New System.Windows.Forms.Label()
        Me.B = New System.Windows.Forms.Label()
        Me.S = New System.Windows.Forms.Label()
        Me.H = New System.Windows.Forms.Label()
        Me.LightLabel = New System.Windows.Forms.Label()
        Me.SatLabel = New System.Windows.Forms.Label()
        Me.HueLabel = New System.Windows.Forms.Label()
        Me.BlueLabel = New System.Windows.Forms.Label()
        Me.GreenLabel = New System.Windows.Forms.Label()
        Me.RedLabel = New System.Windows.Forms.Label()
        CType(Me.MainImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Readouts.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainImage
        '
        Me.MainImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainImage.Location = New System.Drawing.Point(3, 5)
        Me.MainImage.Name = "MainImage"
        Me.MainImage.Size = New System.Drawing.Size(360, 360)
        Me.MainImage.TabIndex = 3
        Me.MainImage.TabStop = False
        '
        'DrawMainPalette
        '
        Me.DrawMainPalette.WorkerReportsProgress = True
        Me.DrawMainPalette.WorkerSupportsCancellation = True
        '
        'DrawZBar
        '
        Me.DrawZBar.WorkerReportsProgress = True
        Me.DrawZBar.WorkerSupportsCancellation = True
        '
        'ZImage
        '
        Me.ZImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ZImage.Location = New System.Drawing.Point(364, 0)
        Me.ZImage.Name = "ZImage"
        Me.ZImage.Size = New System.Drawing.Size(50, 370)
        Me.ZImage.TabIndex = 0
        Me.ZImage.TabStop = False
        '
        'Preview
        '
        Me.Preview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Preview.Font = New System.Drawing.Font("Comic Sans MS", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Preview.Location = New System.Drawing.Point(3, 370)
        Me.Preview.Name = "Preview"
        Me.Preview.Size = New System.Drawing.Size(207, 45)
        Me.Preview.TabIndex = 34
        Me.Preview.Text = "Current Colour"
        Me.Preview.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CompPreview
        '
        Me.CompPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CompPreview.Font = New System.Drawing.Font("Comic Sans MS", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CompPreview.Location = New System.Drawing.Point(210, 370)
        Me.CompPreview.Name = "CompPreview"
        Me.CompPreview.Size = New System.Drawing.Size(204, 45)
        Me.CompPreview.TabIndex = 35
        Me.CompPreview.Text = "Complimentary Colour"
        Me.CompPreview.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Readouts
        '
        Me.Readouts.Controls.Add(Me.Label2)
        Me.Readouts.Controls.Add(Me.Label1)
        Me.Readouts.Controls.Add(Me.BrightVal)
        Me.Readouts.Controls.Add(Me.SatBVal)
        Me.Readouts.Controls.Add(Me.HueBVal)
        Me.Readouts.Controls.Add(Me.LightVal)
        Me.Readouts.Controls.Add(Me.SatVal)
        Me.Readouts.Controls.Add(Me.HueVal)
        Me.Readouts.Controls.Add(Me.BlueVal)
        Me.Readouts.Controls.Add(Me.GreenVal)
        Me.Readouts.Controls.Add(Me.RedVal)
        Me.Readouts.Controls.Add(Me.B)
        Me.Readouts.Controls.Add(Me.S)
        Me.Readouts.Controls.Add(Me.H)
        Me.Readouts.Controls.Add(Me.LightLabel)
        Me.Readouts.Controls.Add(Me.SatLabel)
        Me.Readouts.Controls.Add(Me.HueLabel)
        Me.Readouts.Controls.Add(Me.BlueLabel)
        Me.Readouts.Controls.Add(Me.GreenLabel)
        Me.Readouts.Controls.Add(Me.RedLabel)
        Me.Readouts.Location = New System.Drawing.Point(3, 418)
        Me.Readouts.Name = "Readouts"
        Me.Readouts.Size = New System.Drawing.Size(428, 58)
        Me.Readouts.TabIndex = 38
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(254, -2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(2, 62)
        Me.Label2.TabIndex = 57
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(89, -2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(2, 62)
        Me.Label1.TabIndex = 56
        '
        'BrightVal
        '
        Me.BrightVal.BackColor = System.Drawing.Color.Transparent
        Me.BrightVal.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BrightVal.ForeColor = System.Drawing.Color.MediumBlue
        Me.BrightVal.Location = New System.Drawing.Point(273, 35)
        Me.BrightVal.Name = "BrightVal"
        Me.BrightVal.Size = New System.Drawing.Size(60, 20)
        Me.BrightVal.TabIndex = 55
        Me.BrightVal.Text = "100.0%"
        Me.BrightVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SatBVal
        '
        Me.SatBVal.BackColor = System.Drawing.Color.Transparent
        Me.SatBVal.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SatBVal.ForeColor = System.Drawing.Color.MediumBlue
        Me.SatBVal.Location = New System.Drawing.Point(273, 17)
        Me.SatBVal.Name = "SatBVal"
        Me.SatBVal.Size = New System.Drawing.Size(60, 20)
        Me.SatBVal.TabIndex = 54
        Me.SatBVal.Text = "100.0%"
        Me.SatBVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HueBVal
        '
        Me.HueBVal.BackColor = System.Drawing.Color.Transparent
        Me.HueBVal.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HueBVal.ForeColor = System.Drawing.Color.MediumBlue
        Me.HueBVal.Location = New System.Drawing.Point(273, -2)
        Me.HueBVal.Name = "HueBVal"
        Me.HueBVal.Size = New System.Drawing.Size(60, 20)
        Me.HueBVal.TabIndex = 53
        Me.HueBVal.Text = "255"
        Me.HueBVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LightVal
        '
        Me.LightVal.BackColor = System.Drawing.Color.Transparent
        Me.LightVal.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LightVal.ForeColor = System.Drawing.Color.MediumBlue
        Me.LightVal.Location = New System.Drawing.Point(103, 35)
        Me.LightVal.Name = "LightVal"
        Me.LightVal.Size = New System.Drawing.Size(60, 20)
        Me.LightVal.TabIndex = 52
        Me.LightVal.Text = "100.0%"
        Me.LightVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SatVal
        '
        Me.SatVal.BackColor = System.Drawing.Color.Transparent
        Me.SatVal.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SatVal.ForeColor = System.Drawing.Color.MediumBlue
        Me.SatVal.Location = New System.Drawing.Point(103, 17)
        Me.SatVal.Name = "SatVal"
        Me.SatVal.Size = New System.Drawing.Size(60, 20)
        Me.SatVal.TabIndex = 51
        Me.SatVal.Text = "100.0%"
        Me.SatVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HueVal
        '
        Me.HueVal.BackColor = System.Drawing.Color.Transparent
        Me.HueVal.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HueVal.ForeColor = System.Drawing.Color.MediumBlue
        Me.HueVal.Location = New System.Drawing.Point(103, -2)
        Me.HueVal.Name = "HueVal"
        Me.HueVal.Size = New System.Drawing.Size(60, 20)
        Me.HueVal.TabIndex = 50
        Me.HueVal.Text = "255"
        Me.HueVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BlueVal
        '
        Me.BlueVal.BackColor = System.Drawing.Color.Transparent
        Me.BlueVal.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BlueVal.ForeColor = System.Drawing.Color.MediumBlue
        Me.BlueVal.Location = New System.Drawing.Point(-3, 35)
        Me.BlueVal.Name = "BlueVal"
        Me.BlueVal.Size = New System.Drawing.Size(34, 20)
        Me.BlueVal.TabIndex = 49
        Me.BlueVal.Text = "255"
        Me.BlueVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GreenVal
        '
        Me.GreenVal.BackColor = System.Drawing.Color.Transparent
        Me.GreenVal.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GreenVal.ForeColor = System.Drawing.Color.MediumBlue
        Me.GreenVal.Location = New System.Drawing.Point(-3, 17)
        Me.GreenVal.Name = "GreenVal"
        Me.GreenVal.Size = New System.Drawing.Size(34, 20)
        Me.GreenVal.TabIndex = 48
        Me.GreenVal.Text = "255"
        Me.GreenVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RedVal
        '
        Me.RedVal.BackColor = System.Drawing.Color.Transparent
        Me.RedVal.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RedVal.ForeColor = System.Drawing.Color.MediumBlue
        Me.RedVal.Location = New System.Drawing.Point(-3, -2)
        Me.RedVal.Name = "RedVal"
        Me.RedVal.Size = New System.Drawing.Size(34, 20)
        Me.RedVal.TabIndex = 47
        Me.RedVal.Text = "255"
        Me.RedVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'B
        '
        Me.B.AutoSize = True
        Me.B.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B.ForeColor = System.Drawing.Color.MediumBlue
        Me.B.Location = New System.Drawing.Point(339, 36)
        Me.B.Name = "B"
        Me.B.Size = New System.Drawing.Size(74, 19)
        Me.B.TabIndex = 46
        Me.B.Text = "Brightness"
        '
        'S
        '
        Me.S.AutoSize = True
        Me.S.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S.ForeColor = System.Drawing.Color.MediumBlue
        Me.S.Location = New System.Drawing.Point(339, 18)
        Me.S.Name = "S"
        Me.S.Size = New System.Drawing.Size(75, 19)
        Me.S.TabIndex = 45
        Me.S.Text = "Saturation"
        '
        'H
        '
        Me.H.AutoSize = True
        Me.H.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.H.ForeColor = System.Drawing.Color.MediumBlue
        Me.H.Location = New System.Drawing.Point(340, -1)
        Me.H.Name = "H"
        Me.H.Size = New System.Drawing.Size(33, 19)
        Me.H.TabIndex = 44
        Me.H.Text = "Hue"
        '
        'LightLabel
        '
        Me.LightLabel.AutoSize = True
        Me.LightLabel.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LightLabel.ForeColor = System.Drawing.Color.MediumBlue
        Me.LightLabel.Location = New System.Drawing.Point(169, 36)
        Me.LightLabel.Name = "LightLabel"
        Me.LightLabel.Size = New System.Drawing.Size(67, 19)
        Me.LightLabel.TabIndex = 43
        Me.LightLabel.Text = "Lightness"
        '
        'SatLabel
        '
        Me.SatLabel.AutoSize = True
        Me.SatLabel.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SatLabel.ForeColor = System.Drawing.Color.MediumBlue
        Me.SatLabel.Location = New System.Drawing.Point(169, 18)
        Me.SatLabel.Name = "SatLabel"
        Me.SatLabel.Size = New System.Drawing.Size(75, 19)
        Me.SatLabel.TabIndex = 42
        Me.SatLabel.Text = "Saturation"
        '
        'HueLabel
        '
        Me.HueLabel.AutoSize = True
        Me.HueLabel.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HueLabel.ForeColor = System.Drawing.Color.MediumBlue
        Me.HueLabel.Location = New System.Drawing.Point(169, -1)
        Me.HueLabel.Name = "HueLabel"
        Me.HueLabel.Size = New System.Drawing.Size(33, 19)
        Me.HueLabel.TabIndex = 41
        Me.HueLabel.Text = "Hue"
        '
        'BlueLabel
        '
        Me.BlueLabel.AutoSize = True
        Me.BlueLabel.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BlueLabel.ForeColor = System.Drawing.Color.MediumBlue
        Me.BlueLabel.Location = New System.Drawing.Point(37, 36)
        Me.BlueLabel.Name = "BlueLabel"
        Me.BlueLabel.Size = New System.Drawing.Size(35, 19)
        Me.BlueLabel.TabIndex = 40
        Me.BlueLabel.Text = "Blue"
        '
        'GreenLabel
        '
        Me.GreenLabel.AutoSize = True
        Me.GreenLabel.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GreenLabel.ForeColor = System.Drawing.Color.MediumBlue
        Me.GreenLabel.Location = New System.Drawing.Point(37, 18)
        Me.GreenLabel.Name = "GreenLabel"
        Me.GreenLabel.Size = New System.Drawing.Size(45, 19)
        Me.GreenLabel.TabIndex = 39
        Me.GreenLabel.Text = "Green"
        '
        'RedLabel
        '
        Me.RedLabel.AutoSize = True
        Me.RedLabel.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RedLabel.ForeColor = System.Drawing.Color.MediumBlue
        Me.RedLabel.Location = New System.Drawing.Point(37, -1)
        Me.RedLabel.Name = "RedLabel"
        Me.RedLabel.Size = New System.Drawing.Size(32, 19)
        Me.RedLabel.TabIndex = 38
        Me.RedLabel.Text = "Red"
        '
        'HLSPalette
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Readouts)
        Me.Controls.Add(Me.CompPreview)
        Me.Controls.Add(Me.Preview)
        Me.Controls.Add(Me.ZImage)
        Me.Controls.Add(Me.MainImage)
        Me.MaximumSize = New System.Drawing.Size(420, 476)
        Me.MinimumSize = New System.Drawing.Size(420, 400)
        Me.Name = "HLSPalette"
        Me.Size = New System.Drawing.Size(420, 476)
        CType(Me.MainImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Readouts.ResumeLayout(False)
        Me.Readouts.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainImage As System.Windows.Forms.PictureBox
    Friend WithEvents DrawMainPalette As System.ComponentModel.BackgroundWorker
    Friend WithEvents DrawZBar As System.ComponentModel.BackgroundWorker
    Friend WithEvents ZImage As System.Windows.Forms.PictureBox
    Friend WithEvents Preview As System.Windows.Forms.Label
    Friend WithEvents CompPreview As System.Windows.Forms.Label
    Friend WithEvents Readouts As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BrightVal As System.Windows.Forms.Label
    Friend WithEvents SatBVal As System.Windows.Forms.Label
    Friend WithEvents HueBVal As System.Windows.Forms.Label
    Friend WithEvents LightVal As System.Windows.Forms.Label
    Friend WithEvents SatVal As System.Windows.Forms.Label
    Friend WithEvents HueVal As System.Windows.Forms.Label
    Friend WithEvents BlueVal As System.Windows.Forms.Label
    Friend WithEvents GreenVal As System.Windows.Forms.Label
    Friend WithEvents RedVal As System.Windows.Forms.Label
    Friend WithEvents B As System.Windows.Forms.Label
    Friend WithEvents S As System.Windows.Forms.Label
    Friend WithEvents H As System.Windows.Forms.Label
    Friend WithEvents LightLabel As System.Windows.Forms.Label
    Friend WithEvents SatLabel As System.Windows.Forms.Label
    Friend WithEvents HueLabel As System.Windows.Forms.Label
    Friend WithEvents BlueLabel As System.Windows.Forms.Label
    Friend WithEvents GreenLabel As System.Windows.Forms.Label
    Friend WithEvents RedLabel As System.Windows.Forms.Label

End Class
