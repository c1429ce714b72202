<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Colours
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Colours))
        Me.ColourSelector = New ColourChooser.HLSPalette()
        Me.EditAdvice = New System.Windows.Forms.Label()
        Me.Z = New System.Windows.Forms.Button()
        Me.T = New System.Windows.Forms.Button()
        Me.Y = New System.Windows.Forms.Button()
        Me.S = New System.Windows.Forms.Button()
        Me.X = New System.Windows.Forms.Button()
        Me.V = New System.Windows.Forms.Button()
        Me.I = New System.Windows.Forms.Button()
        Me.P = New System.Windows.Forms.Button()
        Me.W = New System.Windows.Forms.Button()
        Me.L = New System.Windows.Forms.Button()
        Me.U = New System.Windows.Forms.Button()
        Me.F = New System.Windows.Forms.Button()
        Me.TileStyle = New System.Windows.Forms.GroupBox()
        Me.Line = New System.Windows.Forms.RadioButton()
        Me.Bead = New System.Windows.Forms.RadioButton()
        Me.Block = New System.Windows.Forms.RadioButton()
        Me.WhichItem = New System.Windows.Forms.GroupBox()
        Me.ShowLine = New System.Windows.Forms.CheckBox()
        Me.LineColour2 = New System.Windows.Forms.RadioButton()
        Me.HighlightColour1 = New System.Windows.Forms.RadioButton()
        Me.FillColour0 = New System.Windows.Forms.RadioButton()
        Me.CustomColours = New System.Windows.Forms.GroupBox()
        Me.ind48 = New System.Windows.Forms.Label()
        Me.ind47 = New System.Windows.Forms.Label()
        Me.ind46 = New System.Windows.Forms.Label()
        Me.ind45 = New System.Windows.Forms.Label()
        Me.ind44 = New System.Windows.Forms.Label()
        Me.ind43 = New System.Windows.Forms.Label()
        Me.ind42 = New System.Windows.Forms.Label()
        Me.ind41 = New System.Windows.Forms.Label()
        Me.ind40 = New System.Windows.Forms.Label()
        Me.ind39 = New System.Windows.Forms.Label()
        Me.ind38 = New System.Windows.Forms.Label()
        Me.ind37 = New System.Windows.Forms.Label()
        Me.ind36 = New System.Windows.Forms.Label()
        Me.ind35 = New System.Windows.Forms.Label()
        Me.ind34 = New System.Windows.Forms.Label()
        Me.ind33 = New System.Windows.Forms.Label()
        Me.ind32 = New System.Windows.Forms.Label()
        Me.ind31 = New System.Windows.Forms.Label()
        Me.ind30 = New System.Windows.Forms.Label()
        Me.ind29 = New System.Windows.Forms.Label()
        Me.ind28 = New System.Windows.Forms.Label()
        Me.ind27 = New System.Windows.Forms.Label()
        Me.ind26 = New System.Windows.Forms.Label()
        Me.ind25 = New System.Windows.Forms.Label()
        Me.ind24 = New System.Windows.Forms.Label()
        Me.ind23 = New System.Windows.Forms.Label()
        Me.ind22 = New System.Windows.Forms.Label()
        Me.ind21 = New System.Windows.Forms.Label()
        Me.ind20 = New System.Windows.Forms.Label()
        Me.ind19 = New System.Windows.Forms.Label()
        Me.ind18 = New System.Windows.Forms.Label()
        Me.ind17 = New System.Windows.Forms.Label()
        Me.ind16 = New System.Windows.Forms.Label()
        Me.ind15 = New System.Windows.Forms.Label()
        Me.ind14 = New System.Windows.Forms.Label()
        Me.ind13 = New System.Windows.Forms.Label()
        Me.ind12 = New System.Windows.Forms.Label()
        Me.ind11 = New System.Windows.Forms.Label()
        Me.ind10 = New System.Windows.Forms.Label()
        Me.ind9 = New System.Windows.Forms.Label()
        Me.ind8 = New System.Windows.Forms.Label()
        Me.ind7 = New System.Windows.Forms.Label()
        Me.ind6 = New System.Windows.Forms.Label()
        Me.ind5 = New System.Windows.Forms.Label()
        Me.ind4 = New System.Windows.Forms.Label()
        Me.ind3 = New System.Windows.Forms.Label()
        Me.ind2 = New System.Windows.Forms.Label()
        Me.ind1 = New System.Windows.Forms.Label()
        Me.AddCC = New System.Windows.Forms.Button()
        Me.UseCC = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdApply = New System.Windows.Forms.Button()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.TileStyle.SuspendLayout()
        Me.WhichItem.SuspendLayout()
        Me.CustomColours.SuspendLayout()
        Me.SuspendLayout()
        '
        'ColourSelector
        '
        Me.ColourSelector.Colour = System.Drawing.Color.Red
        Me.ColourSelector.Location = New System.Drawing.Point(641, 13)
        Me.ColourSelector.MaximumSize = New System.Drawing.Size(420, 476)
        Me.ColourSelector.MinimumSize = New System.Drawing.Size(420, 476)
        Me.ColourSelector.Name = "ColourSelector"
        Me.ColourSelector.ShowReadout = True
        Me.ColourSelector.Size = New System.Drawing.Size(420, 476)
        Me.ColourSelector.TabIndex = 0
        '
        'EditAdvice
        '
        Me.EditAdvice.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditAdvice.ForeColor = System.Drawing.Color.Blue
        Me.EditAdvice.Location = New System.Drawing.Point(408, 13)
        Me.EditAdvice.Name = "EditAdvice"
        Me.EditAdvice.Size = New System.Drawing.Size(208, 32)
        Me.EditAdvice.TabIndex = 67
        Me.EditAdvice.Text = "No Tile Selected"
        Me.EditAdvice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Z
        '
        Me.Z.Location = New System.Drawing.Point(264, 389)
        Me.Z.Name = "Z"
        Me.Z.Size = New System.Drawing.Size(120, 120)
        Me.Z.TabIndex = 66
        Me.Z.UseVisualStyleBackColor = False
        '
        'T
        '
        Me.T.Location = New System.Drawing.Point(264, 138)
        Me.T.Name = "T"
        Me.T.Size = New System.Drawing.Size(120, 120)
        Me.T.TabIndex = 60
        Me.T.UseVisualStyleBackColor = False
        '
        'Y
        '
        Me.Y.Location = New System.Drawing.Point(138, 389)
        Me.Y.Name = "Y"
        Me.Y.Size = New System.Drawing.Size(120, 120)
        Me.Y.TabIndex = 65
        Me.Y.UseVisualStyleBackColor = False
        '
        'S
        '
        Me.S.Location = New System.Drawing.Point(138, 137)
        Me.S.Name = "S"
        Me.S.Size = New System.Drawing.Size(120, 120)
        Me.S.TabIndex = 59
        Me.S.UseVisualStyleBackColor = False
        '
        'X
        '
        Me.X.Location = New System.Drawing.Point(12, 389)
        Me.X.Name = "X"
        Me.X.Size = New System.Drawing.Size(120, 120)
        Me.X.TabIndex = 64
        Me.X.UseVisualStyleBackColor = False
        '
        'V
        '
        Me.V.Location = New System.Drawing.Point(138, 263)
        Me.V.Name = "V"
        Me.V.Size = New System.Drawing.Size(120, 120)
        Me.V.TabIndex = 62
        Me.V.UseVisualStyleBackColor = False
        '
        'I
        '
        Me.I.Location = New System.Drawing.Point(138, 12)
        Me.I.Name = "I"
        Me.I.Size = New System.Drawing.Size(120, 120)
        Me.I.TabIndex = 56
        Me.I.UseVisualStyleBackColor = False
        '
        'P
        '
        Me.P.Location = New System.Drawing.Point(12, 137)
        Me.P.Name = "P"
        Me.P.Size = New System.Drawing.Size(120, 120)
        Me.P.TabIndex = 58
        Me.P.UseVisualStyleBackColor = False
        '
        'W
        '
        Me.W.Location = New System.Drawing.Point(264, 263)
        Me.W.Name = "W"
        Me.W.Size = New System.Drawing.Size(120, 120)
        Me.W.TabIndex = 63
        Me.W.UseVisualStyleBackColor = False
        '
        'L
        '
        Me.L.Location = New System.Drawing.Point(264, 12)
        Me.L.Name = "L"
        Me.L.Size = New System.Drawing.Size(120, 120)
        Me.L.TabIndex = 57
        Me.L.UseVisualStyleBackColor = False
        '
        'U
        '
        Me.U.Location = New System.Drawing.Point(12, 263)
        Me.U.Name = "U"
        Me.U.Size = New System.Drawing.Size(120, 120)
        Me.U.TabIndex = 61
        Me.U.UseVisualStyleBackColor = False
        '
        'F
        '
        Me.F.Location = New System.Drawing.Point(12, 12)
        Me.F.Name = "F"
        Me.F.Size = New System.Drawing.Size(120, 120)
        Me.F.TabIndex = 55
        Me.F.UseVisualStyleBackColor = False
        '
        'TileStyle
        '
        Me.TileStyle.Controls.Add(Me.Line)
        Me.TileStyle.Controls.Add(Me.Bead)
        Me.TileStyle.Controls.Add(Me.Block)
        Me.TileStyle.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TileStyle.Location = New System.Drawing.Point(408, 63)
        Me.TileStyle.Name = "TileStyle"
        Me.TileStyle.Size = New System.Drawing.Size(208, 48)
        Me.TileStyle.TabIndex = 68
        Me.TileStyle.TabStop = False
        Me.TileStyle.Text = "Tile Style"
        '
        'Line
        '
        Me.Line.AutoSize = True
        Me.Line.Location = New System.Drawing.Point(138, 19)
        Me.Line.Name = "Line"
        Me.Line.Size = New System.Drawing.Size(58, 23)
        Me.Line.TabIndex = 2
        Me.Line.Text = "Wire"
        Me.Line.UseVisualStyleBackColor = True
        '
        'Bead
        '
        Me.Bead.AutoSize = True
        Me.Bead.Location = New System.Drawing.Point(72, 19)
        Me.Bead.Name = "Bead"
        Me.Bead.Size = New System.Drawing.Size(57, 23)
        Me.Bead.TabIndex = 1
        Me.Bead.Text = "Bead"
        Me.Bead.UseVisualStyleBackColor = True
        '
        'Block
        '
        Me.Block.AutoSize = True
        Me.Block.Checked = True
        Me.Block.Location = New System.Drawing.Point(6, 19)
        Me.Block.Name = "Block"
        Me.Block.Size = New System.Drawing.Size(60, 23)
        Me.Block.TabIndex = 0
        Me.Block.TabStop = True
        Me.Block.Text = "Block"
        Me.Block.UseVisualStyleBackColor = True
        '
        'WhichItem
        '
        Me.WhichItem.Controls.Add(Me.ShowLine)
        Me.WhichItem.Controls.Add(Me.LineColour2)
        Me.WhichItem.Controls.Add(Me.HighlightColour1)
        Me.WhichItem.Controls.Add(Me.FillColour0)
        Me.WhichItem.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WhichItem.ForeColor = System.Drawing.Color.Black
        Me.WhichItem.Location = New System.Drawing.Point(408, 117)
        Me.WhichItem.Name = "WhichItem"
        Me.WhichItem.Size = New System.Drawing.Size(208, 140)
        Me.WhichItem.TabIndex = 69
        Me.WhichItem.TabStop = False
        Me.WhichItem.Text = "Colour to edit"
        '
        'ShowLine
        '
        Me.ShowLine.AutoSize = True
        Me.ShowLine.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowLine.Location = New System.Drawing.Point(25, 107)
        Me.ShowLine.Name = "ShowLine"
        Me.ShowLine.Size = New System.Drawing.Size(112, 23)
        Me.ShowLine.TabIndex = 4
        Me.ShowLine.Text = "Show Outline"
        Me.ShowLine.UseVisualStyleBackColor = True
        '
        'LineColour2
        '
        Me.LineColour2.AutoSize = True
        Me.LineColour2.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LineColour2.Location = New System.Drawing.Point(9, 81)
        Me.LineColour2.Name = "LineColour2"
        Me.LineColour2.Size = New System.Drawing.Size(117, 23)
        Me.LineColour2.TabIndex = 2
        Me.LineColour2.TabStop = True
        Me.LineColour2.Text = "Outline Colour"
        Me.LineColour2.UseVisualStyleBackColor = True
        '
        'HighlightColour1
        '
        Me.HighlightColour1.AutoSize = True
        Me.HighlightColour1.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HighlightColour1.Location = New System.Drawing.Point(9, 53)
        Me.HighlightColour1.Name = "HighlightColour1"
        Me.HighlightColour1.Size = New System.Drawing.Size(127, 23)
        Me.HighlightColour1.TabIndex = 1
        Me.HighlightColour1.TabStop = True
        Me.HighlightColour1.Text = "Selected Colour"
        Me.HighlightColour1.UseVisualStyleBackColor = True
        '
        'FillColour0
        '
        Me.FillColour0.AutoSize = True
        Me.FillColour0.Checked = True
        Me.FillColour0.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FillColour0.Location = New System.Drawing.Point(9, 25)
        Me.FillColour0.Name = "FillColour0"
        Me.FillColour0.Size = New System.Drawing.Size(119, 23)
        Me.FillColour0.TabIndex = 0
        Me.FillColour0.TabStop = True
        Me.FillColour0.Text = "Default Colour"
        Me.FillColour0.UseVisualStyleBackColor = True
        '
        'CustomColours
        '
        Me.CustomColours.Controls.Add(Me.UseCC)
        Me.CustomColours.Controls.Add(Me.AddCC)
        Me.CustomColours.Controls.Add(Me.ind48)
        Me.CustomColours.Controls.Add(Me.ind47)
        Me.CustomColours.Controls.Add(Me.ind46)
        Me.CustomColours.Controls.Add(Me.ind45)
        Me.CustomColours.Controls.Add(Me.ind44)
        Me.CustomColours.Controls.Add(Me.ind43)
        Me.CustomColours.Controls.Add(Me.ind42)
        Me.CustomColours.Controls.Add(Me.ind41)
        Me.CustomColours.Controls.Add(Me.ind40)
        Me.CustomColours.Controls.Add(Me.ind39)
        Me.CustomColours.Controls.Add(Me.ind38)
        Me.CustomColours.Controls.Add(Me.ind37)
        Me.CustomColours.Controls.Add(Me.ind36)
        Me.CustomColours.Controls.Add(Me.ind35)
        Me.CustomColours.Controls.Add(Me.ind34)
        Me.CustomColours.Controls.Add(Me.ind33)
        Me.CustomColours.Controls.Add(Me.ind32)
        Me.CustomColours.Controls.Add(Me.ind31)
        Me.CustomColours.Controls.Add(Me.ind30)
        Me.CustomColours.Controls.Add(Me.ind29)
        Me.CustomColours.Controls.Add(Me.ind28)
        Me.CustomColours.Controls.Add(Me.ind27)
        Me.CustomColours.Controls.Add(Me.ind26)
        Me.CustomColours.Controls.Add(Me.ind25)
        Me.CustomColours.Controls.Add(Me.ind24)
        Me.CustomColours.Controls.Add(Me.ind23)
        Me.CustomColours.Controls.Add(Me.ind22)
        Me.CustomColours.Controls.Add(Me.ind21)
        Me.CustomColours.Controls.Add(Me.ind20)
        Me.CustomColours.Controls.Add(Me.ind19)
        Me.CustomColours.Controls.Add(Me.ind18)
        Me.CustomColours.Controls.Add(Me.ind17)
        Me.CustomColours.Controls.Add(Me.ind16)
        Me.CustomColours.Controls.Add(Me.ind15)
        Me.CustomColours.Controls.Add(Me.ind14)
        Me.CustomColours.Controls.Add(Me.ind13)
        Me.CustomColours.Controls.Add(Me.ind12)
        Me.CustomColours.Controls.Add(Me.ind11)
        Me.CustomColours.Controls.Add(Me.ind10)
        Me.CustomColours.Controls.Add(Me.ind9)
        Me.CustomColours.Controls.Add(Me.ind8)
        Me.CustomColours.Controls.Add(Me.ind7)
        Me.CustomColours.Controls.Add(Me.ind6)
        Me.CustomColours.Controls.Add(Me.ind5)
        Me.CustomColours.Controls.Add(Me.ind4)
        Me.CustomColours.Controls.Add(Me.ind3)
        Me.CustomColours.Controls.Add(Me.ind2)
        Me.CustomColours.Controls.Add(Me.ind1)
        Me.CustomColours.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustomColours.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.CustomColours.Location = New System.Drawing.Point(408, 279)
        Me.CustomColours.Name = "CustomColours"
        Me.CustomColours.Size = New System.Drawing.Size(208, 210)
        Me.CustomColours.TabIndex = 70
        Me.CustomColours.TabStop = False
        Me.CustomColours.Text = "Custom Colours"
        '
        'ind48
        '
        Me.ind48.BackColor = System.Drawing.Color.White
        Me.ind48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind48.Location = New System.Drawing.Point(178, 186)
        Me.ind48.Name = "ind48"
        Me.ind48.Size = New System.Drawing.Size(20, 15)
        Me.ind48.TabIndex = 47
        '
        'ind47
        '
        Me.ind47.BackColor = System.Drawing.Color.White
        Me.ind47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind47.Location = New System.Drawing.Point(154, 186)
        Me.ind47.Name = "ind47"
        Me.ind47.Size = New System.Drawing.Size(20, 15)
        Me.ind47.TabIndex = 46
        '
        'ind46
        '
        Me.ind46.BackColor = System.Drawing.Color.White
        Me.ind46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind46.Location = New System.Drawing.Point(130, 186)
        Me.ind46.Name = "ind46"
        Me.ind46.Size = New System.Drawing.Size(20, 15)
        Me.ind46.TabIndex = 45
        '
        'ind45
        '
        Me.ind45.BackColor = System.Drawing.Color.White
        Me.ind45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind45.Location = New System.Drawing.Point(106, 186)
        Me.ind45.Name = "ind45"
        Me.ind45.Size = New System.Drawing.Size(20, 15)
        Me.ind45.TabIndex = 44
        '
        'ind44
        '
        Me.ind44.BackColor = System.Drawing.Color.White
        Me.ind44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind44.Location = New System.Drawing.Point(82, 186)
        Me.ind44.Name = "ind44"
        Me.ind44.Size = New System.Drawing.Size(20, 15)
        Me.ind44.TabIndex = 43
        '
        'ind43
        '
        Me.ind43.BackColor = System.Drawing.Color.White
        Me.ind43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind43.Location = New System.Drawing.Point(58, 186)
        Me.ind43.Name = "ind43"
        Me.ind43.Size = New System.Drawing.Size(20, 15)
        Me.ind43.TabIndex = 42
        '
        'ind42
        '
        Me.ind42.BackColor = System.Drawing.Color.White
        Me.ind42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind42.Location = New System.Drawing.Point(34, 186)
        Me.ind42.Name = "ind42"
        Me.ind42.Size = New System.Drawing.Size(20, 15)
        Me.ind42.TabIndex = 41
        '
        'ind41
        '
        Me.ind41.BackColor = System.Drawing.Color.White
        Me.ind41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind41.Location = New System.Drawing.Point(10, 186)
        Me.ind41.Name = "ind41"
        Me.ind41.Size = New System.Drawing.Size(20, 15)
        Me.ind41.TabIndex = 40
        '
        'ind40
        '
        Me.ind40.BackColor = System.Drawing.Color.White
        Me.ind40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind40.Location = New System.Drawing.Point(178, 162)
        Me.ind40.Name = "ind40"
        Me.ind40.Size = New System.Drawing.Size(20, 15)
        Me.ind40.TabIndex = 39
        '
        'ind39
        '
        Me.ind39.BackColor = System.Drawing.Color.White
        Me.ind39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind39.Location = New System.Drawing.Point(154, 162)
        Me.ind39.Name = "ind39"
        Me.ind39.Size = New System.Drawing.Size(20, 15)
        Me.ind39.TabIndex = 38
        '
        'ind38
        '
        Me.ind38.BackColor = System.Drawing.Color.White
        Me.ind38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind38.Location = New System.Drawing.Point(130, 162)
        Me.ind38.Name = "ind38"
        Me.ind38.Size = New System.Drawing.Size(20, 15)
        Me.ind38.TabIndex = 37
        '
        'ind37
        '
        Me.ind37.BackColor = System.Drawing.Color.White
        Me.ind37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind37.Location = New System.Drawing.Point(106, 162)
        Me.ind37.Name = "ind37"
        Me.ind37.Size = New System.Drawing.Size(20, 15)
        Me.ind37.TabIndex = 36
        '
        'ind36
        '
        Me.ind36.BackColor = System.Drawing.Color.White
        Me.ind36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind36.Location = New System.Drawing.Point(82, 162)
        Me.ind36.Name = "ind36"
        Me.ind36.Size = New System.Drawing.Size(20, 15)
        Me.ind36.TabIndex = 35
        '
        'ind35
        '
        Me.ind35.BackColor = System.Drawing.Color.White
        Me.ind35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind35.Location = New System.Drawing.Point(58, 162)
        Me.ind35.Name = "ind35"
        Me.ind35.Size = New System.Drawing.Size(20, 15)
        Me.ind35.TabIndex = 34
        '
        'ind34
        '
        Me.ind34.BackColor = System.Drawing.Color.White
        Me.ind34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind34.Location = New System.Drawing.Point(34, 162)
        Me.ind34.Name = "ind34"
        Me.ind34.Size = New System.Drawing.Size(20, 15)
        Me.ind34.TabIndex = 33
        '
        'ind33
        '
        Me.ind33.BackColor = System.Drawing.Color.White
        Me.ind33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind33.Location = New System.Drawing.Point(10, 162)
        Me.ind33.Name = "ind33"
        Me.ind33.Size = New System.Drawing.Size(20, 15)
        Me.ind33.TabIndex = 32
        '
        'ind32
        '
        Me.ind32.BackColor = System.Drawing.Color.White
        Me.ind32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind32.Location = New System.Drawing.Point(178, 138)
        Me.ind32.Name = "ind32"
        Me.ind32.Size = New System.Drawing.Size(20, 15)
        Me.ind32.TabIndex = 31
        '
        'ind31
        '
        Me.ind31.BackColor = System.Drawing.Color.White
        Me.ind31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind31.Location = New System.Drawing.Point(154, 138)
        Me.ind31.Name = "ind31"
        Me.ind31.Size = New System.Drawing.Size(20, 15)
        Me.ind31.TabIndex = 30
        '
        'ind30
        '
        Me.ind30.BackColor = System.Drawing.Color.White
        Me.ind30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind30.Location = New System.Drawing.Point(130, 138)
        Me.ind30.Name = "ind30"
        Me.ind30.Size = New System.Drawing.Size(20, 15)
        Me.ind30.TabIndex = 29
        '
        'ind29
        '
        Me.ind29.BackColor = System.Drawing.Color.White
        Me.ind29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind29.Location = New System.Drawing.Point(106, 138)
        Me.ind29.Name = "ind29"
        Me.ind29.Size = New System.Drawing.Size(20, 15)
        Me.ind29.TabIndex = 28
        '
        'ind28
        '
        Me.ind28.BackColor = System.Drawing.Color.White
        Me.ind28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind28.Location = New System.Drawing.Point(82, 138)
        Me.ind28.Name = "ind28"
        Me.ind28.Size = New System.Drawing.Size(20, 15)
        Me.ind28.TabIndex = 27
        '
        'ind27
        '
        Me.ind27.BackColor = System.Drawing.Color.White
        Me.ind27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind27.Location = New System.Drawing.Point(58, 138)
        Me.ind27.Name = "ind27"
        Me.ind27.Size = New System.Drawing.Size(20, 15)
        Me.ind27.TabIndex = 26
        '
        'ind26
        '
        Me.ind26.BackColor = System.Drawing.Color.White
        Me.ind26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind26.Location = New System.Drawing.Point(34, 138)
        Me.ind26.Name = "ind26"
        Me.ind26.Size = New System.Drawing.Size(20, 15)
        Me.ind26.TabIndex = 25
        '
        'ind25
        '
        Me.ind25.BackColor = System.Drawing.Color.White
        Me.ind25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind25.Location = New System.Drawing.Point(10, 138)
        Me.ind25.Name = "ind25"
        Me.ind25.Size = New System.Drawing.Size(20, 15)
        Me.ind25.TabIndex = 24
        '
        'ind24
        '
        Me.ind24.BackColor = System.Drawing.Color.White
        Me.ind24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind24.Location = New System.Drawing.Point(178, 114)
        Me.ind24.Name = "ind24"
        Me.ind24.Size = New System.Drawing.Size(20, 15)
        Me.ind24.TabIndex = 23
        '
        'ind23
        '
        Me.ind23.BackColor = System.Drawing.Color.White
        Me.ind23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind23.Location = New System.Drawing.Point(154, 114)
        Me.ind23.Name = "ind23"
        Me.ind23.Size = New System.Drawing.Size(20, 15)
        Me.ind23.TabIndex = 22
        '
        'ind22
        '
        Me.ind22.BackColor = System.Drawing.Color.White
        Me.ind22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind22.Location = New System.Drawing.Point(130, 114)
        Me.ind22.Name = "ind22"
        Me.ind22.Size = New System.Drawing.Size(20, 15)
        Me.ind22.TabIndex = 21
        '
        'ind21
        '
        Me.ind21.BackColor = System.Drawing.Color.White
        Me.ind21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind21.Location = New System.Drawing.Point(106, 114)
        Me.ind21.Name = "ind21"
        Me.ind21.Size = New System.Drawing.Size(20, 15)
        Me.ind21.TabIndex = 20
        '
        'ind20
        '
        Me.ind20.BackColor = System.Drawing.Color.White
        Me.ind20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind20.Location = New System.Drawing.Point(82, 114)
        Me.ind20.Name = "ind20"
        Me.ind20.Size = New System.Drawing.Size(20, 15)
        Me.ind20.TabIndex = 19
        '
        'ind19
        '
        Me.ind19.BackColor = System.Drawing.Color.White
        Me.ind19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind19.Location = New System.Drawing.Point(58, 114)
        Me.ind19.Name = "ind19"
        Me.ind19.Size = New System.Drawing.Size(20, 15)
        Me.ind19.TabIndex = 18
        '
        'ind18
        '
        Me.ind18.BackColor = System.Drawing.Color.White
        Me.ind18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind18.Location = New System.Drawing.Point(34, 114)
        Me.ind18.Name = "ind18"
        Me.ind18.Size = New System.Drawing.Size(20, 15)
        Me.ind18.TabIndex = 17
        '
        'ind17
        '
        Me.ind17.BackColor = System.Drawing.Color.White
        Me.ind17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind17.Location = New System.Drawing.Point(10, 114)
        Me.ind17.Name = "ind17"
        Me.ind17.Size = New System.Drawing.Size(20, 15)
        Me.ind17.TabIndex = 16
        '
        'ind16
        '
        Me.ind16.BackColor = System.Drawing.Color.White
        Me.ind16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind16.Location = New System.Drawing.Point(178, 90)
        Me.ind16.Name = "ind16"
        Me.ind16.Size = New System.Drawing.Size(20, 15)
        Me.ind16.TabIndex = 15
        '
        'ind15
        '
        Me.ind15.BackColor = System.Drawing.Color.White
        Me.ind15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind15.Location = New System.Drawing.Point(154, 90)
        Me.ind15.Name = "ind15"
        Me.ind15.Size = New System.Drawing.Size(20, 15)
        Me.ind15.TabIndex = 14
        '
        'ind14
        '
        Me.ind14.BackColor = System.Drawing.Color.White
        Me.ind14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind14.Location = New System.Drawing.Point(130, 90)
        Me.ind14.Name = "ind14"
        Me.ind14.Size = New System.Drawing.Size(20, 15)
        Me.ind14.TabIndex = 13
        '
        'ind13
        '
        Me.ind13.BackColor = System.Drawing.Color.White
        Me.ind13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind13.Location = New System.Drawing.Point(106, 90)
        Me.ind13.Name = "ind13"
        Me.ind13.Size = New System.Drawing.Size(20, 15)
        Me.ind13.TabIndex = 12
        '
        'ind12
        '
        Me.ind12.BackColor = System.Drawing.Color.White
        Me.ind12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind12.Location = New System.Drawing.Point(82, 90)
        Me.ind12.Name = "ind12"
        Me.ind12.Size = New System.Drawing.Size(20, 15)
        Me.ind12.TabIndex = 11
        '
        'ind11
        '
        Me.ind11.BackColor = System.Drawing.Color.White
        Me.ind11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind11.Location = New System.Drawing.Point(58, 90)
        Me.ind11.Name = "ind11"
        Me.ind11.Size = New System.Drawing.Size(20, 15)
        Me.ind11.TabIndex = 10
        '
        'ind10
        '
        Me.ind10.BackColor = System.Drawing.Color.White
        Me.ind10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind10.Location = New System.Drawing.Point(34, 90)
        Me.ind10.Name = "ind10"
        Me.ind10.Size = New System.Drawing.Size(20, 15)
        Me.ind10.TabIndex = 9
        '
        'ind9
        '
        Me.ind9.BackColor = System.Drawing.Color.White
        Me.ind9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind9.Location = New System.Drawing.Point(10, 90)
        Me.ind9.Name = "ind9"
        Me.ind9.Size = New System.Drawing.Size(20, 15)
        Me.ind9.TabIndex = 8
        '
        'ind8
        '
        Me.ind8.BackColor = System.Drawing.Color.White
        Me.ind8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind8.Location = New System.Drawing.Point(178, 66)
        Me.ind8.Name = "ind8"
        Me.ind8.Size = New System.Drawing.Size(20, 15)
        Me.ind8.TabIndex = 7
        '
        'ind7
        '
        Me.ind7.BackColor = System.Drawing.Color.White
        Me.ind7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind7.Location = New System.Drawing.Point(154, 66)
        Me.ind7.Name = "ind7"
        Me.ind7.Size = New System.Drawing.Size(20, 15)
        Me.ind7.TabIndex = 6
        '
        'ind6
        '
        Me.ind6.BackColor = System.Drawing.Color.White
        Me.ind6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind6.Location = New System.Drawing.Point(130, 66)
        Me.ind6.Name = "ind6"
        Me.ind6.Size = New System.Drawing.Size(20, 15)
        Me.ind6.TabIndex = 5
        '
        'ind5
        '
        Me.ind5.BackColor = System.Drawing.Color.White
        Me.ind5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind5.Location = New System.Drawing.Point(106, 66)
        Me.ind5.Name = "ind5"
        Me.ind5.Size = New System.Drawing.Size(20, 15)
        Me.ind5.TabIndex = 4
        '
        'ind4
        '
        Me.ind4.BackColor = System.Drawing.Color.White
        Me.ind4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind4.Location = New System.Drawing.Point(82, 66)
        Me.ind4.Name = "ind4"
        Me.ind4.Size = New System.Drawing.Size(20, 15)
        Me.ind4.TabIndex = 3
        '
        'ind3
        '
        Me.ind3.BackColor = System.Drawing.Color.White
        Me.ind3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind3.Location = New System.Drawing.Point(58, 66)
        Me.ind3.Name = "ind3"
        Me.ind3.Size = New System.Drawing.Size(20, 15)
        Me.ind3.TabIndex = 2
        '
        'ind2
        '
        Me.ind2.BackColor = System.Drawing.Color.White
        Me.ind2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind2.Location = New System.Drawing.Point(34, 66)
        Me.ind2.Name = "ind2"
        Me.ind2.Size = New System.Drawing.Size(20, 15)
        Me.ind2.TabIndex = 1
        '
        'ind1
        '
        Me.ind1.BackColor = System.Drawing.Color.White
        Me.ind1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ind1.Location = New System.Drawing.Point(10, 66)
        Me.ind1.Name = "ind1"
        Me.ind1.Size = New System.Drawing.Size(20, 15)
        Me.ind1.TabIndex = 0
        '
        'AddCC
        '
        Me.AddCC.Location = New System.Drawing.Point(123, 29)
        Me.AddCC.Name = "AddCC"
        Me.AddCC.Size = New System.Drawing.Size(73, 29)
        Me.AddCC.TabIndex = 48
        Me.AddCC.Text = "Add"
        Me.AddCC.UseVisualStyleBackColor = True
        '
        'UseCC
        '
        Me.UseCC.Location = New System.Drawing.Point(10, 29)
        Me.UseCC.Name = "UseCC"
        Me.UseCC.Size = New System.Drawing.Size(73, 29)
        Me.UseCC.TabIndex = 49
        Me.UseCC.Text = "Use"
        Me.UseCC.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.Location = New System.Drawing.Point(264, 513)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(120, 36)
        Me.cmdOK.TabIndex = 71
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdApply
        '
        Me.cmdApply.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdApply.Location = New System.Drawing.Point(390, 513)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.Size = New System.Drawing.Size(120, 36)
        Me.cmdApply.TabIndex = 72
        Me.cmdApply.Text = "Apply"
        Me.cmdApply.UseVisualStyleBackColor = True
        '
        'cmdReset
        '
        Me.cmdReset.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReset.Location = New System.Drawing.Point(516, 513)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(120, 36)
        Me.cmdReset.TabIndex = 73
        Me.cmdReset.Text = "Reset"
        Me.cmdReset.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(642, 513)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(120, 36)
        Me.cmdCancel.TabIndex = 74
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'Colours
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1060, 561)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdReset)
        Me.Controls.Add(Me.cmdApply)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.CustomColours)
        Me.Controls.Add(Me.WhichItem)
        Me.Controls.Add(Me.TileStyle)
        Me.Controls.Add(Me.EditAdvice)
        Me.Controls.Add(Me.Z)
        Me.Controls.Add(Me.T)
        Me.Controls.Add(Me.Y)
        Me.Controls.Add(Me.S)
        Me.Controls.Add(Me.X)
        Me.Controls.Add(Me.V)
        Me.Controls.Add(Me.I)
        Me.Controls.Add(Me.P)
        Me.Controls.Add(Me.W)
        Me.Controls.Add(Me.L)
        Me.Controls.Add(Me.U)
        Me.Controls.Add(Me.F)
        Me.Controls.Add(Me.ColourSelector)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Colours"
        Me.Text = "Colours"
        Me.TileStyle.ResumeLayout(False)
        Me.TileStyle.PerformLayout()
        Me.WhichItem.ResumeLayout(False)
        Me.WhichItem.PerformLayout()
        Me.CustomColours.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ColourSelector As ColourChooser.HLSPalette
    Friend WithEvents EditAdvice As System.Windows.Forms.Label
    Friend WithEvents Z As System.Windows.Forms.Button
    Friend WithEvents T As System.Windows.Forms.Button
    Friend WithEvents Y As System.Windows.Forms.Button
    Friend WithEvents S As System.Windows.Forms.Button
    Friend WithEvents X As System.Windows.Forms.Button
    Friend WithEvents V As System.Windows.Forms.Button
    Friend WithEvents I As System.Windows.Forms.Button
    Friend WithEvents P As System.Windows.Forms.Button
    Friend WithEvents W As System.Windows.Forms.Button
    Friend WithEvents L As System.Windows.Forms.Button
    Friend WithEvents U As System.Windows.Forms.Button
    Friend WithEvents F As System.Windows.Forms.Button
    Friend WithEvents TileStyle As System.Windows.Forms.GroupBox
    Friend WithEvents Line As System.Windows.Forms.RadioButton
    Friend WithEvents Bead As System.Windows.Forms.RadioButton
    Friend WithEvents Block As System.Windows.Forms.RadioButton
    Friend WithEvents WhichItem As System.Windows.Forms.GroupBox
    Friend WithEvents ShowLine As System.Windows.Forms.CheckBox
    Friend WithEvents LineColour2 As System.Windows.Forms.RadioButton
    Friend WithEvents HighlightColour1 As System.Windows.Forms.RadioButton
    Friend WithEvents FillColour0 As System.Windows.Forms.RadioButton
    Friend WithEvents CustomColours As System.Windows.Forms.GroupBox
    Friend WithEvents ind48 As System.Windows.Forms.Label
    Friend WithEvents ind47 As System.Windows.Forms.Label
    Friend WithEvents ind46 As System.Windows.Forms.Label
    Friend WithEvents ind45 As System.Windows.Forms.Label
    Friend WithEvents ind44 As System.Windows.Forms.Label
    Friend WithEvents ind43 As System.Windows.Forms.Label
    Friend WithEvents ind42 As System.Windows.Forms.Label
    Friend WithEvents ind41 As System.Windows.Forms.Label
    Friend WithEvents ind40 As System.Windows.Forms.Label
    Friend WithEvents ind39 As System.Windows.Forms.Label
    Friend WithEvents ind38 As System.Windows.Forms.Label
    Friend WithEvents ind37 As System.Windows.Forms.Label
    Friend WithEvents ind36 As System.Windows.Forms.Label
    Friend WithEvents ind35 As System.Windows.Forms.Label
    Friend WithEvents ind34 As System.Windows.Forms.Label
    Friend WithEvents ind33 As System.Windows.Forms.Label
    Friend WithEvents ind32 As System.Windows.Forms.Label
    Friend WithEvents ind31 As System.Windows.Forms.Label
    Friend WithEvents ind30 As System.Windows.Forms.Label
    Friend WithEvents ind29 As System.Windows.Forms.Label
    Friend WithEvents ind28 As System.Windows.Forms.Label
    Friend WithEvents ind27 As System.Windows.Forms.Label
    Friend WithEvents ind26 As System.Windows.Forms.Label
    Friend WithEvents ind25 As System.Windows.Forms.Label
    Friend WithEvents ind24 As System.Windows.Forms.Label
    Friend WithEvents ind23 As System.Windows.Forms.Label
    Friend WithEvents ind22 As System.Windows.Forms.Label
    Friend WithEvents ind21 As System.Windows.Forms.Label
    Friend WithEvents ind20 As System.Windows.Forms.Label
    Friend WithEvents ind19 As System.Windows.Forms.Label
    Friend WithEvents ind18 As System.Windows.Forms.Label
    Friend WithEvents ind17 As System.Windows.Forms.Label
    Friend WithEvents ind16 As System.Windows.Forms.Label
    Friend WithEvents ind15 As System.Windows.Forms.Label
    Friend WithEvents ind14 As System.Windows.Forms.Label
    Friend WithEvents ind13 As System.Windows.Forms.Label
    Friend WithEvents ind12 As System.Windows.Forms.Label
    Friend WithEvents ind11 As System.Windows.Forms.Label
    Friend WithEvents ind10 As System.Windows.Forms.Label
    Friend WithEvents ind9 As System.Windows.Forms.Label
    Friend WithEvents ind8 As System.Windows.Forms.Label
    Friend WithEvents ind7 As System.Windows.Forms.Label
    Friend WithEvents ind6 As System.Windows.Forms.Label
    Friend WithEvents ind5 As System.Windows.Forms.Label
    Friend WithEvents ind4 As System.Windows.Forms.Label
    Friend WithEvents ind3 As System.Windows.Forms.Label
    Friend WithEvents ind2 As System.Windows.Forms.Label
    Friend WithEvents ind1 As System.Windows.Forms.Label
    Friend WithEvents UseCC As System.Windows.Forms.Button
    Friend WithEvents AddCC As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdApply As System.Windows.Forms.Button
    Friend WithEvents cmdReset As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
