Namespace Global.ColourSpaceConverter

    ''' <summary>
    ''' Converts colours between RGB and the HSL and HSB (HSV) models. Hue is in degrees, the other
    ''' values run from 0 to 1.
    ''' </summary>
    Public Class ColourConverter

        ' {hue 0 to 360, saturation 0 to 1, lightness 0 to 1}. Color's own saturation and
        ' brightness are the HSL ones.
        Public Shared Function ColorToHSL(ByVal col As Color) As Double()
            Return {col.GetHue(), col.GetSaturation(), col.GetBrightness()}
        End Function

        ' The inverse of ColorToHSL. A hue outside 0 to 360 wraps round, so -1 is 359.
        Public Shared Function HSLToColor(ByVal HSL() As Double) As Color
            Dim Hue As Double = ((HSL(0) Mod 360) + 360) Mod 360
            Dim Chroma As Double = (1 - Math.Abs(2 * HSL(2) - 1)) * HSL(1)
            Dim Second As Double = Chroma * (1 - Math.Abs((Hue / 60) Mod 2 - 1))
            Dim Lowest As Double = HSL(2) - Chroma / 2
            Dim R, G, B As Double

            Select Case Int(Hue / 60)
                Case 0 : R = Chroma : G = Second
                Case 1 : R = Second : G = Chroma
                Case 2 : G = Chroma : B = Second
                Case 3 : G = Second : B = Chroma
                Case 4 : R = Second : B = Chroma
                Case Else : R = Chroma : B = Second
            End Select
            Return Color.FromArgb(CInt((R + Lowest) * 255), CInt((G + Lowest) * 255), CInt((B + Lowest) * 255))
        End Function

        ' {red, green, blue}
        Public Shared Function ColorToRGB(ByVal col As Color) As Integer()
            Return {col.R, col.G, col.B}
        End Function

        ' {hue 0 to 360, saturation 0 to 1, brightness 0 to 1} in the HSB (HSV) model.
        Public Shared Function ColorToHSB(ByVal col As Color) As Double()
            Dim Max As Integer = Math.Max(col.R, Math.Max(col.G, col.B))
            Dim Min As Integer = Math.Min(col.R, Math.Min(col.G, col.B))
            Dim Saturation As Double = 0
            If Max > 0 Then Saturation = (Max - Min) / Max
            Return {col.GetHue(), Saturation, Max / 255}
        End Function

    End Class

End Namespace
