' Reads and maintains price-list headers in TabListiniDescrizione for the current company, and
' seeds TabListiniPrezzi rows for an article. Each small reader runs one scalar query for a single
' list or customer. On error it shows a message box and returns its starting value (0, "" or
' False). The three write methods also swallow errors after the message.
' RegistraArtInTabListiniPrezzi ties these together: it loads the company's enabled lists, reads
' each list's flags through the Verifica functions, and inserts a price row only where the list
' has none for the article. Most filters arrive as SQL fragments that must begin with AND.
Imports System.Text

Module ModSQL_TabListiniDescrizione

    ''' <summary>
    ''' strCondizAND is appended after the company filter and must start with " AND", for example "
    ''' AND IDListino = 3". An empty value enables or disables every list of the current company.
    ''' The Boolean is written as its text 'True' or 'False'.
    ''' </summary>
    Public Sub SQL_impostaAbilitatoLIstiniDescrizione(ByVal bitAbilitato As Boolean, ByVal strCondizAND As String)
        Dim strSql As String = ("UPDATE TabListiniDescrizione SET abilitato = '" & bitAbilitato & "'" & _
                                "WHERE IDAzienda = '" & IntIDaziendaCorrente & "'" & strCondizAND)
        Try
            cl._sql_comando(strSql, "")
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_impostaAbilitatoLIstiniDescrizione " & vbCrLf & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the Listino column of the ANAGRAFICA row that matches both the customer and the
    ''' current company.
    ''' </summary>
    Public Function ListinoCliente(ByVal intIDCLiente As Integer) As Integer

        Dim intListino As Integer = 0

        Dim strSql As String = ("SELECT Listino FROM ANAGRAFICA WHERE" & _
                                " IDAzienda = '" & IntIDaziendaCorrente & "'" & _
                                " AND IDAnagrafica = '" & intIDCLiente & "'")
        Try
            intListino = cl._sqlScalar_int(strSql, Nothing)
            Return intListino
        Catch ex As Exception
            MessageBox.Show("Errore in: ListinoCliente " & vbCrLf & ex.Message)
            Return intListino
        End Try
    End Function

    ''' <summary>
    ''' The lookup uses IDListino within the current company, not the table's ID column. The readers
    ''' below identify a list by the same pair, IDAzienda and IDListino.
    ''' </summary>
    Public Function RicavaNomeListino(ByVal intIDListino As Integer) As String

        Dim strNome As String = ""

        Dim strSql As String = ("SELECT Descrizione FROM TabListiniDescrizione" & _
                                " WHERE IDAzienda = '" & IntIDaziendaCorrente & "' " & _
                                "AND IDListino = '" & intIDListino & "'")
        Try
            strNome = cl.sqlScalar_str(strSql)
            Return strNome
        Catch ex As Exception
            MessageBox.Show("Errore in: RicavaNomeListino " & vbCrLf & ex.Message)
            Return strNome
        End Try
    End Function

    ''' <summary>
    ''' Reads the AggAutomDaPrzBase flag of one list. RegistraArtInTabListiniPrezzi copies it onto
    ''' each new price row.
    ''' </summary>
    Public Function VerificaAggAutomDaPrzbase(ByVal intIDListino As Integer) As Boolean
        Dim strSql As String = ("SELECT AggAutomDaPrzBase FROM TabListiniDescrizione" & _
                                " WHERE IDAzienda = '" & IntIDaziendaCorrente & "' " & _
                                "AND IDListino = '" & intIDListino & "'")
        Dim valAggiorna As Boolean
        Try
            valAggiorna = cl.sqlScalar_bit(strSql)
            Return valAggiorna
        Catch ex As Exception
            MessageBox.Show("Errore in: VerificaAggAutomDaPrzbase " & vbCrLf & String.Format("{0}", ex.Message))
            Return valAggiorna
        End Try
    End Function

    ''' <summary>
    ''' Same lookup as VerificaAggAutomDaPrzbase, but for the PrzBaseSelezionato flag, which is also
    ''' copied onto new price rows.
    ''' </summary>
    Public Function VerificaPrzbaseSelezionato(ByVal intIDListino As Integer) As Boolean
        Dim strSql As String = ("SELECT PrzBaseSelezionato FROM TabListiniDescrizione" & _
                                " WHERE IDAzienda = '" & IntIDaziendaCorrente & "' " & _
                                "AND IDListino = '" & intIDListino & "'")
        Dim valAggiorna As Boolean
        Try
            valAggiorna = cl.sqlScalar_bit(strSql)
            Return valAggiorna
        Catch ex As Exception
            MessageBox.Show("Errore in: VerificaAggAutomDaPrzbase " & vbCrLf & String.Format("{0}", ex.Message))
            Return valAggiorna
        End Try
    End Function

    ''' <summary>
    ''' Returns the IDPrzBaseSelezioto column, spelled as it is in the table.
    ''' </summary>
    Public Function RicavaIndicePrzBaseDefault(ByVal intIDListino As Integer) As Integer
        Dim strSql As String = ("SELECT IDPrzBaseSelezioto FROM TabListiniDescrizione" & _
                                " WHERE IDAzienda = '" & IntIDaziendaCorrente & "' " & _
                                "AND IDListino = '" & intIDListino & "'")
        Dim IndexDefault As Integer
        Try
            IndexDefault = cl._sqlScalar_int(strSql, Nothing)
            Return IndexDefault
        Catch ex As Exception
            MessageBox.Show("Errore in: RicavaIndicePrzBaseDefault " & vbCrLf & String.Format("{0}", ex.Message))
            Return IndexDefault
        End Try
    End Function

    ''' <summary>
    ''' Reads the abilitato flag, which SQL_impostaAbilitatoLIstiniDescrizione and the insert and
    ''' update methods write.
    ''' </summary>
    Public Function VerificaListinoAbilitato(ByVal intIDListino As Integer) As Boolean
        Dim strSql As String = ("SELECT abilitato FROM TabListiniDescrizione" & _
                                " WHERE IDAzienda = '" & IntIDaziendaCorrente & "' " & _
                                "AND IDListino = '" & intIDListino & "'")
        Dim valAggiorna As Boolean
        Try
            valAggiorna = cl.sqlScalar_bit(strSql)
            Return valAggiorna
        Catch ex As Exception
            MessageBox.Show("Errore in: VerificaListinoAbilitato " & vbCrLf & String.Format("{0}", ex.Message))
            Return valAggiorna
        End Try
    End Function



    ''' <summary>
    ''' Counts the current company's lists that also satisfy strCondizAND. For example, " AND
    ''' IDListino = 4" returns how many headers use list number 4. An empty condition gives the
    ''' company's total.
    ''' </summary>
    Public Function SQL_ContaRecord_TabListiniDescrizione(ByVal strCondizAND As String) As Integer

        Dim intConta As Integer = 0

        Dim strSql As String = (" SELECT COUNT(*)" & _
                                " FROM TabListiniDescrizione" & _
                                " WHERE IDAzienda = '" & IntIDaziendaCorrente & "'" & strCondizAND)
        Try
            intConta = cl._sqlScalar_int(strSql, Nothing)
            Return intConta
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_ContaRecord_TabListiniDescrizione " & vbCrLf & ex.Message)
            Return intConta
        End Try
    End Function

    ''' <summary>
    ''' ID &gt; '0' is a filler predicate so strCondizAnd can always begin with AND. Unlike the
    ''' other readers, this one adds no company filter; unless callers put IDAzienda in
    ''' strCondizAnd, as RegistraArtInTabListiniPrezzi does, lists of every company come back. Rows
    ''' are ordered by IDListino.
    ''' </summary>
    Public Function SQL_DSTabListiniDescrizione(ByVal strCondizAnd As String) As DataSet

        Dim sqlAccListino As New StringBuilder


        Dim strSql As String = ("SELECT * FROM TabListiniDescrizione " & _
                                "WHERE ID > '0' " & strCondizAnd & " ORDER BY IDListino")
        Dim ds As New DataSet
        Try
            ds = cl._DataSet(strSql, "TabListiniDescrizione")
            Return ds
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_DSTabListiniDescrizione " & vbCrLf & ex.Message)
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Inserts one header with parameters. IDAzienda and IDListino come from the caller, not from
    ''' the current company. This method does not check whether the IDListino is already in use.
    ''' </summary>
    Public Sub SQL_INSERTInTabListiniDescrizione(ByVal strDescrizione As String, _
                                                 ByVal bitAbilitato As Boolean, _
                                                 ByVal bitAggAutomDaPrzBase As Boolean, _
                                                 ByVal bitPrzBaseSelezionato As Boolean, _
                                                 ByVal intIDPrzBaseSelezioto As Integer, _
                                                 ByVal intIDAzienda As Integer, _
                                                 ByVal intIDListino As Integer, _
                                                 ByVal bitAssociaAliquota As Boolean, _
                                                 ByVal intIDCodIvaAssociata As Integer, _
                                                 ByVal ValRicarico As Decimal, ValSconto As Single)
        Dim strSql As String = "INSERT INTO TabListiniDescrizione " & _
        "([Descrizione], [abilitato], [AggAutomDaPrzBase], [PrzBaseSelezionato], [IDPrzBaseSelezioto], " & _
        "[IDAzienda], [IDListino], [AssociaAliquota], [IDCodIvaAssociata], [Ricarico], [Sconto]) " & _
        "VALUES " & _
        "(@Descrizione, @abilitato, @AggAutomDaPrzBase, @PrzBaseSelezionato, @IDPrzBaseSelezioto, " & _
        "@IDAzienda, @IDListino, @AssociaAliquota, @IDCodIvaAssociata, @Ricarico, @Sconto) "

        Dim param As New Dictionary(Of String, Object) From {
                {"@IDListino", intIDListino},
           {"@Descrizione", strDescrizione},
           {"@abilitato", bitAbilitato},
           {"@AggAutomDaPrzBase", bitAggAutomDaPrzBase},
           {"@PrzBaseSelezionato", bitPrzBaseSelezionato},
           {"@IDPrzBaseSelezioto", intIDPrzBaseSelezioto},
           {"@IDAzienda", intIDAzienda},
           {"@AssociaAliquota", bitAssociaAliquota},
           {"@IDCodIvaAssociata", intIDCodIvaAssociata},
           {"@Ricarico", ValRicarico},
           {"@Sconto", ValSconto}
           }

        Try
            cl._ExecuteNonQueryParam(strSql, param, "")

        Catch ex As Exception
            ' The failure is only shown, not rethrown, so the caller cannot tell that the header
            ' was not saved.
            MessageBox.Show("Errore in: SQL_INSERTInTabListiniDescrizione " & vbCrLf & ex.Message)
        End Try

    End Sub


    Public Sub SQL_UPDATEInTabListiniDescrizione(ByVal strDescrizione As String, _
                                                 ByVal bitAbilitato As Boolean, _
                                                 ByVal bitAggAutomDaPrzBase As Boolean, _
                                                 ByVal bitPrzBaseSelezionato As Boolean, _
                                                 ByVal intIDPrzBaseSelezioto As Integer, _
                                                 ByVal bitAssociaAliquota As Boolean, _
                                                 ByVal intIDCodIvaAssociata As Integer, _
                                                 ByVal ValRicarico As Decimal, _
                                                 ByVal ValSconto As Single, _
                                                 ByVal strCondAND As String)

        Dim strSql As String = "UPDATE TabListiniDescrizione SET " & _
                      "[Descrizione] = @Descrizione " & _
                      ",[abilitato] = @abilitato " & _
                      ",[AggAutomDaPrzBase] = @AggAutomDaPrzBase " & _
                      ",[PrzBaseSelezionato] = @PrzBaseSelezionato " & _
                      ",[IDPrzBaseSelezioto] = @IDPrzBaseSelezioto " & _
                      ",[IDAzienda] = @IDAzienda " & _
                      ",[AssociaAliquota] = @AssociaAliquota " & _
                      ",[IDCodIvaAssociata] = @IDCodIvaAssociata " & _
        ",[Ricarico] = @Ricarico " & _
        ",[Sconto] = @Sconto " & _
        " WHERE IDAzienda = @IDAzienda " & strCondAND

        Dim param As New Dictionary(Of String, Object) From {
           {"@Descrizione", strDescrizione},
           {"@abilitato", bitAbilitato},
           {"@AggAutomDaPrzBase", bitAggAutomDaPrzBase},
           {"@PrzBaseSelezionato", bitPrzBaseSelezionato},
           {"@IDPrzBaseSelezioto", intIDPrzBaseSelezioto},
           {"@IDAzienda", VariabiliGlobali.intIDAziendaCorrente},
           {"@AssociaAliquota", bitAssociaAliquota},
           {"@IDCodIvaAssociata", intIDCodIvaAssociata},
           {"@Ricarico", ValRicarico},
           {"@Sconto", ValSconto}
           }

        Try
            cl._ExecuteNonQueryParam(strSql, param, "")
        Catch ex As Exception
            MessageBox.Show("Errore in: SQL_UPDATEInTabListiniDescrizione " & vbCrLf & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' For each enabled list of the current company, adds a TabListiniPrezzi row for the article
    ''' when none exists yet. New rows start from the purchase price and a base price from
    ''' CalcoloIVA on that price and the article's VAT code. ValRicarico, ValSconto, ValContributo,
    ''' ValTrasporto and ValSottoscortaArt start at zero.
    ''' </summary>
    Public Sub RegistraArtInTabListiniPrezzi(ByVal intIDArt As Integer)

        ' The VAT code and purchase price depend only on the article, so they are read once,
        ' before the loop.
        Dim intIDCodIva As Integer = SQL_IDCodIvaArt(intIDArt, 0)
        Dim ValPrzAcquisto As Decimal = SQL_RicavaPrzAcq(intIDArt)
        Dim ValAliqIva As Decimal = SQL_RicavaAliqIva(intIDCodIva)
        ' The condition begins with AND because SQL_DSTabListiniDescrizione adds its own ID > '0'.
        ' The company filter is added here because that reader applies none. A failed read returns
        ' Nothing and ends the method with no inserts.
        Dim dsListini As DataSet = SQL_DSTabListiniDescrizione(" AND IDAzienda = '" & IntIDaziendaCorrente & "' AND abilitato = 'True'")
        If dsListini Is Nothing OrElse dsListini.Tables.Count = 0 Then Exit Sub
        For Each rowListino As DataRow In dsListini.Tables(0).Rows
            ' The flag lookups and TabListiniPrezzi key each list by IDListino, not by the
            ' header's row ID.
            Dim intContRic As Integer = CInt(rowListino("IDListino"))
            Dim bitAggAutomDaPrzBase As Boolean = VerificaAggAutomDaPrzbase(intContRic)
            Dim ValPrzBase As Decimal = CalcoloIVA(ValPrzAcquisto, intIDCodIva)
            Dim bitArrotondaPrezzo As Boolean = False
            Dim ValAliquotaIVA As Decimal = SQL_RicavaAliqIva(intIDCodIva)
            Dim ValRicarico As Single = 0.0
            Dim ValSconto As Single = 0.0
            Dim ValContributo As Single = 0.0
            Dim IntIDIvaPrevalente As Integer = 0
            Dim ValTrasporto As Decimal = 0
            Dim ValSottoscortaArt As Decimal = 0
            Dim bitPrzBaseSelezionato As Boolean = VerificaPrzbaseSelezionato(intContRic)
            ' Existence check for each pair of IDListino and IDArticolo. Example: article 10 with
            ' enabled lists 1 and 3, where list 1 already has a price row: only list 3 gets an
            ' insert. Calling the method again adds nothing, so existing prices are never
            ' overwritten.
            Dim cont As Integer = cl._sqlScalar_int("SELECT COUNT(*) FROM TabListiniPrezzi WHERE " & _
                                                     " IDListino = '" & intContRic & "'" & _
                                                     " AND IDArticolo = '" & intIDArt & "'", Nothing)
            If cont = 0 Then SQL_INSERTInTabListiniPrezzi(intContRic, intIDArt, ValPrzAcquisto, ValTrasporto, ValRicarico, ValSconto, ValContributo, bitAggAutomDaPrzBase, ValPrzBase, intIDCodIva, ValSottoscortaArt, IntIDIvaPrevalente, bitArrotondaPrezzo, bitPrzBaseSelezionato, ValAliquotaIVA)

        Next


    End Sub

End Module
