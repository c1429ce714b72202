<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GameScreen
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GameScreen))
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.FileChoice = New System.Windows.Forms.ToolStripMenuItem()
        Me.SavePreferences = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitGame = New System.Windows.Forms.ToolStripMenuItem()
        Me.GameOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetBoard = New System.Windows.Forms.ToolStripMenuItem()
        Me.BoardSize = New System.Windows.Forms.ToolStripMenuItem()
        Me.Size3x20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Size4x15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Size5x12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Size6x10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileStyle = New System.Windows.Forms.ToolStripMenuItem()
        Me.Block = New System.Windows.Forms.ToolStripMenuItem()
        Me.Bead = New System.Windows.Forms.ToolStripMenuItem()
        Me.Wire = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeColours = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnimationOn = New System.Windows.Forms.ToolStripMenuItem()
        Me.SoundEffectsOnOff = New System.Windows.Forms.ToolStripMenuItem()
        Me.DrawOutline = New System.Windows.Forms.ToolStripMenuItem()
        Me.Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.Instructions = New System.Windows.Forms.ToolStripMenuItem()
        Me.About = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlipRotateMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RotateLeft = New System.Windows.Forms.ToolStripMenuItem()
        Me.RotateRight = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rotate180 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.FlipHorizontal = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlipVertical = New System.Windows.Forms.ToolStripMenuItem()
        Me.GameInfo = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ChosenBoard = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Solutions = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PercentageFilled = New System.Windows.Forms.ToolStripProgressBar()
        Me.MainMenu.SuspendLayout()
        Me.FlipRotateMenu.SuspendLayout()
        Me.GameInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.MainMenu.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileChoice, Me.GameOptions, Me.Help})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(984, 27)
        Me.MainMenu.TabIndex = 0
        Me.MainMenu.Text = "MenuStrip1"
        '
        'FileChoice
        '
        Me.FileChoice.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SavePreferences, Me.ToolStripSeparator2, Me.ExitGame})
        Me.FileChoice.Name = "FileChoice"
        Me.FileChoice.Size = New System.Drawing.Size(44, 23)
        Me.FileChoice.Text = "File"
        '
        'SavePreferences
        '
        Me.SavePreferences.Name = "SavePreferences"
        Me.SavePreferences.Size = New System.Drawing.Size(187, 24)
        Me.SavePreferences.Text = "Save Preferences"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(184, 6)
        '
        'ExitGame
        '
        Me.ExitGame.Name = "ExitGame"
        Me.ExitGame.Size = New System.Drawing.Size(187, 24)
        Me.ExitGame.Text = "Exit"
        '
        'GameOptions
        '
        Me.GameOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetBoard, Me.BoardSize, Me.TileStyle, Me.ChangeColours, Me.AnimationOn, Me.SoundEffectsOnOff, Me.DrawOutline})
        Me.GameOptions.Name = "GameOptions"
        Me.GameOptions.Size = New System.Drawing.Size(107, 23)
        Me.GameOptions.Text = "Game Options"
        '
        'ResetBoard
        '
        Me.ResetBoard.Name = "ResetBoard"
        Me.ResetBoard.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ResetBoard.Size = New System.Drawing.Size(325, 24)
        Me.ResetBoard.Text = "&Restore Tiles to Start Positions"
        '
        'BoardSize
        '
        Me.BoardSize.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Size3x20, Me.Size4x15, Me.Size5x12, Me.Size6x10})
        Me.BoardSize.Name = "BoardSize"
        Me.BoardSize.Size = New System.Drawing.Size(325, 24)
        Me.BoardSize.Text = "Board Size"
        '
        'Size3x20
        '
        Me.Size3x20.Name = "Size3x20"
        Me.Size3x20.Size = New System.Drawing.Size(122, 24)
        Me.Size3x20.Text = "3 x 20"
        '
        'Size4x15
        '
        Me.Size4x15.Name = "Size4x15"
        Me.Size4x15.Size = New System.Drawing.Size(122, 24)
        Me.Size4x15.Text = "4 x 15"
        '
        'Size5x12
        '
        Me.Size5x12.Name = "Size5x12"
        Me.Size5x12.Size = New System.Drawing.Size(122, 24)
        Me.Size5x12.Text = "5 x 12"
        '
        'Size6x10
        '
        Me.Size6x10.Name = "Size6x10"
        Me.Size6x10.Size = New System.Drawing.Size(122, 24)
        Me.Size6x10.Text = "6 x 10"
        '
        'TileStyle
        '
        Me.TileStyle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Block, Me.Bead, Me.Wire})
        Me.TileStyle.Name = "TileStyle"
        Me.TileStyle.Size = New System.Drawing.Size(325, 24)
        Me.TileStyle.Text = "Choose Tile Style"
        '
        'Block
        '
        Me.Block.Name = "Block"
        Me.Block.Size = New System.Drawing.Size(111, 24)
        Me.Block.Text = "Block"
        '
        'Bead
        '
        Me.Bead.Name = "Bead"
        Me.Bead.Size = New System.Drawing.Size(111, 24)
        Me.Bead.Text = "Bead"
        '
        'Wire
        '
        Me.Wire.Name = "Wire"
        Me.Wire.Size = New System.Drawing.Size(111, 24)
        Me.Wire.Text = "Wire"
        '
        'ChangeColours
        '
        Me.ChangeColours.Name = "ChangeColours"
        Me.ChangeColours.Size = New System.Drawing.Size(325, 24)
        Me.ChangeColours.Text = "Choose Colours"
        '
        'AnimationOn
        '
        Me.AnimationOn.Checked = True
        Me.AnimationOn.CheckOnClick = True
        Me.AnimationOn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AnimationOn.Name = "AnimationOn"
        Me.AnimationOn.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.AnimationOn.Size = New System.Drawing.Size(325, 24)
        Me.AnimationOn.Text = "&Animation On"
        '
        'SoundEffectsOnOff
        '
        Me.SoundEffectsOnOff.Checked = True
        Me.SoundEffectsOnOff.CheckOnClick = True
        Me.SoundEffectsOnOff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SoundEffectsOnOff.Name = "SoundEffectsOnOff"
        Me.SoundEffectsOnOff.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SoundEffectsOnOff.Size = New System.Drawing.Size(325, 24)
        Me.SoundEffectsOnOff.Text = "&Sound Effects On"
        '
        'DrawOutline
        '
        Me.DrawOutline.Checked = True
        Me.DrawOutline.CheckOnClick = True
        Me.DrawOutline.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DrawOutline.Name = "DrawOutline"
        Me.DrawOutline.Size = New System.Drawing.Size(325, 24)
        Me.DrawOutline.Text = "Show Tile Outline"
        '
        'Help
        '
        Me.Help.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Instructions, Me.About})
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(49, 23)
        Me.Help.Text = "Help"
        '
        'Instructions
        '
        Me.Instructions.Name = "Instructions"
        Me.Instructions.Size = New System.Drawing.Size(154, 24)
        Me.Instructions.Text = "Instructions"
        '
        'About
        '
        Me.About.Name = "About"
        Me.About.Size = New System.Drawing.Size(154, 24)
        Me.About.Text = "About"
        '
        'FlipRotateMenu
        '
        Me.FlipRotateMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RotateLeft, Me.RotateRight, Me.Rotate180, Me.ToolStripSeparator1, Me.FlipHorizontal, Me.FlipVertical})
        Me.FlipRotateMenu.Name = "FlipRotateMenu"
        Me.FlipRotateMenu.Size = New System.Drawing.Size(194, 120)
        '
        'RotateLeft
        '
        Me.RotateLeft.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RotateLeft.Name = "RotateLeft"
        Me.RotateLeft.Size = New System.Drawing.Size(193, 22)
        Me.RotateLeft.Text = "Rotate Left"
        '
        'RotateRight
        '
        Me.RotateRight.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RotateRight.Name = "RotateRight"
        Me.RotateRight.Size = New System.Drawing.Size(193, 22)
        Me.RotateRight.Text = "Rotate Right"
        '
        'Rotate180
        '
        Me.Rotate180.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rotate180.Name = "Rotate180"
        Me.Rotate180.Size = New System.Drawing.Size(193, 22)
        Me.Rotate180.Text = "Rotate 180 Degrees"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(190, 6)
        '
        'FlipHorizontal
        '
        Me.FlipHorizontal.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FlipHorizontal.Name = "FlipHorizontal"
        Me.FlipHorizontal.Size = New System.Drawing.Size(193, 22)
        Me.FlipHorizontal.Text = "Flip Horizontal"
        '
        'FlipVertical
        '
        Me.FlipVertical.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FlipVertical.Name = "FlipVertical"
        Me.FlipVertical.Size = New System.Drawing.Size(193, 22)
        Me.FlipVertical.Text = "Flip Vertical"
        '
        'GameInfo
        '
        Me.GameInfo.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.GameInfo.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GameInfo.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.GameInfo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ChosenBoard, Me.ToolStripStatusLabel2, Me.Solutions, Me.ToolStripStatusLabel3, Me.PercentageFilled})
        Me.GameInfo.Location = New System.Drawing.Point(0, 638)
        Me.GameInfo.Name = "GameInfo"
        Me.GameInfo.Size = New System.Drawing.Size(984, 26)
        Me.GameInfo.TabIndex = 1
        Me.GameInfo.Text = "Game Info."
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(88, 21)
        Me.ToolStripStatusLabel1.Text = "Board Size"
        '
        'ChosenBoard
        '
        Me.ChosenBoard.Name = "ChosenBoard"
        Me.ChosenBoard.Size = New System.Drawing.Size(0, 21)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(157, 21)
        Me.ToolStripStatusLabel2.Text = "Number of solutions"
        '
        'Solutions
        '
        Me.Solutions.Name = "Solutions"
        Me.Solutions.Size = New System.Drawing.Size(0, 21)
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(79, 21)
        Me.ToolStripStatusLabel3.Text = "Board Fill"
        '
        'PercentageFilled
        '
        Me.PercentageFilled.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PercentageFilled.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.PercentageFilled.Maximum = 60
        Me.PercentageFilled.Name = "PercentageFilled"
        Me.PercentageFilled.Size = New System.Drawing.Size(400, 20)
        '
        'GameScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(984, 664)
        Me.Controls.Add(Me.GameInfo)
        Me.Controls.Add(Me.MainMenu)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MainMenu
        Me.MinimumSize = New System.Drawing.Size(1000, 700)
        Me.Name = "GameScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pentominoes - A Tiling Problem"
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.FlipRotateMenu.ResumeLayout(False)
        Me.GameInfo.ResumeLayout(False)
        Me.GameInfo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents FlipRotateMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RotateLeft As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RotateRight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rotate180 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FlipHorizontal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FlipVertical As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileChoice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SavePreferences As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GameOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitGame As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BoardSize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Size3x20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Size4x15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Size5x12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Size6x10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Instructions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents About As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GameInfo As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ChosenBoard As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Solutions As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PercentageFilled As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents AnimationOn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetBoard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Block As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Bead As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Wire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeColours As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SoundEffectsOnOff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DrawOutline As System.Windows.Forms.ToolStripMenuItem
End Class
