Imports ColourChooser
Imports Polyominoes

''' <summary>
''' Game Options > Choose Colours, opened from the started game as its menu opens it.
''' </summary>
Public Class ColoursTests
    Inherits GameStarted

    Dim Dialog As Colours
    Dim Reports As Integer = 0

    Sub Open()
        UiThread()
        Part("ChangeColours").PerformClick()
        Dialog = OpenForm(Of Colours)()
        Dialog.Refresh()
        AddHandler Palette.ColourChanged, Sub(s, c) Reports += 1
    End Sub

    Function Palette() As HLSPalette
        Return Member(Dialog, "ColourSelector")
    End Function

    Function Edit(ByVal name As String) As TileEdit
        Return Member(Dialog, "EditTiles")(name)
    End Function

    Function Swatches() As Label()
        Dim Group As GroupBox = Member(Dialog, "CustomColours")
        Return Group.Controls.OfType(Of Label).ToArray()
    End Function

    Sub Press(ByVal button As String)
        Member(Dialog, button).PerformClick()
    End Sub

    ' Waits for the palette to report after a change.
    Sub Settle(ByVal change As Action)
        Dim Before As Integer = Reports
        change()
        Assert.True(WaitFor(Function() Reports > Before))
    End Sub

    ' Chooses a tile button, then clicks the palette at hue 240, full saturation: blue at the
    ' palette's lightness. Returns the colour picked.
    Function PickBlueFor(ByVal name As String) As Color
        If name IsNot Nothing Then Settle(Sub() Press(name))
        Settle(Sub() Raise(Member(Palette, "MainImage"), "OnMouseDown", Mouse(MouseButtons.Left, 119, 0)))
        Return Palette.Colour
    End Function

    ' The palette shows a colour as near as its 360 by 360 grid allows.
    Shared Sub Near(ByVal expected As Color, ByVal actual As Color)
        Assert.InRange(Math.Abs(CInt(expected.R) - actual.R) + Math.Abs(CInt(expected.G) - actual.G) + Math.Abs(CInt(expected.B) - actual.B), 0, 4)
    End Sub

    ' The colour drawn on the tile's button in its first square, by default in the middle.
    Function Preview(ByVal name As String, Optional ByVal within As Integer = 10) As Color
        Dim b As Button = Member(Dialog, name)
        Dim bmp As Bitmap = Drawn(b)
        Dim Square As Point = Tile(name).Beadcoords(0)
        Return bmp.GetPixel(Edit(name).Offset.X + Square.X \ 2 + within, Edit(name).Offset.Y + Square.Y \ 2 + within)
    End Function

    <Fact>
    Sub OpensWithEveryTileInItsColours()
        Open()
        Assert.Equal("No Tile Selected", Member(Dialog, "EditAdvice").Text)
        Assert.Equal(Color.Red, Palette.Colour)
        Assert.Equal(48, Swatches.Length)
        Assert.All(Swatches, Sub(l) Assert.Equal(Color.White, l.BackColor))
        Assert.True(Member(Dialog, "ShowLine").Checked)
        For Each t As Tile In Tiles()
            Assert.Equal(t.FillColour.ToArgb, Preview(t.Name).ToArgb)
        Next
        ' The outline follows the game's Show Tile Outline.
        Dialog.Dispose()
        Part("DrawOutline").PerformClick()
        Open()
        Assert.False(Member(Dialog, "ShowLine").Checked)
    End Sub

    <Fact>
    Sub TileStyleAndOutlineRedrawThePreviews()
        Open()
        Dim Line As Color = Color.Black
        Dim Bare As Integer = Member(Dialog, "F").BackColor.ToArgb
        ' A bead leaves its square's corner bare; a wire leaves its middle bare.
        Member(Dialog, "Bead").Checked = True
        Assert.All(Tiles().Cast(Of Tile), Sub(t) Assert.Equal(Bare, Preview(t.Name, 2).ToArgb))
        Assert.All(Tiles().Cast(Of Tile), Sub(t) Assert.NotEqual(Bare, Preview(t.Name).ToArgb))
        Member(Dialog, "Line").Checked = True
        Assert.All(Tiles().Cast(Of Tile), Sub(t) Assert.Equal(Bare, Preview(t.Name).ToArgb))
        Member(Dialog, "Block").Checked = True
        Assert.All(Tiles().Cast(Of Tile), Sub(t) Assert.Equal(t.FillColour.ToArgb, Preview(t.Name, 2).ToArgb))

        ' The outline runs along the tile's first square's top edge.
        Dim b As Button = Member(Dialog, "I")
        Dim Edge = Function() Drawn(b).GetPixel(Edit("I").Offset.X + 10, Edit("I").Offset.Y)
        Assert.Equal(Line.ToArgb, Edge().ToArgb)
        Member(Dialog, "ShowLine").Checked = False
        Assert.NotEqual(Line.ToArgb, Edge().ToArgb)
    End Sub

    <Fact>
    Sub PickingAColourEditsTheChosenTile()
        Open()
        ' With no tile chosen nothing changes.
        PickBlueFor(Nothing)
        Assert.Equal(Color.Red.ToArgb, Edit("F").FillColour.ToArgb)

        Settle(Sub() Press("U"))
        Assert.Equal("Editing U", Member(Dialog, "EditAdvice").Text)
        Near(Color.DodgerBlue, Palette.Colour)
        Dim Picked As Color = PickBlueFor("F")
        Assert.Equal("Editing F", Member(Dialog, "EditAdvice").Text)
        Assert.Equal(Color.Blue.ToArgb, Picked.ToArgb)
        Assert.Equal(Picked.ToArgb, Edit("F").FillColour.ToArgb)
        Assert.Equal(Picked.ToArgb, Preview("F").ToArgb)
        Near(Color.DodgerBlue, Edit("U").FillColour)
        ' The tiles on the board keep their colours until Apply.
        Assert.Equal(Color.Red.ToArgb, Tile("F").FillColour.ToArgb)
    End Sub

    <Fact>
    Sub ColourToEditPicksWhichColourChanges()
        Open()
        Member(Dialog, "HighlightColour1").Checked = True
        Settle(Sub() Press("X"))
        Near(Color.Violet, Palette.Colour)
        Dim Picked As Color = PickBlueFor(Nothing)
        Assert.Equal(Picked.ToArgb, Edit("X").HighlightColour.ToArgb)
        Assert.Equal(Color.Magenta.ToArgb, Edit("X").FillColour.ToArgb)
        ' The previews show the selected colour while it is edited.
        Assert.Equal(Picked.ToArgb, Preview("X").ToArgb)

        Member(Dialog, "LineColour2").Checked = True
        Assert.Equal(Color.Magenta.ToArgb, Preview("X").ToArgb)
        Settle(Sub() Press("X"))
        Assert.Equal(Color.Black.ToArgb, Palette.Colour.ToArgb)
        Settle(Sub() Raise(Member(Palette, "MainImage"), "OnMouseDown", Mouse(MouseButtons.Left, 359, 359)))
        Assert.Equal(Color.Black.ToArgb, Edit("X").LineColour.ToArgb)
        Assert.Equal(Picked.ToArgb, Edit("X").HighlightColour.ToArgb)
    End Sub

    <Fact>
    Sub CustomColoursAreAddedAndUsed()
        Open()
        Assert.True(Answering("No Colour Selected", "OK", Sub() Press("AddCC")))
        Assert.True(Answering("No Tile Selected", "OK", Sub() Press("UseCC")))

        ' Add puts the palette's colour in the chosen swatch.
        Settle(Sub() Palette.Colour = Color.Lime)
        Raise(Swatches(5), "OnClick", EventArgs.Empty)
        Press("AddCC")
        Assert.Equal(Color.Lime.ToArgb, Swatches(5).BackColor.ToArgb)

        ' Use gives the chosen tile the swatch's colour and moves the palette to it.
        Settle(Sub() Press("S"))
        Raise(Swatches(5), "OnClick", EventArgs.Empty)
        Settle(Sub() Press("UseCC"))
        Assert.Equal(Color.Lime.ToArgb, Edit("S").FillColour.ToArgb)
        Assert.Equal(Color.Lime.ToArgb, Palette.Colour.ToArgb)
        Assert.Equal(Color.Lime.ToArgb, Preview("S").ToArgb)
    End Sub

    <Fact>
    Sub OnlyTheLastClickedSwatchIsChosenUntilItIsFilled()
        Open()
        Raise(Swatches(1), "OnClick", EventArgs.Empty)
        Raise(Swatches(2), "OnClick", EventArgs.Empty)
        Assert.Equal({2}, From i In Enumerable.Range(0, 48) Where Swatches(i).BorderStyle = BorderStyle.FixedSingle)
        Press("AddCC")
        Assert.Equal(Color.Red.ToArgb, Swatches(2).BackColor.ToArgb)
        Assert.Equal(Color.White.ToArgb, Swatches(1).BackColor.ToArgb)
        ' The filled swatch is no longer chosen, so a second Add asks for one.
        Assert.True(Answering("No Colour Selected", "OK", Sub() Press("AddCC")))
    End Sub

    <Fact>
    Sub ResetPutsBackTheColoursTheDialogOpenedWith()
        Open()
        PickBlueFor("F")
        PickBlueFor("I")
        Press("cmdReset")
        Assert.Equal(Color.Red.ToArgb, Preview("F").ToArgb)
        Assert.Equal(Color.DarkOrange.ToArgb, Preview("I").ToArgb)
        Assert.Equal(Color.Red.ToArgb, Edit("F").FillColour.ToArgb)
    End Sub

    <Fact>
    Sub ApplyAndOKCopyTheColoursToTheBoardAndCancelAsks()
        Open()
        Dim Picked As Color = PickBlueFor("F")
        Member(Dialog, "ShowLine").Checked = False
        Raise(Swatches(0), "OnClick", EventArgs.Empty)
        Press("AddCC")
        Press("cmdApply")
        Assert.Equal(Picked.ToArgb, Tile("F").FillColour.ToArgb)
        Assert.All(Tiles().Cast(Of Tile), Sub(t) Assert.False(t.ShowOutline))
        Assert.False(Part("DrawOutline").Checked)
        Assert.Equal(Picked.ToArgb, Screen().GetPixel(StartOf("F").X + 60, StartOf("F").Y + 60).ToArgb)
        Dim Saved As Specialized.StringCollection = Settings()("SavedColours")
        Assert.Equal(48, Saved.Count)
        Assert.Contains(CStr(Picked.ToArgb), Saved.Cast(Of String))

        ' Cancel after a change asks, and No keeps the dialog.
        Picked = PickBlueFor("I")
        Assert.True(Answering("Save Changes", "No", Sub() Press("cmdCancel")))
        Assert.False(Dialog.IsDisposed)
        Press("cmdOK")
        Assert.True(Dialog.IsDisposed)
        Assert.Equal(Picked.ToArgb, Tile("I").FillColour.ToArgb)
    End Sub

    <Fact>
    Sub ColoursChosenWithOKComeBackAfterSavePreferences()
        Open()
        Dim Picked As Color = PickBlueFor("W")
        Press("cmdOK")
        Part("SavePreferences").PerformClick()
        Game.Dispose()
        Start()
        Assert.Equal(Picked.ToArgb, Tile("W").FillColour.ToArgb)
        Assert.Equal(Color.Red.ToArgb, Tile("F").FillColour.ToArgb)
    End Sub

End Class
