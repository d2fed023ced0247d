Imports BelvaZa
Namespace Global.App.Reporting
    ''' <summary>
    ''' Gives typed access to the embedded images and texts, so callers never spell a resource name
    ''' or cast the result themselves. Every property gets its resource name from StringTable.Lookup
    ''' with a fixed index, so each index must stay with its property. Moving an index to another
    ''' property returns a different resource, or Nothing, and the compiler does not catch it. No
    ''' two properties here share an index, and the indices rise in the order the properties appear.
    ''' DebuggerNonUserCode makes the debugger step over these members when only user code is shown.
    ''' HideModuleName lets callers use members without writing the module name.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module LocalizedResources
        
        ''' <summary>
        ''' Built on the first read of ResourceManager and kept for the life of the process. Nothing
        ''' here only means that no lookup has run yet.
        ''' </summary>
        Private resourceMan As Global.System.Resources.ResourceManager
        
        ''' <summary>
        ''' Nothing by default, which makes every lookup follow the calling thread's
        ''' CurrentUICulture at the time of the call. A value set through Culture is shared by all
        ''' threads and by every later lookup in this module, not only by the caller that set it.
        ''' </summary>
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                ' Creating the manager lazily leaves the manifest resources untouched until
                ' something first asks for an image or a text. There is no lock, so two threads
                ' arriving together can each build an instance, and the later assignment is kept.
                ' Both are built from the same base name and assembly, so either one answers
                ' lookups the same way.
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    ' The base name comes from StringTable.Lookup(1), and the assembly is the one
                    ' that contains this module. If that name matches no embedded resource set,
                    ' the constructor still succeeds. The failure then appears on the first
                    ' GetObject or GetString call as a MissingManifestResourceException.
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(StringTable.Lookup(1), GetType(LocalizedResources).Assembly)
                    ' The field is assigned only after construction has finished, so any reader
                    ' that sees a non-Nothing field gets a complete manager.
                    resourceMan = temp
                End If
                ' Every property below goes through this getter, so whichever property is read
                ' first pays the construction cost.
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
                ' Returns Nothing until a culture is set. Nothing does not mean the invariant
                ' culture here: it means each lookup uses the CurrentUICulture of the calling
                ' thread.
                Return resourceCulture
            End Get
            Set
                ' The setter accepts any value, including Nothing, which restores the
                ' CurrentUICulture behaviour. The change is not per thread and is never undone
                ' automatically, so it affects every later lookup until Culture is set again.
                ' Resources missing for the chosen culture fall back through its parent cultures
                ' to the neutral set.
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BlankImage() As System.Drawing.Bitmap
            Get
                ' Every bitmap property follows this pattern. GetObject returns Nothing when no
                ' resource has the name in the chosen culture or its fallbacks, and CType passes
                ' Nothing on unchanged. Callers therefore get Nothing for a missing image, not an
                ' exception.
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(52), resourceCulture)
                ' CType throws InvalidCastException if a resource with this name exists but holds
                ' something other than a Bitmap. The property keeps nothing itself, so every read
                ' calls ResourceManager again.
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CA_Background() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(73), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property ChangesNotSaved() As String
            Get
                ' Every string property follows this pattern. GetString returns Nothing when the
                ' name is not found, and throws InvalidOperationException if the stored value is
                ' not a string.
                Return ResourceManager.GetString(StringTable.Lookup(100), resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Exit2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(131), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property IntroRtf() As String
            Get
                ' The text is returned as one string. No parsing or checking happens here, so
                ' malformed content only fails where the text is consumed.
                Return ResourceManager.GetString(StringTable.Lookup(142), resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_B_ANY() As System.Drawing.Bitmap
            Get
                ' Apart from L_B_DONT_S, every suffix in this L_ family also appears once with the
                ' M_ prefix and once with the S_ prefix. Each of those properties has its own
                ' index and therefore its own resource name. Copying a property into another
                ' family means changing the index as well as the prefix.
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(159), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_B_DONT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(174), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_B_DONT_S() As System.Drawing.Bitmap
            Get
                ' This suffix appears only in the L_ family; no M_ or S_ property shares it.
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(191), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_B_NONCHL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(212), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DC_4ONLY() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(233), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DC_A() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(254), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DC_CIRCL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(267), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DC_DONOT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(288), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DC_F() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(309), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DC_LH_A() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(322), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DC_LH_F() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(341), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DC_LH_P() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(360), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DC_LHET() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(379), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DC_NST_A() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(398), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DC_NST_F() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(419), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DC_NST_P() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(440), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DC_P() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(461), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DC_R_M_A() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(474), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DC_R_M_F() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(495), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DC_R_M_P() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(516), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DC_RMOIS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(537), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DC_S_C_A() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(558), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DC_S_C_F() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(579), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DC_S_C_P() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(600), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DC_S_CYC() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(621), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DR_DONOT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(642), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DR_DRPSH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(663), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DR_FLAT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(684), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DR_FLATS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(703), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DR_L_SH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(724), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DR_LINE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(743), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DR_SHADE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(762), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DRY() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(783), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_DRY_DRIP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(794), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_HNDW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(815), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_HNDW30CB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(828), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_HNDW30CD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(849), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_HNDW40CB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(870), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_HNDW40CD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(891), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_IR_DONTT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(912), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_IR_NOST1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(933), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_IR_NOSTH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(954), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_IR_NOSTL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(975), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_IR_NOSTM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(996), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_IR_TALL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1017), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_IR_TALLH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1036), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_IR_TALLL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1057), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_IR_TALLM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1078), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_MW30C_D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1099), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_MW30CGD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1118), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_MW30CPD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1137), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_MW40C_D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1156), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_MW40CGD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1175), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_MW40CPD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1194), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_MW50CD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1213), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_MW50CGD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1230), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_MW50CPD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1249), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_MW60CD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1268), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_MW60CPD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1285), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_MW70CD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1304), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_MW70CGD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1321), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_MW70CPD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1340), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_MW95CD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1359), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_MW95CGD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1376), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_MW95CPD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1395), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_MWT60CGD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1414), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_TD_DONOT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1435), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_TD_GEN_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1456), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_TD_GEN_L() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1477), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_TD_GEN_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1498), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_TD_GENNH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1519), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_TD_NOR_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1540), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_TD_NOR_L() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1561), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_TD_NOR_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1582), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_TD_NORNH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1603), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_TD_PP_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1624), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_TD_PP_L() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1643), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_TD_PP_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1662), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_TD_PP_NH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1681), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_W_DONOT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1702), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property L_WR_DONOT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1721), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_B_ANY() As System.Drawing.Bitmap
            Get
                ' The M_ family has the same suffixes as L_, without B_DONT_S and with BlankImage
                ' added. None of its indices repeat an L_ index.
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1742), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_B_DONT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1757), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_B_NONCHL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1774), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_BlankImage() As System.Drawing.Bitmap
            Get
                ' The M_ and S_ families each have their own BlankImage. The L_ family has none,
                ' and the unprefixed BlankImage is a separate resource with its own index, not a
                ' fallback for these.
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1795), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DC_4ONLY() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1820), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DC_A() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1841), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DC_CIRCL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1854), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DC_DONOT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1875), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DC_F() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1896), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DC_LH_A() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1909), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DC_LH_F() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1928), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DC_LH_P() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1947), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DC_LHET() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1966), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DC_NST_A() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(1985), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DC_NST_F() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2006), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DC_NST_P() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2027), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DC_P() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2048), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DC_R_M_A() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2061), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DC_R_M_F() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2082), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DC_R_M_P() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2103), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DC_RMOIS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2124), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DC_S_C_A() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2145), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DC_S_C_F() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2166), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DC_S_C_P() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2187), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DC_S_CYC() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2208), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DR_DONOT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2229), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DR_DRPSH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2250), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DR_FLAT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2271), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DR_FLATS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2290), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DR_L_SH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2311), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DR_LINE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2330), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DR_SHADE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2349), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DRY() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2370), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_DRY_DRIP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2381), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_HNDW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2402), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_HNDW30CB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2415), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_HNDW30CD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2436), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_HNDW40CB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2457), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_HNDW40CD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2478), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_IR_DONTT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2499), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_IR_NOST1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2520), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_IR_NOSTH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2541), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_IR_NOSTL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2562), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_IR_NOSTM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2583), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_IR_TALL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2604), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_IR_TALLH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2623), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_IR_TALLL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2644), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_IR_TALLM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2665), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_MW30C_D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2686), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_MW30CGD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2705), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_MW30CPD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2724), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_MW40C_D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2743), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_MW40CGD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2762), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_MW40CPD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2781), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_MW50CD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2800), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_MW50CGD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2817), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_MW50CPD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2836), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_MW60CD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2855), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_MW60CPD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2872), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_MW70CD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2891), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_MW70CGD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2908), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_MW70CPD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2927), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_MW95CD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2946), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_MW95CGD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2963), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_MW95CPD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(2982), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_MWT60CGD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3001), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_TD_DONOT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3022), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_TD_GEN_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3043), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_TD_GEN_L() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3064), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_TD_GEN_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3085), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_TD_GENNH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3106), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_TD_NOR_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3127), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_TD_NOR_L() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3148), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_TD_NOR_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3169), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_TD_NORNH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3190), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_TD_PP_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3211), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_TD_PP_L() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3230), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_TD_PP_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3249), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_TD_PP_NH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3268), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_W_DONOT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3289), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property M_WR_DONOT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3308), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property NoSentinel() As String
            Get
                ' Like every string property, this returns Nothing rather than throwing when the
                ' name is missing, so callers that display or compare the value need to handle
                ' Nothing.
                Return ResourceManager.GetString(StringTable.Lookup(3329), resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property NoSql() As String
            Get
                Return ResourceManager.GetString(StringTable.Lookup(3350), resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_B_ANY() As System.Drawing.Bitmap
            Get
                ' The S_ family mirrors M_: the same suffixes, including BlankImage and excluding
                ' B_DONT_S, each under an index used nowhere else in the module.
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3361), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_B_DONT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3376), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_B_NONCHL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3393), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_BlankImage() As System.Drawing.Bitmap
            Get
                ' This is a separate resource from M_BlankImage and the unprefixed BlankImage;
                ' none of the three falls back to another when its own resource is missing.
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3414), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DC_4ONLY() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3439), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DC_A() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3460), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DC_CIRCL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3473), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DC_DONOT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3494), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DC_F() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3515), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DC_LH_A() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3528), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DC_LH_F() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3547), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DC_LH_P() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3566), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DC_LHET() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3585), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DC_NST_A() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3604), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DC_NST_F() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3625), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DC_NST_P() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3646), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DC_P() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3667), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DC_R_M_A() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3680), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DC_R_M_F() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3701), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DC_R_M_P() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3722), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DC_RMOIS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3743), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DC_S_C_A() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3764), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DC_S_C_F() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3785), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DC_S_C_P() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3806), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DC_S_CYC() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3827), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DR_DONOT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3848), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DR_DRPSH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3869), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DR_FLAT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3890), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DR_FLATS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3909), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DR_L_SH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3930), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DR_LINE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3949), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DR_SHADE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3968), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DRY() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(3989), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_DRY_DRIP() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4000), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_HNDW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4021), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_HNDW30CB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4034), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_HNDW30CD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4055), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_HNDW40CB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4076), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_HNDW40CD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4097), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_IR_DONTT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4118), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_IR_NOST1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4139), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_IR_NOSTH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4160), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_IR_NOSTL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4181), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_IR_NOSTM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4202), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_IR_TALL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4223), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_IR_TALLH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4242), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_IR_TALLL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4263), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_IR_TALLM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4284), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_MW30C_D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4305), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_MW30CGD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4324), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_MW30CPD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4343), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_MW40C_D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4362), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_MW40CGD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4381), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_MW40CPD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4400), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_MW50CD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4419), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_MW50CGD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4436), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_MW50CPD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4455), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_MW60CD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4474), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_MW60CPD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4491), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_MW70CD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4510), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_MW70CGD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4527), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_MW70CPD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4546), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_MW95CD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4565), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_MW95CGD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4582), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_MW95CPD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4601), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_MWT60CGD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4620), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_TD_DONOT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4641), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_TD_GEN_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4662), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_TD_GEN_L() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4683), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_TD_GEN_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4704), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_TD_GENNH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4725), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_TD_NOR_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4746), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_TD_NOR_L() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4767), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_TD_NOR_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4788), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_TD_NORNH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4809), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_TD_PP_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4830), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_TD_PP_L() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4849), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_TD_PP_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4868), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_TD_PP_NH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4887), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_W_DONOT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4908), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property S_WR_DONOT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4927), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SSSFlag() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4948), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Pelnetec() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4963), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PelnetecTitle() As System.Drawing.Bitmap
            Get
                ' PelnetecTitle and PelnetecTitle1 are separate resources with separate indices.
                ' The trailing 1 creates no fallback from one to the other.
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4976), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PelnetecTitle1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringTable.Lookup(4999), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
