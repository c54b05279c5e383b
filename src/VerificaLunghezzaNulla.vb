''' <summary>
''' Len2 counts the characters of a text that are not spaces, so a text made only of spaces
''' counts as empty. Forms test a box with it before using its value.
''' </summary>
Module VerificaLunghezzaNulla

    Public Function Len2(ByVal str As String) As Long
        Dim i As Long
        Dim lCount As Long

        lCount = 0
        For i = 0 To CLng(Len(str) - 1)
            If Mid(str, CInt(i + 1), 1) <> " " Then lCount = lCount + 1
        Next i

        Len2 = lCount
    End Function

End Module
