' Runs the polyomino puzzle window: it builds the tiles and the four boards from resources and
' settings, lets the player drag tiles with the left button and rotate or flip them from a
' right-click menu, and paints the frame, the board and the tiles. AllTiles holds every tile keyed
' by name, and its order is both the drawing order and the reverse of the hit-test order, so the
' tile being handled is moved to the end to sit on top. A tile counts as placed only when it ends
' up on the board without overlapping another; it is then snapped to the grid, TilesPlaced rises
' by one and the fill bar by 5. OKtoClose records whether preferences have changed since loading
' or saving, and closing asks for confirmation while it is False.
Partial Public Class GameScreen

    Dim AllTiles As New Collection
    ''' <summary>
    ''' True after loading or saving preferences and False after any preference menu change; moving
    ''' tiles never changes it.
    ''' </summary>
    Dim OKtoClose As Boolean
    Dim TilesPlaced As Integer = 0
    ''' <summary>
    ''' The tile under the last mouse press, or Nothing when the press missed every tile; the move,
    ''' release and flip/rotate handlers all act on it.
    ''' </summary>
    Dim theTile As Tile
    ''' <summary>
    ''' Last mouse position seen; MouseMove advances it on every step, and the rotate and flip calls
    ''' receive it as the right-click point.
    ''' </summary>
    Dim MousePos As Point
    Dim TileToChange As String
    Dim CanMove As Boolean
    ''' <summary>
    ''' Index 0 to 3 into GameBoards and GameBoarder, in Board Size menu order; 3 is the 6 x 10
    ''' board shown at start.
    ''' </summary>
    Dim UseBoard As Integer = 3
    Dim PlayArea As Rectangle
    Dim OuterBoarder As Rectangle
    Dim GameBoard As New Drawing2D.GraphicsPath
    Dim Boarder As New Drawing2D.GraphicsPath
    ''' <summary>
    ''' Same layout as GameBoards, but for the frame 20 pixels round each board.
    ''' </summary>
    Dim GameBoarder(3, 1) As Point
    ''' <summary>
    ''' Row n holds board n's top-left corner in column 0 and its width and height, kept as a Point,
    ''' in column 1.
    ''' </summary>
    Dim GameBoards(3, 1) As Point
    Dim GameRegion As Region
    Dim BoarderRegion As Region
    Dim GameBounds As RectangleF
    Dim Boarderbounds As RectangleF
    Dim PickTile = New Media.SoundPlayer(My.Resources.velcro_strap_1)
    ''' <summary>
    ''' PlaceTile plays when a tile is snapped onto the board and DropTile when it lands on another
    ''' tile, each only while Sound Effects is checked.
    ''' </summary>
    Dim PlaceTile = New Media.SoundPlayer(My.Resources.light_switch_1)
    Dim DropTile = New Media.SoundPlayer(My.Resources.TilePickUp__New_)
    Dim Style As String = "Block"


    Private Sub GameScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        My.Settings.Reload()

        Dim TileNames() As String = Split(My.Resources.TileNames, ",")
        Style = My.Settings.Style
        DrawOutline.Checked = My.Settings.Outline
        Dim ts() As String

        For r As Integer = 0 To UBound(TileNames)
            ' Each tile's resource named with the suffix off holds its start position as two
            ' comma-separated integers.
            ts = Split(My.Resources.ResourceManager.GetString(TileNames(r) + "off"), ",")
            Dim s = New Point(CType(ts(0), Integer), CType(ts(1), Integer))
            theTile = New Tile(TileNames(r), 40, s, Style, DrawOutline.Checked)
            ' Keys are tile names, so MouseDown can remove and re-add a tile by name; a repeated
            ' name makes Collection.Add throw.
            Me.AllTiles.Add(theTile, TileNames(r))

        Next r
        ' Must follow the loop, because GameSize hands the board and play area only to tiles
        ' already in AllTiles.
        LoadGameBoards()

        ' These labels match board 3, which LoadGameBoards selects through UseBoard's starting
        ' value.
        ChosenBoard.Text = "6 x 10"
        Solutions.Text = "2339"
        ' The saved board size, named as its menu item's text, is then chosen as the menu would.
        For Each Item As ToolStripItem In BoardSize.DropDownItems
            If Item.Text = My.Settings.Boardsize Then Item.PerformClick()
        Next
        Me.Refresh()
        ' Set last, because choosing the saved board size through the menu clears it.
        OKtoClose = True

    End Sub

    Private Sub LoadGameBoards()
        ' The resource lists the four boards in Board Size menu order, four numbers a board: left,
        ' top, width and height in pixels. The frame lies 20 pixels round each board.
        Dim b() As String = Split(My.Resources.GameBoards, ",")
        For n As Integer = 0 To 3
            GameBoards(n, 0) = New Point(CInt(b(4 * n)), CInt(b(4 * n + 1)))
            GameBoards(n, 1) = New Point(CInt(b(4 * n + 2)), CInt(b(4 * n + 3)))
            GameBoarder(n, 0) = GameBoards(n, 0) - New Size(20, 20)
            GameBoarder(n, 1) = GameBoards(n, 1) + New Size(40, 40)
        Next n
        GameSize(UseBoard)
    End Sub

    Private Sub GameSize(ByVal n As Integer)
        ' Makes board n the one in use: the board with its grid of 40 pixel squares, its frame, and
        ' the areas each tile is tested against.
        UseBoard = n
        Dim Board As New Rectangle(GameBoards(n, 0), GameBoards(n, 1))
        GameBoard = New Drawing2D.GraphicsPath
        GameBoard.AddRectangle(Board)
        ' For a board 400 pixels wide starting at x = 100, lines fall at 140, 180 and so on up to
        ' 460: nine lines marking ten columns.
        For x As Integer = Board.Left + 40 To Board.Right - 40 Step 40
            GameBoard.StartFigure()
            GameBoard.AddLine(x, Board.Top, x, Board.Bottom)
        Next x
        For y As Integer = Board.Top + 40 To Board.Bottom - 40 Step 40
            GameBoard.StartFigure()
            GameBoard.AddLine(Board.Left, y, Board.Right, y)
        Next y

        ' The frame is the outer rectangle less the board, so the gradient fills only round it.
        OuterBoarder = New Rectangle(GameBoarder(n, 0), GameBoarder(n, 1))
        Boarder = New Drawing2D.GraphicsPath
        Boarder.AddRectangle(OuterBoarder)
        ' Under the path's default alternate fill mode this inner rectangle becomes a hole.
        Boarder.AddRectangle(Board)

        ' A tile let go over the edge by less than half a square still counts as on the board, and
        ' SnaptoGrid then moves it onto the board.
        PlayArea = Rectangle.Inflate(Board, 19, 19)
        For Each T As Tile In AllTiles
            T.BoardArea = Board
            T.PlayArea = PlayArea
        Next
    End Sub

    Private Sub GameScreen_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        CanMove = False
        MousePos = e.Location
        ' Walks from the last item to the first, the reverse of painting order, so the top-most
        ' tile under the cursor wins; only items 1 to 12 are checked, and a miss everywhere leaves
        ' theTile as Nothing.
        For i As Integer = 12 To 1 Step -1
            theTile = CType(AllTiles.Item(i), Tile)
            If IsMouseOver(theTile) Then Exit For

            theTile = Nothing
        Next i
        If Not IsNothing(theTile) Then
            If e.Button = MouseButtons.Left Then
                theTile.IsSelected = True
                CanMove = True
                ' Picking up a placed tile uncounts it at once; MouseUp counts it again if it is
                ' released on a free spot, so a plain click leaves the count unchanged.
                If theTile.IsPlaced = True Then
                    theTile.IsPlaced = False
                    TilesPlaced = TilesPlaced - 1
                    PercentageFilled.Increment(-5)
                End If
                AllTiles.Remove(theTile.Name)
                ' To make it easier to code, the selection tile is always added at the end of the collection
                AllTiles.Add(theTile, theTile.Name)
            End If

            If e.Button = MouseButtons.Right Then
                AllTiles.Remove(theTile.Name)
                ' To make it easier to code, the selection tile is always added at the end of the collection
                AllTiles.Add(theTile, theTile.Name)
                ' Adds the form's screen position to the click's client position, plus a fixed 10,
                ' 30 offset, to place the menu by the cursor.
                Dim Pos As Point = Me.Location + e.Location + New Point(10, 30)
                FlipRotateMenu.Show(Pos)

            End If
        End If
        Me.Refresh()
    End Sub

    Function IsMouseOver(T As Tile) As Boolean
        ' Tests the field MousePos, so a caller must set it first.
        If T.BlockRegion.IsVisible(MousePos.X, MousePos.Y) Then
            Return True
        Else
            Return False
        End If

    End Function

    Private Sub GameScreen_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If e.Button = MouseButtons.Left Then
            ' Is the Tile being moved?
            If CanMove Then
                ' Yes - Move the tile
                theTile.MoveTiles(e.Location - MousePos)
                MousePos = e.Location
                Me.Refresh()
            End If
        End If
    End Sub

    Private Sub GameScreen_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        If e.Button = MouseButtons.Left Then
            If Not IsNothing(theTile) Then
                ' Is the tile on the board?

                theTile.IsSelected = False
                ' On the board and clear of other tiles, it is snapped and counted; on the board
                ' but overlapping, it stays where it was let go, uncounted; off the board, it
                ' simply stays unplaced.
                If theTile.TileIsOnBoard Then
                    If Not theTile.IsOnOtherTile(AllTiles) Then
                        If SoundEffectsOnOff.Checked = True Then PlaceTile.Play()
                        theTile.SnaptoGrid(True)
                        theTile.IsPlaced = True
                        TilesPlaced = TilesPlaced + 1
                        PercentageFilled.Increment(5)
                    Else
                        If SoundEffectsOnOff.Checked = True Then DropTile.Play()
                    End If
                End If
            End If

            CanMove = False
            Me.Refresh()
        End If
    End Sub

    Private Sub FlipRotateMenu_ItemClicked(sender As Object, _
                                            e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles FlipRotateMenu.ItemClicked

        Dim SnapBack As Boolean
        ' Rotate or flip the dominos/pentominoes
        Select Case e.ClickedItem.Name
            Case "RotateLeft"
                FlipRotateMenu.Hide()
                ' Direction -1 or 1 and an angle in degrees; MousePos is still the right-click
                ' point from MouseDown.
                theTile.RotateTiles(-1, 90, MousePos, AnimationOn.Checked)
                Me.Refresh()

            Case "RotateRight"
                FlipRotateMenu.Hide()
                theTile.RotateTiles(1, 90, MousePos, AnimationOn.Checked)
                Me.Refresh()

            Case "Rotate180"
                FlipRotateMenu.Hide()
                theTile.RotateTiles(-1, 180, MousePos, AnimationOn.Checked)
                Me.Refresh()

            Case "FlipHorizontal"
                FlipRotateMenu.Hide()
                ' 1 flips horizontally and 0 vertically, as the two menu items pass them.
                theTile.ReflectTiles(1, MousePos, AnimationOn.Checked)
                Me.Refresh()

            Case "FlipVertical"
                FlipRotateMenu.Hide()
                theTile.ReflectTiles(0, MousePos, AnimationOn.Checked)
                Me.Refresh()


        End Select
        ' After the transform the tile's placement is judged afresh, as on release: it is
        ' uncounted first, then snapped and counted again only if it still lies on the board clear
        ' of other tiles.
        If Not SnapBack Then
            If theTile.IsPlaced = True Then
                theTile.IsPlaced = False
                TilesPlaced = TilesPlaced - 1
                PercentageFilled.Increment(-5)
            End If
            If theTile.TileIsOnBoard Then
                If Not theTile.IsOnOtherTile(AllTiles) Then
                    If SoundEffectsOnOff.Checked = True Then PlaceTile.Play()
                    theTile.SnaptoGrid(True)
                    theTile.IsPlaced = True
                    TilesPlaced = TilesPlaced + 1
                    PercentageFilled.Increment(5)
                Else
                    If SoundEffectsOnOff.Checked = True Then DropTile.Play()
                End If
            End If
        End If


    End Sub


    Private Sub ResetBoard_Click(sender As System.Object, e As System.EventArgs) Handles ResetBoard.Click
        Reset()
    End Sub

    Private Sub Reset()
        For Each T As Tile In AllTiles
            T.ResetTile()
        Next
        ' Every tile goes back to its start, so the count and the fill bar start again from zero.
        TilesPlaced = 0
        PercentageFilled.Value = 0
        Me.Refresh()
    End Sub

    Private Sub BoardSize_DropDownItemClicked(sender As Object, _
                                              e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles BoardSize.DropDownItemClicked
        ' Each case picks the board index and sets the label text that SavePreferences stores and
        ' Load matches against menu item text, so those texts must stay equal.
        Select Case e.ClickedItem.Name
            Case "Size3x20"
                GameSize(0)
                ChosenBoard.Text = "3 x 20"
                Solutions.Text = "2"
            Case "Size4x15"
                GameSize(1)
                ChosenBoard.Text = "4 x 15"
                Solutions.Text = "368"
            Case "Size5x12"
                GameSize(2)
                ChosenBoard.Text = "5 x 12"
                Solutions.Text = "1010"
            Case "Size6x10"
                GameSize(3)
                ChosenBoard.Text = "6 x 10"
                Solutions.Text = "2339"
        End Select
        ' Clears the board, so no tile stays placed on a grid that has changed.
        Reset()
        OKtoClose = False
        Me.Refresh()
    End Sub

    Private Sub TileStyle_DropDownItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TileStyle.DropDownItemClicked
        ' An unknown item name leaves Style as it was, and every tile is still given it.
        Select Case e.ClickedItem.Name
            Case "Block"
                Style = "Block"
            Case "Bead"
                Style = "Bead"
            Case "Wire"
                Style = "Wire"
        End Select
        For Each u As Tile In AllTiles
            u.Style = Style
        Next
        OKtoClose = False
        Me.Refresh()
    End Sub

    Private Sub ChangeColours_Click(sender As System.Object, e As System.EventArgs) Handles ChangeColours.Click
        ' The colour window receives this same tile collection and the outline flag, and opens
        ' without blocking this one.
        Dim t As New Colours(AllTiles, DrawOutline.Checked)
        t.Show()
    End Sub

    Private Sub DrawOutline_Click(sender As Object, e As System.EventArgs) Handles DrawOutline.Click
        For Each T As Tile In AllTiles
            T.ShowOutline = DrawOutline.Checked
        Next
        OKtoClose = False
        Me.Refresh()

    End Sub

    Private Sub AnimationOn_CheckedChanged(sender As Object, e As System.EventArgs) Handles AnimationOn.CheckedChanged
        OKtoClose = False
    End Sub

    Private Sub SoundEffectsOnOff_CheckedChanged(sender As Object, e As System.EventArgs) Handles SoundEffectsOnOff.CheckedChanged
        OKtoClose = False
    End Sub

    Private Sub SavePreferences_Click(sender As System.Object, e As System.EventArgs) Handles SavePreferences.Click

        ' Write user preferences to the settings
        For Each T As Tile In AllTiles
            T.SaveSettings()
        Next

        My.Settings.Style = Style
        My.Settings.Boardsize = ChosenBoard.Text
        My.Settings.Outline = DrawOutline.Checked
        My.Settings.Save()
        OKtoClose = True

    End Sub

    Private Sub ExitGame_Click(sender As Object, e As System.EventArgs) Handles ExitGame.Click
        Me.Close()
    End Sub

    Private Sub GameScreen_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Not OKtoClose Then
            ' Yes lets the window close without saving; No cancels the close.
            If MessageBox.Show("Exit Without Saving?", "Save Changes", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                e.Cancel = True
            End If
        End If

    End Sub

    Private Sub Instructions_Click(sender As Object, e As System.EventArgs) Handles Instructions.Click
        DisplayHelp.Show()
    End Sub

    Private Sub GameScreen_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim g As Graphics = e.Graphics
        Dim BoarderBrush As New Drawing2D.LinearGradientBrush(OuterBoarder, Color.AliceBlue, Color.DimGray, 60.0F)
        g.FillPath(BoarderBrush, Boarder)
        BoarderBrush.Dispose()
        ' Draws a rectangle one pixel outside the board on every side, from the stored corner and
        ' size.
        g.DrawRectangle(Pens.Black, GameBoards(UseBoard, 0).X - 1, GameBoards(UseBoard, 0).Y - 1, GameBoards(UseBoard, 1).X + 2, GameBoards(UseBoard, 1).Y + 2)
        g.DrawPath(Pens.Black, GameBoard)

        ' Tiles are painted in collection order, so the tile MouseDown moved to the end is drawn
        ' on top.
        For Each T As Tile In AllTiles
            T.DrawMe(g, Style)
        Next


    End Sub

    Private Sub About_Click(sender As Object, e As System.EventArgs) Handles About.Click
        AboutPentominoes.ShowDialog()
    End Sub
End Class
