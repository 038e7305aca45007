''' <summary>
''' Exposes two global fields read once from user settings at initialization.
''' </summary>
Module Module1

    Public NbTry As Decimal = My.Settings.GiveUp

    Public ShowBtnSoluce As Boolean = My.Settings.AfficheSoluce

End Module
