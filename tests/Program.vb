Imports Polyominoes

''' <summary>
''' The Polyominoes program as it starts: GameScreen's default instance, the real resources and
''' the settings reset to their defaults.
''' </summary>
Public MustInherit Class GameStarted
    Implements IDisposable

    Shared ReadOnly Program As Reflection.Assembly = GetType(GameScreen).Assembly
    Protected Game As GameScreen

    Sub New()
        Settings.Reset()
        Start()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        If Game IsNot Nothing Then Game.Dispose()
    End Sub

    ' A new start, as My.Forms makes it.
    Protected Sub Start()
        Game = Member(Member(Program.GetType("Polyominoes.My.MyProject"), "Forms"), "GameScreen")
        Game.Show()
        Game.Refresh()
    End Sub

    Protected Shared Function Settings() As Configuration.ApplicationSettingsBase
        Return Member(Program.GetType("Polyominoes.My.MySettings"), "Default")
    End Function

    Protected Shared Function Resource(ByVal name As String) As String
        Return Member(Program.GetType("Polyominoes.My.Resources.Resources"), "ResourceManager").GetString(name)
    End Function

    Protected Function Tiles() As Collection
        Return Member(Game, "AllTiles")
    End Function

    Protected Function Tile(ByVal name As String) As Tile
        Return Tiles()(name)
    End Function

    Protected Function Part(ByVal name As String) As Object
        Return Member(Game, name)
    End Function

    Protected Function Filled() As Integer
        Return Part("PercentageFilled").Value
    End Function

    Protected Shared Function Bounds(ByVal t As Tile) As Rectangle
        Return Rectangle.Round(t.BlockTile.GetBounds())
    End Function

    Protected Shared Function StartOf(ByVal name As String) As Point
        Dim xy() As String = Resource(name & "off").Split(","c)
        Return New Point(CInt(xy(0)), CInt(xy(1)))
    End Function

    ' A point inside the tile's first square.
    Protected Shared Function Inside(ByVal t As Tile) As Point
        Dim r As RectangleF = t.BlockRectangles(0)
        Return Point.Round(New PointF(r.X + r.Width / 2, r.Y + r.Height / 2))
    End Function

    ' Presses the left button on the tile, moves by (dx, dy) and lets go.
    Protected Sub Drag(ByVal t As Tile, ByVal dx As Integer, ByVal dy As Integer)
        Dim p As Point = Inside(t)
        Raise(Game, "OnMouseDown", Mouse(MouseButtons.Left, p.X, p.Y))
        Raise(Game, "OnMouseMove", Mouse(MouseButtons.Left, p.X + dx, p.Y + dy))
        Raise(Game, "OnMouseUp", Mouse(MouseButtons.Left, p.X + dx, p.Y + dy))
    End Sub

    ' Drags the tile so that its bounds' corner lands (dx, dy) from the given board square.
    Protected Sub DragTo(ByVal t As Tile, ByVal column As Integer, ByVal row As Integer, Optional ByVal dx As Integer = 0, Optional ByVal dy As Integer = 0)
        Dim Board As Point = Part("GameBoards")(Part("UseBoard"), 0)
        Dim b As Rectangle = Bounds(t)
        Drag(t, Board.X + 40 * column + dx - b.X, Board.Y + 40 * row + dy - b.Y)
    End Sub

    ' Right-clicks at the point and picks the item of the menu that opens.
    Protected Sub Turn(ByVal at As Point, ByVal item As String)
        Raise(Game, "OnMouseDown", Mouse(MouseButtons.Right, at.X, at.Y))
        Dim Menu As ContextMenuStrip = Part("FlipRotateMenu")
        Assert.True(Menu.Visible)
        Calls(Menu, "OnItemClicked", New ToolStripItemClickedEventArgs(Menu.Items(item)))
        Raise(Game, "OnMouseUp", Mouse(MouseButtons.Right, at.X, at.Y))
    End Sub

    Protected Sub Choose(ByVal menu As String, ByVal item As String)
        Part(menu).DropDownItems(item).PerformClick()
    End Sub

    Protected Function Screen() As Bitmap
        Return Drawn(Game)
    End Function

End Class
