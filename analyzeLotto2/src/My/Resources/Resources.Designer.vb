Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(StringDecoder.StringTable.GetString(579662), GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property _0() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(579714), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _001_06__2_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(579722), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _001_15__2_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(579746), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _001_30__2_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(579770), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _001_39__2_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(579794), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _001_55() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(579818), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _01__4_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(579834), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _02__4_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(579850), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(579866), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(579874), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(579882), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _09() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(579890), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _091() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(579898), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(579908), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(579916), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _3() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(579924), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _31__3_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(579932), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _32__3_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(579948), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property _3back() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(579964), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _3tod() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(579980), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _4() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(579994), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _5() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(580002), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _6() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(580010), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _7() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(580018), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _8() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(580026), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _9() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(580034), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _stop() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580042), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580054), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property add_window() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580064), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property alert() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580088), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property application_xp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580102), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property application_xp_terminal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580134), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Barcode_16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580184), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property bkkbank() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580214), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property bon() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(541020), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property book_blue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580232), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property book_blue_previous() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580254), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property books() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580294), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Boss() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580308), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property c95523ebbe86d82bb47a55910b34ba15() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580320), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Computer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580388), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Computer_Disconnect() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580408), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Computer_Off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580450), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Computer_On() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580478), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Danger() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580504), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property db_download() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580520), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property db_upload() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580546), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property delete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(542652), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dice0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580568), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dice1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580582), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dice2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580596), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dice20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580610), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dice21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580626), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dice22() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580642), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dice23() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580658), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dice24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580674), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dice25() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580690), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dice26() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580706), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dice3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580722), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dice4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580736), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dice5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580750), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dice6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580764), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(158684), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property dude3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580778), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580792), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property eng() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580804), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property excel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580814), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property excel_icon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580828), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ezgif_2_6d0b072c3d3f() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580852), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property file_apply() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580896), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property file_doc() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580920), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property finger() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580940), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property gem_okay() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580956), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property gem_remove() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(580976), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Green_Ball() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581000), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Green_Ball1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581024), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property han() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(581050), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HD_down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581060), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property HD_down1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581078), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property HD_down2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581098), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property HD_up() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581118), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property HD_up1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581132), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property hide() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581148), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property jud() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(581160), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property kab() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(581170), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property kbank() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(324854), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property krungsri() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(324888), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ktb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(324908), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property kunlang() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(581180), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property laksud() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(541030), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property lang() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(581198), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property llang() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(581210), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property M_gainfriends_2dbarcodes_BW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581224), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property monitor_on() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581282), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property n_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581306), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property n_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581316), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property n_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581326), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property No_entry() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581336), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ok() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(303684), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property onebit_27() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581356), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property page() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(159254), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property people() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(541046), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581378), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property print() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581386), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RE_NEW1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581400), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RE_NEW2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581418), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RE_NEW3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581436), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RE_NEW4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581454), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RE_NEW5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581472), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RE_NEW6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581490), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RE_T1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581508), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RE_T2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581522), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RE_T3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581536), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RE1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581550), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RE2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581560), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RE3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581570), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RE4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581580), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RE5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581590), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property RE6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581600), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Red_Ball() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581610), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property reload() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581630), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property remove_window() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581646), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sampleEx1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581676), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property save() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(581698), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property save_() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(581710), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property save_alt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581724), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property save_copy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581744), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property scb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(324878), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property search() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581766), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property search1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581782), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property show() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581800), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sound_add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581812), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sound_low() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581834), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sound_mute() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581856), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property stop3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581880), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property tao() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(541010), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property taokub() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(581894), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property textfield_add() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581910), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property thailand() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581940), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property tod() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(158696), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property truemoney() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581960), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ttod() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream(StringDecoder.StringTable.GetString(581982), resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property unlock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(581994), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property unlock1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(582010), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property unlock2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(582028), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Untitled_1223() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(582046), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property up() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(158676), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property user() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(582076), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property User_group() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(582088), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property User_group1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(582112), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property User_group2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(582138), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property User1_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(582164), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property User1_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(582182), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property User2_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(582200), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property User2_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(582218), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property แทง3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(582236), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ออก1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(582248), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ออก2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(582260), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ออก3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(582272), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property ออก4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringDecoder.StringTable.GetString(582284), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Ages_Yes() As String
            Get
                Return ResourceManager.GetString("Ages_Yes", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BackUP2Down3() As String
            Get
                Return ResourceManager.GetString("BackUP2Down3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BackUP2Up3() As String
            Get
                Return ResourceManager.GetString("BackUP2Up3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1086L() As String
            Get
                Return ResourceManager.GetString("C1086L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1093L() As String
            Get
                Return ResourceManager.GetString("C1093L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1094L() As String
            Get
                Return ResourceManager.GetString("C1094L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1096L() As String
            Get
                Return ResourceManager.GetString("C1096L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1100L() As String
            Get
                Return ResourceManager.GetString("C1100L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1101L() As String
            Get
                Return ResourceManager.GetString("C1101L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1103L() As String
            Get
                Return ResourceManager.GetString("C1103L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1105L() As String
            Get
                Return ResourceManager.GetString("C1105L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1106L() As String
            Get
                Return ResourceManager.GetString("C1106L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1107L() As String
            Get
                Return ResourceManager.GetString("C1107L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1108L() As String
            Get
                Return ResourceManager.GetString("C1108L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1109L() As String
            Get
                Return ResourceManager.GetString("C1109L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1110L() As String
            Get
                Return ResourceManager.GetString("C1110L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1111L() As String
            Get
                Return ResourceManager.GetString("C1111L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1112L() As String
            Get
                Return ResourceManager.GetString("C1112L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1113L() As String
            Get
                Return ResourceManager.GetString("C1113L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1114L() As String
            Get
                Return ResourceManager.GetString("C1114L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1115L() As String
            Get
                Return ResourceManager.GetString("C1115L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1116L() As String
            Get
                Return ResourceManager.GetString("C1116L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1117L() As String
            Get
                Return ResourceManager.GetString("C1117L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1118L() As String
            Get
                Return ResourceManager.GetString("C1118L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1119L() As String
            Get
                Return ResourceManager.GetString("C1119L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1120L() As String
            Get
                Return ResourceManager.GetString("C1120L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1121L() As String
            Get
                Return ResourceManager.GetString("C1121L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1122L() As String
            Get
                Return ResourceManager.GetString("C1122L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1123L() As String
            Get
                Return ResourceManager.GetString("C1123L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1124L() As String
            Get
                Return ResourceManager.GetString("C1124L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1125L() As String
            Get
                Return ResourceManager.GetString("C1125L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1126L() As String
            Get
                Return ResourceManager.GetString("C1126L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1127L() As String
            Get
                Return ResourceManager.GetString("C1127L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1128L() As String
            Get
                Return ResourceManager.GetString("C1128L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1129L() As String
            Get
                Return ResourceManager.GetString("C1129L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1130L() As String
            Get
                Return ResourceManager.GetString("C1130L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1131L() As String
            Get
                Return ResourceManager.GetString("C1131L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1132L() As String
            Get
                Return ResourceManager.GetString("C1132L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1133L() As String
            Get
                Return ResourceManager.GetString("C1133L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1134L() As String
            Get
                Return ResourceManager.GetString("C1134L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1135L() As String
            Get
                Return ResourceManager.GetString("C1135L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1136L() As String
            Get
                Return ResourceManager.GetString("C1136L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1138L() As String
            Get
                Return ResourceManager.GetString("C1138L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property C1141L() As String
            Get
                Return ResourceManager.GetString("C1141L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Comma() As String
            Get
                Return ResourceManager.GetString("Comma", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DataLocal_ExpressionEvaluatio() As String
            Get
                Return ResourceManager.GetString("DataLocal_ExpressionEvaluatio", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrorยอดซอคงเหลอReport_1_laos() As String
            Get
                Return ResourceManager.GetString("ErrorยอดซอคงเหลอReport_1_laos", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrorยอดถูกทงหมดReport_1_laos() As String
            Get
                Return ResourceManager.GetString("ErrorยอดถูกทงหมดReport_1_laos", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrorรวมถูกชดReport_1_laos() As String
            Get
                Return ResourceManager.GetString("ErrorรวมถูกชดReport_1_laos", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrorราคาตอแผนReport_1_laos() As String
            Get
                Return ResourceManager.GetString("ErrorราคาตอแผนReport_1_laos", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrorสรปชอReport_1_laos() As String
            Get
                Return ResourceManager.GetString("ErrorสรปชอReport_1_laos", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errorส่วนลดReport_1_laos() As String
            Get
                Return ResourceManager.GetString("Errorส่วนลดReport_1_laos", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ErrorเกบจายราคาReport_1_laos() As String
            Get
                Return ResourceManager.GetString("ErrorเกบจายราคาReport_1_laos", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errorเป็นเงิน10_Report_1_laos_DataSet1() As String
            Get
                Return ResourceManager.GetString("Errorเป็นเงิน10_Report_1_laos_DataSet1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errorเป็นเงิน8_Report_1_laos_DataSet1() As String
            Get
                Return ResourceManager.GetString("Errorเป็นเงิน8_Report_1_laos_DataSet1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errorเป็นเงิน9_Report_1_laos_DataSet1() As String
            Get
                Return ResourceManager.GetString("Errorเป็นเงิน9_Report_1_laos_DataSet1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errถคาในคอลมน_N1_เปนคาวาง() As String
            Get
                Return ResourceManager.GetString("Errถคาในคอลมน_N1_เปนคาวาง", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errถคาในคอลมนงวดเปนคาวาง() As String
            Get
                Return ResourceManager.GetString("Errถคาในคอลมนงวดเปนคาวาง", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errถคาในคอลมนชอ2เปนคาวาง() As String
            Get
                Return ResourceManager.GetString("Errถคาในคอลมนชอ2เปนคาวาง", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errถคาในคอลมนชอเปนคาวาง() As String
            Get
                Return ResourceManager.GetString("Errถคาในคอลมนชอเปนคาวาง", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errถคาในคอลมนยอดจายเปนคาวาง() As String
            Get
                Return ResourceManager.GetString("Errถคาในคอลมนยอดจายเปนคาวาง", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errถคาในคอลมนยอดถก2เปนคาวาง() As String
            Get
                Return ResourceManager.GetString("Errถคาในคอลมนยอดถก2เปนคาวาง", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errถคาในคอลมนยอดถกเปนคาวาง() As String
            Get
                Return ResourceManager.GetString("Errถคาในคอลมนยอดถกเปนคาวาง", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errถคาในคอลมนยอดรวม2เปนคาวาง() As String
            Get
                Return ResourceManager.GetString("Errถคาในคอลมนยอดรวม2เปนคาวาง", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errถคาในคอลมนยอดรวมเปนคาวาง() As String
            Get
                Return ResourceManager.GetString("Errถคาในคอลมนยอดรวมเปนคาวาง", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errถคาในคอลมนยอดเกบเปนคาวาง() As String
            Get
                Return ResourceManager.GetString("Errถคาในคอลมนยอดเกบเปนคาวาง", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errถคาในคอลมนรวมจายเปนคาวาง() As String
            Get
                Return ResourceManager.GetString("Errถคาในคอลมนรวมจายเปนคาวาง", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errถคาในคอลมนรวมเกบเปนคาวาง() As String
            Get
                Return ResourceManager.GetString("Errถคาในคอลมนรวมเกบเปนคาวาง", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errถคาในคอลมนราคาเปนคาวาง() As String
            Get
                Return ResourceManager.GetString("Errถคาในคอลมนราคาเปนคาวาง", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errถคาในคอลมนลำดบ2เปนคาวาง() As String
            Get
                Return ResourceManager.GetString("Errถคาในคอลมนลำดบ2เปนคาวาง", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errถคาในคอลมนลำดบเปนคาวาง() As String
            Get
                Return ResourceManager.GetString("Errถคาในคอลมนลำดบเปนคาวาง", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errถคาในคอลมนสรปเปนคาวาง() As String
            Get
                Return ResourceManager.GetString("Errถคาในคอลมนสรปเปนคาวาง", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Errถคาในคอลมนเลขออกเปนคาวาง() As String
            Get
                Return ResourceManager.GetString("Errถคาในคอลมนเลขออกเปนคาวาง", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property M_pririto_2dbarcodes_BW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("M_pririto_2dbarcodes_BW", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property NumberFormat() As String
            Get
                Return ResourceManager.GetString("NumberFormat", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SelectSetting() As String
            Get
                Return ResourceManager.GetString("SelectSetting", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SelectSettingLotto() As String
            Get
                Return ResourceManager.GetString("SelectSettingLotto", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_Keep2Down() As String
            Get
                Return ResourceManager.GetString("Sett_Keep2Down", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_Keep2Up() As String
            Get
                Return ResourceManager.GetString("Sett_Keep2Up", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_Keep2tod() As String
            Get
                Return ResourceManager.GetString("Sett_Keep2tod", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_Keep3Down() As String
            Get
                Return ResourceManager.GetString("Sett_Keep3Down", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_Keep3Up() As String
            Get
                Return ResourceManager.GetString("Sett_Keep3Up", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_Keep3tod() As String
            Get
                Return ResourceManager.GetString("Sett_Keep3tod", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_KeepRunDown() As String
            Get
                Return ResourceManager.GetString("Sett_KeepRunDown", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_KeepRunUp() As String
            Get
                Return ResourceManager.GetString("Sett_KeepRunUp", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_Limit2Down() As String
            Get
                Return ResourceManager.GetString("Sett_Limit2Down", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_Limit2Up() As String
            Get
                Return ResourceManager.GetString("Sett_Limit2Up", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_Limit2tod() As String
            Get
                Return ResourceManager.GetString("Sett_Limit2tod", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_Limit3Down() As String
            Get
                Return ResourceManager.GetString("Sett_Limit3Down", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_Limit3Up() As String
            Get
                Return ResourceManager.GetString("Sett_Limit3Up", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_Limit3tod() As String
            Get
                Return ResourceManager.GetString("Sett_Limit3tod", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_LimitRunDown() As String
            Get
                Return ResourceManager.GetString("Sett_LimitRunDown", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_LimitRunUp() As String
            Get
                Return ResourceManager.GetString("Sett_LimitRunUp", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_P2Down() As String
            Get
                Return ResourceManager.GetString("Sett_P2Down", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_P2Up() As String
            Get
                Return ResourceManager.GetString("Sett_P2Up", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_P2tod() As String
            Get
                Return ResourceManager.GetString("Sett_P2tod", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_P3Down() As String
            Get
                Return ResourceManager.GetString("Sett_P3Down", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_P3Up() As String
            Get
                Return ResourceManager.GetString("Sett_P3Up", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_P3tod() As String
            Get
                Return ResourceManager.GetString("Sett_P3tod", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_PrunDown() As String
            Get
                Return ResourceManager.GetString("Sett_PrunDown", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Sett_PrunUp() As String
            Get
                Return ResourceManager.GetString("Sett_PrunUp", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property ThaiFont() As String
            Get
                Return ResourceManager.GetString("ThaiFont", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Zero() As String
            Get
                Return ResourceManager.GetString("Zero", resourceCulture)
            End Get
        End Property
    End Module
    
    '''<summary>
    '''  The strings of frmImportExcelDataManualAuto, looked up in the same resources.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module analyze_Lotto2
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_1() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_1", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_2() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_2", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_3() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_3", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_4() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_4", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_5() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_5", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_6() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_6", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_7() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_7", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_8() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_8", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_9() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_9", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_10() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_10", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_11() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_11", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_12() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_12", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_13() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_13", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_14() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_14", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_15() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_15", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_16() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_16", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_18() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_18", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_19() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_19", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_20() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_20", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_21() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_21", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_22() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_22", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_23() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_23", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_25() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_25", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_26() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_26", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_27() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_27", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_28() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_28", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_29() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_29", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_30() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_30", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_31() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_31", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_32() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_32", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_33() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_33", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_34() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_34", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_35() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_35", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_36() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_36", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_38() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_38", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_39() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_39", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_40() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_40", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_41() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_41", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_42() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_42", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_43() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_43", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_44() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_44", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_45() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_45", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_46() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_46", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_47() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_47", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_48() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_48", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_49() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_49", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_50() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_50", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_51() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_51", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_52() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_52", Resources.Culture)
            End Get
        End Property
        
        Friend ReadOnly Property frmImportExcelDataManualAuto_53() As String
            Get
                Return Resources.ResourceManager.GetString("frmImportExcelDataManualAuto_53", Resources.Culture)
            End Get
        End Property
    End Module
End Namespace
