Imports System.Data.SqlClient
Imports GalsaNor.ListinoAgg
Imports System.Text.RegularExpressions
Imports GalsaNor.Form_Documenti
Imports System.IO
Imports ClosedXML.Excel
Imports System.Net.Mail
Imports System.Threading
Imports GalsaNor.ArchivioDocumenti
Imports System.ComponentModel
Imports System.Management
Imports GalsaNor.ModProcedureBuono

Partial Public Class Form_Documenti
    Inherits Form
    Private segnalatoreSottoscorta As Boolean
    Private thSottoScorta As Thread

    ''' <summary>
    ''' Keeps the flag text box and the stamp amount box in step with the check box: when checked,
    ''' the flag becomes "SI" and the amount can be edited on a white background; when unchecked,
    ''' the flag is emptied and the amount is read-only on a grey background.
    ''' </summary>
    Private Sub chkBolloVirtuale_Click(sender As Object, e As EventArgs) Handles chkBolloVirtuale.Click
        If chkBolloVirtuale.Checked = True Then
            txtBollaVirtuale.Text = "SI"
            txtImportoBollo.ReadOnly = False
            txtImportoBollo.BackColor = Color.White
        Else
            txtBollaVirtuale.Text = ""
            txtImportoBollo.ReadOnly = True
            txtImportoBollo.BackColor = Color.Gainsboro
        End If
    End Sub

    ''' <summary>
    ''' Only mirrors the check state into txtRitenutaCassa as "SI" or an empty string; nothing else
    ''' is recalculated here.
    ''' </summary>
    Private Sub cchkRitenutaCassa_Click(sender As Object, e As EventArgs) Handles chkRitenutaCassa.Click
        If chkRitenutaCassa.Checked = True Then
            txtRitenutaCassa.Text = "SI"
        Else
            txtRitenutaCassa.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Builds the electronic invoice file for the document open in this window by passing its
    ''' single ID to the same dialog used for batch generation. Three guards run first: the
    ''' e-invoice module must be enabled, the document must already be saved, and its stored taxable
    ''' total must match the one on screen.
    ''' </summary>
    Private Sub btnCReaFatturaPA_Click(sender As Object, e As EventArgs) Handles btnCReaFatturaPA.Click
        Dim collectionDocSelect As Collection
        If VariabiliGlobali.ModuloFatturaElettronica = 0 Then
            MessageBoxAutoClose.Show("Modulo Fattura Elettronica non abilitato!", "Attenzione")
            Return
        End If

        ' An ID of zero means the document has never been saved, so no TabDocumenti row exists to
        ' generate from.
        If intIDDocumento = 0 Then
            MessageBoxAutoClose.Show("Funzione disponibile solo dopo la registrazione del documento", "Attenzione")
            Return
        End If
        ' A mismatch between the saved TotaleImponibile and txtTotImponibile stops generation, so
        ' the file is built only from figures that are saved. Any exception here, such as
        ' non-numeric text in the total box, is swallowed and generation goes on.
        Try
            Dim totImponibile = cl._sqlScalar_dec("Select TotaleImponibile from TabDocumenti WHERE IDDocumento = " & intIDDocumento & "")
            If totImponibile <> Convert.ToDecimal(txtTotImponibile.Text) Then
                MessageBoxAutoClose.Show("Modificare prima il documento!", "Attenzione")
                Return
            End If
        Catch ex As Exception
        End Try

        ' Runs before the dialog opens, so the document is entered in the e-invoice list before
        ' the file is built.
        RegistraInTabElencoFatturePA()

        ' GenFattSelezionate takes a Collection of document IDs; here it holds exactly one, and it
        ' is cleared once the modal dialog closes.
        collectionDocSelect = New Collection()
        collectionDocSelect.Add(intIDDocumento)

        ' crea il file elettronico per il documento selezionato 
        Dim dlgGenFattSelezionate As New GenFattSelezionate
        dlgGenFattSelezionate.Owner = Me
        dlgGenFattSelezionate.CollectionDocSelect = collectionDocSelect
        dlgGenFattSelezionate.ShowDialog()

        collectionDocSelect.Clear()

        ' When this window was opened from the document archive, that list is asked to refresh its
        ' sent or generated column so the new file shows up without reloading.
        If Owner.Name = "ArchivioDocumenti" Then
            DirectCast(Owner, ArchivioDocumenti)._AggiornaColonnaInviatoGenerato()
        End If

    End Sub

    ''' <summary>
    ''' Links the payment mode chosen in cmbPagamento to an e-invoice payment code of type 'MP'. The
    ''' choice is written to the payment-mode table, the payment rows and the accounting journal,
    ''' and it is copied into every installment row on screen.
    ''' </summary>
    Private Sub lnkAssociaTipoPagamento_Click(sender As Object, e As EventArgs) Handles lnkAssociaTipoPagamento.Click
        Try
            ' intElementoSel is the shared channel through which the picker dialog returns the
            ' chosen IDCodifica; it is reset so a closed dialog reads as "nothing chosen".
            VariabiliGlobali.intElementoSel = 0
            ' The current text is saved so it can be put back if the user leaves the dialog
            ' without choosing.
            Dim tipoPagamentoCorrente As String = Trim(cmbTipoPagamento.Text)
            Dim descrTipoPagamento As String = Trim(lblDescrModPag.Text)

            Dim ID_ModPagamento As Integer = cmbPagamento.SelectedValue
            Dim DescrModPagamento As String = cmbPagamento.Text
            Dim frmRegimiFiscali As New DlgRegimiFiscali
            frmRegimiFiscali.Owner = Me
            frmRegimiFiscali.lblModalitàPagamento.Visible = True
            frmRegimiFiscali.lblModalitàPagamento.Text = "Associa alla modalità di pagamento:" & vbCrLf & DescrModPagamento

            ' The picker is filled only with codes whose TipoCodifica is 'MP' before it is shown.
            frmRegimiFiscali.clFatt.DSTabCodificaFattPA("WHERE TipoCodifica = 'MP'")
            frmRegimiFiscali.ShowDialog()
            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = 0 Then
                cmbTipoPagamento.Text = tipoPagamentoCorrente
                lblDescrModPag.Text = descrTipoPagamento
                Return
            End If

            Dim descrTipoPag As String
            Dim codifTipoPag As String
            ' The chosen code is reloaded by its ID; if more than one row came back, the loop
            ' would leave the values of the last row.
            clFatt.DSTabCodificaFattPA("WHERE IDCodifica= " & VariabiliGlobali.intElementoSel & "")
            Dim dsTabCodificaFattPA = New DataSet
            dsTabCodificaFattPA = clFatt.DS_TabCodificaFattPA
            For rCount As Integer = 0 To dsTabCodificaFattPA.Tables(0).Rows.Count - 1
                descrTipoPag = Trim(dsTabCodificaFattPA.Tables(0).Rows(rCount)("Descrizione").ToString)
                codifTipoPag = Trim(dsTabCodificaFattPA.Tables(0).Rows(rCount)("Codifica").ToString)
            Next

            ' The database is updated only after explicit confirmation; on refusal the on-screen
            ' values are kept as they were before the dialog.
            If MessageBox.Show("Confermi l'associazione " & descrTipoPag & vbCrLf & "con la modalità di pagamento: " & Trim(cmbPagamento.Text) & " corrente?", "Conferma operazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                cmbTipoPagamento.Text = descrTipoPag
                lblDescrModPag.Text = codifTipoPag

                ' Single quotes are doubled so the description can sit inside a SQL string
                ' literal. TabModalitaPagamento and TabPagamenti are matched by the payment-mode
                ' ID.
                cl._sql_comando("UPDATE TabModalitaPagamento SET TipoPagamento ='" & Replace(descrTipoPag, "'", "''") & "' WHERE IDModPagamento = " & ID_ModPagamento, "")
                ' Runs alongside the association: any customer whose bitClientePA is NULL gets
                ' 'False', so that column is never NULL after this step.
                cl._sql_comando("UPDATE ANAGRAFICA SET bitClientePA = 'False'  WHERE bitClientePA IS NULL", "")
                cl._sql_comando("UPDATE TabPagamenti SET TipoPagamento ='" & Replace(descrTipoPag, "'", "''") & "' WHERE IDModPagamento = " & ID_ModPagamento, "")
                ' Journal rows carry no payment-mode ID, so they are matched by the payment-mode
                ' description text instead.
                cl._command_for_SqlCommand("UPDATE TabPrimaNotaContabile  SET TipoPagamento ='" & Replace(descrTipoPag, "'", "''") & "' WHERE DescrizionePagamento = '" & Replace(DescrModPagamento, "'", "''") & "'")
                ' The link is hidden once the mode has a code, since there is nothing left to
                ' associate.
                lnkAssociaTipoPagamento.Visible = False

                ' modalità pagamento dettagliata
                For r As Integer = dgRatePagamenti.Rows.Count - 1 To 0 Step -1
                    dgRatePagamenti("dgTipoPagamento", r).Value = descrTipoPag
                Next
            Else
                ' On refusal the mode stays without a code, and the message warns that the XML
                ' file cannot then be generated correctly.
                MessageBoxAutoClose.Show("Si è scelto di non associare il tipo di pagamento alla modalità corrente!" & vbCrLf & "in questo caso non sarà possibile generare il file xml correttamente", "Attenzione")
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The field is highlighted in yellow while it has focus and turned back to white when focus
    ''' leaves.
    ''' </summary>
    Private Sub txtRiferimentoAmministrazione_GotFocus(sender As Object, e As EventArgs) Handles txtRiferimentoAmministrazione.GotFocus
        YellowColor(txtRiferimentoAmministrazione)
    End Sub

    Private Sub txtRiferimentoAmministrazione_LostFocus(sender As Object, e As EventArgs) Handles txtRiferimentoAmministrazione.LostFocus
        WhiteColor(txtRiferimentoAmministrazione)
    End Sub

    ''' <summary>
    ''' Validated fires only after the new discount text has been accepted, so both the totals and
    ''' the installment rebuild read the committed value.
    ''' </summary>
    Private Sub txtScontoTot_Validated(sender As Object, e As EventArgs) Handles txtScontoTot.Validated
        CalcoloTotali()
        InserisciRateInCollection(False, False)
    End Sub

    ''' <summary>
    ''' Sets each article's QtàImpegnata to the sum of QtaDaConsegnare over rows of document type 5
    ''' for that article; an article with no such rows gets NULL from the subquery.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Dim strSql As String
        strSql = "UPDATE ARTICOLI SET [QtàImpegnata] = " _
        & "(SELECT SUM(QtaDaConsegnare) AS [Qtàimpegnata] FROM  TabDocumenti_Dettaglio " _
        & "GROUP BY IDTipoDocumento, IDTipoDocumento, IDarticolo " _
        & "HAVING (IDArticolo = ARTICOLI.IDArticolo) AND (IDTipoDocumento = 5)) "

        cl._sql_comando(strSql, "")
    End Sub

    ''' <summary>
    ''' Opens the receipts and payments summary filtered on the current customer, but only when the
    ''' logged-in user holds privilege 30; otherwise nothing opens and only the wait cursor
    ''' flickers.
    ''' </summary>
    Private Sub btnIncassi_Click(sender As Object, e As EventArgs) Handles btnIncassi.Click
        Dim riepilogoSaldo As Form_RiepilogoSaldo
        Me.Cursor = Cursors.WaitCursor
        Dim verificaPriv As Boolean
        verificaPriv = Mod_SQL_UTENTI.verificaPrivilegi(30, VariabiliGlobali.intIDUtenteConnesso)

        If verificaPriv Then
            riepilogoSaldo = New Form_RiepilogoSaldo
            riepilogoSaldo.intIDTipoContatto = 1
            riepilogoSaldo.Text = My.Application.Info.Title & " - Elenco Documenti Entrate / Uscite"
            riepilogoSaldo.OwnerName = Me.Name
            riepilogoSaldo.txtIDAnagr.Text = txtIDAnagrafica.Text
            riepilogoSaldo.txtCercaXNominativo.Text = txtNomInModifica.Text

            riepilogoSaldo.ShowDialog()
            ' After the modal dialog closes, the open items for the same customer are filtered
            ' again, so payments recorded in the dialog show up in this form.
            FiltraPartiteAperte(txtIDAnagrafica.Text, False)
        End If
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Filters keystrokes so the discount box accepts only digits, one decimal comma, backspace (8)
    ''' and code 24; a rejected key is replaced by Chr(0), which the text box ignores.
    ''' </summary>
    Private Sub txtInsScInRighe_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtInsScInRighe.KeyPress
        Dim keyInput As Short = CShort(Asc(e.KeyChar))
        If keyInput < 48 And keyInput <> 24 And keyInput <> 8 _
                            And CStr(e.KeyChar) <> "." And CStr(e.KeyChar) <> "," Then
            keyInput = 0
        ElseIf keyInput > 57 Then
            keyInput = 0
        End If

        ' A typed point becomes a comma (44), so "12" followed by "." gives "12,".
        If CStr(e.KeyChar) = "." Then keyInput = 44

        ' nel caso il campo sia vuoto e l'utente digita ',' 
        ' deve essere considerato uguale a "0,"
        If txtInsScInRighe.TextLength = 0 And keyInput = 44 Then keyInput = 0

        ' nel caso l'utente inserisca la ',' deve essere bloccato un 
        '      ulteriore inserimento di ','
        If keyInput = 44 And txtInsScInRighe.Text.IndexOf(",") > 0 Then keyInput = 0
        ' Replacing e.KeyChar, instead of setting Handled, is how both the point-to-comma mapping
        ' and the blocking reach the text box.
        e.KeyChar = Chr(keyInput)

    End Sub

    ''' <summary>
    ''' Passes the discount value, the selected discount slot name and the current row count to the
    ''' AggScontiInRighe dialog; the rows are changed by that dialog, not here. An empty box counts
    ''' as a discount of 0.
    ''' </summary>
    Private Sub btnSelSconto_Click(sender As Object, e As EventArgs) Handles btnSelSconto.Click
        Dim valSconto As Decimal
        If Len2(txtInsScInRighe.Text) = 0 Then
            valSconto = 0
        Else
            valSconto = Convert.ToDecimal(txtInsScInRighe.Text)
        End If

        Dim strSconto = Trim(cmbSelSconto.Text)
        Dim intTotRIghe = dgDettagli.RowCount
        Dim formSelSconto As New AggScontiInRighe
        formSelSconto.Owner = Me
        formSelSconto.valSconto = valSconto
        formSelSconto.strSconto = strSconto
        formSelSconto.intTotRIghe = intTotRIghe

        formSelSconto.ShowDialog()
    End Sub

    ''' <summary>
    ''' Lets the user pick a preset text for free field 1 from TabVociLibere; if no choice is made,
    ''' the previous text is put back, and an empty previous text becomes Nothing.
    ''' </summary>
    Private Sub btnLibero1_Click(sender As Object, e As EventArgs) Handles btnLibero1.Click
        Try
            VariabiliGlobali.intElementoSel = 0
            Dim valLibero = Trim(txtLibero1.Text)
            ApriDlgVociLibere(1)
            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = 0 Then
                If Len2(valLibero) = 0 Then
                    txtLibero1.Text = Nothing
                Else
                    txtLibero1.Text = valLibero
                End If
            Else
                ' The dialog returns only the ID through intElementoSel, so the description is
                ' read from TabVociLibere by that ID.
                Dim vocePreemSelez = cl.sqlScalar_str("SELECT Descrizione FROM TabVociLibere WHERE id = " & VariabiliGlobali.intElementoSel & "")
                txtLibero1.Text = Trim(vocePreemSelez)
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as free field 1, but it opens the voice list of type 2 and fills txtLibero2.
    ''' </summary>
    Private Sub btnLibero2_Click(sender As Object, e As EventArgs) Handles btnLibero2.Click
        Try
            VariabiliGlobali.intElementoSel = 0
            Dim valLibero = Trim(txtLibero2.Text)
            ApriDlgVociLibere(2)
            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = 0 Then
                If Len2(valLibero) = 0 Then
                    txtLibero2.Text = Nothing
                Else
                    txtLibero2.Text = valLibero
                End If
            Else
                Dim vocePreemSelez = cl.sqlScalar_str("SELECT Descrizione FROM TabVociLibere WHERE id = " & VariabiliGlobali.intElementoSel & "")
                txtLibero2.Text = Trim(vocePreemSelez)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as free field 1, but it opens the voice list of type 3 and fills txtLibero3.
    ''' </summary>
    Private Sub btnLibero3_Click(sender As Object, e As EventArgs) Handles btnLibero3.Click
        Try
            VariabiliGlobali.intElementoSel = 0
            Dim valLibero = Trim(txtLibero3.Text)
            ApriDlgVociLibere(3)
            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = 0 Then
                If Len2(valLibero) = 0 Then
                    txtLibero3.Text = Nothing
                Else
                    txtLibero3.Text = valLibero
                End If
            Else
                Dim vocePreemSelez = cl.sqlScalar_str("SELECT Descrizione FROM TabVociLibere WHERE id = " & VariabiliGlobali.intElementoSel & "")
                txtLibero3.Text = Trim(vocePreemSelez)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' tipoVoce (1 to 3 in the callers) tells the dialog which free-field list to show; the
    ''' selection comes back through VariabiliGlobali.intElementoSel.
    ''' </summary>
    Private Sub ApriDlgVociLibere(tipoVoce As Integer)

        Dim dlgDlgVociLibere As New DlgVociLibere
        dlgDlgVociLibere.Owner = Me
        dlgDlgVociLibere._TipoVoce = tipoVoce
        dlgDlgVociLibere.ShowDialog()

    End Sub
    Private Sub txtLibero1_GotFocus(sender As Object, e As EventArgs) Handles txtLibero1.GotFocus
        YellowColor(txtLibero1)
    End Sub

    Private Sub txtLibero1_LostFocus(sender As Object, e As EventArgs) Handles txtLibero1.LostFocus
        WhiteColor(txtLibero1)
    End Sub
    Private Sub txtLibero2_GotFocus(sender As Object, e As EventArgs) Handles txtLibero2.GotFocus
        YellowColor(txtLibero2)
    End Sub

    Private Sub txtLibero2_LostFocus(sender As Object, e As EventArgs) Handles txtLibero2.LostFocus
        WhiteColor(txtLibero2)
    End Sub

    Private Sub txtLibero3_GotFocus(sender As Object, e As EventArgs) Handles txtLibero3.GotFocus
        YellowColor(txtLibero3)
    End Sub

    Private Sub txtLibero3_LostFocus(sender As Object, e As EventArgs) Handles txtLibero3.LostFocus
        WhiteColor(txtLibero3)
    End Sub

    Private Sub del_Libero1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles del_Libero1.LinkClicked
        txtLibero1.Clear()
    End Sub

    Private Sub del_Libero2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles del_Libero2.LinkClicked
        txtLibero2.Clear()
    End Sub

    Private Sub del_Libero3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles del_Libero3.LinkClicked
        txtLibero3.Clear()
    End Sub

    ''' <summary>
    ''' Picks the e-invoice document type code (TipoCodifica 'TD') with the same picker used for
    ''' payment codes; on cancel, both the code and its description are restored.
    ''' </summary>
    Private Sub btnTipoDocFattPA_Click(sender As Object, e As EventArgs) Handles btnTipoDocFattPA.Click
        Try
            VariabiliGlobali.intElementoSel = 0
            Dim Valore = Trim(txtCodificaTipoDoc_FattPA.Text)
            Dim Descrizione = Trim(txtDescrizioneDoc_FattPA.Text)
            Dim DlgRegimiFiscali = New DlgRegimiFiscali
            DlgRegimiFiscali.Owner = Me
            DlgRegimiFiscali.clFatt.DSTabCodificaFattPA("WHERE TipoCodifica = 'TD'")
            DlgRegimiFiscali.ShowDialog()
            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = 0 Then
                txtCodificaTipoDoc_FattPA.Text = Valore
                txtDescrizioneDoc_FattPA.Text = Descrizione
                Return
            End If

            ' The chosen record is reloaded by ID to fill both the code box and the description
            ' box; with more than one row, the last row wins.
            clFatt.DSTabCodificaFattPA("WHERE IDCodifica= " & VariabiliGlobali.intElementoSel & "")
            Dim dsTabCodificaFattPA = New DataSet
            dsTabCodificaFattPA = clFatt.DS_TabCodificaFattPA
            For rCount As Integer = 0 To dsTabCodificaFattPA.Tables(0).Rows.Count - 1
                txtDescrizioneDoc_FattPA.Text = dsTabCodificaFattPA.Tables(0).Rows(rCount)("Descrizione")
                txtCodificaTipoDoc_FattPA.Text = dsTabCodificaFattPA.Tables(0).Rows(rCount)("Codifica")
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes the declaration-of-intent ID, protocol number and receipt date into the three hidden
    ''' columns of one detail row; numRiga must be an existing row index.
    ''' </summary>
    Sub ModificaDichiarazioneInDg(intIDDicIntento As Integer, NumProtocollo As String, DataRicevuta As String, numRiga As Integer)
        dgDettagli("colIDDicIntento", numRiga).Value = intIDDicIntento
        dgDettagli("colNumProtocollo", numRiga).Value = NumProtocollo
        dgDettagli("colDataRicevuta", numRiga).Value = DataRicevuta
    End Sub

    ''' <summary>
    ''' Adds a purchase voucher, found by its barcode, as a read-only row of the document with
    ''' quantity 1 and the voucher's remaining value as its unit price. A document may hold only one
    ''' voucher: scanning the same one again just selects its row, and a different one is refused.
    ''' </summary>
    Public Sub InserisciBuonoInRiga(strBarcode As String)
        Dim IdBuono = cl._sqlScalar_int("SELECT IDBuono FROM TabRegBuonoAcquisti WHERE (Barcode = '" & Trim(Apici(strBarcode)) & "')", Nothing)

        If IdBuono = 0 Then
            MessageBoxAutoClose.Show("Buono Acquisto non trovato!", "Attenzione")
            Return
        End If

        Dim index As Integer = 0
        ' With an empty grid there is nothing to compare against, so the scan is skipped and the
        ' voucher is added at once.
        If dgDettagli.RowCount = 0 Then GoTo AggiungiBuono
        Dim idBuonoDG As Integer
        Do Until index = dgDettagli.RowCount

            ' Rows without a voucher give 0 here, because an empty cell converts to 0; only a
            ' non-zero value means a voucher row.
            idBuonoDG = Convert.ToInt32(dgDettagli("colIDBuono", index).Value)
            If IdBuono = idBuonoDG Then
                ' buono già associato al documento
                dgDettagli.Rows(index).Selected = True
                Return
            ElseIf idBuonoDG <> 0 Then
                dgDettagli.Rows(index).Selected = True
                MessageBoxAutoClose.Show("Non è possibile inserire più di un buono nel documento!", "Attenzione")
                Return
            End If
            index += 1
        Loop

AggiungiBuono:   '--------------------------------------------
        Dim strNumeroDoc As String
        Dim PrezzoVenditaIvato As Decimal
        Dim intIDClienteBuono As Integer

        Dim scontoRiga1 As Decimal
        Dim scontoRiga2 As Decimal
        Dim sconto4Unit As Decimal
        Dim scontiRiga4 As Decimal
        Dim scontoRiga5 As Decimal
        Dim intListino As Integer = 0
        Dim intNumeroRIga As Integer
        Dim IDTipoConto As Integer
        Dim IdCodiceIva As Integer
        Dim intIDCategoria As Integer
        Dim strCategoria As String
        Dim strUnitaMisura As String
        Dim strCodArticolo As String
        Dim descrRiga As String
        Dim strSottoCategoria As String
        Dim strMarca As String
        Dim giacenza As Integer = 0
        Dim strSerialeLotto As String = ""
        Dim strDataScadLotto As String = ""

        Dim percentRic As Decimal = 0
        Dim provvigioneFissa As Decimal = 0
        Dim AliquotaIva As Decimal = 0
        Dim intCentroDiCosto As Integer = 0
        ' The document number shown on the row joins the number, the year part and the suffix
        ' combo, for example "12" & "/24" & "A" gives "12/24A".
        strNumeroDoc = Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text)
        intIDCliente = Convert.ToInt32(txtIDAnagrafica.Text)

        DataDocumento = DataDoc.Value.Date
        intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)

        strCodArticolo = ""
        descrRiga = "++++ Buono Acquisto ++++"

        strSottoCategoria = ""
        intIDCategoria = 0
        strCategoria = ""
        strUnitaMisura = ""
        strMarca = ""
        Dim Provvigione As Decimal = 0
        percentRic = 0

        provvigioneFissa = 0

        ' Type 4 (purchase invoice) books the row on the purchase account from TAB_PARAMETRI;
        ' every other type uses the sales account.
        If intTipoDocumento = eTipoDoc.OrdineAlFornitore Then ' Fattura d'acquisto
            IDTipoConto = cl._sqlScalar_int("SELECT IDContoAcq FROM TAB_PARAMETRI", Nothing)
        Else
            IDTipoConto = cl._sqlScalar_int("SELECT IDContoVend FROM TAB_PARAMETRI", Nothing)
        End If

        Dim prezzoAcquistoSenzaIva As Decimal = 0
        Dim PrezzoAcquistoIvato As Decimal = 0
        Dim prezzoUnitNetto As Decimal = 0
        Dim dataScadenzaBuono As Date
        Dim strQuery = _
  "SELECT IDAnagrafica, IDCodiceIva, AliquotaIva, TotaleResiduoIvato, DataScadenzaBuono FROM TabRegBuonoAcquisti WHERE IDBuono = " & IdBuono & ""
        Dim sqlReader As SqlClient.SqlDataReader = cl._command_for_SqlDataReader(strQuery, Nothing, Nothing, 0).ExecuteReader(CommandBehavior.CloseConnection)
        Try
        While sqlReader.Read
            IdCodiceIva = sqlReader("IDCodiceIva")
            AliquotaIva = sqlReader("AliquotaIva")
            ' The remaining value comes from CalcolaResiduoBuono for this voucher and this
            ' document, and it is then turned into a VAT-inclusive price with the voucher's VAT
            ' code.
            prezzoUnitNetto = CalcolaResiduoBuono(IdBuono, intIDDocumento)
            PrezzoVenditaIvato = CalcoloIVA(prezzoUnitNetto, IdCodiceIva)
            intIDClienteBuono = sqlReader("IDAnagrafica")
            ' A NULL expiry becomes Nothing, so the expiry check below is skipped for vouchers
            ' without a date.
            If sqlReader("DataScadenzaBuono") Is DBNull.Value Then
                dataScadenzaBuono = Nothing
            Else
                dataScadenzaBuono = sqlReader("DataScadenzaBuono")
            End If
        End While
        Finally
        sqlReader.Close()
        End Try

        ' For document type 8 the customer data is reloaded from the voucher's owner, so the
        ' document customer becomes the voucher holder.
        If intTipoDocumento = eTipoDoc.VenditaDiretta Then FiltraDatiCliente(intIDClienteBuono)

        ' Only a negative remaining value goes on, so the voucher row always carries a negative
        ' unit price; zero or above is reported as exhausted.
        If prezzoUnitNetto >= 0 Then
            MessageBoxAutoClose.Show("Buono Acquisto Esaurito!", "Attenzione")
            Return
        End If

        ' An expired voucher is not refused outright: the user is shown the expiry date and may
        ' still insert it.
        If dataScadenzaBuono <> Nothing AndAlso dataScadenzaBuono < DataDocumento Then
            If MessageBox.Show("Il buono acquisto è scaduto il " & dataScadenzaBuono & vbNewLine & vbNewLine & "Vuoi inserirlo nel documento?", "Attezione!", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = vbNo Then
                Return
            End If
        End If

        scontoRiga1 = 0
        scontoRiga2 = 0
        scontiRiga4 = 0
        sconto4Unit = 0
        scontoRiga5 = 0

        ' Both branches give the same result: the new row's index equals the row count before
        ' Rows.Add, for example 3 existing rows means index 3.
        If CollectionArtInDoc.Count = 0 Then
            intNumeroRIga = 0
            intNumeroRIga = dgDettagli.RowCount
        Else
            intNumeroRIga = dgDettagli.RowCount
        End If

        With dgDettagli

            dgDettagli.Rows.Add()

            dgDettagli("colIDBuono", intNumeroRIga).Value = IdBuono

            dgDettagli(nCol_IDDocumento, intNumeroRIga).Value = intIDDocumento

            .Item(nCol_NumDoc, intNumeroRIga).Value = strNumeroDoc
            .Item(nCol_CodArticolo, intNumeroRIga).Value = strCodArticolo

            .Item(nCol_Descrizione, intNumeroRIga).Value = descrRiga

            .Item(nCol_categoria, intNumeroRIga).Value = strCategoria
            .Item("col_SottoCategoria", intNumeroRIga).Value = strSottoCategoria
            .Item("col_Marca", intNumeroRIga).Value = strMarca
            .Item(nCol_UnitàM, intNumeroRIga).Value = strUnitaMisura
            ' The edit-article icon is shown in its disabled form, because the row has no article
            ' behind it (IDarticolo is set to 0).
            .Item("col_ModArticolo", intNumeroRIga).Value = My.Resources.edita_InRigaDIsabled

            ' A voucher with no VAT code shows a prompt to pick a rate instead of a description.
            If IdCodiceIva = 0 Then
                .Item(nCol_AliquotaIVA, intNumeroRIga).Value = "Selezionare Aliquota"
            Else
                .Item(nCol_AliquotaIVA, intNumeroRIga).Value = "" & SQL_RicavaDescrIva(IdCodiceIva).ToString & "  (Apri...)"
            End If

            .Item(ncol_CentroDiCosto, intNumeroRIga).Value = ""
            .Item(ncol_TipoConto, intNumeroRIga).Value = ""
            .Item(ncol_ModListino, intNumeroRIga).Value = ""

            .Item(nCol_StoricoPrz, intNumeroRIga).Value = ""

            .Item(nCol_Magazzino, intNumeroRIga).Value = ""

            .Item(nCol_Listino, intNumeroRIga).Value = intListino

            .Item(ncol_IDCentroDiCosto, intNumeroRIga).Value = intCentroDiCosto

            .Item("colIDMagazzino", intNumeroRIga).Value = 0

            .Item(nCol_IDTipoConto, intNumeroRIga).Value = Convert.ToInt32(IDTipoConto)

            ' Quantity is fixed at 1, and the net price is written both to the 4-decimal unit
            ' column and to the VAT-excluded column.
            .Item(nCol_Quantità, intNumeroRIga).Value = Convert.ToString(1)
            .Item(nCol_PrzUnit4dec, intNumeroRIga).Value = prezzoUnitNetto
            .Item(nCol_PrzIvaEscl, intNumeroRIga).Value = prezzoUnitNetto
            .Item(ncol_PrzIvaIncl, intNumeroRIga).Value = PrezzoVenditaIvato

            .Item(nCol_Sconto1, intNumeroRIga).Value = scontoRiga1
            .Item(nCol_Sconto2, intNumeroRIga).Value = scontoRiga2
            .Item(nCol_Sconto3, intNumeroRIga).Value = sconto4Unit
            .Item(nCol_Sconto4, intNumeroRIga).Value = scontiRiga4
            .Item(nCol_Sconto5, intNumeroRIga).Value = scontoRiga5

            .Item(nCol_IDarticolo, intNumeroRIga).Value = 0
            .Item(nCol_IDCodIva, intNumeroRIga).Value = IdCodiceIva

            .Item(nCol_Anno, intNumeroRIga).Value = intAnnoDocumento
            .Item(nCol_IDCategorie, intNumeroRIga).Value = intIDCategoria
            .Item(nCol_Provv, intNumeroRIga).Value = Provvigione
            .Item(ncol_ProvvigioneFissa, intNumeroRIga).Value = provvigioneFissa

            .Item(nCol_percentRic, intNumeroRIga).Value = percentRic
            .Item(nCol_prezzoAcquisto, intNumeroRIga).Value = prezzoAcquistoSenzaIva
            .Item(ncol_przAcquistoIvato, intNumeroRIga).Value = PrezzoAcquistoIvato

            ' The withholding-tax flag of the row follows the document-level option at the time of
            ' insertion.
            If opzRitenutaAcconto.Checked = True Then
                .Item(nCol_CalcRitAcconto, intNumeroRIga).Value = True
            Else
                .Item(nCol_CalcRitAcconto, intNumeroRIga).Value = False
            End If
            ' Stock unloading is turned off, so the voucher never moves any warehouse quantity.
            .Item(nCol_ScaricaMagazzino, intNumeroRIga).Value = False

            .Item(ncol_Giacenza, intNumeroRIga).Value = giacenza
            .Item(ncol_SerialeLotto, intNumeroRIga).Value = strSerialeLotto
            .Item(ncol_DataScadLotto, intNumeroRIga).Value = strDataScadLotto

            .Item(ncol_IDTipologiaArt, intNumeroRIga).Value = 0
            .Item(ncol_IDTaglia, intNumeroRIga).Value = 0
            .Item(ncol_IDColore, intNumeroRIga).Value = 0

            .Item(ncol_Colore, intNumeroRIga).Value = ""
            .Item(ncol_Taglia, intNumeroRIga).Value = ""


            .Item(ncol_IdFornRif, intNumeroRIga).Value = 0
            .Item(ncol_NomeFornRif, intNumeroRIga).Value = ""

            .Item(nCol_DataProdLotto, intNumeroRIga).Value = ""

            '=========================================================================
            CalcoliInDettagli(intNumeroRIga)

            SelezionaRigaInserita(intNumeroRIga)

            dgDettagli.Rows(intNumeroRIga).ReadOnly = True
            dgDettagli.Rows(intNumeroRIga).DefaultCellStyle.BackColor = Color.Orange
            dgDettagli.Rows(intNumeroRIga).Cells(nCol_Descrizione).Style.ForeColor = Color.Green
            ' scrive "Seriale" o "Lotto" o "Scadenza" se sono vuoti  
            FormattaCellaLottiEScadenze(intNumeroRIga, 0)
            FormattaCellaPrezziEImporti(intNumeroRIga)

            ' As in the article inserts, the index moves on by one only after the new row is styled,
            ' when the shared CollectionArtInDoc holds items.
            If VariabiliGlobali.CollectionArtInDoc.Count > 0 Then intNumeroRIga += 1

        End With
    End Sub

    ''' <summary>
    ''' The grid's own deletion is always cancelled (e.Cancel = True), and the row is removed by
    ''' hand only after the user confirms, so the totals and payments can be recalculated at once.
    ''' </summary>
    Private Sub dgDettagli_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles dgDettagli.UserDeletingRow
        Dim rRow As Integer
        Try
            If dgDettagli.RowCount = 0 Then Exit Sub

            e.Cancel = True
            If dgDettagli.CurrentCell Is Nothing Then
                MessageBoxAutoClose.Show("Riga non selezionata", "Attenzione")
            Else
                rRow = Me.dgDettagli.CurrentCell.RowIndex
                If dgDettagli.CurrentRow.Selected = False Then
                    MessageBoxAutoClose.Show("Riga non selezionata", "Attenzione")
                Else
                    If MessageBox.Show("Vuoi eliminare la riga selezionata?", _
                                                My.Application.Info.Title, MessageBoxButtons.YesNo, _
                                                MessageBoxIcon.Question) = DialogResult.Yes Then
                        ' When the last detail row is removed, the installment grid is cleared
                        ' too, so that branch then follows the no-installments path.
                        dgDettagli.Rows.RemoveAt(rRow)
                        If dgDettagli.RowCount = 0 Then dgRatePagamenti.Rows.Clear()
                        ' With installments present, totals are recomputed first; then the
                        ' installments are rebuilt when Registra is set, and otherwise only the
                        ' paid balance is recalculated.
                        If dgRatePagamenti.RowCount <> 0 Then
                            CalcoloTotali()
                            If Registra Then
                                InserisciRateInCollection(False, False)
                            Else
                                RicalcolaSaldoPagamenti()
                            End If
                        Else
                            ' Without installments there is nothing to rebuild, so only totals and
                            ' balance are refreshed.
                            CalcoloTotali()
                            RicalcolaSaldoPagamenti()
                        End If
                    End If
                End If

            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Refreshes the row position data before building the under-stock list, and passes True so the
    ''' user is told when no article is under stock.
    ''' </summary>
    Private Sub btnGeneraOrdineSottoscorta_Click(sender As Object, e As EventArgs) Handles btnGeneraOrdineSottoscorta.Click
        Update_nPos_inRow()
        GeneraOrdineDaArtSottoscorta(True)

    End Sub
    ''' <summary>
    ''' Opens the order dialog for the articles that CollectionArtSottoScorta reports as under
    ''' stock. With bitClickPulsante False the call is automatic: the user is asked to confirm
    ''' first, and nothing is shown when no article is under stock.
    ''' </summary>
    Public Sub GeneraOrdineDaArtSottoscorta(bitClickPulsante As Boolean)
        Dim collectionArtSSottoScorta As New Collection
        collectionArtSSottoScorta = CollectionArtSottoScorta()
        If collectionArtSSottoScorta.Count > 0 Then
            If bitClickPulsante = False Then
                If MessageBox.Show("Nel documento sono presenti articoli in sottoscorta" & vbCrLf & "Si desidera generare un ordine per i seguenti articoli?", "Generazione Ordine da articoli in sottoscorta", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) = Windows.Forms.DialogResult.No Then
                    Return
                End If
            End If
            Dim DlgArtSottoscorta As New frmArtSottoscortaPerOrdine
            DlgArtSottoscorta.Owner = Me
            ' The dialog gets the source document ID, year and type, so the order it creates can
            ' refer back to this invoice or sales slip.
            DlgArtSottoscorta.intIDDoc_Fattura_Vbanco_Origine = intIDDocumento

            DlgArtSottoscorta.intAnnoDocumento = intAnnoDocumento
            DlgArtSottoscorta.intIDTipoDoc_Fattura_Vbanco = intTipoDocumento
            DlgArtSottoscorta.collectionArtInSottoscorta = collectionArtSSottoScorta

            DlgArtSottoscorta.FormPadre = Me.Name
            DlgArtSottoscorta.ShowDialog()

            ' After the dialog closes, the under-stock state is checked again, so the blinking
            ' button reflects any orders just created.
            VerificaSottoscorta()

        Else
            If bitClickPulsante = True Then
                MessageBoxAutoClose.Show("Nel documento non sono presenti articoli in sottoscorta.", "Attenzione")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each tick flips segnalatoreSottoscorta and swaps the red and black icons, so the button
    ''' blinks with a 500 ms interval.
    ''' </summary>
    Private Sub TimerSottoscorta_Tick(sender As Object, e As EventArgs) Handles TimerSottoscorta.Tick
        Me.TimerSottoscorta.Interval = 500
        Me.TimerSottoscorta.Enabled = True
        Me.TimerSottoscorta.Start()
        segnalatoreSottoscorta = Not segnalatoreSottoscorta
        If segnalatoreSottoscorta Then
            Me.btnGeneraOrdineSottoscorta.Image = My.Resources.w10_decrease_32_red
        Else
            Me.btnGeneraOrdineSottoscorta.Image = My.Resources.w10_decrease_32_black
        End If
    End Sub

    ''' <summary>
    ''' Runs the under-stock check and drives the blinking: the timer runs while any article is
    ''' under stock, and when none is, it stops and the button is reset to the black icon.
    ''' </summary>
    Public Sub _VerificaSottoscorta()

        Dim collectionArtSSottoScorta As New Collection
        collectionArtSSottoScorta = CollectionArtSottoScorta()
        If collectionArtSSottoScorta.Count > 0 Then

            TimerSottoscorta.Start()

        Else
            TimerSottoscorta.Stop()
            Me.btnGeneraOrdineSottoscorta.Image = My.Resources.w10_decrease_32_black
        End If
    End Sub

    ''' <summary>
    ''' Starts WorkVerificaSottoScorta on a new thread each time it is called, and stores it in
    ''' thSottoScorta in place of the previous thread.
    ''' </summary>
    Public Sub VerificaSottoscorta()
        thSottoScorta = New Thread(AddressOf WorkVerificaSottoScorta)
        thSottoScorta.Start()
    End Sub


End Class
