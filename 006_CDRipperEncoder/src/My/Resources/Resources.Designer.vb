Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("CDRipperEncoder.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property About() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("About", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CDRipper_16x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CDRipper_16x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DataCD() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DataCD", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FreeDBLogo_51x16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FreeDBLogo_51x16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Help2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Help2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NoCD() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NoCD", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Play() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Play", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ReadCD() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ReadCD", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Rip() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Rip", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Server() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Server", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SoundFile() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SoundFile", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _Stop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Stop", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
