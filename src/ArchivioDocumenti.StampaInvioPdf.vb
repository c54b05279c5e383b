Partial Public Class ArchivioDocumenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the invoice-type context menu under the generate-invoice button; the chosen menu item
    ''' does the actual generation, so this handler only places and shows the menu.
    ''' </summary>
    Private Sub btnGeneraFatt_Click(sender As Object, e As EventArgs) Handles btnGeneraFatt.Click
        ' ContextMenuStrip.Show(Me, x, y) takes form coordinates, so the button's X is moved right
        ' by the filter panel width and Y is dropped by one button height below the print panel's
        ' top; e.g. panel width 250, button X 40, panel Y 10, height 30 gives the menu at (290,
        ' 40).
        Dim locationX As Integer = FlowPanelFiltri.Width + btnGeneraFatt.Location.X
        Dim locationY As Integer = PanelStampe.Location.Y
        Dim heigthbutton As Integer = btnGeneraFatt.Height
        locationY = locationY + heigthbutton
        'https://social.msdn.microsoft.com/Forums/windows/en-US/d70d44df-f416-427a-9a91-77a79ea74203/iterate-through-a-child-menu-contextmenu-in-mdi-child-form?forum=winforms
        '******************************************PASSO LE COORDINATE 
        'http://stackoverflow.com/questions/1012192/show-contextmenustrip-in-a-given-location

        ContextMenuTipoFattura.Show(Me, locationX, locationY)
    End Sub

    ''' <summary>
    ''' Builds the PDF only: both flags False, so Crea_PDF sends no email, neither to the customer
    ''' nor to the accountant.
    ''' </summary>
    Private Sub btnReportPdf_Click(sender As Object, e As EventArgs) Handles btnReportPdf.Click
        Crea_PDF(False, False)
    End Sub

    Private Sub opzDDTNoFattEmessa_CheckedChanged(sender As Object, e As EventArgs)
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' The focus handlers only recolour the box to show which search field is active; filtering is
    ''' driven by TextChanged.
    ''' </summary>
    Private Sub txtNumDocRicevuto_GotFocus(sender As Object, e As EventArgs) Handles txtNumDocRicevuto.GotFocus
        VariabiliGlobali.YellowColor(Me.txtNumDocRicevuto)
    End Sub

    Private Sub txtNumDocRicevuto_LostFocus(sender As Object, e As EventArgs) Handles txtNumDocRicevuto.LostFocus
        VariabiliGlobali.WhiteColor(Me.txtNumDocRicevuto)
    End Sub

    ''' <summary>
    ''' Every keystroke refilters the grid, so typing a number of n characters runs FiltraRecord n
    ''' times.
    ''' </summary>
    Private Sub txtNumDocRicevuto_TextChanged(sender As Object, e As EventArgs) Handles txtNumDocRicevuto.TextChanged
        FiltraRecord()
    End Sub

    Private Sub LinkAnnullaFiltro_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkAnnullaFiltro.LinkClicked
        ' Setting Text in code does not raise SelectionChangeCommitted, which fires only on a user
        ' choice, so the filter must be rerun explicitly after clearing.
        Me.cmbOperatore.Text = Nothing
        FiltraRecord()
    End Sub

    Private Sub cmbOperatore_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbOperatore.SelectionChangeCommitted
        FiltraRecord()
    End Sub

    Private Sub lblNomeCassaCorrente_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblNomeCassaCorrente.LinkClicked
        ' Fills the sales-station filter with the current till's identifier, trimmed of
        ' surrounding spaces.
        txtPostazioneVendita.Text = Trim(Mod_CreaFileConfig._IdentificativoCASSA())
    End Sub
    ''' <summary>
    ''' Either sends several selected documents to the printer-choice form in one batch or previews
    ''' the current one; an empty grid or an empty document-type combo ends it with no action.
    ''' </summary>
    Private Sub btnAnteprimaStampa_Click(sender As Object, e As EventArgs) Handles btnAnteprimaStampa.Click
        If dgElenco.RowCount = 0 Then
            'ModuloDataGridView dà gia il messaggio 
            Exit Sub
        End If
        ' In caso di DDT possono dare Stampa sia in QTA che PREZZO
        Dim CurrRow As Integer = dgElenco.CurrentRow.Index
        'Legge il Tipo Documento  etrae il codic edel doc
        intIDDoc = dgElenco.Item("IDDocumento", CurrRow).Value
        Dim strIDDocUnivoco As String

        ' The document type is read from the type filter combo, not from the row, so every
        ' selected row is treated as this type.
        If Len2(cmbTipoDoc.Text) = 0 Then
            Exit Sub
        End If
        Dim IDTipoDocumento As Integer = cmbTipoDoc.SelectedValue
        ' CollectionDocSelect is shared with the mail and PDF handlers, so it is emptied before
        ' being refilled from the current grid selection.
        CollectionDocSelect.Clear()
        Dim Row As DataGridViewRow
        Dim intIDDocSel As Integer
        For Each Row In Me.dgElenco.SelectedRows
            intIDDocSel = Row.Cells("IDDocumento").Value
            CollectionDocSelect.Add(intIDDocSel)
        Next

        ' glob_DSStampeperCassa
        Dim intdataProdLottoUgualeDataDoc As Integer
        ' Here the lot-date flag comes from the on-screen checkbox, while Crea_PDF reads the same
        ' 1/0 flag from configuration.
        If Me.chkDataProdLottoUgualeDataDoc.Checked = True Then
            intdataProdLottoUgualeDataDoc = 1
        Else
            intdataProdLottoUgualeDataDoc = 0
        End If

        ' A DBNull cell value turns into an empty string through ToString, so a document without a
        ' code still reaches AnteprimaStampa.
        strIDDocUnivoco = dgElenco.Item("CodDocumento", CurrRow).Value.ToString
        ' With two or more selected rows the whole collection goes to the printer choice; with
        ' one, the single preview uses the current row, which may differ from the selected row.
        If CollectionDocSelect.Count > 1 Then
            'Passo via collection e non solo iddocumento, cosi nell'ambito della cassa posso solo 1 doc ancora in aperto in elenco
            'e ho lo stesso risultato della funzionalita di selezione x record.
            AperturaForm.ApriSceltaStampante(Me, IDTipoDocumento, CollectionDocSelect, intdataProdLottoUgualeDataDoc)
            ' The shared collection is emptied once the batch has been handed over, so a later
            ' action starts from nothing.
            CollectionDocSelect.Clear()
        Else
            AnteprimaStampa(IDTipoDocumento, intIDDoc, strIDDocUnivoco, intdataProdLottoUgualeDataDoc)
        End If
    End Sub
    ''' <summary>
    ''' Asks which payments to print: Yes returns True (payments as updated now), No returns False
    ''' (payments as on the issued invoice); the YesNo box offers no other result.
    ''' </summary>
    Public Function SceltaStampaPagamentiAggiornati() As Boolean
        Dim StampaPagAggiornati As Boolean
        Dim TipoStampa As DialogResult = MessageBox.Show("Selezionare il tipo di pagamenti da visualizzare" + vbCrLf + vbCrLf + "SI: Stampa in Fattura pagamenti aggiornati " + vbCrLf + "NO: Stampa i pagamenti della fattura emessa e consegnata", "Scelta Stampa", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If TipoStampa = DialogResult.Yes Then
            StampaPagAggiornati = True
        Else
            StampaPagAggiornati = False
        End If
        Return StampaPagAggiornati
    End Function
    ''' <summary>
    ''' Picks the print form and the VAT-inclusive price setting per document type, then shows the
    ''' preview modally; types not listed, and the empty group near the end, produce no preview.
    ''' </summary>
    Public Sub AnteprimaStampa(ByVal intIDTipoDoc As Integer, ByVal intIDDoc As Integer, ByVal strTipofatt As String, ByVal intDataProdLottoUgualeDataDoc As Integer)
        'qui per anteprima intero documento        
        Dim bitMostraPrezziIvati As Boolean
        Select Case intIDTipoDoc

            ' For DDTs nothing is printed here; the context menu lets the user choose between the
            ' quantity and the price layout, and its items do the printing.
            Case 1, 14 'DDT o DDT partitario
                ' In caso di DDT possono dare Stampa sia in QTA che PREZZO
                Dim locationX As Integer = FlowPanelFiltri.Width + btnAnteprimaStampa.Location.X
                Dim locationY As Integer = PanelStampe.Location.Y
                Dim heigthbutton As Integer = btnAnteprimaStampa.Height
                locationY = locationY + heigthbutton
                ContextMenuAnteprimaDDT.Show(Me, locationX, locationY)

            Case 2 'Fattura inglobata
                '  BISOGNA fare in modo che se ci sono, le righe da stampare siano quelle di DDT da QTA
                'e gli eventuali servizi legati a DDt. l'importo dei servizi deve essere tolto 
                'dal tot importo perche tutto questo lo leggi nel DDT
                bitMostraPrezziIvati = Mod_CreaFileCfgFatture._MostraPrzIvatiInFattureV()
                ' The payments prompt comes before the print form is built, so the answer is fixed
                ' for this preview.
                Dim bitMostraPagamentiAggiornati As Boolean = SceltaStampaPagamentiAggiornati()
                Dim frmDaStampa As New StampaDoc
                frmDaStampa.StampaDocumento(intIDDoc, strTipofatt, bitMostraPrezziIvati, intDataProdLottoUgualeDataDoc, intIDTipoDoc, Nothing, bitMostraPagamentiAggiornati, 0)
                frmDaStampa.ShowDialog()

            Case 7 'FattProforma
                Dim bitMostraPagamentiAggiornati As Boolean = SceltaStampaPagamentiAggiornati()
                bitMostraPrezziIvati = Mod_CreaFileCfgFattProforma._MostraPrzIvatiInFattProforma()
                Dim frmDaStampa As New StampaDoc
                frmDaStampa.StampaDocumento(intIDDoc, strTipofatt, bitMostraPrezziIvati, intDataProdLottoUgualeDataDoc, intTipoDocumento, Nothing, bitMostraPagamentiAggiornati, 0)
                frmDaStampa.ShowDialog()

            Case 12 ' 
                Dim bitMostraPagamentiAggiornati As Boolean = SceltaStampaPagamentiAggiornati()
                bitMostraPrezziIvati = Mod_CreaFileCfgNC._MostraPrzIvatiInNC()
                Dim frmDaStampa As New StampaDoc
                frmDaStampa.StampaDocumento(intIDDoc, strTipofatt, bitMostraPrezziIvati, intDataProdLottoUgualeDataDoc, intIDTipoDoc, Nothing, bitMostraPagamentiAggiornati, 0)
                frmDaStampa.ShowDialog()

            ' Receipts skip the payments prompt and always pass True for updated payments;
            ' prices-with-VAT is forced False.
            Case 4 'RICEVUTA FISCALE
                bitMostraPrezziIvati = False 'non matteriaai visualizza o meno 
                Dim frmDaStampa As New StampaDoc
                frmDaStampa.StampaDocumento(intIDDoc, strTipofatt, bitMostraPrezziIvati, intDataProdLottoUgualeDataDoc, intIDTipoDoc, Nothing, True, 0)
                frmDaStampa.ShowDialog()

            ' Sales orders also skip the prompt and pass True, taking the VAT-inclusive setting
            ' from the order configuration.
            Case 5 'Ordine Vendita
                bitMostraPrezziIvati = Mod_CreaFileCfgORDVEN._MostraPrzIvatiInOrdiniV()
                Dim frmDaStampa As New StampaDoc
                frmDaStampa.StampaDocumento(intIDDoc, strTipofatt, bitMostraPrezziIvati, intDataProdLottoUgualeDataDoc, intIDTipoDoc, Nothing, True, 0)
                frmDaStampa.ShowDialog()
            Case 6 'PREVENTIVI
                ' Quotes use their own preview routine, called with Nothing, and ignore the ID and
                ' code arguments.
                AnteprimaStampaPreventivi(Nothing)

            Case 8 'VendiBanco
                bitMostraPrezziIvati = Mod_creaFileCfgVB._MostralPrzIvatiInVB()
                ' The counter-sale document uses StampaVB, which takes the ID in its constructor,
                ' instead of StampaDoc.
                Dim frmDaStampa As New StampaVB(intIDDoc, bitMostraPrezziIvati)
                frmDaStampa.Stampa_VB(0)
                frmDaStampa.ShowDialog()

            Case 3, 10, 11, 13, 15, 16, 21 'Ordine fornitore, NonUsato, DDT acquisto, Carico da Produzione, Sol Agenti, Reso Fornit, DDT fornitore da fatturare collegati a Anagrafica
                ' For purchase-side and internal documents the lot-date flag is forced to 0 and an
                ' empty document code is passed, whatever the caller sent.
                intDataProdLottoUgualeDataDoc = 0
                Dim frmDaStampa As New StampaDoc
                frmDaStampa.StampaDocumento(intIDDoc, "", bitMostraPrezziIvati, intDataProdLottoUgualeDataDoc, intTipoDocumento, Nothing, True, 0)
                frmDaStampa.ShowDialog()

            ' These types have no printable layout here and fall through with no action.
            Case 9, 17, 18, 19, 20 'Offerta Promozionale, Offerta Cliente, Scorta, Pagamento Senza Doc, Pagamento

        End Select

    End Sub
    ''' <summary>
    ''' One selected row goes straight to Crea_PDF with email on; several selected rows open a menu
    ''' offering one email per customer or one message for the batch.
    ''' </summary>
    Private Sub btnInviaMail_Click(sender As Object, e As EventArgs) Handles btnInviaMail.Click
        CollectionDocSelect.Clear()

        If Me.dgElenco.RowCount <> 0 Then
            Dim intiddoc As Integer
            Dim Row As DataGridViewRow
            For Each Row In Me.dgElenco.SelectedRows
                intiddoc = Row.Cells("IDDocumento").Value
                CollectionDocSelect.Add(intiddoc)
            Next
            If CollectionDocSelect.Count > 1 Then
                Dim locationX As Integer = FlowPanelFiltri.Width + btnInviaMail.Location.X
                ' This menu sits under the filter panel's top, not under the print panel as the
                ' invoice menu does.
                Dim locationY As Integer = FlowPanelFiltri.Location.Y
                Dim heigthbutton As Integer = btnInviaMail.Height
                locationY = locationY + heigthbutton

                ContextMenuPdfEmail.Show(Me, locationX, locationY)

            Else
                Crea_PDF(True, False)
            End If
            ' Show does not wait for a menu choice, so the collection is emptied right away; the
            ' menu handlers do not depend on it because they rebuild their input from the grid
            ' selection.
            CollectionDocSelect.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Builds a two-table DataSet from the selection, TabDocumenti with every selected document and
    ''' its customer, and TabClienti with each customer once, so Crea_PDF_Multipli can group the
    ''' PDFs per recipient.
    ''' </summary>
    Private Sub MnuInviaEmailPdfSingola_Click(sender As Object, e As EventArgs) Handles MnuInviaEmailPdfSingola.Click

        If Me.dgElenco.RowCount <> 0 Then
            Dim _DSElencoDocInvioMultiplo As New DataSet
            Dim _TabdocumentiSel As New DataTable("TabDocumenti")
            Dim _TabClienti As New DataTable("TabClienti")
            Dim RowTabDoc As DataRow
            Dim RowTabCliente As DataRow
            Dim intiddoc As Integer
            Dim Row As DataGridViewRow
            Dim intIDAnagr As Integer
            ' Both tables are built in code and carry only the columns filled below, so the
            ' receiving routine can rely on IDDocumento and IDAnagrafica alone.
            _TabdocumentiSel.Columns.Add(New Data.DataColumn("IDDocumento", GetType(Integer)))
            _TabdocumentiSel.Columns.Add(New Data.DataColumn("IDAnagrafica", GetType(Integer)))
            _TabClienti.Columns.Add(New Data.DataColumn("IDAnagrafica", GetType(Integer)))
            _DSElencoDocInvioMultiplo.Tables.Add(_TabClienti)
            _DSElencoDocInvioMultiplo.Tables.Add(_TabdocumentiSel)
            For Each Row In Me.dgElenco.SelectedRows

                intiddoc = Row.Cells("IDDocumento").Value 'intiddoc è il documento corrente
                intIDAnagr = Row.Cells("IDAnagrafica").Value 'intIDAnagr l'anagrafica corrente
                RowTabDoc = _TabdocumentiSel.NewRow()
                RowTabDoc("IDDocumento") = intiddoc
                RowTabDoc("IDAnagrafica") = intIDAnagr
                _TabdocumentiSel.Rows.Add(RowTabDoc)

                ' Adds a customer only if absent; e.g. documents 10 and 11 for customer 5 and
                ' document 12 for customer 7 give three TabDocumenti rows and TabClienti rows 5
                ' and 7.
                Dim _CountTab As Integer = _DSElencoDocInvioMultiplo.Tables.Item("TabClienti").Select("IDAnagrafica  = '" & intIDAnagr & "'").Count
                If _CountTab = 0 Then
                    RowTabCliente = _TabClienti.NewRow()

                    RowTabCliente("IDAnagrafica") = intIDAnagr
                    _TabClienti.Rows.Add(RowTabCliente)
                End If
            Next

            ' Email is always on for this path; the accountant flag does not exist in
            ' Crea_PDF_Multipli.
            Crea_PDF_Multipli(True, _DSElencoDocInvioMultiplo)
        End If
    End Sub

    Private Sub MnuInviaEmailPdfMultipla_Click(sender As Object, e As EventArgs) Handles MnuInviaEmailPdfMultipla.Click
        ' Both flags True: the selected documents are mailed to the accountant as a batch, not to
        ' each customer.
        Crea_PDF(True, True)
    End Sub


    ''' <summary>
    ''' Shared by three callers: the PDF button (False, False), a single-row email (True, False) and
    ''' the accountant batch (True, True); it collects the selection, sorts it and hands everything
    ''' to AperturaForm.visRegDocPDF with per-type price settings.
    ''' </summary>
    Private Sub Crea_PDF(ByVal bitInviaEmailDOpoPDF As Boolean, ByVal bitInviaEmailAlCommercialista As Boolean)
        ' sia la crea pdf che Invio Mail prevedono di andare sulla ptoprietà di default che hai configurato con criteri flessibili
        'Sia che si voglia Inviare la Mail sia che si geeri il pdf devi prima creare il pdf. Questa procedura crea e basta. E' invio manda il report a questa 
        'procedura di creazione che farà il resto.
        ' ID ANAGR LA vado a leggere dallo stesso report creato (documento) perchè altrimenti richiamo via SQL 2 volte
        'dovrei richiamare una procedura x avere IDANAGR dal dgv che richiamerei 2 volte

        Dim rptDoc 'Report documento che servirà x tutti e 3 i tipi
        Dim bitMostraPrezziIvati As Boolean
        CollectionDocSelect.Clear()
        ' Unlike the preview, an empty grid here shows its own warning before leaving.
        If Me.dgElenco.RowCount = 0 Then
            MessageBox.Show("Nessun Documento selezionato! " & vbCrLf & "Impossibile creare il file pdf!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        'Legge il Tipo Documento  etrae il codic edel doc
        Dim CurrRow As Integer = dgElenco.CurrentRow.Index
        ' intIDDoc is a form-level field, so this call also overwrites the value other handlers
        ' read from it.
        intIDDoc = dgElenco.Item("IDDocumento", CurrRow).Value

        ' Legge il tipo di documento da creare che poi rgestirà tutto il resto

        'cod documento è automaticamente quello selezionato nel datagrid
        Dim strIDDocUnivoco As String

        ' Without a document type in the combo no branch could be chosen, so the method stops
        ' silently.
        If Len2(cmbTipoDoc.Text) = 0 Then
            Exit Sub
        End If
        Dim IDTipoDocumento As Integer = cmbTipoDoc.SelectedValue
        ' qundi faccio select case su ID che  e poi cn variabile IntiD Tipodoc e if verifico bit parametrico
        '-------------------------
        Dim top As Integer
        Dim bottom As Integer
        Dim heigthbutton As Integer
        Dim point As System.Drawing.Point = Me.btnReportPdf.Location
        Dim locationX As Integer = point.X
        point = Me.panelPulsanti.Location
        Dim locationY As Integer = point.Y
        heigthbutton = Me.btnReportPdf.Height
        bottom = locationY + heigthbutton

        'qui non mettere nulla, vedi da creaFILE config, li piu facilmente.
        ' daqui ifai vedere la scelta del INTERO vagliando caso x caso. ma promprio qui perchè la gestione è in generale solo output differente.

        Dim row As DataGridViewRow
        Dim intIDDocSel As Integer
        For Each row In Me.dgElenco.SelectedRows
            intIDDocSel = row.Cells("IDDocumento").Value
            CollectionDocSelect.Add(intIDDocSel)
        Next

        ' glob_DSStampeperCassa
        If CollectionDocSelect.Count = 0 Then Exit Sub
        Call ordinaCollection(CollectionDocSelect)
        Dim GetCollection
        GetCollection = CollectionDocSelect

        Dim intdataProdLottoUgualeDataDoc As Integer
        ' The lot-date flag comes from configuration here, not from the checkbox used by the
        ' preview.
        If Mod_CreaFileConfig._DataProdLottoUgualeADataDoc = True Then
            intdataProdLottoUgualeDataDoc = 1
        Else
            intdataProdLottoUgualeDataDoc = 0
        End If
        ' Only types 1, 2, 4, 5, 6, 7, 8, 12 and 14 make a PDF; any other type selected in the
        ' combo ends the method with no output.
        Select Case IDTipoDocumento
            Case 1, 14 ' DDT o DDT partitario
                ' No configuration is read for DDTs, so bitMostraPrezziIvati keeps its default
                ' False.
                AperturaForm.visRegDocPDF(Me, IDTipoDocumento, intIDDoc, "", "", "", bitMostraPrezziIvati, GetCollection, intdataProdLottoUgualeDataDoc, bitInviaEmailDOpoPDF, bitInviaEmailAlCommercialista)
            Case 2 'Fattura inglobata e fatturaDDT
                bitMostraPrezziIvati = Mod_CreaFileCfgFatture._MostraPrzIvatiInFattureV()
                Dim strTipofatt As String
                ' Only invoices pass their document code as the type string; the other branches
                ' pass an empty string.
                strTipofatt = dgElenco.Item("CodDocumento", CurrRow).Value.ToString
                AperturaForm.visRegDocPDF(Me, IDTipoDocumento, intIDDoc, strTipofatt, "", "", bitMostraPrezziIvati, GetCollection, intdataProdLottoUgualeDataDoc, bitInviaEmailDOpoPDF, bitInviaEmailAlCommercialista)
            Case 7
                'Fattura Proforma
                bitMostraPrezziIvati = Mod_CreaFileCfgFattProforma._MostraPrzIvatiInFattProforma()
                AperturaForm.visRegDocPDF(Me, IDTipoDocumento, intIDDoc, "", "", "", bitMostraPrezziIvati, GetCollection, intdataProdLottoUgualeDataDoc, bitInviaEmailDOpoPDF, bitInviaEmailAlCommercialista)
            Case 12 'NC
                bitMostraPrezziIvati = Mod_CreaFileCfgNC._MostraPrzIvatiInNC()
                AperturaForm.visRegDocPDF(Me, IDTipoDocumento, intIDDoc, "", "", "", bitMostraPrezziIvati, GetCollection, intdataProdLottoUgualeDataDoc, bitInviaEmailDOpoPDF, bitInviaEmailAlCommercialista)
            Case 4 'Ricevuta Fiscale
                bitMostraPrezziIvati = False 'non materia visualizza o meno 
                AperturaForm.visRegDocPDF(Me, IDTipoDocumento, intIDDoc, "", "", "", bitMostraPrezziIvati, GetCollection, intdataProdLottoUgualeDataDoc, bitInviaEmailDOpoPDF, bitInviaEmailAlCommercialista)
            Case 5 'ORdini anagrafica a cliente
                bitMostraPrezziIvati = False
                AperturaForm.visRegDocPDF(Me, IDTipoDocumento, intIDDoc, "", "", "", bitMostraPrezziIvati, GetCollection, intdataProdLottoUgualeDataDoc, bitInviaEmailDOpoPDF, bitInviaEmailAlCommercialista)
            Case 6
                'Preventivi
                bitMostraPrezziIvati = Mod_CreaFileCfgPREV._MostraPrzIvatiInPREV()
                AperturaForm.visRegDocPDF(Me, IDTipoDocumento, intIDDoc, "", "", "", bitMostraPrezziIvati, GetCollection, intdataProdLottoUgualeDataDoc, bitInviaEmailDOpoPDF, bitInviaEmailAlCommercialista)
            Case 8 'VendiBanco
                bitMostraPrezziIvati = Mod_creaFileCfgVB._MostralPrzIvatiInVB()
                AperturaForm.visRegDocPDF(Me, IDTipoDocumento, intIDDoc, "", "", "", bitMostraPrezziIvati, GetCollection, intdataProdLottoUgualeDataDoc, bitInviaEmailDOpoPDF, bitInviaEmailAlCommercialista)

        End Select

    End Sub
    ''' <summary>
    ''' Batch variant of Crea_PDF that passes the document and customer tables built by
    ''' MnuInviaEmailPdfSingola to AperturaForm.visRegDocPDF_Multiplo, so each customer receives the
    ''' PDFs of their own documents.
    ''' </summary>
    Private Sub Crea_PDF_Multipli(ByVal bitInviaEmailDOpoPDF As Boolean, _DSElencoDocInvioMultiplo As DataSet)
        'funzione Parametrica che gestirà la creazione di multipli PDF ma non uno x creazione
        'ma un unico PDF compattato su formato unico ... ie Stampe PDF Registri
        'nessuna collection di identificativi ma solo: 
        ' Collection intiddoc ossia quelli selezionati in lista 
        ' e intanto anagrafica ogni PDF anagrafico sarà inviato ad anagrafica

        ' ID ANAGR LA vado a leggere dallo stesso report creato (documento) perchè altrimenti richiamo via SQL 2 volte
        'dovrei richiamare una procedura x avere IDANAGR dal dgv che richiamerei 2 volte

        Dim rptDoc 'Report documento che servirà x tutti e 3 i tipi
        Dim bitMostraPrezziIvati As Boolean
        CollectionDocSelect.Clear()
        If Me.dgElenco.RowCount = 0 Then
            MessageBox.Show("Nessun Documento selezionato! " & vbCrLf & "Impossibile creare il file pdf!", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        'Legge il Tipo Documento  etrae il codic edel doc
        Dim CurrRow As Integer = dgElenco.CurrentRow.Index
        ' As in Crea_PDF, the current row sets intIDDoc and the invoice code, while the selection
        ' decides the batch.
        intIDDoc = dgElenco.Item("IDDocumento", CurrRow).Value

        ' Legge il tipo di documento da creare che poi rgestirà tutto il resto


        'cod documento è automaticamente quello selezionato nel datagrid
        Dim strIDDocUnivoco As String

        If Len2(cmbTipoDoc.Text) = 0 Then
            Exit Sub
        End If
        Dim IDTipoDocumento As Integer = cmbTipoDoc.SelectedValue
        ' qundi faccio select case su ID che  e poi cn variabile IntiD Tipodoc e if verifico bit parametrico
        '-------------------------
        Dim top As Integer
        Dim bottom As Integer
        Dim heigthbutton As Integer
        Dim point As System.Drawing.Point = Me.btnReportPdf.Location
        Dim locationX As Integer = point.X
        point = Me.panelPulsanti.Location
        Dim locationY As Integer = point.Y
        heigthbutton = Me.btnReportPdf.Height
        bottom = locationY + heigthbutton

        'qui non mettere nulla, vedi da creaFILE config, li piu facilmente.
        ' daqui ifai vedere la scelta del INTERO vagliando caso x caso. ma promprio qui perchè la gestione è in generale solo output differente.
        Dim row As DataGridViewRow
        Dim intIDDocSel As Integer
        For Each row In Me.dgElenco.SelectedRows
            intIDDocSel = row.Cells("IDDocumento").Value
            CollectionDocSelect.Add(intIDDocSel)
        Next

        ' glob_DSStampeperCassa

        Dim GetCollection
        ' Unlike Crea_PDF, the collection is handed over in selection order, without
        ' ordinaCollection.
        GetCollection = CollectionDocSelect
        Dim intdataProdLottoUgualeDataDoc As Integer
        If Mod_CreaFileConfig._DataProdLottoUgualeADataDoc = True Then
            intdataProdLottoUgualeDataDoc = 1
        Else
            intdataProdLottoUgualeDataDoc = 0
        End If
        Dim bitselezionatoUnsoloAnagrafica As Boolean
        ' solo x le stampe multiple multiple, ovvero ci sono delle anagr selezionate devo passare un parametro diverso. 
        If VerificaLunghezzaNulla.Len2(txtIDAnagr.Text) = 0 Then
            bitselezionatoUnsoloAnagrafica = False
        Else
            bitselezionatoUnsoloAnagrafica = True
        End If
        ' Same type-to-setting mapping as Crea_PDF; types outside it produce nothing.
        Select Case IDTipoDocumento
            Case 1, 14 ' DDT o DDT partitario
                AperturaForm.visRegDocPDF_Multiplo(Me, IDTipoDocumento, intIDDoc, "", "", "", bitMostraPrezziIvati, GetCollection, intdataProdLottoUgualeDataDoc, bitInviaEmailDOpoPDF, _DSElencoDocInvioMultiplo, bitselezionatoUnsoloAnagrafica)
            Case 2 'Fattura inglobata e fatturaDDT
                bitMostraPrezziIvati = Mod_CreaFileCfgFatture._MostraPrzIvatiInFattureV()
                Dim strTipofatt As String
                strTipofatt = dgElenco.Item("CodDocumento", CurrRow).Value.ToString
                AperturaForm.visRegDocPDF_Multiplo(Me, IDTipoDocumento, intIDDoc, strTipofatt, "", "", bitMostraPrezziIvati, GetCollection, intdataProdLottoUgualeDataDoc, bitInviaEmailDOpoPDF, _DSElencoDocInvioMultiplo, bitselezionatoUnsoloAnagrafica)
            Case 7
                'Fattura Proforma
                bitMostraPrezziIvati = Mod_CreaFileCfgFattProforma._MostraPrzIvatiInFattProforma()
                AperturaForm.visRegDocPDF_Multiplo(Me, IDTipoDocumento, intIDDoc, "", "", "", bitMostraPrezziIvati, GetCollection, intdataProdLottoUgualeDataDoc, bitInviaEmailDOpoPDF, _DSElencoDocInvioMultiplo, bitselezionatoUnsoloAnagrafica)
            Case 12 'NC
                bitMostraPrezziIvati = Mod_CreaFileCfgNC._MostraPrzIvatiInNC()
                AperturaForm.visRegDocPDF_Multiplo(Me, IDTipoDocumento, intIDDoc, "", "", "", bitMostraPrezziIvati, GetCollection, intdataProdLottoUgualeDataDoc, bitInviaEmailDOpoPDF, _DSElencoDocInvioMultiplo, bitselezionatoUnsoloAnagrafica)
            Case 4 'Ricevuta Fiscale
                bitMostraPrezziIvati = False 'non materia visualizza o meno 
                AperturaForm.visRegDocPDF_Multiplo(Me, IDTipoDocumento, intIDDoc, "", "", "", bitMostraPrezziIvati, GetCollection, intdataProdLottoUgualeDataDoc, bitInviaEmailDOpoPDF, _DSElencoDocInvioMultiplo, bitselezionatoUnsoloAnagrafica)
            Case 5 'ORdini anagrafica a cliente
                bitMostraPrezziIvati = False
                AperturaForm.visRegDocPDF_Multiplo(Me, IDTipoDocumento, intIDDoc, "", "", "", bitMostraPrezziIvati, GetCollection, intdataProdLottoUgualeDataDoc, bitInviaEmailDOpoPDF, _DSElencoDocInvioMultiplo, bitselezionatoUnsoloAnagrafica)
            Case 6
                'Preventivi
                bitMostraPrezziIvati = Mod_CreaFileCfgPREV._MostraPrzIvatiInPREV()
                AperturaForm.visRegDocPDF_Multiplo(Me, IDTipoDocumento, intIDDoc, "", "", "", bitMostraPrezziIvati, GetCollection, intdataProdLottoUgualeDataDoc, bitInviaEmailDOpoPDF, _DSElencoDocInvioMultiplo, bitselezionatoUnsoloAnagrafica)
            Case 8 'VendiBanco
                bitMostraPrezziIvati = Mod_creaFileCfgVB._MostralPrzIvatiInVB()
                AperturaForm.visRegDocPDF_Multiplo(Me, IDTipoDocumento, intIDDoc, "", "", "", bitMostraPrezziIvati, GetCollection, intdataProdLottoUgualeDataDoc, bitInviaEmailDOpoPDF, _DSElencoDocInvioMultiplo, bitselezionatoUnsoloAnagrafica)

        End Select
    End Sub

    ''' <summary>
    ''' The three settlement options act as one group: the clicked one gets the highlight colours,
    ''' the other two are reset, then the list is refiltered.
    ''' </summary>
    Private Sub opzSaldateENonSaldate_Click(sender As Object, e As EventArgs) Handles opzSaldateENonSaldate.Click
        opzSaldateENonSaldate.BackColor = System.Drawing.Color.FromArgb(44, 149, 207)

        opzSaldateENonSaldate.ForeColor = System.Drawing.Color.White
        opzSaldate.BackColor = System.Drawing.Color.Transparent
        opzSaldate.ForeColor = System.Drawing.Color.Black
        opzDaSaldare.BackColor = System.Drawing.Color.Transparent
        opzDaSaldare.ForeColor = System.Drawing.Color.Black
        FiltraRecord()
    End Sub

    Private Sub opzSaldate_Click(sender As Object, e As EventArgs) Handles opzSaldate.Click
        opzSaldateENonSaldate.BackColor = System.Drawing.Color.Transparent
        opzSaldateENonSaldate.ForeColor = System.Drawing.Color.Black
        opzSaldate.BackColor = System.Drawing.Color.FromArgb(44, 149, 207)
        opzSaldate.ForeColor = System.Drawing.Color.White
        opzDaSaldare.BackColor = System.Drawing.Color.Transparent
        opzDaSaldare.ForeColor = System.Drawing.Color.Black
        FiltraRecord()
    End Sub

    Private Sub opzDaSaldare_Click(sender As Object, e As EventArgs) Handles opzDaSaldare.Click
        opzSaldateENonSaldate.BackColor = System.Drawing.Color.Transparent
        opzSaldateENonSaldate.ForeColor = System.Drawing.Color.Black
        opzSaldate.BackColor = System.Drawing.Color.Transparent
        opzSaldate.ForeColor = System.Drawing.Color.Black
        opzDaSaldare.BackColor = System.Drawing.Color.FromArgb(44, 149, 207)
        opzDaSaldare.ForeColor = System.Drawing.Color.White
        FiltraRecord()

    End Sub

    ''' <summary>
    ''' Opens the cost-centre dialog, reloads the combo and restores the previous text or selects
    ''' the centre just picked; any exception is shown to the user and the combo keeps whatever
    ''' state it reached.
    ''' </summary>
    Private Sub btnCentriDiCosto_Click(sender As Object, e As EventArgs) Handles btnCentriDiCosto.Click
        Try
            ' Reset before the dialog so that a value still at 0 afterwards means no centre was
            ' picked.
            intElementoSel = 0
            Dim frmDaA As New DlgCentriDiCosto
            'Mandi il chiamanate al form chiamato che ha come pg precedente dlgteienuto, Serve x poter cliccareil btn x visualizzare pannello
            frmDaA.Owner = Me
            frmDaA.ShowDialog()
            ' The text is saved first because rebinding the DataSource in PopolaCentroDiCosto
            ' resets the selection.
            Dim TextVis As String = cmbCentriDiCosto.Text
            PopolaCentroDiCosto()
            ' With no new pick the old text is put back, or the combo is blanked when it had none,
            ' which leaves no item selected.
            If intElementoSel = 0 Or intElementoSel = 0 Then
                'x forza indice -1
                If Len2(TextVis) = 0 Then
                    cmbCentriDiCosto.Text = Nothing
                Else
                    cmbCentriDiCosto.Text = TextVis
                End If

            Else
                ' A picked centre is selected by its ID, which raises SelectedIndexChanged and so
                ' refilters when bitAvviaFiltro is set.
                cmbCentriDiCosto.SelectedValue = intElementoSel
            End If

        Catch ex As System.Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Loads only rows of TabRifCodici whose Oggetto is CentriCosto; the combo shows Descrizione
    ''' and yields ID as its value.
    ''' </summary>
    Sub PopolaCentroDiCosto()
        Dim strsql As String
        strsql = "SELECT ID, Codice, Descrizione FROM TabRifCodici WHERE Oggetto ='CentriCosto'"
        Dim ds As DataSet = cl._DataSet(strsql, "TabRifCodici")
        cmbCentriDiCosto.DataSource = ds.Tables("TabRifCodici")
        cmbCentriDiCosto.DisplayMember = "Descrizione"
        cmbCentriDiCosto.ValueMember = "ID"

    End Sub

    Private Sub lnkcancellaCentriCosto_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkcancellaCentriCosto.LinkClicked
        cmbCentriDiCosto.Text = Nothing
        cmbCentriDiCosto.Text = Nothing ' again: under Mono the first clear of a bound list selects its first item
    End Sub

    ''' <summary>
    ''' bitAvviaFiltro stops refiltering while the combo is rebound or cleared in code.
    ''' </summary>
    Private Sub cmbCentriDiCosto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCentriDiCosto.SelectedIndexChanged
        If bitAvviaFiltro = True Then FiltraRecord()
    End Sub

    ''' <summary>
    ''' These initialisers run at construction, before the constructor body, so the service and the
    ''' current day, month and year are taken once and stay fixed while the form is open.
    ''' </summary>
    Dim myServiceWeb As New PWfatture.FatturaElettronicaService
    Public giornoCorr As Integer = Convert.ToInt32(DataNow.Day)
    Public intMeseCorr As Integer = DataNow.Month
    Public intAnnoCorr As Integer = DataNow.Year
    ''' <summary>
    ''' Shared by preview, mail and PDF handlers; each clears and refills it from the grid selection
    ''' before use.
    ''' </summary>
    Dim CollectionDocSelect As New Collection

    Public Sub New()
        InitializeComponent()
        ' InitializeComponent must run first, since btnFattPA exists only after it.
        If ModuloAttivaLicenza.DisabilitaPerSmart() Then
            btnFattPA.Enabled = False
        End If
    End Sub

    Private Sub lnk_CancellaFiltroMagAssociaot_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_CancellaFiltroMagAssociaot.LinkClicked
        ' Index 0 raises SelectedIndexChanged, which refilters if bitAvviaFiltro is set and the
        ' index actually changed.
        cmbMagazzino.SelectedIndex = 0
    End Sub

    Private Sub cmbMagazzino_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMagazzino.SelectedIndexChanged
        If bitAvviaFiltro = True Then FiltraRecord()

    End Sub


    ''' <summary>
    ''' In both states the name search is emptied with bitAvviaFiltro lowered, so handlers that
    ''' check it skip filtering during the clear, and then the flag is raised again.
    ''' </summary>
    Private Sub chkNominativoInDestinazione_Click(sender As Object, e As EventArgs) Handles chkNominativoInDestinazione.Click
        If chkNominativoInDestinazione.Checked = False Then
            bitAvviaFiltro = False
            txtCercaXNominativo.Text = Nothing
            bitAvviaFiltro = True
        Else
            bitAvviaFiltro = False
            txtCercaXNominativo.Text = Nothing 'idimportant non fare resettare groupBox e chiamare immedaitamente FiltraRecord (clear Filtri)
            bitAvviaFiltro = True
        End If
    End Sub

    ''' <summary>
    ''' The tooltip is set on each hover, so it always shows the label's current total.
    ''' </summary>
    Private Sub lblTotImponibile_MouseHover(sender As Object, e As EventArgs) Handles lblTotImponibile.MouseHover
        ToolTip1.ToolTipTitle = "Totale Imponibile"
        ToolTip1.SetToolTip(Me.lblTotImponibile, Me.lblTotImponibile.Text)
    End Sub
    Private Sub lblTotIVA_MouseHover(sender As Object, e As EventArgs) Handles lblTotIVA.MouseHover
        ToolTip1.ToolTipTitle = "Totale Iva"
        ToolTip1.SetToolTip(Me.lblTotIVA, Me.lblTotIVA.Text)
    End Sub
    Private Sub lblTotaleFatt_MouseHover(sender As Object, e As EventArgs) Handles lblTotaleFatt.MouseHover
        ToolTip1.ToolTipTitle = "Totale Ivato"
        ToolTip1.SetToolTip(Me.lblTotaleFatt, Me.lblTotaleFatt.Text)
    End Sub
    ''' <summary>
    ''' Reads the current row's document, customer, type and code and asks AperturaForm to duplicate
    ''' it; on an exception the wait cursor and the Attendere form are reset.
    ''' </summary>
    Private Sub btnDuplica_Click(sender As Object, e As EventArgs) Handles btnDuplica.Click
        Try
            If (dgElenco.RowCount = 0) Then Exit Sub
            Dim Riga As Integer = dgElenco.CurrentCell.ColumnIndex
            Dim CurrRow As Integer = dgElenco.CurrentRow.Index
            intIDDoc = dgElenco.Item("IDDocumento", CurrRow).Value
            Dim intIDAnagr As Integer = dgElenco.Item("IDAnagrafica", CurrRow).Value
            Dim intTipoDoc As Integer = dgElenco.Item("TipoDocumento", CurrRow).Value
            Dim strcodDoc As String
            ' A missing code becomes an empty string, because assigning DBNull to a String would
            ' throw.
            If IsDBNull(dgElenco.Item("CodDocumento", CurrRow).Value) = False Then
                strcodDoc = dgElenco.Item("CodDocumento", CurrRow).Value
            Else
                strcodDoc = ""
            End If
            AperturaForm.DuplicaDocumentoDiVendita(Me, intIDDoc, intIDAnagr, intTipoDoc, strcodDoc)
            Return
        Catch ex As System.Exception

            ' The catch resets the cursor and closes Attendere so that a failed duplication does
            ' not leave the screen in the waiting state.
            Me.Cursor = Cursors.Default
            Attendere.Close()
        End Try

    End Sub

    Private Sub ArchivioDocumenti_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Maximises on first display only when the saved chkMaxArchivioDoc setting is on;
        ' otherwise the designer size stays.
        If Mod_CreaFileConfig._VisStatoCheckBox("chkMaxArchivioDoc", "") = True Then Me.WindowState = FormWindowState.Maximized


    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelCausale.LinkClicked
        ' As with the operator filter, clearing in code raises no SelectionChangeCommitted, so
        ' FiltraRecord is called directly.
        Me.cmbCausale.Text = Nothing
        FiltraRecord()
    End Sub

    Private Sub cmbCausale_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbCausale.SelectionChangeCommitted
        FiltraRecord()
    End Sub
    Sub PopolaCmbCausale()
        ' Binds the transport-reason filter: CausaleTrasporto is shown and IDCausale is its value.
        Dim DS As DataSet = MosSQL_tabelle.SQL_DSTabCausaleTrasporto(Nothing)
        Me.cmbCausale.DataSource = DS.Tables("TabCausaleTrasporto")
        Me.cmbCausale.DisplayMember = "CausaleTrasporto"
        Me.cmbCausale.ValueMember = "IDCausale"
    End Sub

    ''' <summary>
    ''' The three number-match options (starts with, contains, equals) each refilter at once when
    ''' clicked.
    ''' </summary>
    Private Sub opzCheiniziaPerNUM_Click(sender As Object, e As EventArgs) Handles opzCheiniziaPerNUM.Click
        FiltraRecord()
    End Sub

    Private Sub opzCheContieneNUM_Click(sender As Object, e As EventArgs) Handles opzCheContieneNUM.Click
        FiltraRecord()
    End Sub

    Private Sub opzUgualeNUM_Click(sender As Object, e As EventArgs) Handles opzUgualeNUM.Click
        FiltraRecord()
    End Sub

    Private Sub btnGeneraFattAcq_Click(sender As Object, e As EventArgs) Handles btnGeneraFattAcq.Click

        ' Same placement as the sales invoice menu, but Y is taken from the filter panel.
        Dim locationX As Integer = FlowPanelFiltri.Width + btnGeneraFattAcq.Location.X
        Dim locationY As Integer = FlowPanelFiltri.Location.Y
        Dim heigthbutton As Integer = btnGeneraFattAcq.Height
        locationY = locationY + heigthbutton

        ' When the current document type is 11, the purchase-DDT invoice item is hidden before the
        ' menu opens.
        If intTipoDocumento = 11 Then ' stesa cosa x DDT acquisto
            ToolStripMenuFattDDtAcquisto.Visible = False
        Else
            ToolStripMenuFattDDtAcquisto.Visible = True
        End If
        ContextMenuTipoFattacquisto.Show(Me, locationX, locationY)

    End Sub

    ''' <summary>
    ''' Backspace clears the whole name and the hidden customer ID at once, then refilters, so one
    ''' key removes the customer filter.
    ''' </summary>
    Private Sub txtCercaXNominativo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCercaXNominativo.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                Me.txtCercaXNominativo.Text = Nothing
                Me.txtIDAnagr.Text = Nothing
                FiltraRecord()
        End Select
    End Sub

    Private Sub txtCercaXNominativo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCercaXNominativo.KeyPress
        ' Any other key except Space opens the customer search with that character, so typing
        ' starts a search instead of editing the box.
        If e.KeyChar <> Convert.ToChar(Keys.Back) AndAlso e.KeyChar <> Convert.ToChar(Keys.Space) Then
            ApriDLgRicerca(e.KeyChar)
        End If

    End Sub

    Private Sub txtCercaXNominativo_GotFocus(sender As Object, e As EventArgs) Handles txtCercaXNominativo.GotFocus
        VariabiliGlobali.YellowColor(Me.txtCercaXNominativo)

    End Sub

    Private Sub txtCercaXNominativo_LostFocus(sender As Object, e As EventArgs) Handles txtCercaXNominativo.LostFocus
        VariabiliGlobali.WhiteColor(Me.txtCercaXNominativo)

    End Sub

    Private Sub btnApriDlgAnagrafica_Click(sender As Object, e As EventArgs) Handles btnApriDlgAnagrafica.Click
        ApriDLgRicerca()

    End Sub
    ''' <summary>
    ''' Opens the customer search only when none is open, so repeated keys reuse one dialog;
    ''' intElementoSel is reset first so a stale pick is not reused.
    ''' </summary>
    Sub ApriDLgRicerca(Optional ByVal strCarattere As String = Nothing)
        If VerificaFormAperto("dlgAnagrafica") = False Then
            VariabiliGlobali.intElementoSel = Nothing
            Call VisualizzaFormDlgAnagrafica(strCarattere)
        End If
    End Sub
End Class
