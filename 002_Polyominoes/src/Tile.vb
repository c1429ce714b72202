Public Class Tile
Private _Name As String                                  'Name of Tile
Private _StartingPos As Point
Private _Scale As Integer
Private _Blockcoords() As Point                         'array of coordinates for Blocks outline
Private _BlockPath As Drawing2D.GraphicsPath
Private _BlockRegion As Region                          'Region of Blocks
Private _BlockRectangles() As RectangleF                'array of rectangles created by _BlockRegion.GetRegionScans
Private _BlockBounds As RectangleF                      'bounding rectangles for _BlockRegion
Private _Wirecoords() As Point                          'array of coordinates for wireframe version of tile
Private _WirePath As Drawing2D.GraphicsPath
Private _Beadcoords() As Point                          'array of coordinates for beaded version of tile
Private _BeadRect(0 To 4) As RectangleF
Private Beads As LitBeads
Private _FillColour As Color                            'holds current fill colour from users settings
Private _HighlightColour As Color                       'holds current highlight colour from users settings
Private _LineColour As Color                            'holds current line colour from user settings
Private _ShowOutline As Boolean
Private _IsSelected As Boolean                          'true when tile is selected
Private _IsPlaced As Boolean
Private _Style As String
Private _BoardArea As RectangleF
Private _PlayArea As RectangleF

Public Property Name() As String
    Get
        Return _Name
    End Get

    Set(value As String)
        _Name = value
    End Set
End Property
Public ReadOnly Property BeadRect() As RectangleF()
    Get
        Return _BeadRect
    End Get
End Property
Public ReadOnly Property BlockRegion() As Region
    Get
        Return _BlockRegion
    End Get
End Property
Public ReadOnly Property BlockRectangles() As RectangleF()
    Get
        Return _BlockRectangles
    End Get
End Property
Public ReadOnly Property BlockTile() As Drawing2D.GraphicsPath
    Get
        Return _BlockPath
    End Get
End Property
Public ReadOnly Property WireTile() As Drawing2D.GraphicsPath
    Get
        Return _WirePath
    End Get
End Property
Public ReadOnly Property Blockcoords() As Point()
    Get
        Return _Blockcoords
    End Get
End Property
Public ReadOnly Property Beadcoords() As Point()
    Get
        Return _Beadcoords
    End Get
End Property
Public ReadOnly Property Wirecoords() As Point()
    Get
        Return _Wirecoords
    End Get
End Property
Public Property FillColour() As Color
    Get
        Return _FillColour
    End Get
    Set(value As Color)
        _FillColour = value
    End Set
End Property
Public Property HighlightColour() As Color
    Get
        Return _HighlightColour
    End Get
    Set(value As Color)
        _HighlightColour = value
    End Set
End Property
Public Property Linecolour() As Color
    Get
        Return _LineColour
    End Get
    Set(value As Color)
        _LineColour = value
    End Set
End Property
Public Property ShowOutline() As Boolean
    Get
        Return _ShowOutline
    End Get
    Set(value As Boolean)
        _ShowOutline = value
    End Set
End Property
Public Property IsSelected() As Boolean
    Get
        Return _IsSelected
    End Get
    Set(value As Boolean)
        _IsSelected = value
    End Set
End Property
Public Property IsPlaced() As Boolean
    Get
        Return _IsPlaced
    End Get
    Set(value As Boolean)
        _IsPlaced = value
    End Set
End Property
Public Property Style() As String
    Get
        Return _Style
    End Get
    Set(value As String)
        _Style = value
    End Set
End Property
Public WriteOnly Property BoardArea() As RectangleF
    Set(value As RectangleF)
        _BoardArea = value
    End Set
End Property
Public WriteOnly Property PlayArea() As RectangleF
    Set(value As RectangleF)
        _PlayArea = value
    End Set
End Property

