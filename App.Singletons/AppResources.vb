''' <summary>
''' Exposes the program's embedded bitmaps as typed properties. A single ResourceManager is created
''' on first use and then reused. Every bitmap getter asks that manager for its resource by name,
''' passing the optional Culture override. Each getter casts the result to Bitmap.
''' </summary>
<System.Diagnostics.DebuggerNonUserCode(), _
 Global.Microsoft.VisualBasic.HideModuleName(), _
 Global.System.CodeDom.Compiler.GeneratedCode("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")> _
Module AppResources
    ''' <summary>
    ''' Stays Nothing until ResourceManager is first read. After that it holds the one manager that
    ''' every getter shares.
    ''' </summary>
    Private resourceMan As System.Resources.ResourceManager

    ''' <summary>
    ''' Nothing unless a caller sets Culture. When it is Nothing, ResourceManager.GetObject resolves
    ''' resources against the current UI culture.
    ''' </summary>
    Private resourceCulture As System.Globalization.CultureInfo

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend ReadOnly Property ResourceManager() As System.Resources.ResourceManager
        Get
            ' The manager is created lazily, so building this module costs nothing until a
            ' resource is actually read.
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As System.Resources.ResourceManager = New System.Resources.ResourceManager("", GetType(AppResources).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend Property Culture() As System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set(ByVal value As System.Globalization.CultureInfo)
            resourceCulture = value
        End Set
    End Property

    ''' <summary>
    ''' The key string must match the resource name exactly. GetObject returns Nothing for an
    ''' unknown name, and CType then passes Nothing through. A stored object that is not a Bitmap
    ''' makes CType throw InvalidCastException.
    ''' </summary>
    Friend ReadOnly Property attach_1_db() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("attach_1_db", Culture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property attach_hang_loat() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("attach_hang_loat", Culture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    ''' <summary>
    ''' The key "ChangPassword" is looked up exactly as spelled, so renaming the property alone does
    ''' not change which resource is loaded.
    ''' </summary>
    Friend ReadOnly Property ChangPassword() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("ChangPassword", Culture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property delete_database() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("delete_database", Culture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property detach_db() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("detach_db", Culture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property group_add() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("group_add", Culture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property list_add_user() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("list_add_user", Culture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property luu_dsUser() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("luu_dsUser", Culture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property Tao_database() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("Tao_database", Culture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    Friend ReadOnly Property tran_collation() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("tran_collation", Culture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property

    ''' <summary>
    ''' Follows the same lookup-and-cast pattern as the getters above, so the same Nothing and cast
    ''' rules apply.
    ''' </summary>
    Friend ReadOnly Property user_delete() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("user_delete", Culture)
            Return CType(obj, System.Drawing.Bitmap)
        End Get
    End Property
End Module
