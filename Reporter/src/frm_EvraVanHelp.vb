''' <summary>
''' Declares a help form class that has no code of its own.
''' </summary>
Public Class frm_EvraVanHelp

End Class
