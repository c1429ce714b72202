Imports ColourChooser
Imports ColourSpaceConverter

''' <summary>
''' The colour chooser as its program shows it: Form1 holding the HLSPalette.
''' </summary>
Public Class ColourChooserTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from a fresh Form1 with the
    ''' palette at red, and Dispose closes it afterwards.
    ''' </summary>
    ReadOnly Window As New Form1
    ReadOnly Palette As HLSPalette
    ''' <summary>
    ''' Reported holds the colour of the latest ColourChanged event and Reports counts those events.
    ''' The count only rises, so a wait compares it with a snapshot rather than resetting it.
    ''' </summary>
    Dim Reported As Color = Color.Empty
    Dim Reports As Integer = 0

    Sub New()
        Window.Show()
        Palette = Member(Window, "HlsPalette1")
        AddHandler Palette.ColourChanged, Sub(s, c)
                                              Reported = c
                                              Reports += 1
                                          End Sub
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Window.Dispose()
    End Sub

    Function Part(ByVal name As String) As Control
        Return Member(Palette, name)
    End Function

    ''' <summary>
    ''' The nine readouts come in a fixed order: RGB, then HSL hue, saturation and lightness, then
    ''' HSB hue, saturation and brightness. Red reads "255 0 0 0 100.00% 50.00% 0 100.00% 100.00%".
    ''' </summary>
    Function Readout() As String
        Return String.Join(" ", From n In {"RedVal", "GreenVal", "BlueVal", "HueVal", "SatVal", "LightVal", "HueBVal", "SatBVal", "BrightVal"} Select Part(n).Text)
    End Function

    ''' <summary>
    ''' The snapshot is taken before waiting, so only a report arriving after this call counts; the
    ''' assertion fails if WaitFor returns False.
    ''' </summary>
    Sub WaitForReport()
        Dim Before As Integer = Reports
        Assert.True(WaitFor(Function() Reports > Before))
    End Sub

    <Fact>
    Sub StartShowsRedWithTheWholeControl()
        UiThread()
        Assert.Equal(Color.Red.ToArgb, Part("Preview").BackColor.ToArgb)
        Assert.Equal(Color.Cyan.ToArgb, Part("CompPreview").BackColor.ToArgb)
        Assert.Equal("Current Colour", Part("Preview").Text)
        Assert.Equal("255 0 0 0 100.00% 50.00% 0 100.00% 100.00%", Readout())
        ' Across these tests the crosshair column falls as hue rises: hue 0 is at column 359, 120
        ' at 239 and 240 at 119. Row 0 is full saturation.
        Assert.Equal(New Point(359, 0), Member(Palette, "Crosshair"))
        Assert.Equal(179, Member(Palette, "SliderLocation"))
        Assert.NotNull(Part("MainImage").BackgroundImage)
        Assert.NotNull(Part("ZImage").BackgroundImage)
        ' The form's font scaling must leave the children at their designed sizes, slider included.
        Assert.Equal(New Rectangle(364, 0, 50, 370), Part("ZImage").Bounds)
        ' The slider strip starts at x 364 and is 50 wide, so its right edge at 414 stays inside
        ' the 420-wide palette.
        Assert.True(Part("ZImage").Right <= Palette.ClientSize.Width)
    End Sub

    <Fact>
    Sub ClickAndDragOnThePaletteChooseTheColourUnderTheMouse()
        UiThread()
        Raise(Part("MainImage"), "OnMouseDown", Mouse(MouseButtons.Left, 119, 0))
        WaitForReport()
        Assert.Equal(Color.Blue.ToArgb, Reported.ToArgb)
        Assert.Equal(Color.Blue.ToArgb, Palette.Colour.ToArgb)
        Assert.Equal(Color.Blue.ToArgb, Part("Preview").BackColor.ToArgb)
        Assert.Equal("0 0 255 240 100.00% 50.00% 240 100.00% 100.00%", Readout())
        Assert.Equal(New Point(119, 0), Member(Palette, "Crosshair"))

        ' Dragged past the top right corner, the point stays clamped at the edge: hue 0, full saturation.
        Raise(Part("MainImage"), "OnMouseMove", Mouse(MouseButtons.Left, 500, -40))
        ' The move lands far outside the 360 by 360 image, and the crosshair is held at (359, 0),
        ' hue 0, so red is reported.
        WaitForReport()
        Assert.Equal(New Point(359, 0), Member(Palette, "Crosshair"))
        Assert.Equal(Color.Red.ToArgb, Reported.ToArgb)
        Raise(Part("MainImage"), "OnMouseUp", Mouse(MouseButtons.Left, 500, -40))
    End Sub

    <Fact>
    Sub DraggingTheSliderChangesTheLightness()
        UiThread()
        ' The press at y 184 lands near the slider at 179. Moving up 100 pixels takes the slider
        ' to 79, a lightness between 0.76 and 0.8.
        Raise(Part("ZImage"), "OnMouseDown", Mouse(MouseButtons.Left, 25, 184))
        Raise(Part("ZImage"), "OnMouseMove", Mouse(MouseButtons.Left, 25, 84))
        WaitForReport()
        Assert.Equal(79, Member(Palette, "SliderLocation"))
        Dim HSL() As Double = ColourConverter.ColorToHSL(Reported)
        Assert.InRange(HSL(2), 0.76, 0.8)
        Assert.Equal(0, CInt(HSL(0)))
        Assert.Equal(Reported.ToArgb, Part("Preview").BackColor.ToArgb)

        ' Pushed past the top, the slider stops at 0 and the palette is white.
        Raise(Part("ZImage"), "OnMouseMove", Mouse(MouseButtons.Left, 25, 0))
        ' Dragging stops the slider at 0, although white's computed position is -1.
        Assert.Equal(0, Member(Palette, "SliderLocation"))
        Raise(Part("ZImage"), "OnMouseUp", Mouse(MouseButtons.Left, 25, 0))

        ' A press away from the slider does not move it.
        Raise(Part("ZImage"), "OnMouseDown", Mouse(MouseButtons.Left, 25, 300))
        Raise(Part("ZImage"), "OnMouseMove", Mouse(MouseButtons.Left, 25, 200))
        Assert.Equal(0, Member(Palette, "SliderLocation"))
    End Sub

    <Fact>
    Sub SettingColourMovesEverythingToIt()
        UiThread()
        Palette.Colour = Color.Lime
        WaitForReport()
        Assert.Equal(Color.Lime.ToArgb, Reported.ToArgb)
        Assert.Equal(New Point(239, 0), Member(Palette, "Crosshair"))
        Assert.Equal(179, Member(Palette, "SliderLocation"))
        Assert.Equal(Color.Lime.ToArgb, Part("Preview").BackColor.ToArgb)
        Assert.Equal(Color.Magenta.ToArgb, Part("CompPreview").BackColor.ToArgb)
        Assert.Equal("0 255 0 120 100.00% 50.00% 120 100.00% 100.00%", Readout())

        ' A red with a trace of blue, hue 359.76, sits in the palette's last column.
        Palette.Colour = Color.FromArgb(255, 0, 1)
        WaitForReport()
        Assert.Equal(New Point(359, 0), Member(Palette, "Crosshair"))
        Assert.Equal(Color.Red.ToArgb, Reported.ToArgb)

        ' A colour set while the redraws for another still run is the one drawn and reported.
        Palette.Colour = Color.Lime
        Palette.Colour = Color.Navy
        Assert.True(WaitFor(Function() Not Member(Palette, "DrawMainPalette").IsBusy And Not Member(Palette, "DrawZBar").IsBusy))
        Assert.Equal(Color.Navy.ToArgb, Palette.Colour.ToArgb)
        Assert.Equal(Color.Navy.ToArgb, Reported.ToArgb)
        Dim Bar As Bitmap = Part("ZImage").BackgroundImage
        Assert.Equal(240, CInt(Bar.GetPixel(25, 179).GetHue()))
    End Sub

    <Fact>
    Sub ShowReadoutResizesTheControl()
        UiThread()
        ' Hiding the readout panel takes 58 pixels off the palette's height, from 476 down to 418;
        ' the width stays 420.
        Palette.ShowReadout = False
        Assert.Equal(New Size(420, 418), Palette.Size)
        Assert.False(Part("Readouts").Visible)
        Palette.ShowReadout = True
        Assert.Equal(New Size(420, 476), Palette.Size)
        Assert.True(Part("Readouts").Visible)
    End Sub

    <Fact>
    Sub SwatchClicksReportTheirColours()
        UiThread()
        Dim Previewed, Complement As Color
        AddHandler Palette.Preview_Click, Sub(s, c) Previewed = c
        AddHandler Palette.ComplimentaryColour_Click, Sub(s, c) Complement = c
        Raise(Part("Preview"), "OnClick", EventArgs.Empty)
        Raise(Part("CompPreview"), "OnClick", EventArgs.Empty)
        Assert.Equal(Color.Red.ToArgb, Previewed.ToArgb)
        Assert.Equal(Color.Cyan.ToArgb, Complement.ToArgb)
    End Sub

    <Fact>
    Sub ConversionsGiveTheModelsValues()
        UiThread()
        ' Red gives lightness 0.5 in HSL but brightness 1 in HSB, because HSB brightness is the
        ' largest channel over 255.
        Assert.Equal({0.0, 1.0, 0.5}, ColourConverter.ColorToHSL(Color.Red))
        Assert.Equal({0.0, 1.0, 1.0}, ColourConverter.ColorToHSB(Color.Red))
        Assert.Equal({255, 0, 0}, ColourConverter.ColorToRGB(Color.Red))

        Dim Grey As Color = Color.FromArgb(128, 128, 128)
        Assert.Equal({0.0, 0.0}, ColourConverter.ColorToHSL(Grey).Take(2))
        Assert.Equal(128 / 255, ColourConverter.ColorToHSL(Grey)(2), 6)
        ' For grey every channel is 128, so both saturations are 0 and HSL lightness and HSB
        ' brightness agree at 128/255. HSLToColor with zero chroma adds 128/255 to each channel,
        ' giving 128 back.
        Assert.Equal({0.0, 0.0, 128 / 255}, ColourConverter.ColorToHSB(Grey))
        Assert.Equal(Grey, ColourConverter.HSLToColor({0, 0, 128 / 255}))

        Dim Mid As Color = Color.FromArgb(64, 128, 192)
        ' For (64, 128, 192) HSL saturation is 128 / (255 - |64 + 192 - 255|) = 128/254, while HSB
        ' saturation is (192 - 64) / 192.
        Dim HSL() As Double = ColourConverter.ColorToHSL(Mid)
        Assert.Equal(210, HSL(0), 4)
        Assert.Equal(128 / 254, HSL(1), 6)
        Assert.Equal(128 / 255, HSL(2), 6)
        Dim HSB() As Double = ColourConverter.ColorToHSB(Mid)
        Assert.Equal(210, HSB(0), 4)
        Assert.Equal(128 / 192, HSB(1), 6)
        Assert.Equal(192 / 255, HSB(2), 6)
        Assert.Equal({64, 128, 192}, ColourConverter.ColorToRGB(Mid))
        ' Hue 210 falls in sector 3, where blue takes the chroma 128/255 and green the second
        ' value 64/255. Adding the lowest, 64/255, returns 64, 128, 192.
        Assert.Equal(Mid.ToArgb, ColourConverter.HSLToColor(HSL).ToArgb)
    End Sub

    <Fact>
    Sub HueWrapsRoundTheCircle()
        UiThread()
        ' The palette's last column asks for hue -1 and the complement can reach 359.
        Assert.Equal(ColourConverter.HSLToColor({359, 1, 0.5}), ColourConverter.HSLToColor({-1, 1, 0.5}))
        Assert.Equal(Color.Red.ToArgb, ColourConverter.HSLToColor({360, 1, 0.5}).ToArgb)
        For Each c As Color In {Color.Orange, Color.Teal, Color.Purple, Color.Olive, Color.Pink}
            ' Colours are compared by ToArgb because a named colour and the same value built by
            ' FromArgb are not Equal.
            Assert.Equal(c.ToArgb, ColourConverter.HSLToColor(ColourConverter.ColorToHSL(c)).ToArgb)
        Next
    End Sub

    <Fact>
    Sub SliderAndCrosshairFollowLightnessHueAndSaturation()
        UiThread()
        ' Slider positions run from -1 for white through 179 for red to 358 for black, so lighter
        ' colours sit higher.
        Assert.Equal(179, Calls(Palette, "SliderPositionfromLightness", Color.Red))
        Assert.Equal(-1, Calls(Palette, "SliderPositionfromLightness", Color.White))
        Assert.Equal(358, Calls(Palette, "SliderPositionfromLightness", Color.Black))
        ' Hue 120, saturation exactly 0.25
        Dim c As Color = Color.FromArgb(75, 125, 75)
        Assert.Equal(New Point(239, 269), Calls(Palette, "XYfromHueSaturation", c))
        Assert.Equal(New Point(359, 359), Calls(Palette, "XYfromHueSaturation", Color.Gray))
    End Sub

End Class
