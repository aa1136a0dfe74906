Namespace My.Resources
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property add32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add32", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property copy32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("copy32", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property copy64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("copy64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property del32_white() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("del32-white", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property del64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("del64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property expand16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("expand16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hide32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("hide32", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hide64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("hide64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lang16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lang16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property license16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("license16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property location32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("location32", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property location64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("location64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property logo134() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("logo134", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property move32_3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("move32_3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property move64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("move64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property opt64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("opt64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property path32_2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("path32_2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property path64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("path64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property properties32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("properties32", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property properties64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("properties64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property recycle32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("recycle32", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property recycle64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("recycle64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refresh32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("refresh32", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refresh64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("refresh64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rename32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("rename32", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rename64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("rename64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property reset32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("reset32", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property reset64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("reset64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property run32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("run32", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property run64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("run64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property save32() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("save32", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property shrink16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("shrink16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property splash() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("splash", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property themes16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("themes16", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tsslogo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tsslogo", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
