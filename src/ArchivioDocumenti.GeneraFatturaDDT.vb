Partial Public Class ArchivioDocumenti
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Collects the IDs of every selected row and asks for a grouped accompanying invoice, with
    ''' merged lines, of type "FACC".
    ''' </summary>
    Private Sub MnuFattAccompagnatoriaRaggr_Click(sender As System.Object, e As System.EventArgs) Handles MnuFattAccompagnatoriaRaggr.Click
        CollectionDocSelect.Clear()

        If dgElenco.RowCount <> 0 Then
            ' SelectedRows is walked in the grid's own order, so the first ID added, not
            ' necessarily the top row, becomes CollectionDocSelect(1) for the grouped query.
            For Each riga As DataGridViewRow In dgElenco.SelectedRows
                Dim lngIDTestDoc As Integer = CType(riga.Cells("IDDocumento").Value, Integer)
                CollectionDocSelect.Add(lngIDTestDoc)
            Next

            ' 51 or more documents are refused; exactly 50 still passes.
            If CollectionDocSelect.Count > 50 Then

                MessageBox.Show("Selezionare un numero di fatture inferiore a 50", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Exit Sub
            End If


            ' CollectionDocSelect is passed as the argument, so inside the call the parameter and
            ' the field are the same collection.
            Call GeneraFatturaConPiuDoc("FACC", True, CollectionDocSelect)
            CollectionDocSelect.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Builds the ID list from the selected rows in the same way, then hands it to
    ''' GeneraDocDaAltroDoc with target type 1.
    ''' </summary>
    Private Sub btnGeneraDDT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGeneraDDT.Click
        CollectionDocSelect.Clear()
        If dgElenco.RowCount <> 0 Then
            For Each riga As DataGridViewRow In dgElenco.SelectedRows
                Dim lngIDTestDoc As Integer = CType(riga.Cells("IDDocumento").Value, Integer)
                CollectionDocSelect.Add(lngIDTestDoc)
            Next
            ' CurrentRow is read, so a row must be current whenever RowCount is non-zero.
            Dim iRiga As Integer = dgElenco.CurrentRow.Index
            Dim IDTipoDocOriginario As Integer = dgElenco("TipoDocumento", iRiga).Value
            Dim intTipoDoc As Integer
            intTipoDoc = 1
            GeneraDocDaAltroDoc(intTipoDoc, CollectionDocSelect, Nothing, False)
            CollectionDocSelect.Clear()

            ' After generation the owning main panel, when it is PannelloPrincipale, refreshes its
            ' summary of open documents.
            If Owner.Name = "PannelloPrincipale" Then
                CType(Owner, PannelloPrincipale).RiepilogoDocAperti()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Validates the selection, opens a new Form_Documenti of type strTipoFatt for one customer,
    ''' and fills it from the selected documents. With bitRggr False, each source gets a reference,
    ''' a heading line and its own lines. With True, each gets a reference and all lines are merged
    ''' by one grouped query. The loops read the field CollectionDocSelect, while CollectionDoc is
    ''' used only for the count check.
    ''' </summary>
    Sub GeneraFatturaConPiuDoc(strTipoFatt As String, bitRggr As Boolean, ByVal CollectionDoc As Collection)
        Dim lngIDTestDocToLoad As Integer
        Dim lngIDTestDoc As Integer
        Dim Destinazione As String
        Dim lngIDAnagr As Integer
        Dim strNumFattF As String
        Dim NumDoc As String
        Dim DataDoc As String
        Dim TotaleIvato As Decimal
        Dim Acconto As Decimal
        Dim iRiga As Integer

        ' With an empty grid nothing happens and no message is shown.
        If dgElenco.RowCount <> 0 Then
            iRiga = dgElenco.CurrentRow.Index
            ' With several documents, the customer comes from the name filter rather than from any
            ' row. The documents are not compared with each other here.
            If CollectionDoc.Count > 1 Then ' Stessa p.iva (dovrebbe essere verificato in creazione)
                If VerificaLunghezzaNulla.Len2(txtCercaXNominativo.Text) = 0 Then
                    CollectionDocSelect.Clear()
                    MessageBox.Show("Selezionare un Nominativo per l'inclusione multipla", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtCercaXNominativo.Focus()
                    Exit Sub
                End If
                ' Convert.ToInt32 throws if txtIDAnagr does not hold a whole number.
                lngIDAnagr = Convert.ToInt32(txtIDAnagr.Text)
            Else
                ' With a single document, the customer and document ID come from the current row.
                lngIDAnagr = CType(dgElenco("IDAnagrafica", iRiga).Value, Integer)
                lngIDTestDoc = CType(dgElenco("IDDocumento", iRiga).Value, Integer)

                Dim CIClienteEvaso As Boolean
                If dgElenco("col_Evaso", iRiga).Value Is DBNull.Value Then
                    CIClienteEvaso = False
                Else
                    CIClienteEvaso = CType(dgElenco("col_Evaso", iRiga).Value, Boolean)
                End If


                Dim intTipoDoc As Integer = dgElenco("TipoDocumento", iRiga).Value
                ' For types 4 and 5 no conversion check is made. Every other type is refused if a
                ' generated document already exists.
                Select Case intTipoDoc
                    Case 4, 5 ' pagato o ordine evaso

                        If CIClienteEvaso = False Then
                        Else

                        End If

                    Case Else
                        ' A non-zero return means the document was already converted. The message
                        ' names the generated document's type from SQL_RicavaTipoDocGenerato.
                        Dim lngIDTestDocGen As Integer = SQL_RicavaIDDocGenerato(lngIDTestDoc)
                        If lngIDTestDocGen <> 0 Then
                            MessageBox.Show("Il documento selezionato è già stato convertito nel documento: " & vbCrLf & vbCrLf & SQL_RicavaTipoDocGenerato(lngIDTestDoc), "Operazione non consentita", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If

                End Select
            End If


            ' Any answer but Yes clears the selection and leaves without creating the form.
            Dim Risposta As DialogResult = MessageBox.Show("Procedere l'operazione?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Risposta <> DialogResult.Yes Then
                CollectionDocSelect.Clear()
                Exit Sub
            End If


            ' The order of the calls matters. The type is set first, then the fields are cleared
            ' and a new document is started. Only then is the customer loaded, with the target
            ' form's bitAvviaFiltro off so its customer filter event does not run during
            ' FiltraDatiCliente.
            Dim frmloadRif As New Form_Documenti
            frmloadRif.Owner = Me 'ArchivioDocumenti
            'genera una fattura, ordine in base a calssIvaDoc
            Call frmloadRif.SelezionaTipoDoc(2, strTipoFatt)
            frmloadRif.PulisciCampi()
            frmloadRif.NuovoDocumento()
            ' sospende la gestione dei filtri angrafica ed evenutali altre filtri in frmLoadRif
            frmloadRif.bitAvviaFiltro = False
            ' filtra i dati cliente senza visualizzare le scadenze
            frmloadRif.FiltraDatiCliente(lngIDAnagr)
            ' inizializza la variabile di attivazione dell'evento del filtro anagrafica per ricercare le scadenze
            frmloadRif.bitAvviaFiltro = True

            Dim TipoDocumento As Integer
            Dim raggTipoDoc As Integer

            ' Non-grouped path: one reference, one heading line and the original lines for each
            ' source document.
            If bitRggr = False Then

                ' The wait window and cursor are reset only after the loop. An exception inside
                ' the loop leaves them showing.
                Attendere.Show()
                Me.Cursor = Cursors.WaitCursor

                For Each lngIDTestDocToLoad In CollectionDocSelect

                    Dim dstRif As DataSet = SQL_DSTabDocumenti(lngIDTestDocToLoad)
                    ' The header fields are overwritten for each row, so if SQL_DSTabDocumenti
                    ' returns several rows, the last row's values are the ones used.
                    For I As Integer = 0 To dstRif.Tables(0).Rows.Count - 1
                        ' ricaviamo informazioni per identificare il documento importato
                        TipoDocumento = dstRif.Tables(0).Rows(I).Item("TipoDocumento")
                        Destinazione = dstRif.Tables(0).Rows(I).Item("RagSociale_Nominativo")

                        ' The number and date shown in the reference depend on the source type:
                        ' supplier fields for 10, the NumDDT and DataDDT columns for 11, and the
                        ' internal numbering otherwise.
                        If TipoDocumento = 10 Then ' fattura fornitore
                            strNumFattF = dstRif.Tables(0).Rows(I).Item("NumFattFornitore")
                            DataDoc = dstRif.Tables(0).Rows(I).Item("DataFattFornitore")
                        ElseIf TipoDocumento = 11 Then
                            strNumFattF = dstRif.Tables(0).Rows(I).Item("NumDDT")
                            DataDoc = dstRif.Tables(0).Rows(I).Item("DataDDT")
                        Else
                            strNumFattF = dstRif.Tables(0).Rows(I).Item("Numerazione")
                            DataDoc = dstRif.Tables(0).Rows(I).Item("DataDocumento")
                        End If

                        ' lngIDAnagr is overwritten here with each source document's own customer,
                        ' after FiltraDatiCliente has already used the earlier value.
                        lngIDAnagr = dstRif.Tables(0).Rows(I).Item("IDAnagrafica")
                        TotaleIvato = dstRif.Tables(0).Rows(I).Item("TotaleIvato")
                        If dstRif.Tables(0).Rows(I).Item("Acconto") Is DBNull.Value Then
                            Acconto = 0
                        Else
                            Acconto += dstRif.Tables(0).Rows(I).Item("Acconto")
                        End If

                    Next
                    NumDoc = DSFiltraDescrDocumento(TipoDocumento)
                    Call frmloadRif.InserisciRifDocIncluso(0, lngIDTestDocToLoad, TipoDocumento, Destinazione, NumDoc, strNumFattF, DataDoc, lngIDAnagr, TotaleIvato, Acconto)

                    ' Type 5 sources take their lines from DS_DettagliOrdiniNonEvasi. All others
                    ' take every detail line ordered by nPos.
                    Dim dstRifD As DataSet
                    If TipoDocumento = 5 Then
                        dstRifD = Mod_FunzioniSQL.DS_DettagliOrdiniNonEvasi(lngIDTestDocToLoad, False)
                    Else : dstRifD = SQL_DSTabDocumentoDettaglio("WHERE IDDocumento = '" & lngIDTestDocToLoad & "'", "nPos")
                    End If
                    ' With NumDoc "X", strNumFattF "12" and a DataDoc value D, the result is "Rif.
                    ' - X N° 12 del D". It heads the copied lines and is passed with them.
                    Dim DescrBreve As String = "Rif. - " & NumDoc & " N° " & strNumFattF & " del " & DataDoc
                    Call frmloadRif.InsIntestazInDettagli(lngIDTestDocToLoad, TipoDocumento, DescrBreve)
                    Call frmloadRif.SQL_InsDettagliDocIncluso(dstRifD, lngIDTestDocToLoad, TipoDocumento, DescrBreve, False)

                Next
                Attendere.Close()
                Me.Cursor = Cursors.Default
                ' ShowDialog blocks until the new document form is closed.
                frmloadRif.ShowDialog()


            Else

                Attendere.Show()
                Me.Cursor = Cursors.WaitCursor

                ' Grouped path: references are still added one per source document, but no heading
                ' line is inserted, and no lines are copied in this loop.
                For Each lngIDTestDocToLoad In CollectionDocSelect

                    Dim dstRif As DataSet = SQL_DSTabDocumenti(lngIDTestDocToLoad)
                    For I As Integer = 0 To dstRif.Tables(0).Rows.Count - 1
                        ' ricaviamo informazioni per identificare il documento importato
                        TipoDocumento = dstRif.Tables(0).Rows(I).Item("TipoDocumento")
                        Destinazione = dstRif.Tables(0).Rows(I).Item("RagSociale_Nominativo")

                        If TipoDocumento = 10 Then ' fattura fornitore
                            strNumFattF = dstRif.Tables(0).Rows(I).Item("NumFattFornitore")
                            DataDoc = dstRif.Tables(0).Rows(I).Item("DataFattFornitore")
                        ElseIf TipoDocumento = 11 Then
                            strNumFattF = dstRif.Tables(0).Rows(I).Item("NumDDT")
                            DataDoc = dstRif.Tables(0).Rows(I).Item("DataDDT")
                        Else
                            strNumFattF = dstRif.Tables(0).Rows(I).Item("Numerazione")
                            DataDoc = dstRif.Tables(0).Rows(I).Item("DataDocumento")
                        End If

                        lngIDAnagr = dstRif.Tables(0).Rows(I).Item("IDAnagrafica")
                        TotaleIvato = dstRif.Tables(0).Rows(I).Item("TotaleIvato")
                        If dstRif.Tables(0).Rows(I).Item("Acconto") Is DBNull.Value Then
                            Acconto = 0
                        Else
                            Acconto += dstRif.Tables(0).Rows(I).Item("Acconto")
                        End If

                    Next

                    NumDoc = DSFiltraDescrDocumento(TipoDocumento)
                    Call frmloadRif.InserisciRifDocIncluso(0, lngIDTestDocToLoad, TipoDocumento, Destinazione, NumDoc, strNumFattF, DataDoc, lngIDAnagr, TotaleIvato, Acconto)


                Next

                'RAGGRUPPATO
                Dim sbAL As New System.Text.StringBuilder
                ' The first ID in the collection fills the main WHERE clause. Every other ID
                ' appends an OR clause that also excludes IDTipologiaArticolo 99.
                For Each iWS In CollectionDocSelect
                    ' The Collection is 1-based, so CollectionDocSelect(1) is the first ID added.
                    If iWS = CollectionDocSelect(1) Then
                        lngIDTestDoc = CollectionDocSelect(1)
                    Else
                        Dim lngIDTestDocInclusi As Integer
                        lngIDTestDocInclusi = iWS
                        sbAL.Append(" OR ((IDDocumento = '" & lngIDTestDocInclusi & "') AND  (IDTipologiaArticolo <> '99')) ")
                    End If
                Next
                ' TipoDocumento still holds the type of the last document loaded above, so that
                ' document alone decides whether the QtaDaConsegnare filter is added.
                If TipoDocumento = 5 Then
                    sbAL.Append(") AND QtaDaConsegnare <> 0 ")
                Else
                    sbAL.Append(") ")
                End If

                ' Lines agreeing on every grouped column, such as article, description, price,
                ' discounts, VAT and lot, merge into one line. Quantities and totals are summed
                ' and the amounts are rounded to SQL_intNumDecPrz decimals. Example: 3 pieces at
                ' 10 in one document and 2 at 10 in another give one line with Quantità 5 and
                ' TotaleImponibile 50. A different price or discount keeps the lines separate.
                Dim strSQLSelDoc = " SELECT CodiceArticolo, Descrizione, SUM(Quantità) AS Quantità, SUM(QtaDaConsegnare) AS QtaDaConsegnare, " & _
                    "PrezzoUnitario, Sconto1, Sconto2, Sconto3, Sconto4, Sconto5," & _
                    " CONVERT(DECIMAL(10," & SQL_intNumDecPrz() & "), SUM(TotaleImponibile)) AS TotaleImponibile , " & _
                    " SUM(TotaleImposta) AS TotaleImposta, " & _
                    " CONVERT(DECIMAL(10," & SQL_intNumDecPrz() & "), SUM(TotaleImponibile) + SUM(TotaleImposta)) AS TotaleIvato, " & _
                    "Scarica, SUM (TotImponibileRicavo) AS TotImponibileRicavo , Categoria,IDarticolo,UnitàMisura,IDCodiceIva,AliquotaIVA," & _
                    "Listino,PrezzoAcquisto, Provvigione, CalcRitAcconto, IDMagazzino, IDCategorie, IDTipoConto , " & _
                    "IDTipologiaArticolo, SerialeLotto,Scadenza,DataProduzioneLotto,IDCentroDicosto,ImportoCompenso,CompensoServizioSaldato,NumColli," & _
                    "IDTaglia,IDColore,Taglia,Colore,CodProduzione,IDOrigineOrdine,IDOrigineDDT, IDFormato " & _
                    " FROM TabDocumenti_Dettaglio " & _
                    " WHERE ((IDDocumento = '" & lngIDTestDoc & "') AND (IDTipologiaArticolo <> '99') " & sbAL.ToString.Substring(0) & _
                    " GROUP BY CodiceArticolo, Descrizione, PrezzoUnitario, Sconto1, Sconto2, Sconto3, Sconto4, Sconto5, Scarica, Categoria," & _
                    "IDarticolo,UnitàMisura,IDCodiceIva,AliquotaIVA  , Listino, PrezzoAcquisto, Provvigione, " & _
                    "CalcRitAcconto, IDMagazzino, IDCategorie, IDTipoConto, IDTipologiaArticolo, SerialeLotto,Scadenza,DataProduzioneLotto," & _
                    "IDCentroDicosto,ImportoCompenso,CompensoServizioSaldato,NumColli,IDTaglia,IDColore,Taglia,Colore,CodProduzione," & _
                    "IDOrigineOrdine,IDOrigineDDT,IDFormato"

                ' The merged lines are run through cl._DataSet and inserted as one block, with 0
                ' and an empty description instead of a source ID and heading.
                Dim dstRifD As DataSet = cl._DataSet(strSQLSelDoc, "TabDocumenti_Dettaglio")
                Call frmloadRif.SQL_InsDettagliDocInclusoRaggr(dstRifD, 0, TipoDocumento, "", False)


                Attendere.Close()
                Me.Cursor = Cursors.Default
                ' As in the non-grouped path, the new document is shown modally once all lines are
                ' in.
                frmloadRif.ShowDialog()

            End If

        End If

    End Sub
End Class