'Description:   Constructor. Converts Strings from My.Resources to arrays of points, coverts arrays into
'               GraphicsPaths. Load user settings. Moves GraphicsPaths from OPoint to StartingPos.
'Parameters:    TileName = Polyomino Name, e.g. "T" Integer = s (size of tile) Point = Pos (starting position
'               of start of tile
'               (top left corner) 
'Variables:     tempMatrix      holds translation data from original (point (0,0))
'Modules:       None
'Return Value:  NA

Public Sub New(ByVal TileName As String, ByVal s As Integer, ByVal Pos As Point, ByVal style As String, ByVal Outline As Boolean)
    Dim tempMatrix As New Drawing2D.Matrix
    _Scale = s
    _StartingPos = Pos
    _Style = style
    _ShowOutline = Outline

    ' The translation is built first but applied only after the paths exist at the origin.
    ' ResetTile repeats this order.
    tempMatrix.Translate(Pos.X, Pos.Y)                                                  'translation matrix from original (0,0) to StartingPos

    ' Get Tiles name
    _Name = TileName                                                                    'Name of Tile from TileName
    ' Setting keys are the tile name plus Fill, High and Line. SaveSettings writes the same keys,
    ' so both must change together.
    _FillColour = My.Settings(_Name & "Fill")                                           'Set current fill colour
    _HighlightColour = My.Settings(_Name & "High")                                      'set current highlight colour
    _LineColour = My.Settings(_Name & "Line")                                           'set current linecolour

    ' Convert Strings to Coordinates
    _Blockcoords = SplitCoordString(My.Resources.Resources.ResourceManager.GetString(TileName), s)
    _Wirecoords = SplitCoordString(My.Resources.Resources.ResourceManager.GetString(TileName & "W"), s)
    _Beadcoords = SplitCoordString(My.Resources.Resources.ResourceManager.GetString(TileName & "B"), s)

    ' Create Graphics Paths
    Call BuildBlockTile()
    Call BuildWireTile()
    Call BuildBeadTile(s)

    ' Create Final Tile
    Call TransformTiles(tempMatrix)
End Sub

'Description:   Gets strings from My.Resources ("T" or "Y" etc) and Splits into array of Points containing
'               Coordinates for the outline of the tile
'Parameters:    String containing Coordinates (eg T) Integer = scale for creating tile coords 

'Variables:     coord()         Array containing Coordinates, every second entry being X or Y coordinate
'               X               traversing variable for coord()
'               count           variable to traverse points() array
'               points()        array holding Coordinate data for outline of tile

'Modules:       None
'Return Value:  Array of Points, Each defining next starting point for line in GraphicsPath
Private Function SplitCoordString(ByVal s As String, ByVal scale As Integer) As Point()
    Dim coord() As String                                                               'unsorted coordinate data
    Dim count As Integer = 0
    Dim X As Integer
    Dim Num As Integer                                                                  'number of coordinate pairs (num/2)
    Dim points() As Point                                                               'Array of coordinates to be returned

    ' The string is a flat list x,y,x,y and each pair becomes one point. With scale 10, "0,0,3,1"
    ' gives (0,0) and (30,10).
    coord = Split(s, ",")                                                               'splits coordinates at each comma
    Num = coord.Length / 2                                                              'calculate number of coordinate pairs
    ReDim points(Num - 1)                                                               'sets size of return array of coordinates

    For X = 0 To UBound(coord) Step 2                                                   'pulls coordinates out of coord() and puts them into points()
        points(count).X = CDbl(coord(X)) * scale
        points(count).Y = CDbl(coord(X + 1)) * scale
        count += 1
    Next X
    Return points
End Function

'Description:   Creates a path of the Tile and creates a Region based on that Path
'Parameters:    None
'Variables:     None
'Modules:       None
'Return Value:  None
Private Sub BuildBlockTile()

    _BlockPath = New Drawing2D.GraphicsPath                                             'Create new path for Selected tile
    _BlockPath.AddPolygon(_Blockcoords)                                                 ' Add tiles outline as a polygon
    _BlockRegion = New Region(_BlockPath)                                               'Create new region from _BlockPath
    ' Scanned with an identity matrix, so the rectangles are in the path's coordinates at the
    ' moment of building.
    _BlockRectangles = _BlockRegion.GetRegionScans(New Drawing2D.Matrix)                'Get Rectangles for drawing routine
