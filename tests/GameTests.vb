Imports Polyominoes

''' <summary>
''' These tests play the game through its form. They act through menu items, mouse events and drags,
''' then read tile bounds, placement, the filled count and the drawn screen.
''' </summary>
Public Class GameTests
    Inherits GameStarted

    ''' <summary>
    ''' The tile names come from the TileNames resource as one comma-separated string.
    ''' </summary>
    ReadOnly Names() As String = Resource("TileNames").Split(","c)

    <Fact>
    Sub StartShowsTheBoardAndEveryTileAtItsStart()
        UiThread()
        Assert.Equal("Pentominoes - A Tiling Problem", Game.Text)
        Assert.Equal("6 x 10", Part("ChosenBoard").Text)
        Assert.Equal("2339", Part("Solutions").Text)
        Assert.Equal(0, Filled())
        ' The 6 x 10 board is 400 by 240 at (292, 212), 40 pixels a square. The outer border adds
        ' 20 on every side, giving (272, 192, 440, 280).
        Assert.Equal(New RectangleF(292, 212, 400, 240), Part("GameBoard").GetBounds())
        Assert.Equal(New Rectangle(272, 192, 440, 280), Part("OuterBoarder"))
        Assert.Equal(12, Tiles().Count)
        For Each n As String In Names
            Assert.Equal(StartOf(n), Bounds(Tile(n)).Location)
        Next
        Dim Shown As Bitmap = Screen()
        ' x 332 is the line between the first and second columns; x 280 lies in the 20-pixel frame
        ' left of the board.
        Assert.Equal(Color.Black.ToArgb, Shown.GetPixel(292 + 40, 300).ToArgb)   ' a grid line
        Assert.Equal(Color.Red.ToArgb, Shown.GetPixel(StartOf("F").X + 60, StartOf("F").Y + 60).ToArgb)
        Assert.NotEqual(Game.BackColor.ToArgb, Shown.GetPixel(280, 300).ToArgb)   ' the frame
    End Sub

    <Fact>
    Sub StartPositionsAreInTheWindowAndClearOfTilesAndBoards()
        UiThread()
        Dim Frame(,) As Point = Part("GameBoarder")
        ' Each row of the frame array holds a rectangle's location in column 0 and its size in
        ' column 1.
        Dim Frames = From n In Enumerable.Range(0, 4) Select New Rectangle(Frame(n, 0).X, Frame(n, 0).Y, Frame(n, 1).X, Frame(n, 1).Y)
        ' The play area runs from the menu's bottom to the info panel's top, across the full
        ' client width.
        Dim Play As New Rectangle(0, Part("MainMenu").Bottom, Game.ClientSize.Width, Part("GameInfo").Top - Part("MainMenu").Bottom)
        For Each n As String In Names
            Dim b As Rectangle = Bounds(Tile(n))
            Assert.True(Play.Contains(b), n)
            Assert.DoesNotContain(Frames, Function(f) f.IntersectsWith(b))
            Assert.DoesNotContain(Names, Function(m) m <> n AndAlso Bounds(Tile(m)).IntersectsWith(b))
        Next
    End Sub

    <Fact>
    Sub DraggedTilesArePlacedOnlyOnTheBoardAndClearOfOthers()
        UiThread()
        ' DragTo aims at a board column and row plus a pixel offset. Offsets of 7 and -5 are under
        ' half a square, so F snaps to square (1, 1).
        DragTo(Tile("F"), 1, 1, 7, -5)
        Assert.Equal(New Point(292 + 40, 212 + 40), Bounds(Tile("F")).Location)
        Assert.True(Tile("F").IsPlaced)
        Assert.Equal(5, Filled())

        ' Over the placed F: not placed and not snapped.
        DragTo(Tile("X"), 1, 1, 3, 3)
        ' X, overlapping F, is left exactly where it was dropped, 3 pixels off the square, and
        ' adds nothing to the count.
        Assert.Equal(New Point(292 + 43, 212 + 43), Bounds(Tile("X")).Location)
        Assert.False(Tile("X").IsPlaced)
        Assert.Equal(5, Filled())

        ' Off the board: it stays where it is let go.
        Dim T As Point = Bounds(Tile("T")).Location
        Drag(Tile("T"), 3, 100)
        Assert.Equal(T + New Size(3, 100), Bounds(Tile("T")).Location)
        Assert.False(Tile("T").IsPlaced)
        Assert.Equal(5, Filled())

        ' Picking up the placed tile, where X does not lie over it, takes it off the count.
        Raise(Game, "OnMouseDown", Mouse(MouseButtons.Left, 440, 272))
        Assert.False(Tile("F").IsPlaced)
        Assert.Equal(0, Filled())
    End Sub

    <Fact>
    Sub TilesSharingAnEdgeAreBothPlaced()
        UiThread()
        DragTo(Tile("I"), 0, 0)
        DragTo(Tile("L"), 1, 0)
        Assert.True(Tile("I").IsPlaced)
        Assert.True(Tile("L").IsPlaced)
        Assert.Equal(10, Filled())
    End Sub

    <Fact>
    Sub LetGoOverTheEdgeByLessThanHalfASquareSnapsOn()
        UiThread()
        ' Offsets of -15 and -19 leave P less than 20 pixels over the top left edge, so it snaps
        ' to the board's corner.
        DragTo(Tile("P"), 0, 0, -15, -19)
        Assert.Equal(New Point(292, 212), Bounds(Tile("P")).Location)
        Assert.True(Tile("P").IsPlaced)
        ' Inside the board a tile goes to the nearest square.
        DragTo(Tile("U"), 4, 2, 21, 19)
        ' The U aims at square (4, 2). An offset of 21 pixels is past half a square, so the column
        ' rounds up to 5; 19 is not, so the row stays 2.
        Assert.Equal(New Point(292 + 200, 212 + 80), Bounds(Tile("U")).Location)
        ' Half a square or more over the edge is off the board.
        DragTo(Tile("V"), 7, 3, 25, 0)
        ' The 120-wide V, dropped 25 pixels right of column 7, ends 25 past the board's right
        ' edge. That is at least half a square, so it stays unsnapped at 292 + 305 and is not
        ' counted.
        Assert.False(Tile("V").IsPlaced)
        Assert.Equal(New Point(292 + 305, 212 + 120), Bounds(Tile("V")).Location)
        Assert.Equal(10, Filled())
    End Sub

    <Fact>
    Sub RightClickMenuTurnsAndFlipsTilesAndCountsThemAgainOnlyWhereTheyFit()
        UiThread()
        DragTo(Tile("L"), 0, 0)
        Assert.Equal(5, Filled())
        ' Turned right about its top square, the L swings off the board's left edge.
        Turn(New Point(312, 232), "RotateRight")
        Assert.Equal(New Rectangle(292 - 120, 212, 160, 80), Bounds(Tile("L")))
        Assert.False(Tile("L").IsPlaced)
        Assert.Equal(0, Filled())
        ' And back: on the board and counted once.
        Turn(New Point(312, 232), "RotateLeft")
        Assert.Equal(New Rectangle(292, 212, 80, 160), Bounds(Tile("L")))
        Assert.True(Tile("L").IsPlaced)
        Assert.Equal(5, Filled())

        ' Without animation, at once: 180 degrees and the two flips about the mouse point. The
        ' L's squares are read from the corner of its bounds, by column and row.
        Dim Has = Function(column As Integer, row As Integer) Tile("L").BlockRegion.IsVisible(Bounds(Tile("L")).X + 40 * column + 20, Bounds(Tile("L")).Y + 40 * row + 20)
        Part("AnimationOn").PerformClick()
        Assert.False(Part("AnimationOn").Checked)
        DragTo(Tile("L"), 2, 1)
        Turn(Inside(Tile("L")), "Rotate180")
        Assert.Equal(New Rectangle(332, 212, 80, 160), Bounds(Tile("L")))
        Assert.True(Has(0, 0) And Has(1, 3) And Not Has(0, 3))
        Turn(Inside(Tile("L")), "FlipHorizontal")
        Assert.Equal(New Rectangle(332, 212, 80, 160), Bounds(Tile("L")))
        Assert.True(Has(1, 0) And Has(0, 3) And Not Has(1, 3))
        Turn(New Point(352, 312), "FlipVertical")
        ' Flipping about y 312 sends the bottom edge at 372 to 2 * 312 - 372 = 252, so the L moves
        ' down one square and stays placed.
        Assert.Equal(New Rectangle(332, 252, 80, 160), Bounds(Tile("L")))
        Assert.True(Has(1, 3) And Has(0, 0) And Not Has(1, 0))
        Assert.True(Tile("L").IsPlaced)
        Assert.Equal(5, Filled())
    End Sub

    <Fact>
    Sub AnimatedFlipEndsWhereTheInstantOneDoes()
        UiThread()
        For Each Style As String In {"Block", "Bead"}
            Dim Animated As Tile = Tile("F")
            Animated.ResetTile()
            Animated.Style = Style
            ' Plain is a new F at the same start in the same style. It flips without animation, so
            ' the animated tile's final path can be compared with it point for point.
            Dim Plain As New Tile("F", 40, StartOf("F"), Style, True)
            Animated.ReflectTiles(1, New Point(250, 105), True)
            Plain.ReflectTiles(1, New Point(250, 105), False)
            Assert.Equal(Plain.BlockTile.PathPoints, Animated.BlockTile.PathPoints)
            Animated.ReflectTiles(0, New Point(250, 105), True)
            Plain.ReflectTiles(0, New Point(250, 105), False)
            Assert.Equal(Plain.BlockTile.PathPoints, Animated.BlockTile.PathPoints)
        Next
    End Sub

    <Fact>
    Sub BoardSizeDrawsThatBoardAndPutsTheTilesBack()
        UiThread()
        ' Every board is centred on (492, 332) at 40 pixels per square; for example, 3 x 20 is 800
        ' by 120 at (92, 272). The label also shows that board's solution count.
        Dim Sizes = {({"Size3x20", "3 x 20", "2"}, New Rectangle(92, 272, 800, 120)),
                     ({"Size4x15", "4 x 15", "368"}, New Rectangle(192, 252, 600, 160)),
                     ({"Size5x12", "5 x 12", "1010"}, New Rectangle(252, 232, 480, 200)),
                     ({"Size6x10", "6 x 10", "2339"}, New Rectangle(292, 212, 400, 240))}
        For Each s In Sizes
            DragTo(Tile("W"), 0, 0)
            Assert.Equal(5, Filled())
            Choose("BoardSize", s.Item1(0))
            Assert.Equal(s.Item1(1), Part("ChosenBoard").Text)
            Assert.Equal(s.Item1(2), Part("Solutions").Text)
            Assert.Equal(CType(s.Item2, RectangleF), Part("GameBoard").GetBounds())
            Assert.Equal(Rectangle.Inflate(s.Item2, 20, 20), Part("OuterBoarder"))
            ' Changing the board sends placed tiles back to their starts and clears the count.
            Assert.Equal(StartOf("W"), Bounds(Tile("W")).Location)
            Assert.Equal(0, Filled())
            ' The new board is the one tiles are placed on.
            DragTo(Tile("W"), 0, 0)
            Assert.Equal(s.Item2.Location, Bounds(Tile("W")).Location)
            Assert.True(Tile("W").IsPlaced)
            ' Restore Tiles returns W to its start before the next board, so each pass begins the
            ' same way.
            Part("ResetBoard").PerformClick()
        Next
    End Sub

    <Fact>
    Sub RestoreTilesPutsEveryTileBackUnturnedAndUncounted()
        UiThread()
        Part("AnimationOn").PerformClick()
        DragTo(Tile("F"), 0, 0)
        DragTo(Tile("Z"), 3, 0)
        Turn(Inside(Tile("T")), "RotateRight")
        Assert.Equal(10, Filled())
        Part("ResetBoard").PerformClick()
        For Each n As String In Names
            Assert.Equal(StartOf(n), Bounds(Tile(n)).Location)
            Assert.False(Tile(n).IsPlaced)
        Next
        Assert.Equal(New Size(120, 120), Bounds(Tile("T")).Size)
        Assert.Equal(0, Filled())
        ' From now on only tiles placed again count: picking up one placed before takes nothing off.
        DragTo(Tile("F"), 0, 0)
        Assert.Equal(5, Filled())
        ' Z was placed before the reset; dragging it 20 pixels now leaves the count at 5.
        Drag(Tile("Z"), 0, 20)
        Assert.Equal(5, Filled())
    End Sub

    <Fact>
    Sub TileStyleRedrawsEveryTile()
        UiThread()
        ' X's bounds are 120 square, so its start plus (60, 60) is the middle of its middle
        ' square.
        Dim Middle As Point = StartOf("X") + New Size(60, 60)
        For Each Style As String In {"Bead", "Wire", "Block"}
            Choose("TileStyle", Style)
            Assert.All(Tiles().Cast(Of Tile), Sub(t) Assert.Equal(Style, t.Style))
            Dim Shown As Bitmap = Screen()
            ' The middle of X's middle square: filled in Block style, lit in Bead style, bare in
            ' Wire style.
            Dim Seen As Color = Shown.GetPixel(Middle.X, Middle.Y)
            Select Case Style
                Case "Block" : Assert.Equal(Color.Magenta.ToArgb, Seen.ToArgb)
                ' A bead's middle is shaded, so its green channel lies strictly between 0 and 255.
                Case "Bead" : Assert.InRange(Seen.G, 1, 254)
                Case "Wire" : Assert.Equal(Game.BackColor.ToArgb, Seen.ToArgb)
            End Select
        Next
    End Sub

    <Fact>
    Sub MenuTogglesSwitchWhatTheyName()
        UiThread()
        Part("DrawOutline").PerformClick()
        Assert.False(Part("DrawOutline").Checked)
        Assert.All(Tiles().Cast(Of Tile), Sub(t) Assert.False(t.ShowOutline))
        Part("DrawOutline").PerformClick()
        Assert.All(Tiles().Cast(Of Tile), Sub(t) Assert.True(t.ShowOutline))
        Part("AnimationOn").PerformClick()
        Assert.False(Part("AnimationOn").Checked)
        Part("SoundEffectsOnOff").PerformClick()
        Assert.False(Part("SoundEffectsOnOff").Checked)
        ' With sound off a placed tile still counts.
        DragTo(Tile("I"), 0, 0)
        Assert.Equal(5, Filled())
    End Sub

    <Fact>
    Sub SavedPreferencesComeBackAtTheNextStart()
        UiThread()
        Choose("TileStyle", "Wire")
        ' These colours are set on the tile directly, not through the dialog, before Save
        ' Preferences writes them.
        Tile("F").FillColour = Color.Olive
        Tile("F").Linecolour = Color.White
        Part("SavePreferences").PerformClick()
        Game.Close()
        Assert.True(Game.IsDisposed)
        Start()
        Assert.Equal("Wire", Part("Style"))
        Assert.Equal("Wire", Tile("F").Style)
        Assert.Equal(Color.Olive.ToArgb, Tile("F").FillColour.ToArgb)
        Assert.Equal(Color.White.ToArgb, Tile("F").Linecolour.ToArgb)
        Assert.Equal(Color.DarkOrange.ToArgb, Tile("I").FillColour.ToArgb)
    End Sub

    <Fact>
    Sub ExitAfterAChangeAsksFirst()
        UiThread()
        ' Answering reports whether a dialog with that title appeared and answers it with the
        ' named button. A fresh game exits without asking.
        Assert.False(Answering("Save Changes", "No", Sub() Part("ExitGame").PerformClick()), "a fresh game closes at once")
        Start()
        Part("DrawOutline").PerformClick()
        ' After Show Tile Outline is toggled, Exit asks. No keeps the game open, and Yes on Close
        ' lets it dispose.
        Assert.True(Answering("Save Changes", "No", Sub() Part("ExitGame").PerformClick()))
        Assert.False(Game.IsDisposed)
        Assert.True(Answering("Save Changes", "Yes", Sub() Game.Close()))
        Assert.True(Game.IsDisposed)

        Start()
        Part("DrawOutline").PerformClick()
        Part("SavePreferences").PerformClick()
        ' Saving preferences clears the change, so Exit no longer asks.
        Assert.False(Answering("Save Changes", "No", Sub() Part("ExitGame").PerformClick()))
        Assert.True(Game.IsDisposed)
    End Sub

    <Fact>
    Sub HelpOpensInstructionsAndAbout()
        UiThread()
        Part("Instructions").PerformClick()
        ' Instructions opens DisplayHelp without blocking, so it is still found open. About is
        ' answered with OK and is not left open.
        Dim Help As DisplayHelp = OpenForm(Of DisplayHelp)()
        Assert.True(Help.Visible)
        Assert.Equal(Resource("Instructions"), Help.Controls(0).Text)
        Assert.True(Answering("About", "OK", Sub() Part("About").PerformClick()))
        Assert.Null(OpenForm(Of AboutPentominoes)())
    End Sub

End Class
