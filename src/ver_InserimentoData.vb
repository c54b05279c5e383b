''' <summary>
''' Date checks for what the user typed in a masked date box ("  /  /" when left blank) or in a
''' grid cell.
''' </summary>
Module ver_InserimentoData

    ''' <summary>
    ''' True when the text is a valid date, or when nothing was typed (only the mask's separators
    ''' or no text): callers store a blank box as no date.
    ''' </summary>
    Public Function VerificaInserimentoData(ByVal valore As Object) As Boolean
        If valore Is Nothing OrElse IsDBNull(valore) Then Return True
        Dim strData As String = CStr(valore)
        If Trim(strData.Replace("/", "")) = "" Then Return True
        Return IsDate(strData)
    End Function

    ''' <summary>True when the text is a valid date.</summary>
    Public Function IsDataValida(ByVal strData As String) As Boolean
        Return IsDate(strData)
    End Function

End Module