End Sub

'Description:   Builds and Closes the _WirePath from the points in _Wirecoords
'Parameters:    None
'Variables:     X               Loop variable
'Modules:       None
'Return Value:  NA
Private Sub BuildWireTile()
    Dim X As Integer                                                                    'Loop Variable

    _WirePath = New Drawing2D.GraphicsPath                                              'Builds new Path for _WirePath
    _WirePath.StartFigure()                                                             'Start First Figure

    ' Each pair of neighbouring points becomes its own closed figure, so n points give n-1
    ' separate segments rather than one joined outline.
    For X = 0 To UBound(Wirecoords) - 1
        _WirePath.AddLine(_Wirecoords(X), _Wirecoords(X + 1))
        _WirePath.CloseFigure()
        _WirePath.StartFigure()
    Next X
End Sub

'Description:   Poplulates the rectangles for each bead, one rect defines one bead.
'Parameters:    Integer = Tile Scale
'Variables:     X               Loop variable
'Modules:       None
'Return Value:  NA
Private Sub BuildBeadTile(ByVal scale As Integer)
    Dim X As Integer

    ' _BeadRect holds five entries, so the bead resource may give at most five pairs. Each bead is
    ' a scale-by-scale square with its corner at the coordinate.
    For X = 0 To UBound(Beadcoords)                                                     'populate rectangles for each bead
        _BeadRect(X) = New Rectangle(_Beadcoords(X).X, _Beadcoords(X).Y, scale, scale)
    Next X

    ' A new LitBeads is built on every call, so ResetTile also drops earlier bead moves.
    Beads = New LitBeads(_BeadRect)                                                     'Create New LitBeads class
End Sub

'Description:   does just as it says on the tin
'Parameters:    Drawing2D.Matrix
'Variables:     NA
'Modules:       None
'Return Value:  NA
Private Sub TransformTiles(ByVal m As Drawing2D.Matrix)

    _BlockRegion.Dispose()
    _BlockRegion = Nothing
    ' Each matrix is applied to the current paths, so moves compose: two calls translating by 10
    ' leave the tile 20 away. The region is rebuilt from the moved path. _BlockRectangles and
    ' _BlockBounds are not touched here and keep their old values until DrawMe or TileIsOnBoard
    ' recomputes them.
    _BlockPath.Transform(m)
    _BlockRegion = New Region(_BlockPath)                                               'Create new region from _BlockPath
    _WirePath.Transform(m)
    Beads.Transform(m)
End Sub

'Description:   Resets Tile to original state
'Parameters:    None
'Variables:     tempMatrix      holds translation data from original (point (0,0))
'Modules:       None
'Return Value:  NA

Public Sub ResetTile()
    Dim tempMatrix As New Drawing2D.Matrix                                                'holds transformation data

    tempMatrix.Translate(_StartingPos.X, _StartingPos.Y)                                  'tranlsation matrix from original (0,0) to StartingPos

    ' Rebuilds from the coordinate arrays, which no transform changes, so every rotation, mirror
    ' and move is dropped before the tile returns to its start, no longer placed.
    _IsPlaced = False
    Call BuildBlockTile()
    Call BuildWireTile()
    Call BuildBeadTile(_Scale)

    Call TransformTiles(tempMatrix)
End Sub

'Description:   Applies translation matrix to tile to move it to new location
'Parameters:    Point = Dist
'Variables:     tempMatrix      holds translation data from original (point (0,0))
'Modules:       None
'Return Value:  NA
Public Sub MoveTiles(ByVal Dist As Point)
    Dim tempmatrix As New Drawing2D.Matrix

    ' Dist is relative to the current position, not a target point.
    tempmatrix.Translate(Dist.X, Dist.Y)
    Call TransformTiles(tempmatrix)
