' Exposes GlobalSettingsManager.Default as My.GlobalSettings, giving callers one shared settings
' object.
Namespace My
    Module GlobalSettingsProperty
        Friend ReadOnly Property GlobalSettings() As GlobalSettingsManager
            Get
                Return GlobalSettingsManager.Default
            End Get
        End Property
    End Module
End Namespace
