Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Password_Diary.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Aha_Soft_People_Check_user() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Aha_Soft_People_Check_user"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clock_mini_128() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clock_mini_128"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property search() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("search"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
