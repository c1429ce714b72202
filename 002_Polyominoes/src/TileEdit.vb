Partial Public Class TileEdit
''' <summary>
''' For a PathGradientBrush, position 0 is the bead edge and 1 its centre. Each factor is the share
''' of the centre colour, so the edge keeps the tile colour and the inner fifth is white. Both
''' arrays must be the same length and run from 0 to 1.
''' </summary>
Private FactorArray() As Single = {0.0F, 0.4F, 1.0F, 1.0F}                          'shading for beads
Private PositionArray() As Single = {0.0F, 0.5F, 0.8F, 1.0F}

Private _Name As String
Private _FillColour As Color
Private _HighlightColour As Color
Private _LineColour As Color
Private _BlockCoords() As Point
Private _BeadCoords() As Point
Private _LineCoords() As Point
Private Beads(4) As Drawing2D.GraphicsPath
Private _BrushCenter(4) As Point
Private _Offset As Point

Private _NewFill As Color
Private _NewHigh As Color
Private _NewLine As Color

'Readonly properties
Public ReadOnly Property Name() As String
    Get
        Return _Name
    End Get
End Property
Public ReadOnly Property OriginalFillColour() As Color
    Get
        Return _FillColour
    End Get
End Property
Public ReadOnly Property OriginalHighlightColour() As Color
    Get
        Return _HighlightColour
    End Get
End Property
Public ReadOnly Property OriginalLineColour() As Color
    Get
        Return _LineColour
    End Get
End Property

'Read/Write Properteis
Public Property Offset() As Point
    Get
        Return _Offset
    End Get
    Set(value As Point)
        _Offset = value                             ' offset tile to screen
    End Set
End Property
Public Property FillColour() As Color
    Get
        Return _NewFill
    End Get
    Set(value As Color)
        _NewFill = value
    End Set
End Property
Public Property HighlightColour() As Color
    Get
        Return _NewHigh
    End Get
    Set(value As Color)
        _NewHigh = value
    End Set
End Property
Public Property LineColour() As Color
    Get
        Return _NewLine
    End Get
    Set(value As Color)
        _NewLine = value
    End Set
End Property

Public Sub New(ByVal Name As String, ByVal FC As Color, ByVal HC As Color, ByVal LC As Color, ByVal block() As Point, ByVal bead() As Point, ByVal line() As Point)
    _Name = Name                                    ' needs to know which tile it is
    _FillColour = FC                                ' gets colour to display current colour
    _HighlightColour = HC
    _LineColour = LC

    _NewFill = FC                                   ' gets colour to set tiles to after edits
    _NewHigh = HC
    _NewLine = LC

    ' Point is a structure, so Clone copies the values and the halving in ScaleCoords leaves the
    ' caller's arrays unchanged.
    _BlockCoords = block.Clone
    _BeadCoords = bead.Clone
    _LineCoords = line.Clone


    Call ScaleCoords()

End Sub

Private Sub ScaleCoords()
    ' my original scale for tilecreation was 2x on board, ive done this so that solving is easier!
    For i As Integer = 0 To UBound(_BlockCoords)
        ' The half is assigned to an Integer, so odd values round to even: 5 gives 2 and 7 gives
        ' 4.
        _BlockCoords(i).X = _BlockCoords(i).X / 2
        _BlockCoords(i).Y = _BlockCoords(i).Y / 2
    Next

    For i As Integer = 0 To UBound(_BeadCoords)
        _BeadCoords(i).X = _BeadCoords(i).X / 2
        _BeadCoords(i).Y = _BeadCoords(i).Y / 2
    Next

    For i As Integer = 0 To UBound(_LineCoords)
        _LineCoords(i).X = _LineCoords(i).X / 2
        _LineCoords(i).Y = _LineCoords(i).Y / 2
    Next
End Sub

'Creates tile from coords array, moves it to centre on screen
Private Function BlockPath() As Drawing2D.GraphicsPath
    Dim b As New Drawing2D.GraphicsPath
    Dim tempMatrix As New Drawing2D.Matrix

    ' Built fresh on every draw from the current Offset, so a new Offset shows on the next paint.
    tempMatrix.Translate(_Offset.X, _Offset.Y)                  'translation matrix from original to StartingPos
    b.AddPolygon(_BlockCoords)
    b.Transform(tempMatrix)
    tempMatrix.Dispose()
    Return b
End Function

'Creates Wire from coords array, moves it to center on screen
Private Function LinePath() As Drawing2D.GraphicsPath
    Dim b As New Drawing2D.GraphicsPath
    Dim tempMatrix As New Drawing2D.Matrix

    tempMatrix.Translate(_Offset.X, _Offset.Y)
    ' AddLines joins all points into one open figure, unlike the separate segments the board tile
    ' uses.
    b.AddLines(_LineCoords)
    b.Transform(tempMatrix)
    tempMatrix.Dispose()
    Return b
End Function

'Creates one bead per square from coords array, each half the board scale, moves them to centre on screen
Private Function BeadPath() As Drawing2D.GraphicsPath
    Dim b As New Drawing2D.GraphicsPath
    Dim tempMatrix As New Drawing2D.Matrix

    tempMatrix.Translate(_Offset.X, _Offset.Y)
    For Each Corner As Point In _BeadCoords
        b.AddEllipse(Corner.X, Corner.Y, 20, 20)
    Next
    b.Transform(tempMatrix)
    tempMatrix.Dispose()
    Return b
End Function

' draws blocks, need sto take in whether it was chosenfill or high.
Public Sub DrawBlocks(ByVal G As Graphics, ByVal chosencol As Boolean, ByVal showline As Boolean)
    Dim TileColour As Color
    Dim b As Drawing2D.GraphicsPath = BlockPath()
    ' True draws with the edited fill colour, False with the edited highlight.
    TileColour = CType(IIf(chosencol = True, _NewFill, _NewHigh), Color)

    Dim TileBrush As New SolidBrush(TileColour)
    G.FillPath(TileBrush, b)
    TileBrush.Dispose()
    If showline Then
        Dim e As New Pen(_NewLine)
        G.DrawPath(e, b)  ' outline tiles
        e.Dispose()
    End If
    b.Dispose()
End Sub

Public Sub DrawLines(ByVal G As Graphics)
    Dim b As Drawing2D.GraphicsPath = LinePath()

    Dim e As New Pen(_NewLine)
    G.DrawPath(e, b)
    e.Dispose()
    b.Dispose()
End Sub

Public Sub DrawBeads(ByVal G As Graphics, ByVal ChosenCol As Boolean, ByVal showline As Boolean)
    Dim Tileblend As New Drawing2D.Blend
    Dim BeadGradient As Drawing2D.PathGradientBrush
    Dim BeadColor As Color = Color.White
    Dim BeadOutline As Pen
    Dim TileColour As Color

    GetSubPaths()
    GetBrushCenters()
    Tileblend.Factors = FactorArray
    Tileblend.Positions = PositionArray

    TileColour = CType(IIf(ChosenCol = True, _NewFill, _NewHigh), Color)

    For i As Integer = 0 To 4
        BeadGradient = New Drawing2D.PathGradientBrush(Beads(i))        ' PathGradientBrush is very usful when drawing objects as it sets the brush to the shape of the object it is drawing!
        ' _BrushCenter must have been refilled by GetBrushCenters for this frame's beads.
        BeadGradient.CenterPoint = _BrushCenter(i)
        BeadGradient.CenterColor = BeadColor
        BeadGradient.SurroundColors = {TileColour}      ' nice trick to see how this works is use just SurrondColors instead of centre colour!
        BeadGradient.Blend = Tileblend

        G.FillPath(BeadGradient, Beads(i))
        BeadGradient.Dispose()

        If showline Then
            BeadOutline = New Pen(_NewLine)
            G.DrawPath(BeadOutline, Beads(i))
            BeadOutline.Dispose()
        End If
    Next

End Sub

' splits the largest path in a tile into 5 paths, 1 path per bead
Private Sub GetSubPaths()

    Dim TempGP As Drawing2D.GraphicsPath = BeadPath()
    Dim IsClosed As Boolean
    Dim PathIterator As New Drawing2D.GraphicsPathIterator(TempGP)

    ' set up Gps for Each bead
    For x As Integer = 0 To 4
        ' New paths on every call, so earlier beads never carry over.
        If Not IsNothing(Beads(x)) Then Beads(x).Dispose()
        Beads(x) = New Drawing2D.GraphicsPath
    Next

    'split paths into each bead
    PathIterator.Rewind()
    ' Assumes the bead path holds at least five figures, taken in order, one per bead.
    Dim PointCount As Integer = PathIterator.NextSubpath(Beads(0), IsClosed)         'get first bead path!
    PointCount = PathIterator.NextSubpath(Beads(1), IsClosed)                        'get Second Bead Path!
    PointCount = PathIterator.NextSubpath(Beads(2), IsClosed)                        'get third bead path
    PointCount = PathIterator.NextSubpath(Beads(3), IsClosed)                        '4th bead path
    PointCount = PathIterator.NextSubpath(Beads(4), IsClosed)                        '5th bead Path.
    PathIterator.Dispose() : TempGP.Dispose()
End Sub

'returns Points id where bead widest points meet, makes the glare on beads come from same direction
Private Sub GetBrushCenters()

    Dim temp() As PointF

    For BeadCount As Integer = 0 To 4
        temp = Beads(BeadCount).PathPoints
        ' Takes the midpoint of points 0 and 6, then adds 10 right and down on every bead so the
        ' glare falls the same way on each. Each bead path needs at least seven points. Points at
        ' (0,0) and (20,20) give (20,20).
        _BrushCenter(BeadCount).X = CInt(((temp(0).X + temp(6).X) / 2) + 10)     ' find centre of this bead   
        _BrushCenter(BeadCount).Y = CInt(((temp(0).Y + temp(6).Y) / 2) + 10)
    Next BeadCount
End Sub

End Class
