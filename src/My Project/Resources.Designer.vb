'------------------------------------------------------------------------------
' The strongly typed resources of the project, read from Resources.resx.
'------------------------------------------------------------------------------

Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("SillyDates.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property about_logo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("about_logo"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
