Imports GalsaNor.Enumerazioni
Imports System.Drawing.Printing
Imports wGestioneProdotto
Imports GalsaNor.VariabiliGlobali
Imports VF2 = GalsaNor.VerificaLunghezzaNulla

Partial Public Class VBTouch_Screen
    Inherits Form

    Private Sub ContextMenuVisColonne_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)
        'marca la vis al click sulla voce del menu contestuale
        If CType(e.ClickedItem, ToolStripMenuItem).Checked = True Then
            CType(e.ClickedItem, ToolStripMenuItem).Checked = False
        Else
            CType(e.ClickedItem, ToolStripMenuItem).Checked = True
        End If

        ' The case is matched on the menu item's display text, so changing an item's caption stops
        ' its column from toggling; an unmatched item only has its check mark inverted.
        Select Case e.ClickedItem.ToString
            Case "Listini"
                If dgDettagli.Columns("ModListino").Visible = True Then
                    dgDettagli.Columns("ModListino").Visible = False
                Else
                    dgDettagli.Columns("ModListino").Visible = True
                End If
            Case "Sconto 1"
                If dgDettagli.Columns("Sconto1").Visible = True Then
                    dgDettagli.Columns("Sconto1").Visible = False
                Else
                    dgDettagli.Columns("Sconto1").Visible = True
                End If
            Case "Sconto 2"
                If dgDettagli.Columns("Sconto2").Visible = True Then
                    dgDettagli.Columns("Sconto2").Visible = False
                Else
                    dgDettagli.Columns("Sconto2").Visible = True
                End If
            Case "Sconto 3"
                If dgDettagli.Columns("Sconto3").Visible = True Then
                    dgDettagli.Columns("Sconto3").Visible = False
                Else
                    dgDettagli.Columns("Sconto3").Visible = True
                End If
            Case "Prz Acquisto"
                If dgDettagli.Columns("prezzoAcquisto").Visible = True Then
                    dgDettagli.Columns("prezzoAcquisto").Visible = False
                Else
                    dgDettagli.Columns("prezzoAcquisto").Visible = True
                End If
            Case "Seleziona Magazzino"
                If dgDettagli.Columns("Magazzino").Visible = True Then
                    dgDettagli.Columns("Magazzino").Visible = False
                Else
                    dgDettagli.Columns("Magazzino").Visible = True
                End If
            Case "Movimenta Magazzino"
                If dgDettagli.Columns("ScaricaMagazzino").Visible = True Then
                    dgDettagli.Columns("ScaricaMagazzino").Visible = False
                Else
                    dgDettagli.Columns("ScaricaMagazzino").Visible = True
                End If

            ' One menu entry serves two columns: with VAT-inclusive entry it toggles ImportoIvato,
            ' otherwise Importo, and the column not chosen keeps its current visibility.
            Case "Importo Riga"
                If opzInsPrzIvato.Checked Then
                    If dgDettagli.Columns("ImportoIvato").Visible = True Then
                        dgDettagli.Columns("ImportoIvato").Visible = False
                    Else
                        dgDettagli.Columns("ImportoIvato").Visible = True
                    End If
                Else
                    If dgDettagli.Columns("Importo").Visible = True Then
                        dgDettagli.Columns("Importo").Visible = False
                    Else
                        dgDettagli.Columns("Importo").Visible = True
                    End If

                End If


            Case "Tot. Imponibile"
                If dgDettagli.Columns("TotaleImponibile").Visible = True Then
                    dgDettagli.Columns("TotaleImponibile").Visible = False
                Else
                    dgDettagli.Columns("TotaleImponibile").Visible = True
                End If
            Case "Tot. Imposta"
                If dgDettagli.Columns("TotaleImposta").Visible = True Then
                    dgDettagli.Columns("TotaleImposta").Visible = False
                Else
                    dgDettagli.Columns("TotaleImposta").Visible = True
                End If
            Case "Taglie e Colori"
                ' The state of Colore alone decides the branch and both columns are then set to
                ' the same value, so Taglia follows Colore even if it differed before.
                If dgDettagli.Columns("Colore").Visible = True Then
                    dgDettagli.Columns("Colore").Visible = False
                    dgDettagli.Columns("Taglia").Visible = False
                Else
                    dgDettagli.Columns("Colore").Visible = True
                    dgDettagli.Columns("Taglia").Visible = True
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Does nothing unless the document is still being registered, a payment mode text is present
    ''' and the grid has at least one row.
    ''' </summary>
    Public Sub InserisciPagamentiPredefinitiAutom()
        'in caso venga insierito un articolo e l'utente abbia selezionato solo   '
        'la modalita di pagamneto, autom verra inserita la scadenza da um anno    '
        'visto che predefinito che, se da colleghi, so già i tempi di pagamento,  '
        'le reate verranno inserite in seguito                                    '
        '--------------------------------------------------------------------------'
        If Registra Then

            If VF2.Len2(cmbPagamento.Text) = 0 Then Exit Sub

            If dgDettagli.RowCount = 0 Then Exit Sub
            ' Instalments are rebuilt before the balance is recalculated, so
            ' RicalcolaSaldoPagamenti works on the new collection rather than the old one.
            Call InserisciRateInCollection(False, False)
            Call RicalcolaSaldoPagamenti()
        End If

    End Sub

    Private Sub btnVisColonne_Click(sender As Object, e As EventArgs)
        ' The column-settings dialog is told the calling form's name and the document type, and it
        ' is shown modally, so focus returns to the barcode box only after it closes.
        Dim frm As New FrmImpostaCol
        frm.Owner = Me
        frm.FormChiamante = Me.Name
        frm.intIDTipoDOc = intTipoDocumento
        frm.ShowDialog()
        txtBarcode.Focus()
    End Sub

    ''' <summary>
    ''' Acts only when the given text is empty: it resets to the generic customer with ID 0 and
    ''' selects a default payment mode; non-empty input leaves everything unchanged.
    ''' </summary>
    Public Sub VerificaInserimentoCliente(objTextBox As Object)

        Dim intIDPagPredef As Integer

        If VF2.Len2(objTextBox) = 0 Then
            intIDCliente = 0
            txtCliente.Text = "CLIENTE GENERICO"
            'carica i modalita di pagamento del cliente generico
            '---------------------------------------------------------------------------
            Dim Predefinito As Boolean = True
            ' Concatenating a Boolean with & gives its string form, so the filter becomes AND
            ' Predefinito = 'True'.
            Dim strFiltro As String = "AND Predefinito = '" & Predefinito & "'"
            Dim dsMorPagamento As DataSet = SQL_DSTabPagamenti(strFiltro, Nothing)

            ' Every row overwrites the same variable, so with several default modes the last row
            ' wins; a DBNull ID gives 0, and with no rows the value stays 0.
            For i = 0 To dsMorPagamento.Tables(0).Rows.Count - 1
                If IsDBNull(dsMorPagamento.Tables(0).Rows(i).Item("IDModPagamento")) = True Then
                    intIDPagPredef = 0
                Else
                    intIDPagPredef = dsMorPagamento.Tables(0).Rows(i).Item("IDModPagamento")
                End If
            Next

            cmbPagamento.SelectedValue = intIDPagPredef

        Else
            'carica i modalita di pagamento del cliente inserito tramite 
            'chiama evento LostFocus, metodo VerificaInerimentoCliente il cliente è stato inserito tramite la frmGESTF_CercaSoggetto
            '---------------------------------------------------------------------------------------
        End If

    End Sub

    ''' <summary>
    ''' Clears the customer header and delivery fields to the generic customer, then applies the
    ''' cash desk's default price list and payment mode.
    ''' </summary>
    Public Sub ImpostaXClienteGenerico()

        Dim intIDListinoPredef As Integer
        Dim intIDPagemento As Integer

        intIDCliente = 0
        txtCliente.Text = "CLIENTE GENERICO"
        txtIDTipologiaSoggetto.Text = Nothing
        txtTipoContatto.Text = Nothing
        txtRagSoc_D.Text = ("CLIENTE GENERICO")
        txtIndirizzo_D.Text = ("")
        txtCittà_D.Text = ("")
        txtProvincia_D.Text = ("")
        txtCap_D.Text = ("")
        cmbNazione_D.Text = ("")
        txtPIVA_D.Text = ("")
        txtCF_D.Text = ("")
        ' Assigning the Integer 0 to Text stores the string "0" through implicit conversion.
        txtIDCliente.Text = 0

        intIDListinoPredef = _ListinoPredefCasseVBanco()
        cmbListino.SelectedValue = intIDListinoPredef

        'carica  modalita di pagamento predfinita delle casse
        If VF2.Len2(_PagamentoPredefVB()) Then
            intIDPagemento = _PagamentoPredefVB()
            If intIDPagemento = 0 Then
                intIDPagemento = SQL_intIDModPagPredefiniti()
            End If

        Else
            intIDPagemento = SQL_intIDModPagPredefiniti()
        End If
        cmbPagamento.SelectedValue = intIDPagemento

    End Sub

    'PER LE NUMERAZIONI DI MAGGIORI 
    '-----------------------------------------------
    Private Sub btnNumerazione_Click(sender As Object, e As EventArgs) Handles btnNumerazione.Click

        Try
            ' Reset before visNumSec runs, so only a value set during that call counts as a new
            ' series selection and a value left from earlier use is ignored.
            intElementoSel = 0

            ' The current series text is saved so that it can be put back when no new series is
            ' chosen.
            Dim strVerifica = cmbNr2.Text
            visNumSec()

            If intElementoSel = 0 Or intElementoSel = 0 Then
                ' With no selection the previous text is restored, or the combo is blanked when it
                ' was empty.
                If VF2.Len2(strVerifica) = 0 Then
                    cmbNr2.Text = Nothing
                Else
                    cmbNr2.Text = strVerifica
                End If
            Else
                'tratto il caso in cui do il nuovo numero
                cmbNr2.Text = Trim(cl.sqlScalar_str("select Descrizione from TabNumerazioneSec where IDNumSec = '" & intElementoSel & "'").ToString)

                intAnnoDocumento = Convert.ToInt32(DataDoc.Value.Year)
                Dim StrPrefNumDoc As String
                ' The same rule for the prefix is used wherever a number is generated: a blank
                ' combo gives an empty prefix, otherwise the trimmed text is used.
                StrPrefNumDoc = If(VF2.Len2(cmbNr2.Text) = 0, "", Trim(cmbNr2.Text))
                txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, StrPrefNumDoc, intTipoDocumento)

            End If
            ' Any exception thrown in the handler is caught and shown, as a failure can leave
            ' cmbNr2 updated while txtNumDoc is not.
            txtBarcode.Focus()
        Catch ex As Exception
            MessageBox.Show("Errore durante il calcolo del numero documento." & vbCrLf & ex.Message, "Numerazione documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DataDoc_Validated(sender As Object, e As EventArgs) Handles DataDoc.Validated

        ' 8/9/2012: SPOSTA LA VARIAZIONE DEL NUMERO NELL'EVENTO VALIDATE:
        '           PRIMA ERA SU textchanged DI CAUSARE UN POSSIBILE BUG QUANDO SE SCRIVEVA UNA DATA ALLA VOLTA PER ESEMPIO 2012
        intAnnoDocumento = Convert.ToInt32(DataDoc.Value.Year)
        Dim StrPrefNumDoc As String
        StrPrefNumDoc = If(VF2.Len2(cmbNr2.Text) = 0, "", Trim(cmbNr2.Text))
        If Registra = True Then
            txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, StrPrefNumDoc, intTipoDocumento)
        End If
        ' The label shows the DataDoc year with a leading slash, next to the number.
        txtNumerazAnno.Text = "/" & Convert.ToString(intAnnoDocumento)

        ' A new document rebuilds its instalments so that due dates follow the changed date; a
        ' document loaded as already registered only has its balance recalculated.
        If Registra = True Then
            'in caso venga cambiata la data va a modificare la data delle rate 
            'date inserendo delle date non valide.
            Call InserisciRateInCollection(False, False)

        Else
            'caricamento documento registrato
            Call RicalcolaSaldoPagamenti()
        End If

        txtBarcode.Focus()

    End Sub

    ''' <summary>
    ''' Order matters: PulisciCampi runs before the date and number are set so they are not wiped,
    ''' and the series combo is filled before the number is requested because the prefix is read
    ''' from it.
    ''' </summary>
    Public Sub NuovoDocumento()

        'Per il Virtualbanco
        Registra = True
        btnRegistra.Text = "Registra"
        ' The article collection is global, so clearing it here also empties it for any other code
        ' that reads VariabiliGlobali.
        VariabiliGlobali.CollectionArtInDoc.Clear()
        PulisciCampi()
        DataDocumento = DataNow().Date
        DataDoc.Text = DataDocumento
        intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)

        '#NumeroSecondaria
        cmbNr2.Text = SQL_NumerazionePredef(intTipoDocumento)
        Dim StrPrefNumDoc As String
        StrPrefNumDoc = If(VF2.Len2(cmbNr2.Text) = 0, "", Trim(cmbNr2.Text))
        txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, StrPrefNumDoc, intTipoDocumento)
        txtNumerazAnno.Text = Trim("/" & Convert.ToString(intAnnoDocumento))

        ' The generic customer is applied after numbering, so the fresh document starts with the
        ' desk's default price list and payment mode.
        Call ImpostaXClienteGenerico()

        txtBarcode.Focus()

        'gestione checkbox TuttiClienti/clienteLibero
        '--------------------------------------------
        checkClienteLibero.Checked = False
        txtCliente.Visible = True
        txtClienteManuale.Visible = False

    End Sub

    ''' <summary>
    ''' Same numbering and date reset as NuovoDocumento, but without PulisciCampi or
    ''' ImpostaXClienteGenerico, so the rows and customer already on screen are kept for the copy.
    ''' </summary>
    Public Sub NuovoDocumentoDuplicato()

        'Per il Virtualbanco
        Registra = True
        btnRegistra.Text = "Registra"
        VariabiliGlobali.CollectionArtInDoc.Clear()
        DataDocumento = DataNow().Date
        DataDoc.Text = DataDocumento
        intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)

        '#NumeroSecondaria
        cmbNr2.Text = SQL_NumerazionePredef(intTipoDocumento)
        Dim StrPrefNumDoc As String
        StrPrefNumDoc = If(VF2.Len2(cmbNr2.Text) = 0, "", Trim(cmbNr2.Text))
        txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, StrPrefNumDoc, intTipoDocumento)
        txtNumerazAnno.Text = Trim("/" & Convert.ToString(intAnnoDocumento))

        ' Instalments are rebuilt because the document date has just moved to today.
        Call InserisciRateInCollection(False, False)

        txtBarcode.Focus()

        'gestione checkbox TuttiClienti/clienteLibero
        '--------------------------------------------
        checkClienteLibero.Checked = False
        txtCliente.Visible = True
        txtClienteManuale.Visible = False

    End Sub

    Private Sub btnCalc_CancellaRiga_Click(sender As Object, e As EventArgs) Handles btnCalc_CancellaRiga.Click
        ' After the row is deleted the display is reset to "0" with no description, which also
        ' drops a visible (X) quantity label.
        Call EliminaRiga()
        txtDisplayDescr.Text = ""
        txtDisplay.Text = "0"
        txtBarcode.Focus()
    End Sub

    Private Sub btnUltimaVendita_Click(sender As Object, e As EventArgs) Handles btnUltimaVendita.Click
        Dim intID As Integer

        ' A new blank document is prepared first, so if no earlier sale is found the form is
        ' simply left ready for a new receipt.
        Call NuovoDocumento()
        '_______________________________________________________
        ' Verifica se esist una vendita (scontrino) da visualizzare
        ' quando si apre il programma e dopo la chiusura della cassa,
        ' PS: quando si isnerisce il tipo di cassa e prima della disattivazione della
        '     chiusura della cassa.
        '-------------------------------------------------------
        Dim StringId As String = Trim(_IdentificativoCASSA())
        ' The search is scoped to this document type and to the trimmed cash-desk identifier; an
        ' ID of 0 means nothing to show.
        intID = SQL_UltimaVBancoRegistrata(intTipoDocumento, StringId)

        If intID = 0 Then
        Else
            ' The found ID is stored in intIDFattura before the document is loaded into the form.
            intIDFattura = intID
            SQLVIsualizzaDocumento(intIDFattura)
        End If

    End Sub

    ''' <summary>
    ''' Returns True when a euro sign appears anywhere in the display, not only at the start; with
    ''' no As clause the Boolean is returned as Object.
    ''' </summary>
    Public Function VerificaCarattereInizialeEuroInserito()

        If Trim(txtDisplay.Text).Contains("€") Then
            Return True
        Else : Return False

        End If

    End Function

    ''' <summary>
    ''' Counts the reasons a candidate display text is invalid and returns True if there is at least
    ''' one: an empty string, a two-character string starting with 0 and no comma (for example
    ''' "05"), or more than one comma (for example "1,2,"). "0," and "12" pass.
    ''' </summary>
    Public Function VerificaCaratteriErratiInCellaNumerica(valoreCella As String) As Boolean
        Dim conta As Integer

        If valoreCella.Length = 0 Then
            conta += 1
        End If
        ' Only length 2 is tested; on the keypad this means a digit typed after a lone "0"
        ' replaces the zero instead of being appended.
        If valoreCella.Contains(",") = False AndAlso (valoreCella.Length = 2 And valoreCella.ToString.StartsWith("0")) Then
            conta += 1
        End If
        If valoreCella.Length > 0 Then
            If ContaCarattereInStringa(valoreCella, ",") > 1 Then
                conta += 1
            End If
        End If
        If conta > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Function ContaCarattereInStringa(stringa, CarattereDaContare) As Integer
        ' Split gives one more piece than there are separators, so UBound returns the separator
        ' count: "1,2,3" gives three pieces and therefore 2.
        Return UBound(Split(stringa, CarattereDaContare))

    End Function


    ''' <summary>
    ''' Shared by the three department buttons and the discount button, which are told apart by Tag.
    ''' The display value is the price, and nothing is added when that value is zero.
    ''' </summary>
    Private Sub btnrRep_Click(sender As Object, e As EventArgs) Handles btnRep1.Click, btnRep2.Click, btnRep3.Click, btnAbbuono.Click
        ' selezionare un reparto per alcune specifica o nessuna aliquota
        Dim numReparto As Integer
        Dim aliqIva As Decimal
        Dim test As String
        Dim dblprz As Decimal

        ' An empty display exits here, so the empty-text branch of the price check below is never
        ' reached.
        If VF2.Len2(txtDisplay.Text) = 0 Then Exit Sub

        Dim strDescrAbb As String = Trim(txtDisplayDescr.Text) 'cerca eventuale abbuono'   
        If VF2.Len2(txtDisplay.Text) = 0 Then
            dblprz = 0
        Else

            ' The implicit string-to-Decimal conversion uses the current culture, which matches
            ' the comma decimal separator that the keypad inserts.
            dblprz = txtDisplay.Text
        End If

        If Not dblprz = 0 Then

            Dim ClickedButn As Button = TryCast(sender, Button)
            If ClickedButn IsNot Nothing Then
                Select Case ClickedButn.Tag

                    Case "1", "2", "3"

                        ' Qui il numero reparto viene passato nel tag

                        ' Verifica se non è un abbuono chiamato
                        If Not strDescrAbb = "(X)" Then

                            numReparto = CType(ClickedButn.Tag, Integer)

                            ' Verifica se il reparto è associato a un articolo
                            Dim intEsistenzaReparto As Integer = cl._sqlScalar_int("SELECT COUNT (*) FROM ARTICOLI_REPARTI WHERE NumReparto = '" & numReparto & "'", Nothing)
                            If Not intEsistenzaReparto = 0 Then
                                ' associa il reparto e l'aliquota
                                Call InsArticoloreparto(numReparto, Nothing)
                            Else
                                MessageBoxAutoClose.Show("Reparto non associato.", "Attenzione")
                                Exit Sub
                            End If
                        End If

                    Case "Abbuono"

                        ' se non sono stati scritti dati
                        ' escono senza fare nulla'
                        If dgDettagli.RowCount <> 0 And VF2.Len2(strDescrAbb) = 0 Then

                            ' Verifica che non sia stato inserito
                            ' un abbuono superiore al totale del documento

                            Dim DblTotIvato As Decimal

                            If VF2.Len2(lblTotIvato.Text) = 0 Then
                                DblTotIvato = 0
                            Else
                                DblTotIvato = lblTotIvato.Text
                            End If

                            ' The discount is compared with the VAT-inclusive total: with a total
                            ' of 20,00, a discount of 25 is refused, while 5 opens the department
                            ' selection for the discount.
                            If dblprz > DblTotIvato Then
                                MessageBoxAutoClose.Show("Non è possibie inserire un abbuono superiore all'importo totale.", "Attenzione")
                                Exit Sub

                            End If

                            If dgDettagli.RowCount = 0 Then Exit Sub

                            Dim frm As New frmSelRepAbbuono

                            frm.Owner = Me
                            frm.StartPosition = FormStartPosition.Manual

                            ' The dialog is placed manually from the form's screen position,
                            ' offset by the keypad panel and grid positions horizontally and by
                            ' the customer panel, grid and totals heights vertically.
                            Dim x As Integer = Location.X + PanelTastierino.Location.X + dgDettagli.Location.X + 5
                            Dim y As Integer = Location.Y + PanelTastierino.Location.Y + panelNominativo.Height + dgDettagli.Height + PanTotali.Height
                            frm.Location = New System.Drawing.Point(x, y)
                            frm.ShowDialog()

                        End If

                End Select


            End If

        End If ' prezzo non zero

        ' The stored quantity is cleared on every path that reaches this point, including the
        ' discount path.
        txtQtaRep.Text = ""
        txtBarcode.Focus()

    End Sub

    ''' <summary>
    ''' Appends one row to dgDettagli for a department sale, or a negated row when a discount
    ''' description is passed. The VAT rate and code come from ARTICOLI_REPARTI, the sales account
    ''' from TAB_PARAMETRI, the price from the display and the quantity from the pending X entry
    ''' (otherwise 1). The row is then selected, recalculated and shown on the display.
    ''' </summary>
    Public Sub InsArticoloreparto(intNUmRep As Integer, Optional strDescrAbbuono As String = Nothing)

        ' Fixed at 5 and written to the IDTipologiaArt column, so every row added here takes the
        ' branch that writes the VAT and account labels.
        Dim IntIDTipologiaArt As Integer = 5
        Dim StrCodArt As String = ""
        Dim StrUNMis As String = ""
        Dim sglImpo As Decimal
        Dim sconto1 As Decimal, sconto2 As Decimal, sconto3 As Decimal, sconto4 As Decimal, sconto5 As Decimal
        Dim strDescr As String
        Dim aliqIva As Decimal
        Dim codIva As Integer
        Dim strNumDoc As String
        Dim pesoNetto As Decimal
        Dim intIDTipoConto As Integer
        Dim intCatMerc As Integer

        Dim strTipoConto As String
        aliqIva = cl._sqlScalar_dec("SELECT Aliquota FROM ARTICOLI_REPARTI WHERE NumReparto = '" & intNUmRep & "'")
        codIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM ARTICOLI_REPARTI WHERE NumReparto = '" & intNUmRep & "'", Nothing)
        Dim intIDCONTO As Integer = cl._sqlScalar_int("SELECT IDContoVend FROM TAB_PARAMETRI", Nothing)
        Dim StrConto As String = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = '" & intIDCONTO & "'")

        If strDescrAbbuono Is Nothing Then
            ' For example department 2 with a 22 rate gives "VENDITA REPARTO 2 IVA 22 %";
            ' Convert.ToInt32 rounds a half to the even integer, so a 4.5 rate would show as 4.
            strDescr = "VENDITA REPARTO " & intNUmRep & " IVA " & Convert.ToInt32(aliqIva) & " %"
        Else
            strDescr = strDescrAbbuono
        End If
        strNumDoc = Trim(txtNumDoc.Text)

        Dim sglImpoIvata As Decimal
        Dim prezzoAcquisto As Decimal
        Dim przAcquistoIvato As Decimal
        Dim Importo As Decimal, ImportoIvato As Decimal
        Dim intRec As Integer = 0

        ' The row count read before Rows.Add is the index the new row gets when the grid has no
        ' new-row placeholder, and every following cell write uses that index.
        intRec = dgDettagli.RowCount

        '12/10/2010 questo metodo inserisce il codice articolo in caso in cui
        'l'utente verifica una vendita a reparto: esempio seleziona articoli-> chiude 
        'il popup -> preme il bottone rep e inserisce un nuovo articlo. Il nuovo articlo inserito
        'veniva visualizzato senza il codice articolo
        dgDettagli.Rows.Add()
        dgDettagli.Item(nCol_IDDocumento, intRec).Value = 8
        dgDettagli.Item(nCol_NumDoc, intRec).Value = strNumDoc
        dgDettagli.Item(nCol_CodArticolo, intRec).Value = StrCodArt
        dgDettagli.Item(nCol_Descrizione, intRec).Value = strDescr
        dgDettagli.Item(nCol_UnitàM, intRec).Value = StrUNMis
        dgDettagli.Item(nCol_IDCodIva, intRec).Value = codIva
        dgDettagli.Item(ncol_ModListino, intRec).Value = ""
        dgDettagli.Item(nCol_Magazzino, intRec).Value = ""
        dgDettagli.Item("colIDMagazzino", intRec).Value = 0
        If Not IntIDTipologiaArt = 99 Then
            ' SE NON è raggruppamento

            If codIva = 0 Then
                dgDettagli.Item(nCol_AliquotaIVA, intRec).Value = "Selezionare Aliquota"
            Else
                ' scrivo la descrizione
                dgDettagli.Item(nCol_AliquotaIVA, intRec).Value = SQL_RicavaDescrIva(codIva).ToString & "  (Apri...)"
            End If

            If intIDCONTO = 0 Then
                dgDettagli.Item(ncol_TipoConto, intRec).Value = "Tipo di Conto  (Apri...)"
            Else
                dgDettagli.Item(ncol_TipoConto, intRec).Value = Trim(StrConto) & "  (Apri...)"
            End If
        Else
            ' se è raggruppamento lascio vuoto
            dgDettagli.Item(nCol_AliquotaIVA, intRec).Value = ""
            dgDettagli.Item(ncol_TipoConto, intRec).Value = ""
        End If


        'inserimento in griglia
        Dim dblPrz As Decimal
        Dim sglQta As Decimal

        If VF2.Len2(txtDisplay.Text) = 0 Then
            dblPrz = 0
        Else
            dblPrz = txtDisplay.Text
        End If

        ' Verifica se è stato fatto il reso con una quantità
        If Not txtXDisplay.Text = "X" Then
            sglQta = 1
        Else
            If VF2.Len2(txtQtaRep.Text) = 0 Then
                sglQta = 0
            Else
                sglQta = txtQtaRep.Text
            End If
        End If
        txtXDisplay.Text = Nothing
        txtQtaRep.Text = Nothing
        ' With VAT-inclusive entry the typed price becomes the gross amount and scorporoIVA
        ' supplies the net; otherwise the typed price is the net and CalcoloIVA supplies the
        ' gross. In both branches PrzIvaEscl receives the same value as the net.
        If opzInsPrzIvato.Checked Then

            sglImpo = scorporoIVA(dblPrz, codIva)
            sglImpoIvata = sglImpo
            Importo = dblPrz
        Else
            sglImpo = dblPrz
            sglImpoIvata = sglImpo
            Importo = CalcoloIVA(sglImpo, codIva)
        End If


        ' The quantity is written before any sign change, so a discount row keeps a positive
        ' quantity.
        dgDettagli.Item(nCol_Quantità, intRec).Value = sglQta

        If Not strDescrAbbuono Is Nothing Then
            ' For a discount only the prices are negated: a discount of 5 becomes a unit price of
            ' -5 with quantity 1, which lowers the document total.
            sglImpo = sglImpo * -1
            sglImpoIvata = sglImpoIvata * -1
            Importo = Importo * -1
        End If

        dgDettagli.Item(nCol_PrzUnit4dec, intRec).Value = sglImpo
        dgDettagli.Item(nCol_PrzIvaEscl, intRec).Value = sglImpoIvata
        dgDettagli.Item(ncol_PrzIvaIncl, intRec).Value = Importo
        ' The discounts, purchase prices and category are declared but never assigned in this
        ' method, so department rows always store zero for them.
        dgDettagli.Item(nCol_Sconto1, intRec).Value = sconto1
        dgDettagli.Item(nCol_Sconto2, intRec).Value = sconto2
        dgDettagli.Item(nCol_Sconto3, intRec).Value = sconto3
        dgDettagli.Item(nCol_Sconto4, intRec).Value = sconto4
        dgDettagli.Item(nCol_Sconto5, intRec).Value = sconto5

        ' Querste iserite 1.2.2 v.10
        ' Se inseriscono abbuoni

        dgDettagli.Item(nCol_IDarticolo, intRec).Value = 0
        dgDettagli.Item(nCol_IDCodIva, intRec).Value = codIva
        dgDettagli.Item(ncol_NumReparto, intRec).Value = intNUmRep
        dgDettagli.Item(nCol_Anno, intRec).Value = intAnnoDocumento

        dgDettagli.Item(nCol_IDCategorie, intRec).Value = intCatMerc
        dgDettagli.Item(nCol_Provv, intRec).Value = 0
        dgDettagli.Item(nCol_percentRic, intRec).Value = 0
        dgDettagli.Item(nCol_prezzoAcquisto, intRec).Value = prezzoAcquisto
        dgDettagli.Item(ncol_przAcquistoIvato, intRec).Value = przAcquistoIvato
        dgDettagli.Item(nCol_CalcRitAcconto, intRec).Value = False
        dgDettagli.Item(nCol_IDTipoConto, intRec).Value = intIDCONTO

        dgDettagli.Item(ncol_SerialeLotto, intRec).Value = Nothing
        dgDettagli.Item(ncol_DataScadLotto, intRec).Value = Nothing
        dgDettagli.Item("IDTipologiaArt", intRec).Value = IntIDTipologiaArt

        ' Ripara1: visualizza le info giuste se non seleziona nulla 13.01.4
        SelezionaRigaInserita(intRec)
        CalcoliInDettagli(intRec)
        ScriviDescrizioneDisplay(intRec)
        ' Fine Ripara1.
        dgDettagli.Refresh()

        selezionaDisplay()

    End Sub

    ''' <summary>
    ''' The button Tag decides the action: X starts a quantity, CL cancels, a comma adds the decimal
    ''' separator and any other tag is appended as a digit, with txtDisplay holding the value being
    ''' typed.
    ''' </summary>
    Private Sub ClickBtn_Tastierino(sender As Object, e As EventArgs) Handles btnCalc_X.Click, btnCalc_Nove.Click, btnCalc_Otto.Click, btnCalc_Sette.Click, btnCalc_Sei.Click, btnCalc_Cinque.Click, btnCalc_Quattro.Click, btnCalc_Zero.Click, btnCalc_Uno.Click, btnCalc_Due.Click, btnCalc_Tre.Click, btnCalc_Cancella.Click, btnCalc_Virgola.Click
        ' 4/1/12
        ' Gestione del tastierino
        ' Inserire il prezzo prima e poi la descrizione tramite la selezione di un articolo di vendita diretto nella migliore


        ' Inserito 2.1.31 gestione tasto X

        Dim ClickedButn As Button
        Dim CodTasto As String
        Dim StrContenutoDisplay As String = Trim(txtDisplay.Text)

        ClickedButn = TryCast(sender, Button)
        If ClickedButn IsNot Nothing Then
            CodTasto = CStr(ClickedButn.Tag)
            Select Case CodTasto

                ' X is accepted only with a non-zero value and no description: typing 3 then X
                ' stores 3 as the quantity, shows "(X)" and sets the marker read by
                ' InsArticoloreparto.
                Case "X"
                    Dim dblPrz As Decimal
                    If VF2.Len2(txtDisplay.Text) = 0 Then
                        dblPrz = 0
                    Else
                        dblPrz = txtDisplay.Text
                    End If

                    ' 12/10/2010 aggiunto txtdisplaydescr.text vuoto
                    ' in modo da abort abbuoni dalle quantità
                    If Not dblPrz = 0 And VF2.Len2(txtDisplayDescr.Text) = 0 Then
                        txtDisplayDescr.Text = "(X)"
                        txtXDisplay.Text = "X"

                        txtQtaRep.Text = txtDisplay.Text

                    End If
                Case "CL"
                    ' TASTO DIVERSO DA ENTER: FA USCIRE DA INSERIMENTO QTA (X)
                    ' senza confermare e registrare la qta
                    txtDisplayDescr.Text = ""
                    txtDisplay.Text = "0"

                    txtQtaRep.Text = ""
                    txtXDisplay.Text = ""

                Case ","

                    ' elimina il segno € quando inserira la virgola
                    If VerificaCarattereInizialeEuroInserito() = True Then
                        txtDisplay.Text = "0,"
                    End If

                    ' For example "12" becomes "12,", while "1,5" stays unchanged because "1,5,"
                    ' would have two commas.
                    If Not VerificaCaratteriErratiInCellaNumerica(txtDisplay.Text & ",") Then
                        txtDisplay.Text = StrContenutoDisplay & ","
                    End If
                Case Else

                    ' Verifica se sul display c'è già una vendita a reparto in corso
                    ' Se vi era una quantità inserita memorizzala nell'object (txtQta) 
                    ' e annulla lo spazio/variabile
                    If txtDisplayDescr.Text = "(X)" Then
                        txtQtaRep.Text = txtDisplay.Text
                        txtDisplay.Text = CodTasto
                        txtDisplayDescr.Text = txtQtaRep.Text & " (X)"
                    Else

                        ' Annulla eventuali vendite a reparto non cocnluse o dimenticate
                        txtDisplayDescr.Text = ""

                        ' The digit replaces the display when it holds a euro sign or the appended
                        ' text would be invalid: "0" followed by 5 becomes "5", while "12"
                        ' followed by 3 becomes "123".
                        If VerificaCarattereInizialeEuroInserito() = True _
                                    Or VerificaCaratteriErratiInCellaNumerica(txtDisplay.Text & CodTasto) Then
                            txtDisplay.Text = CodTasto

                        Else
                            txtDisplay.Text = StrContenutoDisplay & CodTasto

                        End If
                    End If
            End Select

        End If
        txtBarcode.Focus()

    End Sub 'Clickbtn_Tastierino

    ''' <summary>
    ''' Returns True only for a two-character string starting with "0", such as "07"; every other
    ''' length returns False.
    ''' </summary>
    Function verifica2(valoreCella As String) As Boolean
        Dim conta As Integer


        If valoreCella.Length = 2 And valoreCella.ToString.StartsWith("0") Then
            conta += 1
        End If

        If conta > 0 Then
            Return True
        Else
            Return False

        End If

    End Function

    ''' <summary>
    ''' Adds one to the quantity of the current row and recalculates it; this relies on a current
    ''' cell being set whenever the grid has rows.
    ''' </summary>
    Private Sub btnCalc_Aggiungi1Qta_Click(sender As Object, e As EventArgs) Handles btnCalc_Aggiungi1Qta.Click
        If dgDettagli.RowCount = 0 Then Exit Sub

        Dim intOre As Integer = dgDettagli.CurrentCell.RowIndex
        ' An empty quantity cell converts to 0 through CType, so it becomes 1.
        Dim sglQta As Single = CType(dgDettagli.Item(nCol_Quantità, intOre).Value, Single) + 1

        dgDettagli.Item(nCol_Quantità, intOre).Value = sglQta
        Dim sglPrz As Decimal = CType(dgDettagli.Item(nCol_PrzUnit4dec, intOre).Value, Decimal)
        Call CalcoliInDettagli(intOre)
        txtBarcode.Focus()

    End Sub

    ''' <summary>
    ''' Subtracts one from the current row's quantity, with a floor of zero, and keeps the row even
    ''' when it reaches zero.
    ''' </summary>
    Private Sub btnCalc_Sottrai1Qta_Click(sender As Object, e As EventArgs) Handles btnCalc_Sottrai1Qta.Click
        If dgDettagli.RowCount = 0 Then Exit Sub

        Dim intOre As Integer = dgDettagli.CurrentCell.RowIndex
        Dim sglQta As Single
        Dim sglQta1 As Single = CType(dgDettagli.Item(nCol_Quantità, intOre).Value, Single) - 1

        sglQta = sglQta1

        ' For example 1 becomes 0, and 0,5 would become -0,5 and is clamped to 0.
        If sglQta <= 0 Then
            sglQta = 0
        End If

        dgDettagli.Item(nCol_Quantità, intOre).Value = sglQta
        Dim sglPrz As Decimal = CType(dgDettagli.Item(nCol_PrzUnit4dec, intOre).Value, Decimal)
        Call CalcoliInDettagli(intOre)
        txtBarcode.Focus()

    End Sub

End Class
