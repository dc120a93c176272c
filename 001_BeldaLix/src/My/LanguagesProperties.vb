' Exposes TranslationManager.Default as My.Languages, and HideModuleName lets callers skip the
' module name.
Imports MyTranslationManager

Namespace My
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Friend Module LanguagesProperties
        Friend ReadOnly Property Languages() As MyTranslationManager.TranslationManager
            Get
                ' Nothing is cached, so each read returns whatever Default holds at that moment.
                Return MyTranslationManager.TranslationManager.Default
            End Get
        End Property
    End Module
End Namespace
