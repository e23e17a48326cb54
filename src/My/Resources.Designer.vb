Namespace My.Resources

    '''<summary>
    '''  Класс ресурсов со строгой типизацией для поиска локализованных строк и т.д.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        '''<summary>
        '''  Возвращает кэшированный экземпляр ResourceManager, использованный этим классом.
        '''</summary>
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("ObsaTix.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property icon2() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("icon2"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property img1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("img1"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
