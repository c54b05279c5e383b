Module Modulo_AggiornaListini

    Public Function RecuperaPrezzoBaseDaIndiceInTabella(intIDListino As Integer, intIDart As Integer) As Decimal
        ' Both ids are placed between quotes in the WHERE text, and the result of
        ' SQL_Prezzo_InListiniPrezzi is returned as is.
        Return SQL_Prezzo_InListiniPrezzi("WHERE IDArticolo = '" & intIDart & "' AND IDListino = '" & intIDListino & "'")
    End Function

    ''' <summary>
    ''' Applies the markup, adds the fixed amount, then applies the three discounts, so the fixed
    ''' amount is discounted too. Example: 10 with 50% markup is 15, plus 2 is 17, less 10, 0, 0
    ''' gives 15.3.
    ''' </summary>
    Public Function CalcolaListinoPrezzi(przUnitario As Decimal,
                                     percRic As Decimal,
                                     sc1 As Decimal,
                                     sc2 As Decimal,
                                     sc3 As Decimal,
                                     valImportoFisso As Decimal) As Decimal
        CalcolaListinoPrezzi = CalcoloPrzScontato(CalcolaPrezzoConRicarico(przUnitario, percRic) + valImportoFisso, sc1, sc2, sc3)
    End Function

    ''' <summary>
    ''' Each discount applies to the already discounted result, so they compound rather than add:
    ''' 100 with 10 and 10 gives 90 then 81, not 80. A discount of 100 yields 0; a negative one
    ''' raises the price.
    ''' </summary>
    Public Function CalcoloPrzScontato(prz As Decimal, intSconto1 As Decimal, intSconto2 As Decimal, intSconto3 As Decimal) As Decimal
        Dim Sconto_temp1 = prz - (prz * intSconto1) / 100
        Dim Sconto_temp2 = Sconto_temp1 - (Sconto_temp1 * intSconto2) / 100
        Dim Sconto_temp3 = Sconto_temp2 - (Sconto_temp2 * intSconto3) / 100
        Return Convert.ToDecimal(Sconto_temp3)
    End Function

    ''' <summary>
    ''' Markup is a percentage of the supplier price: 80 with 25 gives 80 + 20 = 100.
    ''' </summary>
    Public Function CalcolaPrezzoConRicarico(prezzoForn As Decimal, percRic As Decimal) As Decimal
        CalcolaPrezzoConRicarico = prezzoForn + (prezzoForn * percRic) / 100
    End Function

    ''' <summary>
    ''' Inverse of CalcolaPrezzoConRicarico: 100 over 80 gives 125 - 100 = 25. A zero przForn
    ''' converts to False, so the division is skipped and the default 0 is returned.
    ''' </summary>
    Public Function CalcPercRicarico(przListino As Decimal, przForn As Decimal) As Decimal
        If przForn Then
            CalcPercRicarico = (przListino * 100) / przForn - 100
        End If
    End Function

    ''' <summary>
    ''' Returns przForn as a percentage of przListino: 80 against 100 gives 80. A zero przListino
    ''' skips the division and returns 0.
    ''' </summary>
    Public Function CalcPercDiSconto(przListino As Decimal, przForn As Decimal) As Decimal
        If przListino Then
            CalcPercDiSconto = (przForn * 100) / przListino
        End If
    End Function

    ''' <summary>
    ''' For listino ids 1 to 10 whose AggAutomDaPrzBase test is true, builds the net and
    ''' VAT-inclusive prices as SQL arithmetic text for the server to evaluate, then rounds both
    ''' stored columns in a second UPDATE. Only Sconto1 is applied.
    ''' </summary>
    Public Sub ___AggiornaListiniDaModificaPrzBase(intIDArticolo As Integer, przFornitore As Decimal)
        Dim percRic As Decimal
        Dim ImportoFisso As Decimal
        Dim sc1 As Decimal
        Dim STR_ImportoFisso As String
        Dim STR_sc1 As String
        Dim codIva As Integer
        Dim aliqIva As String
        Dim PrzBase As Decimal
        Dim idPrzBase As Integer
        Dim przNoIva As String
        Dim przIvato As String
        Dim STR_percRic As String
        Dim STR_przBase As String
        ' Ids are visited in ascending order, so a listino whose IDPrzBase points to a lower id
        ' reads the price already rewritten earlier in this loop, while one pointing to a higher
        ' id reads the price from before this call; the same holds for the two loops below.
        For i = 1 To 10
            If cl.sqlScalar_bit("SELECT AggAutomDaPrzBase FROM TabListiniPrezzi WHERE IDListino = '" & i & "' AND IDArticolo ='" & intIDArticolo & "'") Then
                percRic = cl._sqlScalar_dec("SELECT percRicarico FROM TabListiniPrezzi WHERE IDListino = '" & i & "' AND IDArticolo ='" & intIDArticolo & "'")

                ImportoFisso = cl._sqlScalar_dec("SELECT ImportoFisso FROM TabListiniPrezzi WHERE IDListino = '" & i & "' AND IDArticolo ='" & intIDArticolo & "'")
                codIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM TabListiniPrezzi WHERE IDListino = '" & i & "' AND IDArticolo ='" & intIDArticolo & "'", Nothing)
                sc1 = cl._sqlScalar_dec("SELECT Sconto1 FROM TabListiniPrezzi WHERE IDListino = '" & i & "' AND IDArticolo ='" & intIDArticolo & "'")
                idPrzBase = cl._sqlScalar_int("SELECT IDPrzBase FROM TabListiniPrezzi WHERE IDListino = '" & i & "' AND IDArticolo ='" & intIDArticolo & "'", Nothing)
                ' Convert.ToString follows the current culture, which may write a comma as decimal
                ' separator; replacing it with a dot keeps each number a single SQL literal
                ' instead of splitting it into extra operands.
                STR_percRic = Convert.ToString(percRic)
                STR_percRic = STR_percRic.ToString().Replace(",", ".")
                STR_sc1 = Convert.ToString(sc1)
                STR_sc1 = STR_sc1.ToString().Replace(",", ".")
                STR_ImportoFisso = Convert.ToString(ImportoFisso)
                STR_ImportoFisso = STR_ImportoFisso.ToString().Replace(",", ".")
                ' A nonzero IDPrzBase takes the stored Prezzo of that other listino for the same
                ' item as base; zero falls back to przFornitore.
                If idPrzBase Then
                    PrzBase = cl._sqlScalar_dec("SELECT Prezzo FROM TabListiniPrezzi WHERE IDListino = '" & idPrzBase & "' AND IDArticolo ='" & intIDArticolo & "'")
                Else
                    PrzBase = przFornitore
                End If
                STR_przBase = Convert.ToString(PrzBase)
                STR_przBase = STR_przBase.ToString().Replace(",", ".")
                ' The rate is embedded as a subquery, so the server reads it inside the UPDATE
                ' itself.
                aliqIva = "(SELECT AliquotaIva FROM TabellaCodiciIva WHERE IDCodiceIva = '" & codIva & "')"
                ' Spells out (base + base × percRicarico / 100 + ImportoFisso) less Sconto1
                ' percent of that sum, the same formula as CalcolaListinoPrezzi with a single
                ' discount.
                przNoIva = "((" & STR_przBase & " + (" & STR_przBase & " * " & STR_percRic & ") / 100) + " & STR_ImportoFisso & ") - ((((" & STR_przBase & " + (" & STR_przBase & " * " & STR_percRic & ") / 100) + " & STR_ImportoFisso & ") * " & STR_sc1 & ") / 100)"
                aliqIva = aliqIva.ToString().Replace(",", ".")
                przIvato = "((" & przNoIva & ") + (((" & przNoIva & ") * (" & aliqIva & ")) / 100))"
                przNoIva = przNoIva.ToString().Replace(",", ".")
                przIvato = przIvato.ToString().Replace(",", ".")
                'la procedura di aggiornamento dei listini scriveva nella tabella dei prezzi sempre 4 decimali, modificare da parametri il representing decimal non sortiva effetto
                ' MODIFICATA IN QUESTA ISTRUZIONE IL PREZZO IVATO STATA SCRITTANDO E TRONCATO PER DIFETTO ALLA QUARTA CIFRA DECIMALE PER CUI CI SI RITROVAVA CON UN 1 IN MENO
                ' AGGIUNTO QUESTO --> round(" & przIvato & ", sys_NumDecPrez) simile a przIvato da mettere cosi con 4 decimali

                Dim strSQL = " UPDATE TabListiniPrezzi  SET [Prezzo] = " & przNoIva &
                ",[PrezzoIvato] = " & przIvato &
                " WHERE IDListino = '" & i & "' AND IDArticolo = '" & intIDArticolo & "'"
                cl._sql_comando(strSQL, "")
                ' Rounds the values just stored to SQL_intNumDecPrz places; VAT was computed from
                ' the unrounded net, so both columns round from full-precision figures.
                Dim strSQL2 = " UPDATE TabListiniPrezzi  SET [Prezzo] = ROUND(Prezzo, " & SQL_intNumDecPrz() & "), " &
                " [PrezzoIvato] = ROUND(PrezzoIvato, " & SQL_intNumDecPrz() & ") " &
                " WHERE IDListino = '" & i & "' AND IDArticolo = '" & intIDArticolo & "'"
                cl._sql_comando(strSQL2, "")
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same flow, but the prices are computed in .NET and passed as parameters, so no separator
    ''' conversion is needed. Here only the VAT-inclusive price is rounded; Prezzo is stored as
    ''' computed.
    ''' </summary>
    Public Sub _AggiornaListiniDaModificaPrzBase(intIDArticolo As Integer, przFornitore As Decimal)
        For i As Integer = 1 To 10
            If cl.sqlScalar_bit("SELECT AggAutomDaPrzBase FROM TabListiniPrezzi WHERE IDListino = " & i & " AND IDArticolo = " & intIDArticolo) Then
                Dim percRic As Decimal = cl._sqlScalar_dec("SELECT percRicarico FROM TabListiniPrezzi WHERE IDListino = " & i & " AND IDArticolo = " & intIDArticolo)
                Dim importoFisso As Decimal = cl._sqlScalar_dec("SELECT ImportoFisso FROM TabListiniPrezzi WHERE IDListino = " & i & " AND IDArticolo = " & intIDArticolo)
                Dim codIva As Integer = cl._sqlScalar_int("SELECT IDCodiceIva FROM TabListiniPrezzi WHERE IDListino = " & i & " AND IDArticolo = " & intIDArticolo, Nothing)
                Dim sc1 As Decimal = cl._sqlScalar_dec("SELECT Sconto1 FROM TabListiniPrezzi WHERE IDListino = " & i & " AND IDArticolo = " & intIDArticolo)
                Dim idPrzBase As Integer = cl._sqlScalar_int("SELECT IDPrzBase FROM TabListiniPrezzi WHERE IDListino = " & i & " AND IDArticolo = " & intIDArticolo, Nothing)
                Dim przBase As Decimal
                If idPrzBase Then
                    przBase = cl._sqlScalar_dec("SELECT Prezzo FROM TabListiniPrezzi WHERE IDListino = " & idPrzBase & " AND IDArticolo = " & intIDArticolo)
                Else
                    przBase = przFornitore
                End If
                Dim przNoIva As Decimal = CalcoloPrzScontato(CalcolaPrezzoConRicarico(przBase, percRic) + importoFisso, sc1, 0, 0)
                ' CalcoloIVA already rounds to SQL_intNumDecPrz places; FormatNumber turns it into
                ' text with those places, which is converted back to Decimal implicitly under the
                ' current culture.
                Dim przIvato As Decimal = FormatNumber(CalcoloIVA(przNoIva, codIva), SQL_intNumDecPrz())

                Dim sql As String = "
                    UPDATE TabListiniPrezzi
                    SET [Prezzo] = @Prezzo,
                        [PrezzoIvato] = @PrezzoIvato
                    WHERE IDListino = @IDListino AND IDArticolo = @IDArticolo"

                Dim params As New Dictionary(Of String, Object) From {
                    {"@Prezzo", przNoIva},
                    {"@PrezzoIvato", przIvato},
                    {"@IDListino", i},
                    {"@IDArticolo", intIDArticolo}}

                ' A failing update is reported and the loop continues with the next listino, so
                ' one error does not stop the others.
                Try
                    cl._ExecuteNonQueryParam(sql, params, "")
                Catch ex As Exception
                    MessageBox.Show("Errore in: AggiornaListiniDaModificaPrzBase " & vbCrLf & ex.Message)
                End Try
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same flow again, but a listino is recomputed only when flagged and with a nonzero
    ''' percRicarico. Example: base 100, markup 30, fixed 5, Sconto1 10, rate 22 give 130, 135,
    ''' 121.5, then 121.5 + 26.73 = 148.23, stored as 121.50 and 148.23 with two decimals.
    ''' </summary>
    Public Sub AggiornaListiniDaModificaPrzBase(intIDArticolo As Integer, przFornitore As Decimal)
        Dim decimali_num As Integer = SQL_intNumDecPrz()
        ' With 2 decimals the pattern is "0.00"; Format then rounds to that many places.
        Dim patternArrotonda As String = "0." & New String("0"c, decimali_num)

        For i As Integer = 1 To 10
            Dim aggiornaAutom As Boolean = cl.sqlScalar_bit("SELECT AggAutomDaPrzBase FROM TabListiniPrezzi WHERE IDListino = " & i & " AND IDArticolo = " & intIDArticolo)
            Dim percRic As Decimal = cl._sqlScalar_dec("SELECT percRicarico FROM TabListiniPrezzi WHERE IDListino = " & i & " AND IDArticolo = " & intIDArticolo)
            ' percRic is read before the test, so a flagged listino with zero markup keeps its
            ' current prices.
            If aggiornaAutom And percRic <> 0 Then

                Dim importoFisso As Decimal = cl._sqlScalar_dec("SELECT ImportoFisso FROM TabListiniPrezzi WHERE IDListino = " & i & " AND IDArticolo = " & intIDArticolo)
                Dim codIva As Integer = cl._sqlScalar_int("SELECT IDCodiceIva FROM TabListiniPrezzi WHERE IDListino = " & i & " AND IDArticolo = " & intIDArticolo, Nothing)
                Dim sc1 As Decimal = cl._sqlScalar_dec("SELECT Sconto1 FROM TabListiniPrezzi WHERE IDListino = " & i & " AND IDArticolo = " & intIDArticolo)
                Dim idPrzBase As Integer = cl._sqlScalar_int("SELECT IDPrzBase FROM TabListiniPrezzi WHERE IDListino = " & i & " AND IDArticolo = " & intIDArticolo, Nothing)

                Dim przBase As Decimal = If(idPrzBase <> 0,
                                        cl._sqlScalar_dec("SELECT Prezzo FROM TabListiniPrezzi WHERE IDListino = " & idPrzBase & " AND IDArticolo = " & intIDArticolo),
                                        przFornitore)
                Dim przNoIva As Decimal = CalcoloPrzScontato(CalcolaPrezzoConRicarico(przBase, percRic) + importoFisso, sc1, 0, 0)
                ' ---- ordine corretto: sconto -> IVA -> arrotondamento --------------------
                Dim alicIva As Decimal = cl._sqlScalar_dec("SELECT AliquotaIva FROM TabellaCodiciIva WHERE IDCodiceIva = " & codIva)
                ' VAT is applied to the unrounded net and both are rounded only afterwards, so the
                ' gross is not built on an already rounded net.
                Dim przIvato As Decimal = przNoIva + (przNoIva * alicIva / 100D)

                ' Format returns a string, converted back to Decimal implicitly under the current
                ' culture.
                przNoIva = Format(przNoIva, patternArrotonda)
                przIvato = Format(przIvato, patternArrotonda)
                ' --------------------------------------------------------------------------

                Dim sql As String = "
                    UPDATE TabListiniPrezzi
                    SET [Prezzo] = @Prezzo,
                        [PrezzoIvato] = @PrezzoIvato
                    WHERE IDListino = @IDListino AND IDArticolo = @IDArticolo"

                Dim params As New Dictionary(Of String, Object) From {
                    {"@Prezzo", przNoIva},
                    {"@PrezzoIvato", przIvato},
                    {"@IDListino", i},
                    {"@IDArticolo", intIDArticolo}
                }

                Try
                    cl._ExecuteNonQueryParam(sql, params, "")
                Catch ex As Exception
                    MessageBox.Show("Errore in: AggiornaListiniDaModificaPrzBase " & vbCrLf & ex.Message)
                End Try
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rounds up to the next multiple: 12.3 with 0.5 gives ceiling(24.6) = 25, times 0.5 = 12.5.
    ''' Ceiling goes toward positive infinity, so -12.3 gives -12; a zero multiplo gives NaN, not an
    ''' exception, in Double arithmetic.
    ''' </summary>
    Function ArrotondaPerEccesso(valore As Double, multiplo As Double) As Double
        Return Math.Ceiling(valore / multiplo) * multiplo
    End Function

    ''' <summary>
    ''' Cuts toward negative infinity at numDecimali places: 3.14159 with 2 gives floor(314.159) =
    ''' 314, then 3.14, while -3.141 gives -3.15.
    ''' </summary>
    Function ArrotondaPerDifettoDec(valore As Decimal,
                                numDecimali As Integer) As Decimal
        Dim fattore As Decimal = CDec(10 ^ numDecimali)
        Return Math.Floor(valore * fattore) / fattore
    End Function
End Module
