Option Strict On
Option Explicit On

'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
Friend Module LocalizedResources

    Private resourceMan As Global.System.Resources.ResourceManager

    Private resourceCulture As Global.System.Globalization.CultureInfo

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(StringDecoder.GetString(1379027877), GetType(LocalizedResources).Assembly)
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

    Friend ReadOnly Property ResourceImage001() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027843), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage002() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027857), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage003() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027867), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage004() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027945), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage005() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027954), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage006() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027906), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage007() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027929), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage008() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027761), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage009() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379111348), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage010() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027715), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage011() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027736), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage012() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027825), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage013() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027777), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage014() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027797), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage015() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027620), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage016() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027634), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage017() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027644), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage018() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027597), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage019() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027680), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage020() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027698), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage021() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027655), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage022() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027675), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage023() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027503), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage024() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027515), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage025() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027469), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage026() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027554), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage027() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027578), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage028() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027542), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage029() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028403), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage030() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028361), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage031() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028451), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage032() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028465), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage033() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028421), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage034() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028439), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage035() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028265), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage036() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028285), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage037() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028236), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage038() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028255), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage039() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028338), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage040() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028297), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage041() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028316), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage042() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028140), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage043() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028159), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage044() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028111), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage045() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028194), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage046() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028217), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage047() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028170), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage048() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028009), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage049() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028025), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage050() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027978), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage051() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379027996), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage052() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028095), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage053() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028060), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage054() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028919), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage055() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028865), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage056() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028881), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage057() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028971), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage058() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028991), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage059() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028940), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage060() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028775), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage061() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028797), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage062() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028746), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage063() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028763), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage064() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028842), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage065() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028863), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage066() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028815), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage067() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028827), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage068() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028646), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage069() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028662), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage070() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028613), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage071() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028627), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage072() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028709), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage073() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028718), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage074() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028675), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage075() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028687), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage076() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028514), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage077() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028527), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage078() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028540), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage079() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028495), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage080() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028578), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage081() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028603), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage082() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379028556), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage083() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037602), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage084() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037622), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage085() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037579), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage086() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037594), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage087() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037677), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage088() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037644), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage089() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037473), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage090() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037490), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage091() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037444), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage092() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037462), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage093() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037543), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage094() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037554), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage095() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037510), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage096() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037530), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage097() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037356), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage098() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037316), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage099() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037335), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage100() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037420), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceBytes() As Byte()
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037381), resourceCulture)
            Return CType(obj, Byte())
        End Get
    End Property

    Friend ReadOnly Property ResourceImage101() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037391), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage102() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037219), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage103() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037238), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage104() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037188), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage105() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379045397), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage106() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037205), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage107() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037280), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage108() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037296), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage109() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037251), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage110() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037262), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage111() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037277), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage112() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379038128), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage113() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379038081), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage114() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379038096), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage115() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379038180), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage116() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379038144), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage117() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379046600), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage118() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379038166), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage119() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379038007), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage120() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037962), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage121() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037981), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage122() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379038061), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage123() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379038072), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage124() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379038035), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage125() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037857), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property ResourceImage126() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject(StringDecoder.GetString(1379037828), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

End Module
