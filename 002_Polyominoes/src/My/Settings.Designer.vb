Namespace My

    ' The user's preferences: tile style, board, outline, custom colours and each tile's colours.
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Block")> _
        Public Property Style() As String
            Get
                Return CType(Me("Style"), String)
            End Get
            Set(ByVal value As String)
                Me("Style") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("6 x 10")> _
        Public Property Boardsize() As String
            Get
                Return CType(Me("Boardsize"), String)
            End Get
            Set(ByVal value As String)
                Me("Boardsize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Outline() As Boolean
            Get
                Return CType(Me("Outline"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Outline") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()> _
        Public Property SavedColours() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("SavedColours"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(ByVal value As Global.System.Collections.Specialized.StringCollection)
                Me("SavedColours") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Red")> _
        Public Property FFill() As Global.System.Drawing.Color
            Get
                Return CType(Me("FFill"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("FFill") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("LightPink")> _
        Public Property FHigh() As Global.System.Drawing.Color
            Get
                Return CType(Me("FHigh"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("FHigh") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property FLine() As Global.System.Drawing.Color
            Get
                Return CType(Me("FLine"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("FLine") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("DarkOrange")> _
        Public Property IFill() As Global.System.Drawing.Color
            Get
                Return CType(Me("IFill"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("IFill") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("PeachPuff")> _
        Public Property IHigh() As Global.System.Drawing.Color
            Get
                Return CType(Me("IHigh"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("IHigh") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property ILine() As Global.System.Drawing.Color
            Get
                Return CType(Me("ILine"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("ILine") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Gold")> _
        Public Property LFill() As Global.System.Drawing.Color
            Get
                Return CType(Me("LFill"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("LFill") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("LightYellow")> _
        Public Property LHigh() As Global.System.Drawing.Color
            Get
                Return CType(Me("LHigh"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("LHigh") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property LLine() As Global.System.Drawing.Color
            Get
                Return CType(Me("LLine"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("LLine") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("LimeGreen")> _
        Public Property PFill() As Global.System.Drawing.Color
            Get
                Return CType(Me("PFill"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("PFill") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("PaleGreen")> _
        Public Property PHigh() As Global.System.Drawing.Color
            Get
                Return CType(Me("PHigh"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("PHigh") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property PLine() As Global.System.Drawing.Color
            Get
                Return CType(Me("PLine"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("PLine") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("ForestGreen")> _
        Public Property SFill() As Global.System.Drawing.Color
            Get
                Return CType(Me("SFill"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("SFill") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("LightGreen")> _
        Public Property SHigh() As Global.System.Drawing.Color
            Get
                Return CType(Me("SHigh"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("SHigh") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property SLine() As Global.System.Drawing.Color
            Get
                Return CType(Me("SLine"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("SLine") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Turquoise")> _
        Public Property TFill() As Global.System.Drawing.Color
            Get
                Return CType(Me("TFill"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("TFill") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("PaleTurquoise")> _
        Public Property THigh() As Global.System.Drawing.Color
            Get
                Return CType(Me("THigh"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("THigh") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property TLine() As Global.System.Drawing.Color
            Get
                Return CType(Me("TLine"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("TLine") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("DodgerBlue")> _
        Public Property UFill() As Global.System.Drawing.Color
            Get
                Return CType(Me("UFill"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("UFill") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("LightSkyBlue")> _
        Public Property UHigh() As Global.System.Drawing.Color
            Get
                Return CType(Me("UHigh"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("UHigh") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property ULine() As Global.System.Drawing.Color
            Get
                Return CType(Me("ULine"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("ULine") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Blue")> _
        Public Property VFill() As Global.System.Drawing.Color
            Get
                Return CType(Me("VFill"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("VFill") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("LightSteelBlue")> _
        Public Property VHigh() As Global.System.Drawing.Color
            Get
                Return CType(Me("VHigh"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("VHigh") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property VLine() As Global.System.Drawing.Color
            Get
                Return CType(Me("VLine"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("VLine") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("BlueViolet")> _
        Public Property WFill() As Global.System.Drawing.Color
            Get
                Return CType(Me("WFill"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("WFill") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Plum")> _
        Public Property WHigh() As Global.System.Drawing.Color
            Get
                Return CType(Me("WHigh"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("WHigh") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property WLine() As Global.System.Drawing.Color
            Get
                Return CType(Me("WLine"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("WLine") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Magenta")> _
        Public Property XFill() As Global.System.Drawing.Color
            Get
                Return CType(Me("XFill"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("XFill") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Violet")> _
        Public Property XHigh() As Global.System.Drawing.Color
            Get
                Return CType(Me("XHigh"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("XHigh") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property XLine() As Global.System.Drawing.Color
            Get
                Return CType(Me("XLine"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("XLine") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("DeepPink")> _
        Public Property YFill() As Global.System.Drawing.Color
            Get
                Return CType(Me("YFill"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("YFill") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("HotPink")> _
        Public Property YHigh() As Global.System.Drawing.Color
            Get
                Return CType(Me("YHigh"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("YHigh") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property YLine() As Global.System.Drawing.Color
            Get
                Return CType(Me("YLine"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("YLine") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("SaddleBrown")> _
        Public Property ZFill() As Global.System.Drawing.Color
            Get
                Return CType(Me("ZFill"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("ZFill") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("BurlyWood")> _
        Public Property ZHigh() As Global.System.Drawing.Color
            Get
                Return CType(Me("ZHigh"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("ZHigh") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property ZLine() As Global.System.Drawing.Color
            Get
                Return CType(Me("ZLine"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("ZLine") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.Polyominoes.My.MySettings
            Get
                Return Global.Polyominoes.My.MySettings.Default
            End Get
        End Property

    End Module

End Namespace
