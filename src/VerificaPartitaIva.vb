''' <summary>
''' Checks of Italian tax identifiers typed by the user: the 11-digit VAT number (partita IVA)
''' and the 16-character fiscal code (codice fiscale), each by its check character.
''' </summary>
Module VerificaPartitaIva

    ''' <summary>True when the text is 11 digits whose last digit is the VAT number check digit.</summary>
    Public Function ControllaPartitaIva(ByVal strPiva As String) As Boolean
        strPiva = Trim(strPiva)
        If strPiva.Length <> 11 Then Return False
        For Each c As Char In strPiva
            If Not Char.IsDigit(c) Then Return False
        Next
        Dim somma As Integer = 0
        For i As Integer = 0 To 9
            Dim cifra As Integer = AscW(strPiva(i)) - AscW("0"c)
            If i Mod 2 = 1 Then
                cifra = cifra * 2
                If cifra > 9 Then cifra = cifra - 9
            End If
            somma = somma + cifra
        Next
        Return (10 - somma Mod 10) Mod 10 = AscW(strPiva(10)) - AscW("0"c)
    End Function

    ''' <summary>
    ''' True for a 16-character fiscal code whose last letter is its check character, or for a
    ''' company's fiscal code, which is an 11-digit VAT number.
    ''' </summary>
    Public Function Verifica_CodiceFiscale(ByVal strCF As String) As Boolean
        strCF = Trim(strCF).ToUpper
        If strCF.Length = 11 Then Return ControllaPartitaIva(strCF)
        If strCF.Length <> 16 Then Return False
        Dim valoriDispari() As Integer = {1, 0, 5, 7, 9, 13, 15, 17, 19, 21, 2, 4, 18, 20, 11, 3, 6, 8, 12, 14, 16, 10, 22, 25, 24, 23}
        Dim somma As Integer = 0
        For i As Integer = 0 To 14
            Dim c As Char = strCF(i)
            Dim valore As Integer
            If Char.IsDigit(c) Then
                valore = AscW(c) - AscW("0"c)
            ElseIf c >= "A"c And c <= "Z"c Then
                valore = AscW(c) - AscW("A"c)
            Else
                Return False
            End If
            ' Positions 1, 3, 5... (index 0, 2, 4...) are the odd ones.
            If i Mod 2 = 0 Then valore = valoriDispari(valore)
            somma = somma + valore
        Next
        Return strCF(15) = ChrW(AscW("A"c) + somma Mod 26)
    End Function

    Public Function PadLeft(ByVal str As String, ByVal totalWidth As Integer) As String
        Return str.PadLeft(totalWidth)
    End Function

End Module
