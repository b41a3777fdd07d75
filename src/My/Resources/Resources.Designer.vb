Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Shaku8Editor002.Resources", GetType(Resources).Assembly)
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
        
        Friend ReadOnly Property beat1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("beat1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property beat2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("beat2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property beat3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("beat3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property beat4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("beat4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property beat5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("beat5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property beat6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("beat6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property comment() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("comment", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property insdel1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("insdel1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property insdel2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("insdel2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban10", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban13", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban14", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban801() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban801", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban802() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban802", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban803() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban803", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban804() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban804", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban805() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban805", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban806() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban806", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban807() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban807", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban808() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban808", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban809() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban809", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban810() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban810", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban811() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban811", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban812() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban812", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban813() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban813", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban814() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban814", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property junban9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("junban9", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property key1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("key1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property key10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("key10", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property key11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("key11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property key12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("key12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property key13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("key13", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property key14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("key14", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property key15() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("key15", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property key2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("key2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property key3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("key3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property key4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("key4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property key5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("key5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property key6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("key6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property key7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("key7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property key8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("key8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property key9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("key9", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mark1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mark1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mark105() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mark105", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mark2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mark2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mark20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mark20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mark21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mark21", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mark22() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mark22", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mark23() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mark23", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mark24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mark24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mark25() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mark25", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mark26() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mark26", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mark27() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mark27", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mark28() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mark28", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mark3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mark3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mark4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mark4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mark5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mark5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mark6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mark6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mark7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mark7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mark70() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mark70", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mark71() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mark71", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mark72() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mark72", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm0a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm0a", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm0b() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm0b", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm0c() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm0c", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm0d() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm0d", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm0e() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm0e", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm0f() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm0f", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm0g() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm0g", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm0h() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm0h", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm101() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm101", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm102() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm102", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm103() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm103", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm104() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm104", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm105() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm105", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm106() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm106", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm107() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm107", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm108() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm108", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm109() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm109", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm110() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm110", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm111() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm111", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm201() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm201", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm202() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm202", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm203() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm203", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm204() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm204", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm205() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm205", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm206() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm206", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm207() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm207", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm208() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm208", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm209() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm209", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm210() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm210", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm301() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm301", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm302() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm302", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm303() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm303", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm304() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm304", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm305() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm305", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm306() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm306", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm307() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm307", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm308() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm308", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm309() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm309", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm310() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm310", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm311() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm311", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm312() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm312", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm313() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm313", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm314() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm314", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm401() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm401", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm402() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm402", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm403() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm403", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm404() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm404", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm405() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm405", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm406() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm406", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm407() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm407", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm408() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm408", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm409() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm409", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm410() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm410", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm501() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm501", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm502() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm502", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm503() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm503", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm504() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm504", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm505() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm505", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm506() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm506", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm601() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm601", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm602() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm602", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm603() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm603", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm604() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm604", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm605() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm605", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm606() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm606", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rm607() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rm607", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku10", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku101() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku101", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku102() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku102", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku103() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku103", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku104() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku104", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku105() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku105", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku106() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku106", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku107() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku107", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku108() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku108", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku109() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku109", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku110() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku110", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku111() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku111", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku112() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku112", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku113() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku113", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku114() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku114", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku115() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku115", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku116() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku116", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku117() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku117", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku118() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku118", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku119() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku119", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku120() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku120", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku121() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku121", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku13", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku14", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku15() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku15", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku17() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku17", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku18() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku18", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku19() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku19", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku1kan() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku1kan", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku1otu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku1otu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku21", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku22() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku22", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku23() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku23", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku24", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku25() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku25", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku26() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku26", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku27() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku27", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku28() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku28", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku29() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku29", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku30", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku31() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku31", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku33() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku33", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku34() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku34", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku35() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku35", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku36() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku36", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku37() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku37", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku38() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku38", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku39() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku39", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku40", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku41() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku41", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku801() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku801", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku802() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku802", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku803() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku803", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku804() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku804", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku805() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku805", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku806() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku806", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku807() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku807", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku808() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku808", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku809() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku809", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku810() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku810", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku811() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku811", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku812() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku812", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku813() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku813", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shaku9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shaku9", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shakukan() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shakukan", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property shakuotu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("shakuotu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property souhou007() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("souhou007", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property souhou008() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("souhou008", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property souhou03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("souhou03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property souhou1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("souhou1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property souhou2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("souhou2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property souhou3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("souhou3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property souhou4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("souhou4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property souhou5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("souhou5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property souhou6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("souhou6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property souhou7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("souhou7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property souhou8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("souhou8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property souhou801() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("souhou801", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property souhou802() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("souhou802", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property souhou804() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("souhou804", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property souhou805() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("souhou805", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property souhou806() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("souhou806", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property souhou807() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("souhou807", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property souhou808() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("souhou808", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property souhou809() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("souhou809", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property souhou9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("souhou9", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sp1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sp1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sp10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sp10", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sp2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sp2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sp3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sp3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sp4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sp4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sp5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sp5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sp6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sp6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sp7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sp7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sp8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sp8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sp801() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sp801", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sp802() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sp802", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sp803() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sp803", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sp804() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sp804", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sp805() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sp805", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sp806() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sp806", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sp807() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sp807", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sp808() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sp808", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sp809() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sp809", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property sp9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sp9", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property texthorizontal() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("texthorizontal", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property textleft() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("textleft", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property textright() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("textright", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property textrightsmooth() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("textrightsmooth", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property xshaku26() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("xshaku26", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property yasumi001() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yasumi001", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property yasumi1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yasumi1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property yasumi2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yasumi2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property yasumi3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yasumi3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property yasumi4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yasumi4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property yasumi5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yasumi5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property yasumi6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yasumi6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property yasumi801() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yasumi801", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property yasumi802() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yasumi802", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property yasumi803() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yasumi803", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property yasumi804() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yasumi804", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property yasumi805() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yasumi805", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property yasumi806() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("yasumi806", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property zshaku110() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zshaku110", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property zshaku119() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zshaku119", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
