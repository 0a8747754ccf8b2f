Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>A strongly typed resource class for Resource1.resx.</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module Resource1

        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("ChatBiblio.Resource1", GetType(Resource1).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property chat() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("chat", resourceCulture), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property chat_new() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("chat_new", resourceCulture), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property incomin_01() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("incomin_01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property incomin_02() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("incomin_02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property zoom_in16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("zoom_in16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property zoom_out16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("zoom_out16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
