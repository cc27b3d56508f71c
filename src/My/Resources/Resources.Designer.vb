Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("DRARETRA.Resources", GetType(Resources).Assembly)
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
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property arrow_large_left() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arrow_large_left", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property arrow_large_right() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arrow_large_right", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to AutoCAL.
        '''</summary>
        Friend ReadOnly Property AutoCAL() As String
            Get
                Return ResourceManager.GetString("AutoCAL", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to AutoRSTFN.
        '''</summary>
        Friend ReadOnly Property AutoRSTFN() As String
            Get
                Return ResourceManager.GetString("AutoRSTFN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to B.
        '''</summary>
        Friend ReadOnly Property B() As String
            Get
                Return ResourceManager.GetString("B", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to B_Lock.
        '''</summary>
        Friend ReadOnly Property B_Lock() As String
            Get
                Return ResourceManager.GetString("B_Lock", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to BWgoal.
        '''</summary>
        Friend ReadOnly Property BWgoal() As String
            Get
                Return ResourceManager.GetString("BWgoal", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to C2NF.
        '''</summary>
        Friend ReadOnly Property C2NF() As String
            Get
                Return ResourceManager.GetString("C2NF", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to C3NF.
        '''</summary>
        Friend ReadOnly Property C3NF() As String
            Get
                Return ResourceManager.GetString("C3NF", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property calculator() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("calculator", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property camera() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("camera", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to CiNF.
        '''</summary>
        Friend ReadOnly Property CiNF() As String
            Get
                Return ResourceManager.GetString("CiNF", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property compute() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("compute", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to CP.
        '''</summary>
        Friend ReadOnly Property CP() As String
            Get
                Return ResourceManager.GetString("CP", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to CPLE.
        '''</summary>
        Friend ReadOnly Property CPLE() As String
            Get
                Return ResourceManager.GetString("CPLE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to CPLE_Lock.
        '''</summary>
        Friend ReadOnly Property CPLE_Lock() As String
            Get
                Return ResourceManager.GetString("CPLE_Lock", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to CpNF.
        '''</summary>
        Friend ReadOnly Property CpNF() As String
            Get
                Return ResourceManager.GetString("CpNF", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property design() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("design", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property disk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("disk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to DITHEN.
        '''</summary>
        Friend ReadOnly Property DITHEN() As String
            Get
                Return ResourceManager.GetString("DITHEN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to DITHEN_Lock.
        '''</summary>
        Friend ReadOnly Property DITHEN_Lock() As String
            Get
                Return ResourceManager.GetString("DITHEN_Lock", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property down() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("down", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to EnAlerts.
        '''</summary>
        Friend ReadOnly Property EnAlerts() As String
            Get
                Return ResourceManager.GetString("EnAlerts", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to F0Lm47.
        '''</summary>
        Friend ReadOnly Property F0Lm47() As String
            Get
                Return ResourceManager.GetString("F0Lm47", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to F0Lm481.
        '''</summary>
        Friend ReadOnly Property F0Lm481() As String
            Get
                Return ResourceManager.GetString("F0Lm481", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to F0Lm482.
        '''</summary>
        Friend ReadOnly Property F0Lm482() As String
            Get
                Return ResourceManager.GetString("F0Lm482", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to F0Lm483.
        '''</summary>
        Friend ReadOnly Property F0Lm483() As String
            Get
                Return ResourceManager.GetString("F0Lm483", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to F0Lm484.
        '''</summary>
        Friend ReadOnly Property F0Lm484() As String
            Get
                Return ResourceManager.GetString("F0Lm484", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FILT.
        '''</summary>
        Friend ReadOnly Property FILT() As String
            Get
                Return ResourceManager.GetString("FILT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FILT_Lock.
        '''</summary>
        Friend ReadOnly Property FILT_Lock() As String
            Get
                Return ResourceManager.GetString("FILT_Lock", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property filter() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("filter", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property filters_background3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("filters_background3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FilterType.
        '''</summary>
        Friend ReadOnly Property FilterType() As String
            Get
                Return ResourceManager.GetString("FilterType", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FLmNormFrac.
        '''</summary>
        Friend ReadOnly Property FLmNormFrac() As String
            Get
                Return ResourceManager.GetString("FLmNormFrac", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fmax47.
        '''</summary>
        Friend ReadOnly Property Fmax47() As String
            Get
                Return ResourceManager.GetString("Fmax47", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fmax481.
        '''</summary>
        Friend ReadOnly Property Fmax481() As String
            Get
                Return ResourceManager.GetString("Fmax481", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fmax482.
        '''</summary>
        Friend ReadOnly Property Fmax482() As String
            Get
                Return ResourceManager.GetString("Fmax482", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fmax483.
        '''</summary>
        Friend ReadOnly Property Fmax483() As String
            Get
                Return ResourceManager.GetString("Fmax483", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fmax484.
        '''</summary>
        Friend ReadOnly Property Fmax484() As String
            Get
                Return ResourceManager.GetString("Fmax484", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fmin47.
        '''</summary>
        Friend ReadOnly Property Fmin47() As String
            Get
                Return ResourceManager.GetString("Fmin47", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fmin481.
        '''</summary>
        Friend ReadOnly Property Fmin481() As String
            Get
                Return ResourceManager.GetString("Fmin481", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fmin482.
        '''</summary>
        Friend ReadOnly Property Fmin482() As String
            Get
                Return ResourceManager.GetString("Fmin482", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fmin483.
        '''</summary>
        Friend ReadOnly Property Fmin483() As String
            Get
                Return ResourceManager.GetString("Fmin483", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fmin484.
        '''</summary>
        Friend ReadOnly Property Fmin484() As String
            Get
                Return ResourceManager.GetString("Fmin484", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Foff47.
        '''</summary>
        Friend ReadOnly Property Foff47() As String
            Get
                Return ResourceManager.GetString("Foff47", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Foff481.
        '''</summary>
        Friend ReadOnly Property Foff481() As String
            Get
                Return ResourceManager.GetString("Foff481", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Foff482.
        '''</summary>
        Friend ReadOnly Property Foff482() As String
            Get
                Return ResourceManager.GetString("Foff482", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Foff483.
        '''</summary>
        Friend ReadOnly Property Foff483() As String
            Get
                Return ResourceManager.GetString("Foff483", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Foff484.
        '''</summary>
        Friend ReadOnly Property Foff484() As String
            Get
                Return ResourceManager.GetString("Foff484", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property folder() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("folder", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FpfdMax.
        '''</summary>
        Friend ReadOnly Property FpfdMax() As String
            Get
                Return ResourceManager.GetString("FpfdMax", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FpfdMin.
        '''</summary>
        Friend ReadOnly Property FpfdMin() As String
            Get
                Return ResourceManager.GetString("FpfdMin", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fref.
        '''</summary>
        Friend ReadOnly Property Fref() As String
            Get
                Return ResourceManager.GetString("Fref", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FrefMax.
        '''</summary>
        Friend ReadOnly Property FrefMax() As String
            Get
                Return ResourceManager.GetString("FrefMax", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FrefMin.
        '''</summary>
        Friend ReadOnly Property FrefMin() As String
            Get
                Return ResourceManager.GetString("FrefMin", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FrefSys.
        '''</summary>
        Friend ReadOnly Property FrefSys() As String
            Get
                Return ResourceManager.GetString("FrefSys", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Frf.
        '''</summary>
        Friend ReadOnly Property Frf() As String
            Get
                Return ResourceManager.GetString("Frf", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FrfMax.
        '''</summary>
        Friend ReadOnly Property FrfMax() As String
            Get
                Return ResourceManager.GetString("FrfMax", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FrfMin.
        '''</summary>
        Friend ReadOnly Property FrfMin() As String
            Get
                Return ResourceManager.GetString("FrfMin", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fstep.
        '''</summary>
        Friend ReadOnly Property Fstep() As String
            Get
                Return ResourceManager.GetString("Fstep", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fvco1f47.
        '''</summary>
        Friend ReadOnly Property Fvco1f47() As String
            Get
                Return ResourceManager.GetString("Fvco1f47", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fvco1f481.
        '''</summary>
        Friend ReadOnly Property Fvco1f481() As String
            Get
                Return ResourceManager.GetString("Fvco1f481", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fvco1f482.
        '''</summary>
        Friend ReadOnly Property Fvco1f482() As String
            Get
                Return ResourceManager.GetString("Fvco1f482", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fvco1f483.
        '''</summary>
        Friend ReadOnly Property Fvco1f483() As String
            Get
                Return ResourceManager.GetString("Fvco1f483", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Fvco1f484.
        '''</summary>
        Friend ReadOnly Property Fvco1f484() As String
            Get
                Return ResourceManager.GetString("Fvco1f484", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FvcoMax.
        '''</summary>
        Friend ReadOnly Property FvcoMax() As String
            Get
                Return ResourceManager.GetString("FvcoMax", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to FvcoMin.
        '''</summary>
        Friend ReadOnly Property FvcoMin() As String
            Get
                Return ResourceManager.GetString("FvcoMin", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property graph_trace() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("graph_trace", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to GraphLogX.
        '''</summary>
        Friend ReadOnly Property GraphLogX() As String
            Get
                Return ResourceManager.GetString("GraphLogX", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to GraphPoints.
        '''</summary>
        Friend ReadOnly Property GraphPoints() As String
            Get
                Return ResourceManager.GetString("GraphPoints", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to GraphStart.
        '''</summary>
        Friend ReadOnly Property GraphStart() As String
            Get
                Return ResourceManager.GetString("GraphStart", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to GraphStop.
        '''</summary>
        Friend ReadOnly Property GraphStop() As String
            Get
                Return ResourceManager.GetString("GraphStop", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to GraphYAuto.
        '''</summary>
        Friend ReadOnly Property GraphYAuto() As String
            Get
                Return ResourceManager.GetString("GraphYAuto", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to GraphYDivisions.
        '''</summary>
        Friend ReadOnly Property GraphYDivisions() As String
            Get
                Return ResourceManager.GetString("GraphYDivisions", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to GraphYMax.
        '''</summary>
        Friend ReadOnly Property GraphYMax() As String
            Get
                Return ResourceManager.GetString("GraphYMax", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to GraphYMin.
        '''</summary>
        Friend ReadOnly Property GraphYMin() As String
            Get
                Return ResourceManager.GetString("GraphYMin", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property help() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("help", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property information() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("information", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to INTN.
        '''</summary>
        Friend ReadOnly Property INTN() As String
            Get
                Return ResourceManager.GetString("INTN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to INTN_Lock.
        '''</summary>
        Friend ReadOnly Property INTN_Lock() As String
            Get
                Return ResourceManager.GetString("INTN_Lock", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to KvcoMax47.
        '''</summary>
        Friend ReadOnly Property KvcoMax47() As String
            Get
                Return ResourceManager.GetString("KvcoMax47", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to KvcoMax481.
        '''</summary>
        Friend ReadOnly Property KvcoMax481() As String
            Get
                Return ResourceManager.GetString("KvcoMax481", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to KvcoMax482.
        '''</summary>
        Friend ReadOnly Property KvcoMax482() As String
            Get
                Return ResourceManager.GetString("KvcoMax482", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to KvcoMax483.
        '''</summary>
        Friend ReadOnly Property KvcoMax483() As String
            Get
                Return ResourceManager.GetString("KvcoMax483", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to KvcoMax484.
        '''</summary>
        Friend ReadOnly Property KvcoMax484() As String
            Get
                Return ResourceManager.GetString("KvcoMax484", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to KvcoMin47.
        '''</summary>
        Friend ReadOnly Property KvcoMin47() As String
            Get
                Return ResourceManager.GetString("KvcoMin47", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to KvcoMin481.
        '''</summary>
        Friend ReadOnly Property KvcoMin481() As String
            Get
                Return ResourceManager.GetString("KvcoMin481", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to KvcoMin482.
        '''</summary>
        Friend ReadOnly Property KvcoMin482() As String
            Get
                Return ResourceManager.GetString("KvcoMin482", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to KvcoMin483.
        '''</summary>
        Friend ReadOnly Property KvcoMin483() As String
            Get
                Return ResourceManager.GetString("KvcoMin483", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to KvcoMin484.
        '''</summary>
        Friend ReadOnly Property KvcoMin484() As String
            Get
                Return ResourceManager.GetString("KvcoMin484", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to L1_Lock.
        '''</summary>
        Friend ReadOnly Property L1_Lock() As String
            Get
                Return ResourceManager.GetString("L1_Lock", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to L1UH.
        '''</summary>
        Friend ReadOnly Property L1UH() As String
            Get
                Return ResourceManager.GetString("L1UH", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LDOV.
        '''</summary>
        Friend ReadOnly Property LDOV() As String
            Get
                Return ResourceManager.GetString("LDOV", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LDOV_Lock.
        '''</summary>
        Friend ReadOnly Property LDOV_Lock() As String
            Get
                Return ResourceManager.GetString("LDOV_Lock", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property linear() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("linear", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property LinearLogo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LinearLogo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LKWIN.
        '''</summary>
        Friend ReadOnly Property LKWIN() As String
            Get
                Return ResourceManager.GetString("LKWIN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LKWIN_Lock.
        '''</summary>
        Friend ReadOnly Property LKWIN_Lock() As String
            Get
                Return ResourceManager.GetString("LKWIN_Lock", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Lm47.
        '''</summary>
        Friend ReadOnly Property Lm47() As String
            Get
                Return ResourceManager.GetString("Lm47", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Lm481.
        '''</summary>
        Friend ReadOnly Property Lm481() As String
            Get
                Return ResourceManager.GetString("Lm481", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Lm482.
        '''</summary>
        Friend ReadOnly Property Lm482() As String
            Get
                Return ResourceManager.GetString("Lm482", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Lm483.
        '''</summary>
        Friend ReadOnly Property Lm483() As String
            Get
                Return ResourceManager.GetString("Lm483", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Lm484.
        '''</summary>
        Friend ReadOnly Property Lm484() As String
            Get
                Return ResourceManager.GetString("Lm484", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmFloor47.
        '''</summary>
        Friend ReadOnly Property LmFloor47() As String
            Get
                Return ResourceManager.GetString("LmFloor47", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmFloor481.
        '''</summary>
        Friend ReadOnly Property LmFloor481() As String
            Get
                Return ResourceManager.GetString("LmFloor481", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmFloor482.
        '''</summary>
        Friend ReadOnly Property LmFloor482() As String
            Get
                Return ResourceManager.GetString("LmFloor482", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmFloor483.
        '''</summary>
        Friend ReadOnly Property LmFloor483() As String
            Get
                Return ResourceManager.GetString("LmFloor483", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmFloor484.
        '''</summary>
        Friend ReadOnly Property LmFloor484() As String
            Get
                Return ResourceManager.GetString("LmFloor484", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmFloorOD1.
        '''</summary>
        Friend ReadOnly Property LmFloorOD1() As String
            Get
                Return ResourceManager.GetString("LmFloorOD1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmFloorOD2.
        '''</summary>
        Friend ReadOnly Property LmFloorOD2() As String
            Get
                Return ResourceManager.GetString("LmFloorOD2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmFloorOD3.
        '''</summary>
        Friend ReadOnly Property LmFloorOD3() As String
            Get
                Return ResourceManager.GetString("LmFloorOD3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmFloorOD4.
        '''</summary>
        Friend ReadOnly Property LmFloorOD4() As String
            Get
                Return ResourceManager.GetString("LmFloorOD4", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmFloorOD5.
        '''</summary>
        Friend ReadOnly Property LmFloorOD5() As String
            Get
                Return ResourceManager.GetString("LmFloorOD5", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmFloorOD6.
        '''</summary>
        Friend ReadOnly Property LmFloorOD6() As String
            Get
                Return ResourceManager.GetString("LmFloorOD6", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmNorm1f.
        '''</summary>
        Friend ReadOnly Property LmNorm1f() As String
            Get
                Return ResourceManager.GetString("LmNorm1f", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmNormFvcoBase.
        '''</summary>
        Friend ReadOnly Property LmNormFvcoBase() As String
            Get
                Return ResourceManager.GetString("LmNormFvcoBase", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmNormIcpBase.
        '''</summary>
        Friend ReadOnly Property LmNormIcpBase() As String
            Get
                Return ResourceManager.GetString("LmNormIcpBase", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmNormIcpSlope.
        '''</summary>
        Friend ReadOnly Property LmNormIcpSlope() As String
            Get
                Return ResourceManager.GetString("LmNormIcpSlope", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LmNormIntBase.
        '''</summary>
        Friend ReadOnly Property LmNormIntBase() As String
            Get
                Return ResourceManager.GetString("LmNormIntBase", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LoopFactP1Filt1.
        '''</summary>
        Friend ReadOnly Property LoopFactP1Filt1() As String
            Get
                Return ResourceManager.GetString("LoopFactP1Filt1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LoopFactP1Filt2.
        '''</summary>
        Friend ReadOnly Property LoopFactP1Filt2() As String
            Get
                Return ResourceManager.GetString("LoopFactP1Filt2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LoopFactP1Filt3.
        '''</summary>
        Friend ReadOnly Property LoopFactP1Filt3() As String
            Get
                Return ResourceManager.GetString("LoopFactP1Filt3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LoopFactP1Filt4.
        '''</summary>
        Friend ReadOnly Property LoopFactP1Filt4() As String
            Get
                Return ResourceManager.GetString("LoopFactP1Filt4", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LoopFactP2Filt2.
        '''</summary>
        Friend ReadOnly Property LoopFactP2Filt2() As String
            Get
                Return ResourceManager.GetString("LoopFactP2Filt2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LoopFactP2Filt3.
        '''</summary>
        Friend ReadOnly Property LoopFactP2Filt3() As String
            Get
                Return ResourceManager.GetString("LoopFactP2Filt3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LoopFactP2Filt4.
        '''</summary>
        Friend ReadOnly Property LoopFactP2Filt4() As String
            Get
                Return ResourceManager.GetString("LoopFactP2Filt4", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LoopFactP3Filt4.
        '''</summary>
        Friend ReadOnly Property LoopFactP3Filt4() As String
            Get
                Return ResourceManager.GetString("LoopFactP3Filt4", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LoopFactZeroFilt1.
        '''</summary>
        Friend ReadOnly Property LoopFactZeroFilt1() As String
            Get
                Return ResourceManager.GetString("LoopFactZeroFilt1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LoopFactZeroFilt2.
        '''</summary>
        Friend ReadOnly Property LoopFactZeroFilt2() As String
            Get
                Return ResourceManager.GetString("LoopFactZeroFilt2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LoopFactZeroFilt3.
        '''</summary>
        Friend ReadOnly Property LoopFactZeroFilt3() As String
            Get
                Return ResourceManager.GetString("LoopFactZeroFilt3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to LoopFactZeroFilt4.
        '''</summary>
        Friend ReadOnly Property LoopFactZeroFilt4() As String
            Get
                Return ResourceManager.GetString("LoopFactZeroFilt4", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OBDEREN6947_diag_wizard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OBDEREN6947_diag_wizard", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DRARETRA_diag_wizard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DRARETRA_diag_wizard", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to MaxFilt.
        '''</summary>
        Friend ReadOnly Property MaxFilt() As String
            Get
                Return ResourceManager.GetString("MaxFilt", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to MAXPART.
        '''</summary>
        Friend ReadOnly Property MAXPART() As String
            Get
                Return ResourceManager.GetString("MAXPART", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to MinOSRfilt1.
        '''</summary>
        Friend ReadOnly Property MinOSRfilt1() As String
            Get
                Return ResourceManager.GetString("MinOSRfilt1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to MinOSRfilt2.
        '''</summary>
        Friend ReadOnly Property MinOSRfilt2() As String
            Get
                Return ResourceManager.GetString("MinOSRfilt2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to MinOSRfilt34.
        '''</summary>
        Friend ReadOnly Property MinOSRfilt34() As String
            Get
                Return ResourceManager.GetString("MinOSRfilt34", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to N.
        '''</summary>
        Friend ReadOnly Property N() As String
            Get
                Return ResourceManager.GetString("N", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to N_Lock.
        '''</summary>
        Friend ReadOnly Property N_Lock() As String
            Get
                Return ResourceManager.GetString("N_Lock", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Nmax.
        '''</summary>
        Friend ReadOnly Property Nmax() As String
            Get
                Return ResourceManager.GetString("Nmax", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to NmaxFrac.
        '''</summary>
        Friend ReadOnly Property NmaxFrac() As String
            Get
                Return ResourceManager.GetString("NmaxFrac", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Nmin.
        '''</summary>
        Friend ReadOnly Property Nmin() As String
            Get
                Return ResourceManager.GetString("Nmin", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to NminFrac.
        '''</summary>
        Friend ReadOnly Property NminFrac() As String
            Get
                Return ResourceManager.GetString("NminFrac", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to NUM.
        '''</summary>
        Friend ReadOnly Property NUM() As String
            Get
                Return ResourceManager.GetString("NUM", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to NUM_Lock.
        '''</summary>
        Friend ReadOnly Property NUM_Lock() As String
            Get
                Return ResourceManager.GetString("NUM_Lock", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to NUMmax.
        '''</summary>
        Friend ReadOnly Property NUMmax() As String
            Get
                Return ResourceManager.GetString("NUMmax", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to NUMmin.
        '''</summary>
        Friend ReadOnly Property NUMmin() As String
            Get
                Return ResourceManager.GetString("NUMmin", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to O.
        '''</summary>
        Friend ReadOnly Property O() As String
            Get
                Return ResourceManager.GetString("O", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to O_Lock.
        '''</summary>
        Friend ReadOnly Property O_Lock() As String
            Get
                Return ResourceManager.GetString("O_Lock", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Omax.
        '''</summary>
        Friend ReadOnly Property Omax() As String
            Get
                Return ResourceManager.GetString("Omax", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Omin.
        '''</summary>
        Friend ReadOnly Property Omin() As String
            Get
                Return ResourceManager.GetString("Omin", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to PART.
        '''</summary>
        Friend ReadOnly Property PART() As String
            Get
                Return ResourceManager.GetString("PART", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property picture() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("picture", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property printer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("printer", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to QP2Filt3.
        '''</summary>
        Friend ReadOnly Property QP2Filt3() As String
            Get
                Return ResourceManager.GetString("QP2Filt3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to QP2Filt4.
        '''</summary>
        Friend ReadOnly Property QP2Filt4() As String
            Get
                Return ResourceManager.GetString("QP2Filt4", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to R.
        '''</summary>
        Friend ReadOnly Property R() As String
            Get
                Return ResourceManager.GetString("R", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to R_Lock.
        '''</summary>
        Friend ReadOnly Property R_Lock() As String
            Get
                Return ResourceManager.GetString("R_Lock", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to R1FactFilt2.
        '''</summary>
        Friend ReadOnly Property R1FactFilt2() As String
            Get
                Return ResourceManager.GetString("R1FactFilt2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to R1FactFilt3.
        '''</summary>
        Friend ReadOnly Property R1FactFilt3() As String
            Get
                Return ResourceManager.GetString("R1FactFilt3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to R1FactFilt4.
        '''</summary>
        Friend ReadOnly Property R1FactFilt4() As String
            Get
                Return ResourceManager.GetString("R1FactFilt4", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to R1Ohms.
        '''</summary>
        Friend ReadOnly Property R1Ohms() As String
            Get
                Return ResourceManager.GetString("R1Ohms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to R2FactFilt4.
        '''</summary>
        Friend ReadOnly Property R2FactFilt4() As String
            Get
                Return ResourceManager.GetString("R2FactFilt4", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to R2minOhms.
        '''</summary>
        Friend ReadOnly Property R2minOhms() As String
            Get
                Return ResourceManager.GetString("R2minOhms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to R2Ohms.
        '''</summary>
        Friend ReadOnly Property R2Ohms() As String
            Get
                Return ResourceManager.GetString("R2Ohms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property read_chip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("read_chip", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to RecBW.
        '''</summary>
        Friend ReadOnly Property RecBW() As String
            Get
                Return ResourceManager.GetString("RecBW", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Ref1F.
        '''</summary>
        Friend ReadOnly Property Ref1F() As String
            Get
                Return ResourceManager.GetString("Ref1F", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to RefFOff.
        '''</summary>
        Friend ReadOnly Property RefFOff() As String
            Get
                Return ResourceManager.GetString("RefFOff", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to RefLM.
        '''</summary>
        Friend ReadOnly Property RefLM() As String
            Get
                Return ResourceManager.GetString("RefLM", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to RefLMFloor.
        '''</summary>
        Friend ReadOnly Property RefLMFloor() As String
            Get
                Return ResourceManager.GetString("RefLMFloor", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Rmax.
        '''</summary>
        Friend ReadOnly Property Rmax() As String
            Get
                Return ResourceManager.GetString("Rmax", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Rmin.
        '''</summary>
        Friend ReadOnly Property Rmin() As String
            Get
                Return ResourceManager.GetString("Rmin", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to RzOhms.
        '''</summary>
        Friend ReadOnly Property RzOhms() As String
            Get
                Return ResourceManager.GetString("RzOhms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to SEED.
        '''</summary>
        Friend ReadOnly Property SEED() As String
            Get
                Return ResourceManager.GetString("SEED", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to SEED_Lock.
        '''</summary>
        Friend ReadOnly Property SEED_Lock() As String
            Get
                Return ResourceManager.GetString("SEED_Lock", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to SEEDmax.
        '''</summary>
        Friend ReadOnly Property SEEDmax() As String
            Get
                Return ResourceManager.GetString("SEEDmax", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to SEEDmin.
        '''</summary>
        Friend ReadOnly Property SEEDmin() As String
            Get
                Return ResourceManager.GetString("SEEDmin", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property shape_ungroup() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shape_ungroup", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property status_chip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("status_chip", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property up() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("up", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property wand() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wand", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property web() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("web", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property write_chip() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("write_chip", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property wrtregs() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("wrtregs", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
