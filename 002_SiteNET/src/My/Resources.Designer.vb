Namespace My.Resources
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '<summary>
        '  Returns the cached ResourceManager instance used by this class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Site.NET.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '<summary>
        '  Overrides the current thread's CurrentUICulture property for all
        '  resource lookups using this strongly typed resource class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property Sil() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Sil", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property add_16_hot() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add_16_hot", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Kapat() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Kapat", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GunSonu_Raporu() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GunSonu_Raporu", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property CariHesapDefteri() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CariHesapDefteri", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property KarsiliksizCekSenet() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("KarsiliksizCekSenet", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property buildingk() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("buildingk", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Odeme() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Odeme", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property keys() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("keys", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Sql_Server() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Sql_Server", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property Warning() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Warning", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property cab() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cab", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property PrintHS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PrintHS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
