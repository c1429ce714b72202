Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Polyominoes.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property F() As String
            Get
                Return ResourceManager.GetString("F", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FB() As String
            Get
                Return ResourceManager.GetString("FB", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FC() As String
            Get
                Return ResourceManager.GetString("FC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Foff() As String
            Get
                Return ResourceManager.GetString("Foff", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FW() As String
            Get
                Return ResourceManager.GetString("FW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property GameBoards() As String
            Get
                Return ResourceManager.GetString("GameBoards", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property I() As String
            Get
                Return ResourceManager.GetString("I", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IB() As String
            Get
                Return ResourceManager.GetString("IB", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IC() As String
            Get
                Return ResourceManager.GetString("IC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Instructions() As String
            Get
                Return ResourceManager.GetString("Instructions", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ioff() As String
            Get
                Return ResourceManager.GetString("Ioff", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IW() As String
            Get
                Return ResourceManager.GetString("IW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property L() As String
            Get
                Return ResourceManager.GetString("L", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LB() As String
            Get
                Return ResourceManager.GetString("LB", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LC() As String
            Get
                Return ResourceManager.GetString("LC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property light_switch_1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("light_switch_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Loff() As String
            Get
                Return ResourceManager.GetString("Loff", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property LW() As String
            Get
                Return ResourceManager.GetString("LW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property P() As String
            Get
                Return ResourceManager.GetString("P", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PB() As String
            Get
                Return ResourceManager.GetString("PB", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PC() As String
            Get
                Return ResourceManager.GetString("PC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Poff() As String
            Get
                Return ResourceManager.GetString("Poff", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PW() As String
            Get
                Return ResourceManager.GetString("PW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property S() As String
            Get
                Return ResourceManager.GetString("S", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SB() As String
            Get
                Return ResourceManager.GetString("SB", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SC() As String
            Get
                Return ResourceManager.GetString("SC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Soff() As String
            Get
                Return ResourceManager.GetString("Soff", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SW() As String
            Get
                Return ResourceManager.GetString("SW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property T() As String
            Get
                Return ResourceManager.GetString("T", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TB() As String
            Get
                Return ResourceManager.GetString("TB", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TC() As String
            Get
                Return ResourceManager.GetString("TC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TileNames() As String
            Get
                Return ResourceManager.GetString("TileNames", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TilePickUp__New_() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("TilePickUp__New_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Toff() As String
            Get
                Return ResourceManager.GetString("Toff", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TW() As String
            Get
                Return ResourceManager.GetString("TW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property U() As String
            Get
                Return ResourceManager.GetString("U", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UB() As String
            Get
                Return ResourceManager.GetString("UB", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UC() As String
            Get
                Return ResourceManager.GetString("UC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Uoff() As String
            Get
                Return ResourceManager.GetString("Uoff", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UW() As String
            Get
                Return ResourceManager.GetString("UW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property V() As String
            Get
                Return ResourceManager.GetString("V", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VB() As String
            Get
                Return ResourceManager.GetString("VB", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VC() As String
            Get
                Return ResourceManager.GetString("VC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property velcro_strap_1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("velcro_strap_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Voff() As String
            Get
                Return ResourceManager.GetString("Voff", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VW() As String
            Get
                Return ResourceManager.GetString("VW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property W() As String
            Get
                Return ResourceManager.GetString("W", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WB() As String
            Get
                Return ResourceManager.GetString("WB", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WC() As String
            Get
                Return ResourceManager.GetString("WC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Woff() As String
            Get
                Return ResourceManager.GetString("Woff", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property WW() As String
            Get
                Return ResourceManager.GetString("WW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property X() As String
            Get
                Return ResourceManager.GetString("X", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property XB() As String
            Get
                Return ResourceManager.GetString("XB", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property XC() As String
            Get
                Return ResourceManager.GetString("XC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Xoff() As String
            Get
                Return ResourceManager.GetString("Xoff", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property XW() As String
            Get
                Return ResourceManager.GetString("XW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Y() As String
            Get
                Return ResourceManager.GetString("Y", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property YB() As String
            Get
                Return ResourceManager.GetString("YB", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property YC() As String
            Get
                Return ResourceManager.GetString("YC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Yoff() As String
            Get
                Return ResourceManager.GetString("Yoff", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property YW() As String
            Get
                Return ResourceManager.GetString("YW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Z() As String
            Get
                Return ResourceManager.GetString("Z", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ZB() As String
            Get
                Return ResourceManager.GetString("ZB", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ZC() As String
            Get
                Return ResourceManager.GetString("ZC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zoff() As String
            Get
                Return ResourceManager.GetString("Zoff", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ZW() As String
            Get
                Return ResourceManager.GetString("ZW", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
