''' <summary>
''' Holds two private module-level strings that only code inside this module can reach.
''' </summary>
Module controllaQtà
    Private CodArt As String
    Private strDescrizione As String
End Module