End Sub

'Description:       Snaps the tile's top left corner (bounding box) onto the grid, The region actually drops
'Parameters:        boolean, true for actual move, false for a Test
'Variables:         tempmatrix      holds translation data
'                   DistX           Amount Region is moved on the X axis to snap to the grid
'                   DistY           Amount Region is moved on the Y axis to snap to the Grid
'Modules:           None
'Return Value:      Position of drop on board (used for solver)
Public Function SnaptoGrid(ByVal TestorMove As Boolean) As Point
    ' Works from _BlockBounds, which only DrawMe refreshes, so a tile moved since its last paint
    ' snaps from its old bounds.
    Dim tempmatrix As New Drawing2D.Matrix
    Dim DistX As Single
    Dim DistY As Single

    ' Translation Distance = ((Bounding Pos.X (ULHC) - offset on board) / scale) = how many blocks out (as a float) - the int part of that to get the distance actually dropped. 
    DistX = -(((_BlockBounds.X - _BoardArea.X) / _Scale) - CInt((_BlockBounds.X - _BoardArea.X) / _Scale))
    DistY = -(((_BlockBounds.Y - _BoardArea.Y) / _Scale) - CInt((_BlockBounds.Y - _BoardArea.Y) / _Scale))

    'Translation Distance * scale
    DistX = _Scale * DistX
    DistY = _Scale * DistY

    ' With False nothing moves and the offset is only returned. GetRectangles uses this to preview
    ' where the tile would land.
    If TestorMove = True Then
        tempmatrix.Translate(DistX, DistY)
        Call TransformTiles(tempmatrix)
    End If

    Return New Point(DistX, DistY)
End Function

'Discription: Rotates Tile using mouse position as centre
'Parameters: Integer = Dir, Integer = Dist (degrees rotated),  Angle to be rotated (360)Point = MP (Mouse Position)
'Variables:  NA
'Modules:    Iif selects size of step depending on Style of Tile 
'Return Value: NA
Public Sub RotateTiles(ByVal dir As Integer, ByVal Dist As Integer, ByVal MP As Point, ByVal animate As Boolean)
    Dim CurrentAngle As Integer                                                         'controls rotation of tile step by step
    ' The step depends on the Style field, not on the style passed to DrawMe.
    Dim i As Integer = CInt(IIf(Style = "Bead", 5, 2))                                  'variable for size of rotation step
    Dim tempMatrix As New Drawing2D.Matrix                                              'holds rotation data

    If animate = False Then
        ' The angle is dir times Dist degrees about MP, so the sign of dir picks the direction.
        tempMatrix.RotateAt(dir * Dist, MP)                                             'rotate path to new position
        Call TransformTiles(tempMatrix)

    Else
        ' only set up to do 360 degrees
        For CurrentAngle = 1 To Dist Step i
            ' Reset each pass so the matrix holds only one step. TransformTiles adds that step
            ' onto the already turned paths.
            tempMatrix.Reset()
            tempMatrix.RotateAt(dir * i, MP)
            TransformTiles(tempMatrix)
            ' Each frame is painted before the next step, so the call returns only after the whole
            ' animation.
            GameScreen.Refresh()                                                        'refresh area to draw next shape
        Next
    End If
End Sub

'Description:   Reflects tiles through mouse position, If animate = true, animate fold
'Parameters:    integer 1 for x axis, anything else for y axis, point = mouse position,
'Variables:     tempmatrix params differ from x to y
'Modules:       Animate_Reflect = animates reflection if animate = true
'Return Value:  None
Public Sub ReflectTiles(ByVal mirror As Integer, ByVal MP As Point, ByVal animate As Boolean)
    Dim tempmatrix As Drawing2D.Matrix

    If animate = True Then
        Animate_Reflect(mirror, MP)
    Else
        If mirror = 1 Then                                                              'x axis
            ' x' = 2*MP.X - x mirrors across the vertical line through the mouse: with MP.X 100, a
            ' point at 80 moves to 120. The other branch does the same across the horizontal line
            ' through MP.Y.
            tempmatrix = New Drawing2D.Matrix(-1.0F, 0.0F, 0.0F, 1.0F, MP.X * 2, 0.0F)
        Else                                                                            'y axis
            tempmatrix = New Drawing2D.Matrix(1.0F, 0.0F, 0.0F, -1.0F, 0.0F, MP.Y * 2)
        End If

        Call TransformTiles(tempmatrix)
    End If
