'------------------------------------------------------------------------------
' The strongly typed access to Resources.resx: the six menu images, blank placeholders.
'------------------------------------------------------------------------------

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("MDB2ADIF.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property application_exit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("application_exit", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property applications_graphics() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("applications_graphics", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_open() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_open", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property format_justify_center() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("format_justify_center", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gtk_about() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gtk_about", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gtk_justify_fill() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gtk_justify_fill", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
