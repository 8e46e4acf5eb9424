Option Strict On
Option Explicit On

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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("QuasaZo.Resources", GetType(Resources).Assembly)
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
        
        #Region "General purpose resources"
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property _Exit() As System.Drawing.Bitmap
            Get
                Dim [object] As Object = Global.QuasaZo.My.Resources.Resources.ResourceManager.GetObject("_Exit", resourceCulture)
                Return CType([object],System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property About() As System.Drawing.Bitmap
            Get
                Dim [object] As Object = Global.QuasaZo.My.Resources.Resources.ResourceManager.GetObject("About", resourceCulture)
                Return CType([object],System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Adobe() As System.Drawing.Bitmap
            Get
                Dim [object] As Object = Global.QuasaZo.My.Resources.Resources.ResourceManager.GetObject("Adobe", resourceCulture)
                Return CType([object],System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GrayGradient() As System.Drawing.Bitmap
            Get
                Dim [object] As Object = Global.QuasaZo.My.Resources.Resources.ResourceManager.GetObject("GrayGradient", resourceCulture)
                Return CType([object],System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property NOAA_All_Background() As System.Drawing.Icon
            Get
                Dim [object] As Object = Global.QuasaZo.My.Resources.Resources.ResourceManager.GetObject("NOAA_All_Background", resourceCulture)
                Return CType([object],System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property NOAA_All_No_Background() As System.Drawing.Icon
            Get
                Dim [object] As Object = Global.QuasaZo.My.Resources.Resources.ResourceManager.GetObject("NOAA_All_No_Background", resourceCulture)
                Return CType([object],System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NOAA_large() As System.Drawing.Bitmap
            Get
                Dim [object] As Object = Global.QuasaZo.My.Resources.Resources.ResourceManager.GetObject("NOAA_large", resourceCulture)
                Return CType([object],System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NOAA_small() As System.Drawing.Bitmap
            Get
                Dim [object] As Object = Global.QuasaZo.My.Resources.Resources.ResourceManager.GetObject("NOAA_small", resourceCulture)
                Return CType([object],System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Options() As System.Drawing.Bitmap
            Get
                Dim [object] As Object = Global.QuasaZo.My.Resources.Resources.ResourceManager.GetObject("Options", resourceCulture)
                Return CType([object],System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Weather() As System.Drawing.Bitmap
            Get
                Dim [object] As Object = Global.QuasaZo.My.Resources.Resources.ResourceManager.GetObject("Weather", resourceCulture)
                Return CType([object],System.Drawing.Bitmap)
            End Get
        End Property
        #End Region
    End Module
End Namespace
