Imports ColourSpaceConverter

<System.Drawing.ToolboxBitmap(GetType(HLSPalette), "HLSPalette.ico")> _
Public Class HLSPalette

    ''' <summary>
    ''' Raised on the UI thread after each palette redraw, with the colour under the crosshair.
    ''' </summary>
    Event ColourChanged(ByVal sender As Object, ByVal col As System.Drawing.Color)
    ''' <summary>
    ''' Both click events pass the swatch's current BackColor.
    ''' </summary>
    Event Preview_Click(ByVal sender As Object, ByVal col As System.Drawing.Color)
    Event ComplimentaryColour_Click(ByVal sender As Object, ByVal col As System.Drawing.Color)

    Enum Axes ' Not used You can ignore this bit
        XYZasSLH ' Not used You can ignore this bit
        XYZasHSL ' Not used You can ignore this bit
        XYZasHLS ' Not used You can ignore this bit
    End Enum ' Not used You can ignore this bit

    ''' <summary>
    ''' Cleared as the last step of Load. Until then the Colour setter stores the value without
    ''' redrawing.
    ''' </summary>
    Dim Initialising As Boolean = True ' A flag to indicate the control is being initialised
    Dim _ShowReadout As Boolean = True
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Description("Sets the colour displayed by the palette.")> _
    Public Property ShowReadout() As Boolean
        Get
            Return _ShowReadout
        End Get
        Set(ByVal value As Boolean)
            _ShowReadout = value
            ' Resizes at once, so setting this before Load also applies.
            Me.ChooserSize(_ShowReadout)
        End Set

    End Property

    Dim _Colour As System.Drawing.Color = Color.Red
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.Description("Sets the colour displayed by the palette.")> _
    Public Property Colour() As System.Drawing.Color
        Get
            Return _Colour
        End Get
        Set(ByVal value As System.Drawing.Color)
            _Colour = value
            ' Before Load finishes, the value is only stored. Load draws from _Colour, so a colour
            ' set before the control is shown takes effect there.
            If Not Initialising Then Me.NewColour(_Colour)
        End Set
    End Property


    ''' <summary>
    ''' Last mouse position on ZImage during a slider drag, used to work out each move's delta.
    ''' </summary>
    Dim MousePos As System.Drawing.Point
    Dim Crosshair As System.Drawing.Point
    ''' <summary>
    ''' Top row of the slider handle in ZImage pixels. Dragging keeps it in 0..358, and
    ''' SliderPositionfromLightness gives -1..358.
    ''' </summary>
    Dim SliderLocation As Integer
    ''' <summary>
    ''' The slider's white tick is drawn 5 pixels below SliderLocation. SliderPositionfromLightness
    ''' adds this offset, then subtracts 6.
    ''' </summary>
    Dim SliderOffset As Integer = 5
    ''' <summary>
    ''' A drag moves the slider only when the press started on the handle.
    ''' </summary>
    Dim OnCursor As Boolean = False
    ''' <summary>
    ''' The newest redraw asked for while the palette or bar worker was busy. The worker's
    ''' completion starts it, so the last colour asked for is the one drawn.
    ''' </summary>
    Dim PalettePending As Double() = Nothing
    Dim ZBarPending As Double() = Nothing

    '----------------------------------------------------------------------------------------
    Private Sub HLSPalette_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Initialise palette
        'Set size of palette based on readout show or hide option
        Me.ChooserSize(_ShowReadout)

        'Generate main palette image
        Me.MainPaletteFill(_Colour)

        'Set cursor circle 
        Me.MainImage.Cursor = New Cursor(CreateCursor().GetHicon())

        'Generate ZBar Image
        ZBarFill(_Colour)

        'Set Slider Position for Current Colour
        SliderLocation = SliderPositionfromLightness(_Colour)

        'Place Slider on Image
        Draw_Slider(SliderLocation)

        'Set Crosshair Position for Current Colour
        Crosshair = XYfromHueSaturation(_Colour)

        'Place Crosshair on image
        Draw_Crosshair(Crosshair)

        'Fill preview areas
        Preview.BackColor = _Colour

        'Fill in the readout
        PopulateData(_Colour)

        'Initialisation complete
        Initialising = False
    End Sub
    '----------------------------------------------------------------------------------------
    Private Sub MainPaletteFill(ByVal col As System.Drawing.Color)

        'Fills the image with the hue and saturation range for the current lightness

        Dim HSL() As Double = ColourConverter.ColorToHSL(col) ' Get the current lightness
        Dim i As Integer

        Dim bmp As Bitmap
        bmp = New Bitmap(360, 360)

        'Draw hue/saturation image
        Using g As Graphics = Graphics.FromImage(bmp)
            For i = 0 To 360
                ' Column i shows hue 359 - i, fading from full saturation at the top to none at
                ' the bottom at the current lightness. XYfromHueSaturation relies on this layout.
                Dim gbrush As System.Drawing.Drawing2D.LinearGradientBrush = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(i, 0), New Point(i, 360), ColourConverter.HSLToColor({359 - i, 1.0, HSL(2)}), ColourConverter.HSLToColor({359 - i, 0.0, HSL(2)}))
                Dim gpen As Pen = New Pen(gbrush)
                g.DrawLine(gpen, New Point(i, 0), New Point(i, 360))
                gbrush.Dispose()
                gpen.Dispose()
            Next
        End Using

        ' Dispose of background image and replace with new one
        If Not IsNothing(Me.MainImage.BackgroundImage) Then
            Me.MainImage.BackgroundImage.Dispose()
        End If
        Me.MainImage.BackgroundImage = bmp

    End Sub
    '----------------------------------------------------------------------------------------
    Private Sub ZBarFill(ByVal col As System.Drawing.Color)

        ' Generates a ColorBlend where black only occurs at 0% lightness, the 100% lightness is present
        ' at 50% intensity then generates a new bitmap that uses that ColorBLend in a LinearGradientBrush
        ' The gradient brush is then applied to a free floating bitmap
        ' The bitmap is not sparse so can not be put into the background, so needs to be first drawn onto
        ' a blank bitmap the same size as the background image and that bitmap drawn onto the background image

        Dim HSL() As Double = ColourConverter.ColorToHSL(col)
        Dim Col1 As System.Drawing.Color
        Dim Col2 As System.Drawing.Color
        Dim Col3 As System.Drawing.Color

        Dim bmp2 As Bitmap

        bmp2 = New Bitmap(30, 359)
        Using g As Graphics = Graphics.FromImage(bmp2)
            ' Bar row y has lightness close to 1 - y / 359; row 179 is about 0.5.
            Dim rect As Rectangle = New Rectangle(New Point(0, 0), New Point(29, 359))

            Col1 = ColourConverter.HSLToColor({HSL(0), HSL(1), 1})
            Col2 = ColourConverter.HSLToColor({HSL(0), HSL(1), 0.5})
            Col3 = ColourConverter.HSLToColor({HSL(0), HSL(1), 0})

            ' Make the gradient
            Dim cbLinear As System.Drawing.Drawing2D.ColorBlend = New System.Drawing.Drawing2D.ColorBlend()
            ' Lightness 1 sits at the top, 0.5 (the full colour) in the middle and 0 at the
            ' bottom. This blend replaces the two end colours given to the brush constructor.
            cbLinear.Positions = {0F, 0.5F, 1.0F}
            cbLinear.Colors = {Col1, Col2, Col3}

            Dim lgbLinear As System.Drawing.Drawing2D.LinearGradientBrush = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(29, 359), ColourConverter.HSLToColor({HSL(0), HSL(1), 1}), ColourConverter.HSLToColor({HSL(0), HSL(1), 0}))
            lgbLinear.InterpolationColors = cbLinear

            ' Paint the gradient
            g.FillRectangle(lgbLinear, rect)
            lgbLinear.Dispose()
        End Using

        If Not IsNothing(Me.ZImage.BackgroundImage) Then
            Me.ZImage.BackgroundImage.Dispose()
        End If
        Me.ZImage.BackgroundImage = bmp2

    End Sub
    '----------------------------------------------------------------------------------------
    Private Function CreateCursor() As Bitmap
        Dim cursor As Bitmap
        cursor = New Bitmap(17, 17)
        Using g As Graphics = Graphics.FromImage(cursor)
            Dim r1 As Rectangle = New Rectangle(New Point(0, 0), New Point(16, 16))
            Dim r2 As Rectangle = New Rectangle(New Point(3, 3), New Point(10, 10))
            g.FillEllipse(Brushes.Blue, r1)
            g.DrawEllipse(Pens.Black, r1)
            g.FillEllipse(Brushes.Red, r2)
            g.DrawEllipse(Pens.Black, r2)
            g.DrawLine(Pens.Black, New Point(4, 8), New Point(6, 8))
            g.DrawLine(Pens.Black, New Point(10, 8), New Point(13, 8))
            g.DrawLine(Pens.Black, New Point(8, 4), New Point(8, 6))
            g.DrawLine(Pens.Black, New Point(8, 10), New Point(8, 13))
        End Using
        ' As with the crosshair, the red centre turns transparent so the colour under the mouse
        ' stays visible.
        cursor.MakeTransparent(Color.Red)
        Return cursor
    End Function
    '----------------------------------------------------------------------------------------
    Private Sub MainImage_MouseMove(sender As Object, e As MouseEventArgs) Handles MainImage.MouseMove

        'If the left button is held down and dragged, new colour selected as though mouse clicked each movement
        If e.Button = MouseButtons.Left Then MouseOnPalette(e)
    End Sub
    '----------------------------------------------------------------------------------------
    Private Sub MainImage_MouseDown(sender As Object, e As MouseEventArgs) Handles MainImage.MouseDown

        'Handles single "hold down" left click
        'Creates a blank bitmap that is displayed on mouse down then replaced by crosshair draw stops flicker on colour change due to drag move
        If e.Button = MouseButtons.Left Then
            Dim bmp As Bitmap
            bmp = New Bitmap(360, 360)
            If Not IsNothing(Me.MainImage.Image) Then Me.MainImage.Image.Dispose()
            Me.MainImage.Image = bmp
            MouseOnPalette(e)
        End If
    End Sub
    '----------------------------------------------------------------------------------------
    Private Sub MainImage_Mouseclick(sender As Object, e As MouseEventArgs) Handles MainImage.MouseClick

        'If the option is explicity a mouse click then act
        If e.Button = MouseButtons.Left Then MouseOnPalette(e)
    End Sub
    '----------------------------------------------------------------------------------------
    Private Sub MouseOnPalette(ByVal e As MouseEventArgs)

        ' The point under the mouse, kept inside the 360 by 360 palette, picks the colour drawn there
        Dim XY As New Point(Math.Min(Math.Max(e.X, 0), 359), Math.Min(Math.Max(e.Y, 0), 359))
        Dim bmp As Bitmap = Me.MainImage.BackgroundImage
        NewColour(bmp.GetPixel(XY.X, XY.Y))

        ' The crosshair stays on the point itself rather than the one worked out from the colour
        Crosshair = XY
        Draw_Crosshair(Crosshair)
    End Sub
    '----------------------------------------------------------------------------------------
    Private Sub MainImage_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MainImage.MouseUp

        ' Redraws the crosshair in the right location when all led buttons are released
        ' Otherwise gets left behind and haunts the bitmap

        Draw_Crosshair(Crosshair)
    End Sub
    '----------------------------------------------------------------------------------------
    Private Sub ZImage_MouseMove(sender As Object, e As MouseEventArgs) Handles ZImage.MouseMove

        'If mouse down and was pressed on cursor first, then is on cursor + or - 5 pixels and is in the z image then draw slider in new location
        'clear current image
        If e.Button = MouseButtons.Left And OnCursor = True Then

            If MouseInZBar(e) Then

                ' Movement is applied as a delta from the last mouse position, then clamped to
                ' 0..358 so GetZBarData never reads past the bar bitmap.
                Dim ChangeinLocation As Integer = e.Y - MousePos.Y

                ' Note we never update the absolute slider location, just increment the previous one
                ' by the difference between the Mouse Y position on the mouse down event, and the 
                ' current location. This way we keep clicking the slider in the right place, but can't
                ' move it to the very top or bottom

                SliderLocation = SliderLocation + ChangeinLocation
                ' Fix it if it's off the top
                If SliderLocation < 0 Then SliderLocation = 0
                ' Fix it if it's off the bottom
                If SliderLocation > 358 Then SliderLocation = 358

                ' Pass the position into our globals
                MousePos.X = e.X
                MousePos.Y = e.Y

                ' Draw the slider
                Draw_Slider(SliderLocation)

                Dim col As Color
                ' The sampled colour keeps the bar's hue and saturation and takes this row's
                ' lightness.
                col = GetZBarData(SliderLocation)

                'Update background
                Dim HSL As Double() = ColourConverter.ColorToHSL(col)

                ' If a redraw is already running, this lightness is kept and drawn when it
                ' finishes. The worker uses only HSL(2) of the argument.
                If Not DrawMainPalette.IsBusy Then DrawMainPalette.RunWorkerAsync(HSL) Else PalettePending = HSL

            Else
                ' If the mouse has gone outside the z bar, set OnCursor to false
                OnCursor = False
            End If

        End If
    End Sub
    '----------------------------------------------------------------------------------------
    Private Sub ZImage_MouseDown(sender As Object, e As MouseEventArgs) Handles ZImage.MouseDown
        'On mouse down check if starting pos is on cursor 
        If MouseOnSlider(e) Then
            ' Pass the position into our globals
            MousePos.X = e.X
            MousePos.Y = e.Y
            OnCursor = True
        End If
    End Sub
    '----------------------------------------------------------------------------------------
    Private Sub ZImage_MouseUp(sender As Object, e As MouseEventArgs) Handles ZImage.MouseUp
        'Reset mouse movement on cursor to False
        OnCursor = False
    End Sub
    '----------------------------------------------------------------------------------------
    Private Sub CompPreview_Click(sender As Object, e As EventArgs) Handles CompPreview.Click

        'Returns complimentary colour
        RaiseEvent ComplimentaryColour_Click(Me, CompPreview.BackColor)
    End Sub
    '----------------------------------------------------------------------------------------
    Private Sub Prev_Click(sender As Object, e As EventArgs) Handles Preview.Click

        'Returns main preview colour
        RaiseEvent Preview_Click(Me, Preview.BackColor)
    End Sub
    '----------------------------------------------------------------------------------------
    Private Function MouseOnSlider(e As System.Windows.Forms.MouseEventArgs) As Boolean

        'Checks if first click was on the slider
        If e.X > 1 And e.X < 50 And e.Y > SliderLocation - 2 And e.Y <= SliderLocation + 12 Then
            Return True
        Else
            Return False
        End If
    End Function
    '----------------------------------------------------------------------------------------
    Private Function MouseInZBar(e As System.Windows.Forms.MouseEventArgs)

        If e.X < 0 Or e.Y < 0 Or e.X > ZImage.Width Or e.Y > ZImage.Height Then
            Return False
        Else
            Return True
        End If
    End Function
    '----------------------------------------------------------------------------------------
    Private Function GetZBarData(ByVal SP As Integer) As System.Drawing.Color
        ' On click, obtain the hue and saturation colour for the location clicked on
        Dim col As Color
        Dim bmp As Bitmap
        bmp = Me.ZImage.BackgroundImage
        ' Column 25 lies inside the bar bitmap's width. SP must be 0 to 358 to stay within its 359
        ' rows, which the drag clamp keeps.
        col = bmp.GetPixel(25, SP)
        Return col
    End Function
    '----------------------------------------------------------------------------------------
    Private Function SliderPositionfromLightness(ByVal col As System.Drawing.Color) As Integer

        ' Set slider location based on lightness
        Dim HSL() As Double = ColourConverter.ColorToHSL(col)
        Dim Light As Double = HSL(2)
        ' Slider needs to be at right end of ZBar if lightness is 0
        ' Slider needs to be at left end of ZBar if lightness is 1
        ' 0 is right slider value and 1 is left

        Dim Loc As Integer = CInt(359 - 359 * Light) + SliderOffset

        ' Example: lightness 0.5 gives CInt(179.5) = 180, plus 5, minus 6 = 179. Lightness 1 gives
        ' -1 and lightness 0 gives 358.
        Return Loc - 6
    End Function
    '----------------------------------------------------------------------------------------
    Private Function XYfromHueSaturation(ByVal col As System.Drawing.Color) As System.Drawing.Point
        'Set position of crosshair based on hue and saturation
        Dim HSL() As Double = ColourConverter.ColorToHSL(col)

        ' Column i of the palette shows hue 359 - i, so this is the inverse. Example: hue 120
        ' gives x 239. A hue above 359.5 rounds to -1, which wraps round to the last column, 359.
        Dim X As Integer = (CInt(359 - HSL(0)) + 360) Mod 360
        ' Saturation 1 is the top row and 0 the bottom. Example: saturation 0.25 gives
        ' CInt(269.25) = 269.
        Dim Y As Integer = CInt(359 - 359 * HSL(1))

        Return New Point(X, Y)
    End Function
    '----------------------------------------------------------------------------------------
    Private Sub NewColour(ByVal col As System.Drawing.Color)

        'Changes colour and so updates crosshair and slider/zbarfill
        'Populates all readout and preview values

        Dim HSL() As Double = ColourConverter.ColorToHSL(col)

        ' Set new variables for slider location and crosshair location
        SliderLocation = SliderPositionfromLightness(col)
        Crosshair = XYfromHueSaturation(col)

        ' Update the palette and bar, or have a running redraw start this one when it finishes
        If Not Me.DrawMainPalette.IsBusy Then Me.DrawMainPalette.RunWorkerAsync(HSL) Else PalettePending = HSL
        If Not Me.DrawZBar.IsBusy Then Me.DrawZBar.RunWorkerAsync(HSL) Else ZBarPending = HSL

        'Redraw crosshair and slider
        Draw_Slider(SliderLocation)
        Draw_Crosshair(Crosshair)

        'Populate readout boxes
        Call PopulateData(col)

    End Sub
    '----------------------------------------------------------------------------------------
    Private Sub PopulateData(ByVal c As Color)

        'Makes photoshop like readout of colour in RGB, HSL and HSB.
        'Also makes complimentary colour and adjusts forecolour options for preview areas.

        Dim col1 As System.Drawing.Color
        Dim col2 As System.Drawing.Color

        Dim HSL() As Double = ColourConverter.ColorToHSL(c)
        Dim RGB() As Integer = ColourConverter.ColorToRGB(c)
        Dim HSB() As Double = ColourConverter.ColorToHSB(c)

        ' HSL is changed in place below, so this copy keeps the original hue for the complementary
        ' preview's text colour.
        Dim HSL1(2) As Double

        'Preserve HSL Values
        Array.Copy(HSL, HSL1, 3)

        ' Populate all readout boxes with current colour data
        RedVal.Text = RGB(0)
        GreenVal.Text = RGB(1)
        BlueVal.Text = RGB(2)

        ' CInt rounds halves to even, so hue 120.5 shows as 120.
        HueVal.Text = CStr(CInt(HSL(0)))
        ' The percent format multiplies by 100, so 0.5 shows as "50.00%".
        SatVal.Text = Format(HSL(1), "0.00%")
        LightVal.Text = Format(HSL(2), "0.00%")

        HueBVal.Text = CStr(CInt(HSB(0)))
        SatBVal.Text = Format(HSB(1), "0.00%")
        BrightVal.Text = Format(HSB(2), "0.00%")

        ' Calculate complimentary colour for preview
        HSL(0) = HSL(0) - 180
        ' Example: hue 90 becomes -90, then 270.
        If HSL(0) < 0 Then HSL(0) += 360
        col1 = ColourConverter.HSLToColor(HSL)

        ' Populate complimentary colour and forecolour properties for both preview areas

        CompPreview.BackColor = col1

        ' Inverting saturation and lightness gives a contrasting text colour. Preview's text uses
        ' the complement hue (HSL) and CompPreview's text uses the original hue (HSL1), so each
        ' label's text takes the other swatch's hue.
        HSL(1) = 1 - HSL(1)
        HSL1(1) = 1 - HSL1(1)

        HSL(2) = 1 - HSL(2)
        HSL1(2) = 1 - HSL1(2)

        col1 = ColourConverter.HSLToColor(HSL)

        'Compliment Forecolor
        col2 = ColourConverter.HSLToColor(HSL1)
        CompPreview.ForeColor = col2

        Preview.ForeColor = col1

    End Sub
    '----------------------------------------------------------------------------------------
    Private Sub ChooserSize(ByVal opt As Boolean)
        ' Size the control depending on whether readout is shown
        ' Moves preview and readout depending on whether readout is shown
        ' Resizes control from top left
        If opt Then
            ' When growing, MaximumSize is set before Size; when shrinking, MinimumSize is set
            ' first. Size is clamped to the current limits, so the other order would not reach the
            ' new value.
            Dim NewSize As New Size(420, 476)
            Me.MaximumSize = NewSize
            Me.Size = NewSize
            Me.MinimumSize = NewSize
            Me.Readouts.Show()
        Else
            Dim NewSize As New Size(420, 418)
            Me.Readouts.Hide()
            Me.MinimumSize = NewSize
            Me.Size = NewSize
            Me.MaximumSize = NewSize
        End If
    End Sub
    '----------------------------------------------------------------------------------------
    Private Sub Draw_Slider(ByVal SP As Integer)

        'Draws slider on palette
        Dim bmp As Bitmap
        Dim backcolour As Color

        bmp = New Bitmap(Me.ZImage.Width, Me.ZImage.Height)
        ' Parent must be set before this runs, otherwise reading its BackColor throws
        ' NullReferenceException. Load calls this, so the control has to be placed on a parent
        ' first.
        backcolour = Me.Parent.BackColor

        Using g As Graphics = Graphics.FromImage(bmp)
            Dim r1 As Rectangle = New Rectangle(New Point(0, 0), New Point(50, 5)) ' Top hide square
            Dim r2 As Rectangle = New Rectangle(New Point(0, 364), New Point(50, 370)) ' Bottom hide square
            Dim r3 As Rectangle = New Rectangle(New Point(0, SP - 1), New Point(20, 13)) ' Left cursor ellipse
            Dim r4 As Rectangle = New Rectangle(New Point(30, SP - 1), New Point(20, 13)) ' Right cursor ellipse

            g.FillPie(Brushes.Black, r3, 90, 180)
            g.FillPie(Brushes.Black, r4, 270, 180)

            g.FillRectangle(Brushes.Black, 10, 0 + SP, 30, 2) ' Top Cursor bar
            g.FillRectangle(Brushes.Black, 10, 10 + SP, 30, 2) ' Bottom cursor bar

            ' The white ticks sit at row SP + SliderOffset. The 359-pixel bar is centred in the
            ' 370-pixel box, so it starts about 5 pixels down. The ticks therefore line up with bar
            ' row SP, the row GetZBarData samples.
            g.DrawLine(Pens.White, New Point(4, SliderOffset + SP), New Point(9, SliderOffset + SP))
            g.DrawLine(Pens.White, New Point(40, SliderOffset + SP), New Point(45, SliderOffset + SP))

            ' These bars paint the parent's colour over the strips above and below the centred
            ' bar, so slider ends pushed past the bar look clipped.
            Dim HideBrush As New SolidBrush(backcolour)
            g.FillRectangle(HideBrush, r1) ' Paint a "hide" bar from above
            g.FillRectangle(HideBrush, r2) ' Paint a "hide" bar from below
            HideBrush.Dispose()

        End Using

        If Not IsNothing(Me.ZImage.Image) Then
            Me.ZImage.Image.Dispose()
        End If
        Me.ZImage.Image = bmp

    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub Draw_Crosshair(ByVal XY As Point)
        'Draws crosshair on palette
        Dim bmp As Bitmap
        bmp = New Bitmap(Me.MainImage.Width, Me.MainImage.Height)

        Using g As Graphics = Graphics.FromImage(bmp)
            ' The 16-pixel circle is centred on XY, with the 10-pixel disc inside it.
            Dim r1 As Rectangle = New Rectangle(XY - New Point(8, 8), New Point(16, 16))
            Dim r2 As Rectangle = New Rectangle(XY - New Point(5, 5), New Point(10, 10))
            g.FillEllipse(Brushes.Cyan, r1)
            g.DrawEllipse(Pens.Black, r1)
            g.FillEllipse(Brushes.Red, r2)
            g.DrawEllipse(Pens.Black, r2)
            g.DrawLine(Pens.Black, XY - New Point(0, 2), XY - New Point(0, 5))
            g.DrawLine(Pens.Black, XY + New Point(2, 0), XY + New Point(5, 0))
            g.DrawLine(Pens.Black, XY + New Point(0, 2), XY + New Point(0, 5))
            g.DrawLine(Pens.Black, XY - New Point(2, 0), XY - New Point(5, 0))
        End Using

        ' Red becomes transparent, so the inner disc shows the palette colour under the crosshair
        ' while the ring around it stays opaque.
        bmp.MakeTransparent(Color.Red)

        If Not IsNothing(Me.MainImage.Image) Then
            Me.MainImage.Image.Dispose()
        End If
        Me.MainImage.Image = bmp

    End Sub

    '********************************************************************************************
    'Backgroundworkers to draw palette and zbar
    '********************************************************************************************
    Private Sub DrawMainPalette_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles DrawMainPalette.DoWork
        'Backgroundworker draws the hue and saturation range graphic for the current lightness colour
        Dim HSL() As Double = e.Argument
        Dim i As Integer

        Dim bmp As Bitmap
        bmp = New Bitmap(360, 360)

        Using g As Graphics = Graphics.FromImage(bmp)
            For i = 0 To 360
                Dim gbrush As System.Drawing.Drawing2D.LinearGradientBrush = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(i, 0), New Point(i, 360), ColourConverter.HSLToColor({359 - i, 1.0, HSL(2)}), ColourConverter.HSLToColor({359 - i, 0.0, HSL(2)}))
                Dim gpen As Pen = New Pen(gbrush)
                g.DrawLine(gpen, New Point(i, 0), New Point(i, 360))
                gbrush.Dispose()
                gpen.Dispose()
            Next
        End Using
        ' The bitmap is built on the worker thread and handed over through e.Result. Controls are
        ' only touched in RunWorkerCompleted, on the UI thread.
        e.Result = bmp

    End Sub
    '----------------------------------------------------------------------------------------
    Private Sub DrawMainPalette_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles DrawMainPalette.RunWorkerCompleted

        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message)
        ElseIf e.Cancelled Then
            MessageBox.Show("The DrawMainPalette thread has been cancelled")
        Else
            If Not IsNothing(Me.MainImage.BackgroundImage) Then
                Me.MainImage.BackgroundImage.Dispose()
            End If
            ' The previous background is disposed first so each redraw does not leave a bitmap
            ' behind.
            Me.MainImage.BackgroundImage = e.Result
            ' A redraw asked for while this one ran starts now, so the newest lightness is drawn last.
            If Not IsNothing(PalettePending) Then DrawMainPalette.RunWorkerAsync(PalettePending) : PalettePending = Nothing

            '********************************************************************************************
            ' Draw crosshair at the right point
            ' Fill Preview area
            ' Fill readout data
            ' Set property for output to form
            ' Raise event to return new colour to main form
            '********************************************************************************************

            Dim col As Color
            Dim bmp As Bitmap

            bmp = e.Result

            ' The new colour is read back from the freshly rendered palette at the crosshair, not
            ' computed, so it is whatever the gradient drew there. GetPixel throws if the
            ' crosshair falls outside the 360 by 360 bitmap.
            col = bmp.GetPixel(Crosshair.X, Crosshair.Y)
            Preview.BackColor = col
            Call PopulateData(col)

            ' Assigning the field rather than Colour keeps the setter from calling NewColour and
            ' starting the workers again.
            _Colour = col

            ' ColourChanged is raised only here, on the UI thread after the palette redraw. A
            ' slider drag or a Colour assignment reports the colour only once this redraw
            ' finishes.
            RaiseEvent ColourChanged(Me, col)

        End If

    End Sub
    '----------------------------------------------------------------------------------------
    Private Sub DrawZBar_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles DrawZBar.DoWork


        ' Same mechanism as previous backgroundworker
        Dim bmp2 As Bitmap
        Dim HSL() As Double

        bmp2 = New Bitmap(29, 359)

        ' Use the value passed to the backgroundworker by the calling procedure as our HSL value
        HSL = e.Argument
        Using g As Graphics = Graphics.FromImage(bmp2)
            Dim rect As Rectangle = New Rectangle(New Point(0, 0), New Point(29, 359))

            ' Generate the colour range
            Dim Col1 As Color = ColourConverter.HSLToColor({HSL(0), HSL(1), 1})
            Dim Col2 As Color = ColourConverter.HSLToColor({HSL(0), HSL(1), 0.5})
            Dim Col3 As Color = ColourConverter.HSLToColor({HSL(0), HSL(1), 0})

            ' Make the gradient
            Dim cbLinear As System.Drawing.Drawing2D.ColorBlend = New System.Drawing.Drawing2D.ColorBlend()
            cbLinear.Positions = {0F, 0.5F, 1.0F}
            cbLinear.Colors = {Col1, Col2, Col3}

            Dim lgbLinear As System.Drawing.Drawing2D.LinearGradientBrush = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(29, 359), ColourConverter.HSLToColor({HSL(0), HSL(1), 1}), ColourConverter.HSLToColor({HSL(0), HSL(1), 0}))
            lgbLinear.InterpolationColors = cbLinear

            ' Paint the gradient
            g.FillRectangle(lgbLinear, rect)
            lgbLinear.Dispose()

        End Using

        ' return bmp to parent Background worker
        e.Result = bmp2
    End Sub

    '----------------------------------------------------------------------------------------
    Private Sub DrawZBar_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles DrawZBar.RunWorkerCompleted
        ' Only the bar image changes here; ColourChanged is left to the main palette completion.
        If e.Error IsNot Nothing Then
            ' If there was an error say so
            MessageBox.Show(e.Error.Message)
        ElseIf e.Cancelled Then
            ' If the backgroundworker died say so
            MessageBox.Show("The DrawZBar thread has been cancelled")
        Else

            If Not IsNothing(Me.ZImage.BackgroundImage) Then
                Me.ZImage.BackgroundImage.Dispose()
            End If
            ' Replace the ZImage with the new one generated by our backgroundworker
            Me.ZImage.BackgroundImage = e.Result
            If Not IsNothing(ZBarPending) Then DrawZBar.RunWorkerAsync(ZBarPending) : ZBarPending = Nothing
        End If
    End Sub

End Class
