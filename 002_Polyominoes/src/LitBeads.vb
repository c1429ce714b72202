''' <summary>
''' Draws five shaded beads: the constructor adds one ellipse per rectangle to a shared path, and
''' Transform moves that path, then splits it into the Beads array and computes a highlight point
''' for each. DrawPaths fills every bead with a radial gradient centred on that point. Transform
''' must run before DrawPaths, because only it fills Beads and _BrushCenter.
''' </summary>
Public Class LitBeads

    Property BeadPath As Drawing2D.GraphicsPath = New Drawing2D.GraphicsPath

    ''' <summary>
    ''' The factor is 0 at position 0, rises to 0.4 at the midpoint, and stays at 1 from position
    ''' 0.8 to the end.
    ''' </summary>
    Private FactorArray() As Single = {0.0F, 0.4F, 1.0F, 1.0F}
    Private PositionArray() As Single = {0.0F, 0.5F, 0.8F, 1.0F}
    Private _BrushCenter(4) As Point
    Private Beads(4) As Drawing2D.GraphicsPath
    Private _CenterColour, _SurroundColour, _HighlightSurround As Color

    Public Sub New(Rects() As RectangleF)
        Dim idx As Integer
        For idx = 0 To UBound(Rects)
            BeadPath.AddEllipse(Rects(idx))
            ' Each ellipse stays its own figure, so GetSubPaths can read the beads back one at a
            ' time.
            BeadPath.SetMarkers()
        Next
    End Sub

    Public Sub Transform(m As Drawing2D.Matrix)
        BeadPath.Transform(m)
        GetSubPaths()
        GetBrushCenters()
    End Sub

    Private Sub GetSubPaths()
        Dim IsClosed As Boolean
        Dim gpi As Drawing2D.GraphicsPathIterator = New Drawing2D.GraphicsPathIterator(BeadPath)
        Dim PointCount As Integer
        For idx = 0 To 4
            ' Frees the bead paths left by an earlier Transform call.
            If Not IsNothing(Beads(idx)) Then Beads(idx).Dispose()
            Beads(idx) = New Drawing2D.GraphicsPath
        Next
        gpi.Rewind()
        ' Reads the first five figures in order into Beads(0) to Beads(4).
        PointCount = gpi.NextSubpath(Beads(0), IsClosed)
        PointCount = gpi.NextSubpath(Beads(1), IsClosed)
        PointCount = gpi.NextSubpath(Beads(2), IsClosed)
        PointCount = gpi.NextSubpath(Beads(3), IsClosed)
        PointCount = gpi.NextSubpath(Beads(4), IsClosed)
        gpi.Dispose()
    End Sub

    Private Sub GetBrushCenters()
        Dim idx As Integer
        Dim pnts() As PointF
        For idx = 0 To 4
            pnts = Beads(idx).PathPoints
            ' Points 0 and 6 of an ellipse path lie on opposite sides, so their midpoint is the
            ' centre, shifted by 10. For example, (100,50) and (60,50) give (90,60).
            _BrushCenter(idx).X = CInt(10 + (pnts(0).X + pnts(6).X) / 2.0F)
            _BrushCenter(idx).Y = CInt(10 + (pnts(0).Y + pnts(6).Y) / 2.0F)
        Next
    End Sub

    Public Sub DrawPaths(ByVal G As Graphics, ByVal Outercol As Color, ByVal Innercol As Color, ByVal Outline As Boolean, ByVal OutLineCol As Color)
        Dim blend As Drawing2D.Blend = New Drawing2D.Blend
        blend.Factors = FactorArray
        blend.Positions = PositionArray
        For idx = 0 To 4
            Dim pgBrush As Drawing2D.PathGradientBrush = New Drawing2D.PathGradientBrush(Beads(idx))
            pgBrush.CenterPoint = _BrushCenter(idx)
            pgBrush.CenterColor = Innercol
            pgBrush.SurroundColors = New Color() {Outercol}
            pgBrush.Blend = blend
            ' Each bead gets a new brush, because the brush is built from that bead's own path.
            G.FillPath(pgBrush, Beads(idx))
            If Outline Then
                Dim pen As Pen = New Pen(OutLineCol)
                G.DrawPath(pen, Beads(idx))
                pen.Dispose()
            End If
            pgBrush.Dispose()
        Next
    End Sub

End Class
