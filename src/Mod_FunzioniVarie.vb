Module Mod_FunzioniVarie
    Public Function NormalizeString(input As String) As String
        If String.IsNullOrEmpty(input) Then
            Return String.Empty
        End If
        ' Sostituisce tutti gli spazi multipli (e caratteri di spazio Unicode) con uno spazio singolo
        Return System.Text.RegularExpressions.Regex.Replace(input, "\s+", " ").Trim()
    End Function

End Module
