''' <summary>
''' Tells whether Excel automation can be started on this computer, the way the export then
''' starts it: CreateObject("Excel.Application") finds it by its ProgID. The instance made for the
''' check is closed again at once.
''' </summary>
Module VerificaExcel

    Public Function EsisteEXCEL() As Boolean
        Try
            CreateObject("Excel.Application").Quit()
            Return True
        Catch
            Return False
        End Try
    End Function

End Module