End Sub

'Description:   Creates the Illusion of Folding a tile up/down or left right.
'               Makes a copy of the tile, transforms it to flip and then folds the 
'               two together by an amount related the CurrentAngle/100
'Parameters:    Axis = X or Y axis, MP = mouse position, 
'Variables:     CurentAngle     controls the amount the (invisible) flipped tile is folded onto visible tile
'               temp...         Collection of vars to hold temporary data to be used in transformation and recovery (eg _Blockpath)
'               i               size of step (CurrentAngle) depending on tile style (Bead = 8 etc!)
'Modules:       None
'Return Value:  None
Private Sub Animate_Reflect(ByVal Axis As Integer, ByVal mp As Point)

    Dim CurrentAngle As Integer
    Dim tempMatrix As Drawing2D.Matrix
    Dim i As Integer = CInt(IIf(_Style = "Bead", 8, 4))                                 'Transformation Step depending on style of tile (lower takes longer!)..will work under 8, but slow

    'Tile used for Blockpath
    Dim FtoL_BlockPath As Drawing2D.GraphicsPath
    Dim FtoL_WirePath As Drawing2D.GraphicsPath
    Dim FtoL_BeadPaths As Drawing2D.GraphicsPath
    Dim TtoF_BlockPath As Drawing2D.GraphicsPath
    Dim TtoF_WirePath As Drawing2D.GraphicsPath
    Dim TtoF_BeadPaths As Drawing2D.GraphicsPath

    FtoL_BlockPath = _BlockPath.Clone() : FtoL_WirePath = _WirePath.Clone() : FtoL_BeadPaths = Beads.BeadPath.Clone
    TtoF_BlockPath = _BlockPath.Clone() : TtoF_WirePath = _WirePath.Clone() : TtoF_BeadPaths = Beads.BeadPath.Clone

    If Axis = 1 Then
        ' The mirrored copy uses the same matrices as ReflectTiles and is prepared before the
        ' loops, so the second half only rescales it.
        TtoF_BlockPath.Transform(New Drawing2D.Matrix(-1.0F, 0.0F, 0.0F, 1.0F, mp.X * 2, 0.0F))
        TtoF_WirePath.Transform(New Drawing2D.Matrix(-1.0F, 0.0F, 0.0F, 1.0F, mp.X * 2, 0.0F))
        TtoF_BeadPaths.Transform(New Drawing2D.Matrix(-1.0F, 0.0F, 0.0F, 1.0F, mp.X * 2, 0.0F))
    Else
        TtoF_BlockPath.Transform(New Drawing2D.Matrix(1.0F, 0.0F, 0.0F, -1.0F, 0.0F, mp.Y * 2))
        TtoF_WirePath.Transform(New Drawing2D.Matrix(1.0F, 0.0F, 0.0F, -1.0F, 0.0F, mp.Y * 2))
        TtoF_BeadPaths.Transform(New Drawing2D.Matrix(1.0F, 0.0F, 0.0F, -1.0F, 0.0F, mp.Y * 2))
    End If

    ' Runs r from 1.00 down to 0.04 for both step sizes (100, 96 ... 4 or 100, 92 ... 4),
    ' squashing the tile flat onto the mouse line.
    For CurrentAngle = 100 To 1 Step -i

        Dim r As Single = CurrentAngle / 100
        If Axis = 1 Then
            ' Scales about the line through the mouse: x' = mp.X + r*(x - mp.X). With mp.X 100 and
            ' r 0.5, a point at 140 is drawn at 120.
            tempMatrix = New Drawing2D.Matrix(r, 0.0F, 0.0F, 1.0F, mp.X * (1.0F - r), 0.0F)
        Else
            tempMatrix = New Drawing2D.Matrix(1.0F, 0.0F, 0.0F, r, 0.0F, mp.Y * (1.0F - r))
        End If

        ' Each frame starts from a fresh clone of the unmoved copy, because TransformTiles
        ' composes onto the current path. Without this the squashes would multiply frame by frame.
        _BlockPath.Dispose() : _WirePath.Dispose() : Beads.BeadPath.Dispose()
        _BlockPath = FtoL_BlockPath.Clone
        _WirePath = FtoL_WirePath.Clone
        Beads.BeadPath = FtoL_BeadPaths.Clone
        Call TransformTiles(tempMatrix)
        GameScreen.Refresh()                                                    'refresh area to draw next shape
    Next

    _BlockPath.Dispose()
    _BlockPath = TtoF_BlockPath.Clone                                           'switches to reflected tile
    ' Unfolds the mirrored copy from 0.04 back up to exactly 1.00 for both step sizes, since 4 +
    ' 24*4 and 4 + 12*8 both reach 100. The tile therefore ends as the plain reflection. A step
    ' that does not divide 96 would stop short of full size.
    For CurrentAngle = 4 To 100 Step i

        Dim r As Single = CurrentAngle / 100
        If Axis = 1 Then
            tempMatrix = New Drawing2D.Matrix(r, 0.0F, 0.0F, 1.0F, mp.X * (1.0F - r), 0.0F)
        Else
            tempMatrix = New Drawing2D.Matrix(1.0F, 0.0F, 0.0F, r, 0.0F, mp.Y * (1.0F - r))
        End If

        _BlockPath.Dispose() : _WirePath.Dispose() : Beads.BeadPath.Dispose()
        _BlockPath = TtoF_BlockPath.Clone
        _WirePath = TtoF_WirePath.Clone
        Beads.BeadPath = TtoF_BeadPaths.Clone
        Call TransformTiles(tempMatrix)
        GameScreen.Refresh()                                                   'refresh area to draw next shape
    Next

    ' Only the working copies are freed. The live paths are separate clones made inside the loops.
    FtoL_BlockPath.Dispose() : TtoF_BlockPath.Dispose() : FtoL_BeadPaths.Dispose() : TtoF_BeadPaths.Dispose() : FtoL_WirePath.Dispose() : TtoF_WirePath.Dispose()
