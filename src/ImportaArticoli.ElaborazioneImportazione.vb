Imports GalsaNor.Mod_FunzioniSQL
Imports System.Linq
Imports System.Data.SqlClient
Imports System.ComponentModel
Partial Public Class ImportaArticoli
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the BackgroundWorker thread and walks DataGridView1 row by row. Each row becomes an
    ''' insert or an update of an article, optionally followed by a stock adjustment. Column
    ''' positions come from the ncol_* fields. Whether a column is mapped at all comes from the
    ''' matching strCmb* field: an empty strCmb* means the column is ignored and its value falls
    ''' back to empty text or zero. Values are kept in form-level fields, so any field this loop
    ''' does not assign for a row still holds what an earlier row left there.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        ' Zero-based index of the grid row being processed. It also becomes the progress value
        ' reported after each row, and is shown plus one in the final error message.
        Dim riga As Integer = 0


        Try
            ' set to true
            BackgroundWorker1.WorkerReportsProgress = True
            ' Both flags are set inside the work itself. ReportProgress below needs
            ' WorkerReportsProgress, and the CancelAsync call in the error handler below needs
            ' WorkerSupportsCancellation, or the library throws.
            BackgroundWorker1.WorkerSupportsCancellation = True
            ' aggiorna stato 
            If opzVisualizzafileExcel.Checked = True Then Me.Invoke(New MethodInvoker(AddressOf FileExceliNDatagrid))

            ' The loop ends when riga reaches RowCount. riga is advanced at the end of every pass,
            ' including rows that fail the required-field check, so each grid row is visited at
            ' most once. An empty grid skips the loop entirely.
            While riga <> DataGridView1.RowCount

                ' A pending cancellation, such as the one requested by the error handler below,
                ' stops the loop and marks the result as cancelled. Nothing here undoes the rows
                ' already processed.
                If BackgroundWorker1.CancellationPending = True Then
                    e.Cancel = True
                    Exit While
                Else
                    ' perform a time consuming operation and report progress.

                    Dim ok_CampiObbligatori As Boolean
                    ' Code column not mapped: every row is treated as a new article
                    ' (bitAggiornaDati False). The row is acceptable only if the description
                    ' column is mapped and its cell holds non-blank text.
                    If Len2(strCmbCodArticolo) = 0 Then
                        bitAggiornaDati = False

                        If Len2(strCmbDescrizione) = 0 Then '2
                            ok_CampiObbligatori = False
                        Else
                            If Not IsDBNull(DataGridView1.Item(Me.ncol_Descrizione, riga).Value) Then
                                strDescrizione = DataGridView1.Item(Me.ncol_Descrizione, riga).Value.ToString.Trim
                            Else
                                strDescrizione = ""
                            End If


                            If Len2(strDescrizione) = 0 Then
                                ok_CampiObbligatori = False '3
                            Else

                                ok_CampiObbligatori = True '3

                            End If '3
                        End If '2

                    Else ' <> 0

                        ' A non-null code cell is trimmed. A blank result is handled like an
                        ' unmapped code column. A real code chooses between update and insert by
                        ' whether it already exists.
                        If Not IsDBNull(DataGridView1.Item(Me.ncol_CodArticolo, riga).Value) Then
                            strCodArticolo = DataGridView1.Item(Me.ncol_CodArticolo, riga).Value.ToString.Trim
                            If Len2(strCodArticolo) = 0 Then
                                bitAggiornaDati = False

                                If Len2(strCmbDescrizione) = 0 Then '2
                                    ok_CampiObbligatori = False
                                Else
                                    If Not IsDBNull(DataGridView1.Item(Me.ncol_Descrizione, riga).Value) Then
                                        strDescrizione = DataGridView1.Item(Me.ncol_Descrizione, riga).Value.ToString.Trim
                                    Else
                                        strDescrizione = ""
                                    End If



                                    If Len2(strDescrizione) = 0 Then
                                        ok_CampiObbligatori = False '3
                                    Else
                                        ok_CampiObbligatori = True '3
                                    End If '3
                                End If '2
                            Else
                                ' SQL_VerEsistenzaCodArt returning True switches the row to update
                                ' mode. Any other result means insert mode with the description
                                ' required, as in the branches above.
                                Select Case SQL_VerEsistenzaCodArt(strCodArticolo, Nothing)

                                    Case True
                                        bitAggiornaDati = True
                                        ok_CampiObbligatori = True

                                    Case Else '= 0

                                        bitAggiornaDati = False
                                        ok_CampiObbligatori = True

                                        If Len2(strCmbDescrizione) = 0 Then '2

                                            ok_CampiObbligatori = False
                                        Else
                                            If Not IsDBNull(DataGridView1.Item(Me.ncol_Descrizione, riga).Value) Then
                                                strDescrizione = DataGridView1.Item(Me.ncol_Descrizione, riga).Value.ToString.Trim
                                            Else
                                                strDescrizione = ""
                                            End If

                                            If Len2(strDescrizione) = 0 Then
                                                ok_CampiObbligatori = False '3
                                            Else
                                                ok_CampiObbligatori = True '3
                                            End If '3
                                        End If '2
                                End Select
                            End If

                        Else '<>dbnull

                            ' A DBNull code cell gives an article with an empty code, in insert
                            ' mode. The required flag set here is not final, since the description
                            ' check below sets it again.
                            strCodArticolo = ""
                            bitAggiornaDati = False
                            ok_CampiObbligatori = True

                        End If
                    End If

                    'campo descrizione
                    ' -------------------------------------------------------------------------------------------------------


                    If Len2(strCmbDescrizione) = 0 Then
                        ' This description check runs for every row and overwrites
                        ' ok_CampiObbligatori. The effective rule is therefore the same for
                        ' inserts and updates: the description column must be mapped and the row's
                        ' description must be non-blank. Example: an existing code with an empty
                        ' description cell reaches update mode above but is skipped here.
                        ok_CampiObbligatori = False
                    Else
                        If Not IsDBNull(DataGridView1.Item(Me.ncol_Descrizione, riga).Value) Then
                            strDescrizione = DataGridView1.Item(Me.ncol_Descrizione, riga).Value.ToString.Trim
                        Else
                            strDescrizione = ""
                        End If
                        If Len2(strDescrizione) = 0 Then
                            ok_CampiObbligatori = False

                        Else
                            ok_CampiObbligatori = True

                        End If

                    End If

                    ' Rows that fail the description rule are skipped entirely: no article write,
                    ' barcode, price list or stock movement. The loop still advances riga and
                    ' reports progress for them.
                    If ok_CampiObbligatori Then

                        'codice fornitore

                        If Len2(strCmbCodFornitore) = 0 Then
                            strCodFornitore = ""
                        Else
                            If Not IsDBNull(DataGridView1.Item(Me.ncol_CodFornitore, riga).Value) Then
                                strCodFornitore = DataGridView1.Item(Me.ncol_CodFornitore, riga).Value.ToString.Trim

                            Else
                                strCodFornitore = ""

                            End If
                        End If

                        'barcode

                        If Len2(strCmbBarcode) = 0 Then
                            strBarcode = ""
                        Else
                            ' A barcode that SQL_verEsistenzaBarcode already finds is cleared, so
                            ' a row never brings in a barcode that is already registered. The
                            ' article itself is still written, just without that barcode.
                            If Not IsDBNull(DataGridView1.Item(Me.ncol_Barcode, riga).Value) Then
                                strBarcode = DataGridView1.Item(Me.ncol_Barcode, riga).Value.ToString.Trim
                                'esiste gia
                                If SQL_verEsistenzaBarcode(strBarcode, Nothing) Then
                                    strBarcode = ""

                                End If
                            Else
                                strBarcode = ""

                            End If
                        End If

                        'UM
                        If Len2(strcmbUM) = 0 Then
                            ' Unit of measure, collection, measures and notes all follow the plain
                            ' text rule: trimmed cell text, or empty when the column is unmapped
                            ' or the cell is DBNull.
                            strUM = ""
                        Else
                            If Not IsDBNull(DataGridView1.Item(Me.ncol_UM, riga).Value) Then
                                strUM = DataGridView1.Item(Me.ncol_UM, riga).Value.ToString.Trim
                            Else
                                strUM = ""

                            End If
                        End If

                        'Collezione
                        If Len2(strCmbCollezione) = 0 Then

                            strCollezione = ""
                        Else
                            If Not IsDBNull(DataGridView1.Item(Me.ncol_collezione, riga).Value) Then
                                strCollezione = DataGridView1.Item(Me.ncol_collezione, riga).Value.ToString.Trim
                            Else
                                strCollezione = ""

                            End If

                        End If


                        'ECO-Contributo
                        If Len2(strCmbEcoContributo) = 0 Then
                            valEcoContributo = 0.0
                        Else
                            If Not IsDBNull(DataGridView1.Item(Me.ncol_EcoContributo, riga).Value) Then
                                ' CDec throws on a cell that is not numeric. That exception is
                                ' caught by the outer handler, which ends the whole import at this
                                ' row rather than skipping it. The same holds for every CDec read
                                ' below.
                                valEcoContributo = CDec(DataGridView1.Item(Me.ncol_EcoContributo, riga).Value)

                            Else
                                valEcoContributo = 0.0

                            End If
                        End If

                        'ValMisure   
                        If Len2(strCmbMisure) = 0 Then
                            strMisure = ""
                        Else
                            If Not IsDBNull(DataGridView1.Item(Me.ncol_Misure, riga).Value) Then
                                strMisure = DataGridView1.Item(Me.ncol_Misure, riga).Value.ToString.Trim
                            Else
                                strMisure = ""

                            End If
                        End If

                        'ValPrzFornitore
                        If Len2(strCmbPrzFornitoreImp) = 0 Then
                            valPrzFornitoreImp = 0.0
                            valPrezzoFornitoreIvato = 0.0
                        Else

                            ' The single price column is read either as net (box unchecked) or as
                            ' VAT-included (box checked). Only one of valPrzFornitoreImp and
                            ' valPrezzoFornitoreIvato is filled here; the other is derived once
                            ' the VAT code is known.
                            If chkPrzAcqusitoIvato.Checked = False Then

                                If Not IsDBNull(DataGridView1.Item(Me.ncol_PrzFornitoreImp, riga).Value) Then
                                    valPrzFornitoreImp = CDec(DataGridView1.Item(Me.ncol_PrzFornitoreImp, riga).Value)

                                Else
                                    valPrzFornitoreImp = 0.0

                                End If
                            Else
                                If Not IsDBNull(DataGridView1.Item(Me.ncol_PrzFornitoreImp, riga).Value) Then
                                    valPrezzoFornitoreIvato = CDec(DataGridView1.Item(Me.ncol_PrzFornitoreImp, riga).Value)

                                Else
                                    valPrezzoFornitoreIvato = 0.0

                                End If


                            End If
                        End If

                        'Sconti1
                        If Len2(strCmbSconto1) = 0 Then
                            valSconto1 = 0.0
                        Else
                            If Not IsDBNull(DataGridView1.Item(Me.ncol_Sconto1, riga).Value) Then
                                valSconto1 = CDec(DataGridView1.Item(Me.ncol_Sconto1, riga).Value)

                            Else

                                valSconto1 = 0.0
                            End If
                        End If

                        'Sconti2
                        If Len2(strCmbSconto2) = 0 Then
                            valSconto2 = 0.0
                        Else

                            If Not IsDBNull(DataGridView1.Item(Me.ncol_Sconto2, riga).Value) Then
                                valSconto2 = CDec(DataGridView1.Item(Me.ncol_Sconto2, riga).Value)

                            Else
                                valSconto2 = 0.0
                            End If
                        End If

                        'Sconti3
                        If Len2(strCmbSconto3) = 0 Then

                            valSconto3 = 0.0
                        Else

                            If Not IsDBNull(DataGridView1.Item(Me.ncol_Sconto3, riga).Value) Then
                                valSconto3 = CDec(DataGridView1.Item(Me.ncol_Sconto3, riga).Value)

                            Else
                                valSconto3 = 0.0
                            End If
                        End If


                        ' Price lists are read only when chkAggListini is ticked. Otherwise
                        ' valListino1 to valListino10 are not assigned in this pass, and
                        ' InserisciListini or AggiornaListini receive whatever those fields
                        ' already hold.
                        If chkAggListini.Checked = True Then

                            'Listino1
                            If Len2(strcmbListino1) = 0 Then
                                ' All ten price list columns follow the same rule: an unmapped
                                ' column or a DBNull cell gives 0, otherwise the cell is converted
                                ' with CDec.
                                valListino1 = 0.0
                            Else

                                If Not IsDBNull(DataGridView1.Item(Me.ncol_Listino1, riga).Value) Then
                                    valListino1 = CDec(DataGridView1.Item(Me.ncol_Listino1, riga).Value)

                                Else
                                    valListino1 = 0.0
                                End If
                            End If

                            'Listino2
                            If Len2(strcmbListino2) = 0 Then
                                valListino2 = 0.0
                            Else

                                If Not IsDBNull(DataGridView1.Item(Me.ncol_Listino2, riga).Value) Then
                                    valListino2 = CDec(DataGridView1.Item(Me.ncol_Listino2, riga).Value)

                                Else
                                    valListino2 = 0.0
                                End If
                            End If

                            'Listino3
                            If Len2(strcmbListino3) = 0 Then

                                valListino3 = 0.0
                            Else

                                If Not IsDBNull(DataGridView1.Item(Me.ncol_Listino3, riga).Value) Then
                                    valListino3 = CDec(DataGridView1.Item(Me.ncol_Listino3, riga).Value)

                                Else
                                    valListino3 = 0.0
                                End If
                            End If

                            'Listino4
                            If Len2(strcmbListino4) = 0 Then

                                valListino4 = 0.0
                            Else

                                If Not IsDBNull(DataGridView1.Item(Me.ncol_Listino4, riga).Value) Then
                                    valListino4 = CDec(DataGridView1.Item(Me.ncol_Listino4, riga).Value)

                                Else
                                    valListino4 = 0.0
                                End If
                            End If

                            'Listino5
                            If Len2(strcmbListino5) = 0 Then

                                valListino5 = 0.0
                            Else

                                If Not IsDBNull(DataGridView1.Item(Me.ncol_Listino5, riga).Value) Then
                                    valListino5 = CDec(DataGridView1.Item(Me.ncol_Listino5, riga).Value)

                                Else
                                    valListino5 = 0.0
                                End If
                            End If

                            'Listino6
                            If Len2(strcmbListino6) = 0 Then

                                valListino6 = 0.0
                            Else

                                If Not IsDBNull(DataGridView1.Item(Me.ncol_Listino6, riga).Value) Then
                                    valListino6 = CDec(DataGridView1.Item(Me.ncol_Listino6, riga).Value)

                                Else
                                    valListino6 = 0.0
                                End If
                            End If


                            'Listino7
                            If Len2(strcmbListino7) = 0 Then

                                valListino7 = 0.0
                            Else

                                If Not IsDBNull(DataGridView1.Item(Me.ncol_Listino7, riga).Value) Then
                                    valListino7 = CDec(DataGridView1.Item(Me.ncol_Listino7, riga).Value)

                                Else
                                    valListino7 = 0.0
                                End If
                            End If

                            'Listino8
                            If Len2(strcmbListino8) = 0 Then

                                valListino8 = 0.0
                            Else

                                If Not IsDBNull(DataGridView1.Item(Me.ncol_Listino8, riga).Value) Then
                                    valListino8 = CDec(DataGridView1.Item(Me.ncol_Listino8, riga).Value)

                                Else
                                    valListino8 = 0.0
                                End If
                            End If

                            'Listino9
                            If Len2(strcmbListino9) = 0 Then

                                valListino9 = 0.0
                            Else

                                If Not IsDBNull(DataGridView1.Item(Me.ncol_Listino9, riga).Value) Then
                                    valListino9 = CDec(DataGridView1.Item(Me.ncol_Listino9, riga).Value)

                                Else
                                    valListino9 = 0.0
                                End If
                            End If

                            'Listino10
                            If Len2(strcmbListino10) = 0 Then

                                valListino10 = 0.0
                            Else

                                If Not IsDBNull(DataGridView1.Item(Me.ncol_Listino10, riga).Value) Then
                                    valListino10 = CDec(DataGridView1.Item(Me.ncol_Listino10, riga).Value)

                                Else
                                    valListino10 = 0.0
                                End If
                            End If

                        End If

                        'Note
                        If Len2(strCmbNote) = 0 Then

                            strNote = ""
                        Else
                            If Not IsDBNull(DataGridView1.Item(Me.ncol_Note, riga).Value) Then
                                strNote = DataGridView1.Item(Me.ncol_Note, riga).Value.ToString.Trim

                            Else
                                strNote = ""

                            End If
                        End If

                        ' From here to strRisorsa are fixed values for the article calls below.
                        ' The spreadsheet never supplies them, apart from the two account IDs read
                        ' from TAB_PARAMETRI.
                        Dim bit_Acq_isAccountingSW As Boolean = False

                        Dim intRecuperoInIVA As Single = CSng(0)
                        Dim strAliquotaIVAVend As String = ""
                        Dim strAliquotaIVAAcq As String = ""
                        Dim intIDContoVend As Integer
                        intIDContoVend = cl._sqlScalar_int("SELECT IDContoVend FROM TAB_PARAMETRI", Nothing)
                        Dim intIDContoAcq As Integer
                        intIDContoAcq = cl._sqlScalar_int("SELECT IDContoAcq FROM TAB_PARAMETRI", Nothing)

                        Dim intScortaMin As Single = 0
                        Dim strRisorsa As String = ""


                        ' Category column unmapped: category and subcategory names and IDs are all
                        ' reset to empty text and 0.
                        If Len2(strCmbCategoria) = 0 Then
                            strCategoria = ""
                            intIDCategoria = 0
                            strSottoCategoria = ""
                            intIDSottoCategoria = 0

                        Else
                            If Not IsDBNull(DataGridView1.Item(Me.ncol_categoria, riga).Value) Then

                                strCategoria = DataGridView1.Item(Me.ncol_categoria, riga).Value.ToString.Trim
                            Else
                                strCategoria = ""
                                intIDCategoria = 0

                            End If
                            'verifica esistenza della categoria in tabCATEGORIE se no la
                            'registro
                            Select Case SQL_VerifEsistenzaNomeCategoria(strCategoria)
                                ' A category name not found is registered first, so that
                                ' SQL_RicavaIDCategoriaXNome right after it can resolve an ID.
                                ' This also runs when the cell was DBNull and the name is empty.
                                Case False
                                    SQL_RegistraInTabCATEGORIE(strCategoria)

                            End Select
                            intIDCategoria = SQL_RicavaIDCategoriaXNome(strCategoria)

                            'sottocategoria
                            If Not IsDBNull(DataGridView1.Item(Me.ncol_sottocategoria, riga).Value) Then
                                ' The subcategory cell is read whenever the category column is
                                ' mapped; its own mapping is not checked.
                                strSottoCategoria = DataGridView1.Item(Me.ncol_sottocategoria, riga).Value.ToString.Trim

                            Else
                                strSottoCategoria = ""
                                intIDSottoCategoria = 0

                            End If

                            'verifica esistenza della categoria in tabSOTTCTEGORIE se no la
                            'registro
                            Select Case SQL_VerifEsistenzaNomeSottoCategoria(strSottoCategoria, CStr(intIDCategoria))
                                Case False
                                    ' Subcategory existence, registration and ID lookup are all
                                    ' keyed by the category ID just resolved, so this block has to
                                    ' stay after intIDCategoria is set.
                                    SQL_RegistraInTabSottoCATEGORIE(strSottoCategoria, CStr(intIDCategoria))

                            End Select
                            intIDSottoCategoria = SQL_RicavaIDSottoCategoriaXNome(strSottoCategoria, intIDCategoria)
                        End If


                        If Len2(strCmbMarca) = 0 Then
                            strMarca = ""
                        Else
                            If Not IsDBNull(DataGridView1.Item(Me.ncol_marca, riga).Value) Then
                                strMarca = DataGridView1.Item(Me.ncol_marca, riga).Value.ToString.Trim
                            Else
                                strMarca = ""

                            End If
                            'verifica esistenza della Marca in tabelleMarca se no la
                            'registro
                            Select Case SQL_VerifEsistenzaNomeMarca(strMarca)
                                Case False
                                    ' A brand name not found is registered. Only the name strMarca
                                    ' travels on to the article calls; no brand ID is looked up.
                                    SQL_RegistraInTabMarce(strMarca)

                            End Select

                        End If


                        'ubicazione
                        If Len2(strCmbUbicazione) = 0 Then
                            strUbicazione = ""
                            intIDUbicazione = 0
                        Else
                            If Not IsDBNull(DataGridView1.Item(Me.ncol_UbicazioneInMag, riga).Value) Then
                                strUbicazione = DataGridView1.Item(Me.ncol_UbicazioneInMag, riga).Value.ToString.Trim

                            Else
                                strUbicazione = ""
                                intIDUbicazione = 0

                            End If
                            'verifica esistenza della categoria in tabelleubicazione se no la
                            'registro
                            If cl._sqlScalar_int("SELECT COUNT(*) FROM TabUbicazioneVoci WHERE Descrizione = '" & Trim(Apici(strUbicazione)) & "'", Nothing) = 0 Then
                                ' Same create-if-missing pattern for the storage location. The
                                ' code counts rows with this description, inserts one if there are
                                ' none (passing 1 as the second argument), then reads its ID. Both
                                ' queries build the value with the same Trim(Apici(...))
                                ' expression.
                                SQL_InsertInTabUbicazioneVoci(strUbicazione, 1)

                            End If
                            intIDUbicazione = cl._sqlScalar_int("SELECT IDUbicazione FROM TabUbicazioneVoci WHERE Descrizione = '" & Trim(Apici(strUbicazione)) & "'", Nothing)


                        End If

                        'imposta  Contropartita vendite 
                        If Len2(strcmbCodContropartitaVen) = 0 Then
                            strCodContropVen = ""

                        Else

                            If Not IsDBNull(DataGridView1.Item(Me.ncol_CodContropartitaV, riga).Value) Then
                                ' Unlike the other text cells, the sales counterpart code is not
                                ' trimmed before use.
                                strCodContropVen = DataGridView1.Item(Me.ncol_CodContropartitaV, riga).Value.ToString
                            Else
                                strCodContropVen = ""

                            End If


                        End If

                        'imposta  Contropartita acquisti 
                        If Len2(strCmbCodContropartitaAcq) = 0 Then
                            strCodContropAcq = ""

                        Else

                            If Not IsDBNull(DataGridView1.Item(Me.ncol_CodContropartitaA, riga).Value) Then
                                strCodContropAcq = DataGridView1.Item(Me.ncol_CodContropartitaA, riga).Value.ToString.Trim
                            Else
                                strCodContropAcq = ""

                            End If


                        End If

                        ' The counterpart code plus Tipologia 'Ricavo' selects a revenue account.
                        ' If _CodContropartitaEsistenti finds no match, the default from
                        ' _IDTipoContoVenditaPredef is used instead.
                        Dim strWhere As String = "WHERE CodContropartita = '" & Apici(strCodContropVen) & "' AND Tipologia = 'Ricavo'"


                        Select Case _CodContropartitaEsistenti(strWhere)
                            Case 0
                                intIDContoVend = _IDTipoContoVenditaPredef()

                            Case Else
                                intIDContoVend = _RicavaIDTipoCOnto(strWhere)

                        End Select

                        ' The same choice for purchases, matching Tipologia 'Costo' and falling
                        ' back to _IDTipoContoAcquistiPredef.
                        Dim strWhere2 As String = "WHERE CodContropartita = '" & Apici(strCodContropAcq) & "' AND Tipologia = 'Costo'"

                        Select Case _CodContropartitaEsistenti(strWhere2)
                            Case 0
                                intIDContoAcq = _IDTipoContoAcquistiPredef()

                            Case Else
                                intIDContoAcq = _RicavaIDTipoCOnto(strWhere2)

                        End Select

                        ' VAT is resolved by which columns are mapped. With neither mapped, the
                        ' default VAT code is used with its rate and code text. With the rate
                        ' only, the ID is found from the rate. With the VAT code only, it is
                        ' matched on CodIvaImport. When both are mapped, the rate is used.
                        If Len2(strCmbAliqIva) = 0 And Len2(strCmbCodiciIva) = 0 Then
                            IDCodIVA_ART = SQL_RecuperaIDCodIvaIvaPredef()
                            valAliqIva = SQL_RicavaAliqIva(IDCodIVA_ART)
                            strCodIva = SQL_RicavaCodiceIva(IDCodIVA_ART)


                        ElseIf Len2(strCmbAliqIva) <> 0 Then

                            If Not IsDBNull(DataGridView1.Item(Me.ncol_AliqIva, riga).Value) Then
                                ' A DBNull rate cell counts as a 0 rate, and the VAT ID is then
                                ' looked up from that 0.
                                valAliqIva = CDec(DataGridView1.Item(Me.ncol_AliqIva, riga).Value)
                            Else
                                valAliqIva = 0.0

                            End If

                            IDCodIVA_ART = SQL_RicavaIDDaAliqIva_InImportArticoli(valAliqIva)
                            strCodIva = SQL_RicavaCodiceIva(IDCodIVA_ART)

                        ElseIf Len2(strCmbAliqIva) = 0 And Len2(strCmbCodiciIva) <> 0 Then
                            Dim strCampoID As String
                            If Not IsDBNull(DataGridView1.Item(Me.ncol_CodIva, riga).Value) Then
                                strCampoID = CStr(DataGridView1.Item(Me.ncol_CodIva, riga).Value)

                            Else
                                strCampoID = ""
                            End If

                            ' The spreadsheet's code is matched against CodIvaImport, not the
                            ' internal code; a match supplies the ID, rate and code text. Without
                            ' a match, the default VAT code is used with its rate and code text.
                            If cl._sqlScalar_int("SELECT COUNT(*) FROM TabellaCodiciIva WHERE CodIvaImport = '" & Apici(strCampoID) & "'", Nothing) <> 0 Then
                                IDCodIVA_ART = cl._sqlScalar_int("SELECT IDCodiceIva FROM TabellaCodiciIva WHERE CodIvaImport =  '" & Apici(strCampoID) & "'", Nothing)
                                valAliqIva = SQL_RicavaAliqIva(IDCodIVA_ART)
                                strCodIva = SQL_RicavaCodiceIva(IDCodIVA_ART)

                            Else

                                IDCodIVA_ART = SQL_RecuperaIDCodIvaIvaPredef()
                                valAliqIva = SQL_RicavaAliqIva(IDCodIVA_ART)
                                strCodIva = SQL_RicavaCodiceIva(IDCodIVA_ART)

                            End If
                        End If

                        ' With the VAT ID known, the missing side of the purchase price is
                        ' derived: net to VAT-included through CalcoloIVA, or VAT-included to net
                        ' through scorporoIVA, matching how the column was read above.
                        If chkPrzAcqusitoIvato.Checked = False Then
                            valPrezzoFornitoreIvato = CalcoloIVA(valPrzFornitoreImp, IDCodIVA_ART)

                        Else

                            valPrzFornitoreImp = scorporoIVA(valPrezzoFornitoreIvato, IDCodIVA_ART)
                        End If


                        If Len2(strCmbTipologiaArt) = 0 Then
                            intIDTipologiaArt = 0

                        Else

                            ' The type cell is compared with the labels returned by the
                            ' _Associazione_* functions and mapped to 0 through 4. Text matching
                            ' none of them gives 0.
                            If Not IsDBNull(DataGridView1.Item(Me.ncol_IDTipologiaArt, riga).Value) Then
                                strtipologiaArt = DataGridView1.Item(Me.ncol_IDTipologiaArt, riga).Value
                                Select Case strtipologiaArt
                                    Case _Associazione_Artmagazzino()
                                        intIDTipologiaArt = 0
                                    Case _Associazione_ArtAssemblato()
                                        intIDTipologiaArt = 1
                                    Case _Associazione_LottiEScadenza()
                                        intIDTipologiaArt = 2
                                    Case _Associazione_ArtConSeriale()
                                        intIDTipologiaArt = 3
                                    Case _Associazione_ArtTaglieEColori()
                                        intIDTipologiaArt = 4
                                    Case Else
                                        intIDTipologiaArt = 0

                                End Select
                            Else
                                intIDTipologiaArt = 0
                            End If

                        End If

                        'dbcb su BOOLEAN
                        Dim by_Acq_bitContaEContropartita As Boolean = False
                        Dim bit_neg_is_bene_strumentale As Boolean = False
                        Dim sng_neg_perc_no_beni_strum As Decimal = 0

                        ' A Nothing code becomes empty text. Codes longer than 50 characters are
                        ' then cut to their first 50 before being written or looked up. Example: a
                        ' 60-character code keeps characters 1 to 50.
                        If strCodArticolo = Nothing Then
                            strCodArticolo = ""
                        End If
                        If strCodArticolo.Length > 50 Then
                            strCodArticolo = strCodArticolo.Substring(0, 50)
                        End If

                        'ultimo fornitore
                        Dim intIDUltimoFornitore As Integer = 0

                        ' The supplier picked on the form is the default last supplier for every
                        ' row. It applies only when both its ID box and its name box are filled,
                        ' and Val turns a non-numeric ID box into 0.
                        If Len2(strIDAnagrScelto) <> 0 And Len2(strNominativoScelto) <> 0 Then
                            intIDUltimoFornitore = CInt(Val(strIDAnagrScelto))
                            strUltimoFornitore = strNominativoScelto

                        Else
                            intIDUltimoFornitore = 0
                            strUltimoFornitore = ""

                        End If

                        ' A mapped last-supplier column overrides the form's name, even when the
                        ' cell is empty. The ID is looked up by exact name only for a non-blank
                        ' name. An empty cell clears the name but leaves the form's ID in
                        ' intIDUltimoFornitore.
                        If Len2(strcmbUltimoFornitore) = 0 Then
                            If intIDUltimoFornitore = 0 Then strUltimoFornitore = ""
                        Else


                            If Not IsDBNull(DataGridView1.Item(Me.ncol_ultimofornitore, riga).Value) Then
                                strUltimoFornitore = DataGridView1.Item(Me.ncol_ultimofornitore, riga).Value.ToString.Trim

                            Else
                                strUltimoFornitore = ""

                            End If

                            If Len2(strUltimoFornitore) <> 0 Then
                                intIDUltimoFornitore = cl._sqlScalar_int("SELECT IDAnagrafica FROM ANAGRAFICA WHERE DescrizioneNominativo = '" & Trim(Apici(strUltimoFornitore)) & "'", Nothing)
                            End If
                        End If ' fine fornitore

                        Dim intIDArticolo As Integer
                        ' Insert path: SQL_Registra_ARTICOLO returns the new article ID, which the
                        ' barcode, price list and rounding calls need, so they must follow it.
                        ' Many arguments are fixed zeros, empty strings or False.
                        If bitAggiornaDati = False Then
                            'REGISTRA LA NUOVA TESTATA DELL'ARTICOLO
                            intIDArticolo = SQL_Registra_ARTICOLO(intIDTipologiaArt, Trim(strCodArticolo), "", Trim(strCodFornitore), intIDCategoria, Trim(strDescrizione), strUM, IDCodIVA_ART,
                                                                    intIDUltimoFornitore, valPrzFornitoreImp, valPrezzoFornitoreIvato, strBarcode, strNote, CSng(0.0), bit_Acq_isAccountingSW, "", "", Trim(strMisure), intRecuperoInIVA, intIDContoAcq, intIDContoVend,
                                                                    strAliquotaIVAVend, strAliquotaIVAAcq, valEcoContributo, 0.0, CSng(valSconto1), CSng(valSconto2), CSng(valSconto3), strCodIva,
                                                                    valAliqIva, intScortaMin, strRisorsa, 0, "", Decimal.Zero, Decimal.Zero, by_Acq_bitContaEContropartita, bit_neg_is_bene_strumentale, CSng(sng_neg_perc_no_beni_strum),
                                                                    False, 0.0, False, 0.0, strMarca, intIDSottoCategoria, strCollezione, strUltimoFornitore, 0, 0, 0, 0, Decimal.Zero, Decimal.Zero, Decimal.Zero, Decimal.Zero,
                                                                    False, False, "")

                            ' The barcode row is added even when strBarcode is empty. The update
                            ' path below inserts only a non-empty barcode.
                            Sql_InserisciInTabBARCODE_VARIANTI_Articoli(intIDArticolo, strBarcode)
                            InserisciListini(intIDArticolo, IDCodIVA_ART, valPrzFornitoreImp, valListino1, valListino2, valListino3, valListino4,
                                             valListino5, valListino6, valListino7, valListino8, valListino9, valListino10)

                            If chkArrotonda.Checked = True Then
                                ' Rounding runs after the price lists are inserted, so it works on
                                ' the values just written.
                                AggiornaEArrotondaPrezziListini(intIDArticolo, IDCodIVA_ART)
                            End If

                        Else  'if Esistenza di codart allora aggiorna

                            ' Update path: the article is matched by its trimmed code, and its ID
                            ' is then fetched by code for the barcode step.
                            SQL_UpdateARTICOLI(Trim(strCodArticolo), Trim(strCodFornitore), strBarcode, Trim(strDescrizione), Trim(strUM), valEcoContributo, Trim(strMisure), intIDCategoria, valSconto1, valSconto2, valSconto3, valPrzFornitoreImp, valPrezzoFornitoreIvato, strUltimoFornitore, intIDUltimoFornitore)

                            Dim IntIDArt As Integer = SQL_RicavaIDDaCodArt(strCodArticolo)


                            ' If the article already has barcode rows, the one with Tipologia
                            ' 'Articolo' is set to a non-empty strBarcode. That value may be empty
                            ' because the column is unmapped, the cell is blank or the barcode
                            ' already exists; the row then keeps its barcode, as ARTICOLI does.
                            ' Without existing rows, a new row is added only for a non-empty
                            ' barcode.
                            If Len2(strBarcode) <> 0 AndAlso cl.sqlScalar_bit("SELECT COUNT(*) FROM BARCODE_VARIANTI WHERE IDArticolo = '" & IntIDArt & "'") = True Then

                                cl._sql_comando("UPDATE BARCODE_VARIANTI SET [Barcode] = '" & Trim(Apici(strBarcode)) & "' WHERE IDArticolo = '" & IntIDArt & "' AND Tipologia = 'Articolo'", "")


                            Else 'if barcode non esistente inserisci nuovo

                                If Len2(strBarcode) <> 0 Then

                                    Sql_InserisciInTabBARCODE_VARIANTI_Articoli(IntIDArt, strBarcode)

                                End If
                            End If


                            ' Price lists are updated by code rather than ID. The rounding step
                            ' afterwards fetches the ID again by code.
                            AggiornaListini(strCodArticolo, IDCodIVA_ART, valPrzFornitoreImp, valListino1, valListino2, valListino3, valListino4,
                                                 valListino5, valListino6, valListino7, valListino8, valListino9, valListino10)

                            'arrotonda prezzi listini
                            If chkArrotonda.Checked = True Then
                                Dim intIDArtArrotonda As Integer
                                intIDArtArrotonda = SQL_RicavaIDDaCodArt(strCodArticolo)

                                AggiornaEArrotondaPrezziListini(intIDArtArrotonda, IDCodIVA_ART)

                            End If

                        End If ' fine aggiornamento

                        ' A stock adjustment is considered only when the stock column is mapped.
                        ' valGiacenza is the target quantity, not a difference.
                        If Len2(strcmbGiacenza) = 0 Then
                            valGiacenza = 0.0
                        Else
                            If Not IsDBNull(DataGridView1.Item(Me.ncol_Giacenza, riga).Value) Then
                                ' The cell is converted through its text with CDec, so a
                                ' non-numeric cell ends the import through the outer handler.
                                valGiacenza = CDec(DataGridView1.Item(Me.ncol_Giacenza, riga).Value.ToString)
                            Else
                                valGiacenza = 0.0
                            End If

                            ' crea finta pre nota e poi AggiornaQTàDisponibile
                            If bitAggiornaDati = True OrElse valGiacenza <> 0 Then


                                ' Today's date, passed through its short date text, so the time
                                ' part is midnight. It is the movement date and, through Year, the
                                ' movement year.
                                Dim datMovimentoGiacenza_data As DateTime = System.DateTime.Today.ToShortDateString


                                Dim intIDArticolo_Giac As Integer

                                ' New articles use the ID returned at insert. Updated ones re-read
                                ' the code cell, trimmed and cut to 50 characters, and look up
                                ' the ID by exact match on that text.
                                If bitAggiornaDati = False Then
                                    intIDArticolo_Giac = intIDArticolo
                                Else
                                    If Len2(strCmbCodArticolo) <> 0 Then
                                        If Not IsDBNull(DataGridView1.Item(Me.ncol_CodArticolo, riga).Value) Then
                                            strCodArticolo = DataGridView1.Item(Me.ncol_CodArticolo, riga).Value.ToString.Trim
                                            If strCodArticolo.Length > 50 Then strCodArticolo = strCodArticolo.Substring(0, 50)
                                        End If
                                    End If
                                    intIDArticolo_Giac = cl._sqlScalar_int("SELECT IDArticolo FROM ARTICOLI WHERE CodiceArticolo = '" & Apici(strCodArticolo) & "'", Nothing)

                                End If
                                Dim strCausale As String = "Rettifica quantità"
                                Dim intAnnoMov As Integer = CInt(Year(datMovimentoGiacenza_data))
                                Dim sngCosto As Single
                                Dim sngRicavo As Single
                                Dim sngQtaPrenotata As Single = 0
                                Dim bitFatturato As Integer = 0
                                Dim intIDCliFor As Integer = 0
                                Dim intScaricato As Integer = 0
                                Dim intIDPrenota As Integer = 0
                                Dim intIDMagaz As Integer

                                intIDMagaz = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
                                ' Name of the default warehouse from TAB_PARAMETRI; it is passed
                                ' together with its ID to the movement.
                                Dim strMagazz As String = cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = '" & intIDMagaz & "'")

                                Dim intIDUtente As Integer = intIDUtenteConnesso



                                Dim intScaricoDaMovim As Integer = 0

                                Dim strVettore As String = ""

                                Dim strSegno As String


                                ' Current stock from ARTICOLI. The adjustment below moves it to
                                ' the imported value.
                                Dim dblgiacenzaReale As Decimal = cl._sqlScalar_dec("SELECT QtàDisponibile FROM ARTICOLI WHERE IDArticolo = '" & intIDArticolo_Giac & "'")
                                Dim dblgiacenzaImportata As Decimal = valGiacenza

                                'se la giacenza è piu maggiore di quella nuova la differenza in meno
                                'va scaricata
                                If dblgiacenzaReale > dblgiacenzaImportata Then

                                    strSegno = "SCARICO"

                                    sngCosto = 0
                                    sngRicavo = CSng(dblgiacenzaReale - dblgiacenzaImportata)
                                    'se la giacenz è piu minore di quella iportata la differenza va caricata
                                Else
                                    strSegno = "CARICO"

                                    sngCosto = CSng(dblgiacenzaImportata - dblgiacenzaReale)
                                    sngRicavo = 0

                                End If

                                'dichiaro variabili uguali a quelle della PreNota_Vendita x dim GRIGLIA PrimaNota
                                Dim dsPrimaNotaMagazzino As DataSet = ModSQL_ARTICOLI.SQL_DSArticoli("AND IDArticolo = '" & intIDArticolo_Giac & "' ", intIDArticolo_Giac)

                                'dichiaralo prima del ciclo
                                Dim dblAliqIvaReale As Decimal
                                ' This block-level intIDCategoria hides the form field of the same
                                ' name. The movement uses the category read back below, not the
                                ' one resolved earlier.
                                Dim intIDCategoria As Integer
                                Dim intIDCodiceIva As Integer

                                ' The loop overwrites the fields intIDTipologiaArt, strCategoria
                                ' and strDescrizione; with several rows the last one wins. The
                                ' error messages below therefore show the description from the
                                ' database.
                                For intr As Integer = 0 To dsPrimaNotaMagazzino.Tables(0).Rows.Count - 1

                                    intIDTipologiaArt = dsPrimaNotaMagazzino.Tables(0).Rows(intr)("IDTipologiaArticolo")
                                    'categorie
                                    intIDCategoria = dsPrimaNotaMagazzino.Tables(0).Rows(intr)("IDcategorie")
                                    strCategoria = SQL_RicavacategoriaXID(intIDCategoria)
                                    strDescrizione = dsPrimaNotaMagazzino.Tables(0).Rows(intr)("Descrizione")
                                    intIDCodiceIva = dsPrimaNotaMagazzino.Tables(0).Rows(intr)("IDCodiceIva")
                                    dblAliqIvaReale = SQL_RicavaAliqIva(intIDCodiceIva)

                                Next


                                Dim intIDVettore As Integer = 0
                                Dim intColli As Integer = 0
                                Dim intIDUbic As Integer = 0
                                Dim intIDImballo As Integer = 0
                                Dim intNumPedane As Integer = 0

                                Dim strCodSerialeArticolo As String = ""
                                Dim strLottoArticolo As String = ""
                                Dim strScadenzaArticolo As String = ""
                                Dim strDataDocumento As String = datMovimentoGiacenza_data.ToShortDateString

                                Dim intIDCliFor_ART As Integer = 0
                                Dim strCliFor_Art As String = ""

                                ' Supplier for the movement: the last-supplier name when present,
                                ' with its ID looked up by name. Otherwise the form's supplier is
                                ' used when both boxes are filled, and failing that ID 0 and empty
                                ' text. The name passed on is the Apici-processed text.
                                If Len2(strUltimoFornitore) <> 0 Then
                                    intIDCliFor_ART = cl._sqlScalar_int("SELECT IDAnagrafica FROM ANAGRAFICA WHERE DescrizioneNominativo = '" & Trim(Apici(strUltimoFornitore)) & "'", Nothing)
                                    strCliFor_Art = Trim(Apici(strUltimoFornitore))
                                ElseIf Len2(strIDAnagrScelto) <> 0 And Len2(strNominativoScelto) <> 0 Then
                                    ' The ID box text is converted implicitly to Integer here, so
                                    ' non-numeric text throws and ends the import through the
                                    ' outer handler.
                                    intIDCliFor_ART = strIDAnagrScelto
                                    strCliFor_Art = strNominativoScelto
                                End If


                                ' Writes the adjustment movement with the causale "Rettifica
                                ' quantità" and the sign and quantities computed above. Most
                                ' remaining arguments are zeros, empty strings or Nothing.
                                SQL_InserisciMovimentiInMagazzino(datMovimentoGiacenza_data, intIDCategoria, strCategoria, intIDArticolo_Giac,
                                                                        strCodArticolo, strDescrizione, intIDCliFor_ART, strCliFor_Art,
                                                                        sngCosto, sngRicavo, valPrzFornitoreImp, strCausale, intAnnoMov,
                                                                         sngQtaPrenotata, bitFatturato, intIDCliFor, intScaricato, intIDPrenota, intIDMagaz, intIDUtente,
                                                                         intIDCodiceIva, dblAliqIvaReale, intScaricoDaMovim, strSegno,
                                                                         strScadenzaArticolo, CDate(strDataDocumento), intIDTipologiaArt, 0, 0, 0, Decimal.Zero,
                                                                        Nothing, Nothing, 0, strMagazz, intColli, strVettore, intIDUbic, intIDImballo, intNumPedane,
                                                                        strCodSerialeArticolo, strLottoArticolo, 0, "", Nothing, False, "", intIDVettore)
                                ' Runs only after the movement insert, refreshing the article's
                                ' stored stock once the adjustment is written.
                                SQL_AggiornaGiacenzaInTabArticoli(intIDArticolo_Giac)


                            End If
                        End If

                    End If

                End If 'fine if CancellationPending

9999:
                ' riga is advanced before reporting, so the reported value is the number of rows
                ' done: 1 after the first row, RowCount after the last. The raw count is passed,
                ' not a percentage.
                riga += 1
                ' Only an exception from ReportProgress is caught here. It is shown with the
                ' current description, code and 1-based row number, and CancelAsync makes the next
                ' pass stop at the cancellation check.
                Try
                    ' if you do not work with forms use: _bw.ReportProgress(riga)
                    BackgroundWorker1.ReportProgress(riga)
                Catch ex As System.Exception

                    Dim Err As String = "Articolo: " & strDescrizione & vbNewLine & "Cod. Articolo: " & strCodArticolo & vbNewLine & "num. riga: " & riga
                    MessageBox.Show(ex.Message & vbNewLine & Err, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    BackgroundWorker1.CancelAsync()

                End Try
            End While

        Catch ex As System.Exception

            ' Any other exception ends the whole loop. riga has not yet been advanced for the
            ' failing row, so riga + 1 is its 1-based number. Example: a failure on the third grid
            ' row (riga 2) shows "Riga: 3".
            MessageBox.Show(ex.Message & vbNewLine & "Riga: " & riga + 1 & vbNewLine & "Descrizione: " & strDescrizione & vbNewLine & "Cod: " & strCodArticolo & vbNewLine & "")

        End Try

    End Sub

End Class
