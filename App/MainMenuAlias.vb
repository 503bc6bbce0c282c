''' <summary>
''' f_L_Menu names the main window, which is RibbonForm.
''' </summary>
Module MainMenuAlias
    Friend ReadOnly Property f_L_Menu As RibbonForm
        Get
            Return My.Forms.RibbonForm
        End Get
    End Property
End Module
