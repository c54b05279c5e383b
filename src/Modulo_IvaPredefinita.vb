Module Modulo_IvaPredefinita
    ''' <summary>
    ''' Removes VAT from a gross price: 122 at rate 22 gives 12200 / 122 = 100.
    ''' </summary>
    Public Function scorporoIVA(przIvato As Decimal, intIDCodiveIva As Integer) As Decimal
        Dim aliq As Decimal = Mod_TabCodiciIva.SQL_RicavaAliqIva(intIDCodiveIva)
        scorporoIVA = (100 * przIvato) / (100 + aliq)
    End Function
    ''' <summary>
    ''' Returns only the VAT amount, unrounded.
    ''' </summary>
    Public Function CalcoloIVAApplicata(przNoIVA As Decimal, intIDCodiveIva As Integer)
        Dim aliq As Decimal = Mod_TabCodiciIva.SQL_RicavaAliqIva(intIDCodiveIva)
        CalcoloIVAApplicata = (przNoIVA * aliq) / 100
    End Function

    ''' <summary>
    ''' Returns the gross price rounded to SQL_intNumDecPrz places, midpoints away from zero: 10.005
    ''' with 2 places gives 10.01.
    ''' </summary>
    Public Function CalcoloIVA(przNoIVA As Decimal, intIDCodiceIva As Integer) As Decimal
        Dim aliq As Decimal = Mod_TabCodiciIva.SQL_RicavaAliqIva(intIDCodiceIva)
        Dim iva As Decimal = (przNoIVA * aliq) / 100
        Dim prezzoIvato As Decimal = przNoIVA + iva
        Return Math.Round(przNoIVA + iva, SQL_intNumDecPrz(), MidpointRounding.AwayFromZero)
    End Function
End Module