End Sub

'Description:   Determines if Tile is on Board
'Parameters:    None
'Variables:     NA
'Modules:       None
'Return Value:  True or false. Updates Blockrectangles value if true
Public Function TileIsOnBoard() As Boolean
    ' The whole bounds must lie inside the play area, and edges touching count as inside. The
    ' bounds come from the last DrawMe.
    If _PlayArea.Contains(_BlockBounds) Then
        ' On success _BlockRectangles is replaced by the snapped landing rectangles. IsOnOtherTile
        ' then tests where the tile would drop rather than where it is drawn.
        _BlockRectangles = GetRectangles()
        Return True
    Else
        Return False
    End If
End Function

'Description:   Checks if Tile overlaps another tile.
'Mothod:        If any rectangle in any tile overlaps any rect in any tile it returns true.
'Parameters:    OtherTiles as COllection, a collections of all the tiles to be tested against
'Variables:     OverLapped as boolean - gets set to true if a rectangle overlaps another, used to brea out of loops.
'Return Value:  boolean true or false
Public Function IsOnOtherTile(ByVal OtherTiles As Collection) As Boolean
    Dim OverLapped As Boolean = False

    ' Every item must be a Tile. An empty collection returns False.
    For Each t As Tile In OtherTiles
        ' Equals is not overridden, so this skips only this same instance.
        If Not t.Equals(Me) Then   'first tile checks _Blockrectangles against all other tiles all _Blockrects
            For i As Integer = 0 To UBound(t.BlockRectangles)
                For j As Integer = 0 To UBound(Me._BlockRectangles)
                    ' IntersectsWith needs a positive overlap, so tiles that only share an edge do
                    ' not count.
                    If Me._BlockRectangles(j).IntersectsWith(t.BlockRectangles(i)) Then
                        OverLapped = True
                        Exit For
                    End If
                Next j
                If OverLapped Then Exit For
            Next i
            If OverLapped Then Exit For
        End If
    Next t

    Return OverLapped
