Namespace AppCore
    ''' <summary>
    ''' The program's settings, as every file reaches them: AppHost.Settings.
    ''' </summary>
    Friend Module AppHost
        Friend ReadOnly Property Settings() As AppSettings
            Get
                Return AppSettings.Default
            End Get
        End Property
    End Module
End Namespace
