Module dll
    ''' <summary>
    ''' картинка приветственной панели тестов
    ''' </summary>
    Public ReadOnly Property img1 As Image
        Get
            Return My.Resources.img1
        End Get
    End Property
End Module