End Function

'Description:   Returns list of rectangles
'Parameters:    None
'Variables:     NA
'Modules:       SnaptoGrid, its value is used to transform the rect's to where the tile would drop
'Return Value:  Rectfangle array
Private Function GetRectangles() As RectangleF()
    Dim Transform As Boolean = False
    Dim Move_Place As Point
    Dim tempmatrix As New Drawing2D.Matrix
    Dim region As Region

    Move_Place = SnaptoGrid(Transform)
    tempmatrix.Translate(Move_Place.X, Move_Place.Y)
    ' Works on a clone so the tile's own region stays where it is drawn.
    region = _BlockRegion.Clone
    region.Transform(tempmatrix)

    GetRectangles = region.GetRegionScans(New Drawing2D.Matrix)
    region.Dispose()

End Function

'Description:   Saves Tiles Settings to User
'Parameters:    None
'Variables:     Keyf            Name of Fillcolour setting for Tile
'               Keyh            Name of HighlightColour
'               keyl            Name of LineColour
'Modules:       None
'Return Value:  NA
Public Sub SaveSettings()
    Dim keyf As String = _Name & "Fill"                                                 'Strings to hold names of whole colour, light and dark parts of tile
    Dim keyh As String = _Name & "High"
    Dim keyl As String = _Name & "Line"

    My.Settings(keyf) = _FillColour                                                     'set user settings to current tile colours
    My.Settings(keyh) = _HighlightColour
    My.Settings(keyl) = _LineColour
    ' Save persists every user setting, not only this tile's three.
    My.Settings.Save()
End Sub

'Description:   Draws the Tile onto the Board - How it draws depends on what style is choosen by the user.
'Parameters:    Grphs = Paint Event Handler Argument, style as string
'Variables:     Tilecolour      used to hold the current colour to draw the tile with, changes depending if IsSelected or not
'Modules:       None
'Return Value:  NA
Public Sub DrawMe(ByVal G As Graphics, ByVal style As String)

    'sets colour
    Dim TileColour As Color = CType(IIf(_IsSelected = True, _HighlightColour, _FillColour), Color)

    ' The bounds are in this Graphics' coordinates and feed SnaptoGrid and TileIsOnBoard. A tile
    ' must be painted before those calls see its new place.
    _BlockBounds = BlockRegion.GetBounds(G)
    _BlockRectangles = BlockRegion.GetRegionScans(New Drawing2D.Matrix)                 'Redundant, but keeps blockrect updated in case of errors in other regions!

    ' draws tiles onto board based on which style is selected. 
    Select Case style
        Case "Block"
            Dim ColouredBrush As New SolidBrush(TileColour)
            G.FillPath(ColouredBrush, _BlockPath)                                       'Fill Tiles with solid colours
            ColouredBrush.Dispose()
            If _ShowOutline = True Then
                Dim ColouredPen As New Pen(_LineColour)
                G.DrawPath(ColouredPen, _BlockPath)
                ColouredPen.Dispose()
            End If
        Case "Wire"
            Dim ColouredPen As New Pen(_LineColour)
            G.DrawPath(ColouredPen, _WirePath)
            ColouredPen.Dispose()
        Case "Bead"
            Beads.DrawPaths(G, TileColour, Color.White, _ShowOutline, _LineColour)
    End Select
End Sub

End Class
