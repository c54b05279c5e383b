''' <summary>
''' Tells whether Excel automation is registered on this computer (its ProgID
''' Excel.Application resolves to a type), before an export starts it.
''' </summary>
Module VerificaExcel

    Public Function EsisteEXCEL() As Boolean
        Return Type.GetTypeFromProgID("Excel.Application") IsNot Nothing
    End Function

End Module
