Namespace My.Resources

    '''<summary>
    '''  The strongly typed resources of My Project\Resources.resx.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("FS_Logbook.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Book() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Book"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Key1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Key1"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
