Imports Microsoft.Reporting.WinForms

''' <summary>
''' Loads the VAT journal entries for the period picked on screen, shows them in a grid and totals
''' them. The period options and the date pickers all lead to FiltraRecord, which chooses a
''' selection key and date bounds and fetches the raw DataSet into DS_PrimaNota. _DTablePrimaNota
''' then rebuilds that DataSet, putting each entry's VAT into a debit or credit column according to
''' its document type, its Tipologia and its suspended-VAT flag, and the grid is bound to the
''' rebuilt table. CalcoloTotali and CalcoloTotaliInLbl then read the grid cells, not the DataSet,
''' so they must run after the binding. Print preview receives the rebuilt table, while the PDF form
''' receives the raw DS_PrimaNota together with a number-format parameter. The range bounds
''' DataInizio and DataFine are not declared in this class and are cleared when the form closes.
''' </summary>
Public Class PrimaNotaIVA
    Private ValTotImponibile As Single
    Private ValTotIVA As Single
    Private ValTotIvato As Single
    ''' <summary>
    ''' Raw result of the last SQL_DSTabPrimaNotaIva call, replaced on every FiltraRecord; the PDF
    ''' button hands over this unconverted DataSet.
    ''' </summary>
    Private DS_PrimaNota As DataSet
    Private valSaldoIvaACredito As Single
    Private valSaldoIvaADebito As Single
    Private valSaldoTotaleIva As Single
    Private valTotImportoDoc As Single
    Private giornoCorr As Integer = Convert.ToInt32(DataNow.Day)
    Private intMeseCorr As Integer = Convert.ToInt32(DataNow.Month)
    ''' <summary>
    ''' Fixed when the form is created and sent as the year to every query, so a form left open past
    ''' New Year keeps querying the old year.
    ''' </summary>
    Private intAnnoCorr As Integer = Convert.ToInt32(DataNow.Year)
    Private strPercorsoPdf As String
    Private FiltraPrimaNota As String
    Private strData As String
    Private rigaselezionata As Integer
    Private CollectionArtSelect As New Collection
    Private intCodRegistro As Integer
    Private intIDPrimaNota As Integer

    Private Sub PrimaNotaIVA_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' These range bounds live outside this class; resetting them on close keeps this form's
        ' last date range from staying in them.
        DataInizio = Nothing
        DataFine = Nothing
        FiltraPrimaNota = Nothing
    End Sub

    Private Sub PrimaNotaIVA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        ' The designer starts with opzMeseCorrente checked, so the first load lists the current
        ' month.
        lblAnno.Text = "ANNO " & intAnnoCorr
        Call FiltraRecord()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dgPrimaNota_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgPrimaNota.RowEnter
        ' Column 0 is col_IDPrimaNota; the id is kept in intIDPrimaNota and mirrored into the
        ' hidden txtID box.
        intIDPrimaNota = CType(dgPrimaNota(0, e.RowIndex).Value, Integer)
        txtID.Text = Convert.ToString(intIDPrimaNota)
    End Sub

    Private Sub opzTutti_Click(sender As Object, e As EventArgs) Handles opzTutti.Click
        ' The RadioButton has already become Checked when Click fires, so FiltraRecord sees the
        ' newly chosen period; only the chosen option gets the blue highlight and the date panel
        ' is hidden.
        opzTutti.BackColor = Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        opzTutti.ForeColor = Color.White
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnnoCorrente.BackColor = Color.Transparent
        opzAnnoCorrente.ForeColor = Color.Black
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Visible = False
        Call FiltraRecord()
    End Sub

    Private Sub opzMeseCorrente_Click(sender As Object, e As EventArgs) Handles opzMeseCorrente.Click
        opzTutti.BackColor = Color.Transparent
        opzTutti.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        opzMeseCorrente.ForeColor = Color.White
        opzAnnoCorrente.BackColor = Color.Transparent
        opzAnnoCorrente.ForeColor = Color.Black
        panDateRicerca.Visible = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        Call FiltraRecord()
    End Sub

    Private Sub opzAnnoCorrente_Click(sender As Object, e As EventArgs) Handles opzAnnoCorrente.Click
        opzTutti.BackColor = Color.Transparent
        opzTutti.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnnoCorrente.BackColor = Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        opzAnnoCorrente.ForeColor = Color.White
        panDateRicerca.Visible = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        Call FiltraRecord()
    End Sub

    Private Sub opzDate_Click(sender As Object, e As EventArgs) Handles opzDate.Click
        opzTutti.BackColor = Color.Transparent
        opzTutti.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnnoCorrente.BackColor = Color.Transparent
        opzAnnoCorrente.ForeColor = Color.Black
        opzDate.BackColor = Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        opzDate.ForeColor = Color.White
        ' The date panel is shown and the list reloads at once using whatever the pickers hold,
        ' which is today's date until the user changes them.
        panDateRicerca.Visible = True
        Call FiltraRecord()
    End Sub

    Private Sub btnStampaDoc_Click(sender As Object, e As EventArgs) Handles btnStampaDoc.Click
        Dim stampaDoc As New StampaPrimaNotaIVA
        ' The preview gets the rebuilt table with the IvaADebito and IvaACredito columns filled
        ' in; it is loaded before ShowDialog so the report has its data when it opens.
        stampaDoc.Stampa_PrimaNota(_DTablePrimaNota(DS_PrimaNota))
        stampaDoc.ShowDialog()
    End Sub

    Private Sub btnReportPdf_Click(sender As Object, e As EventArgs) Handles btnReportPdf.Click
        Try
            Dim params As New List(Of ReportParameter)
            ' The amount format is sent as a report parameter so the PDF uses the same number
            ' formatting as the on-screen totals.
            params.Add(New ReportParameter("par_FormattaPrezzo", RicavaFormattazioneNumeri(2, _TipoValuta)))

            ' Any failure while building or showing the PDF form is caught and shown only as a
            ' message box.
            Dim apripdf As New frmPDFCont With {
                .Owner = Me,
                .FormChiamante = Me.Name,
                .DSPrimaNota = DS_PrimaNota,
                .Params = params
            }
            apripdf.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Public Sub EsportaInPdf()
    End Sub

    Private Sub dteDataInizio_ValueChanged(sender As Object, e As EventArgs) Handles dteDataInizio.ValueChanged
        ' Both pickers share one handler, so changing either bound reloads the list straight away.
        Call SelezionaRicercaDate()
    End Sub

    Private Sub dteDataFine_ValueChanged(sender As Object, e As EventArgs) Handles dteDataFine.ValueChanged
        Call SelezionaRicercaDate()
    End Sub

    Public Sub SelezionaRicercaDate()
        ' Picker changes are ignored unless the date-range option is active, so nothing reloads
        ' while another period is selected.
        If opzDate.Checked = True Then
            DataInizio = dteDataInizio.Text
            DataFine = dteDataFine.Text
            If DataInizio = Nothing And DataFine = Nothing Then
                Exit Sub
            Else
                ' When the start date is later than the end date, an error is shown and the grid
                ' keeps its previous rows.
                If DataInizio > DataFine Then
                    MessageBox.Show("La data Inizio non può essere maggiore della data Fine ricerca!", "Errore criterio ricerca", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    Call FiltraRecord()
                End If
            End If
        End If
    End Sub

    Public Sub FiltraRecord()
        Dim TipoSelect As String
        Dim oggi As Date = Date.Today
        strData = FormattaDataISO(oggi)
        ' Only one option can be checked, so exactly one branch sets TipoSelect; "Ad Oggi" passes
        ' Nothing as the key.
        If opzMeseCorrente.Checked = True Then TipoSelect = "MeseCorr"
        If opzAnnoCorrente.Checked = True Then TipoSelect = "PerAnno"
        If opzDate.Checked = True Then TipoSelect = "PerDate"
        If opzTutti.Checked = True Then TipoSelect = Nothing
        If opzDate.Checked = True Then
            DataInizio = dteDataInizio.Value.Date
            ' The end date is moved to the next midnight. Picking 1 March to 31 March sends 1
            ' March 00:00 and 1 April 00:00, so times during 31 March still fall before the upper
            ' bound. In the other modes, DataInizio and DataFine are sent as they are.
            DataFine = dteDataFine.Value.Date.AddDays(1)
        End If
        DS_PrimaNota = SQL_DSTabPrimaNotaIva(TipoSelect, DataInizio, DataFine, intAnnoCorr, Nothing, Nothing, Nothing)
        dgPrimaNota.AutoGenerateColumns = False
        dgPrimaNota.DataSource = _DTablePrimaNota(DS_PrimaNota)
        ' A DataTable added without a name is called "Table1" by its DataSet, and that is the name
        ' _DTablePrimaNota's table receives.
        dgPrimaNota.DataMember = "Table1"
        ' The totals read the grid cells, so they are calculated only after the new data has been
        ' bound.
        Call CalcoloTotali()
    End Sub
    ''' <summary>
    ''' Copies each row of the first table of ds into a new single-table DataSet, keeping the source
    ''' fields and adding IvaADebito and IvaACredito, and returns it without changing ds.
    ''' </summary>
    Public Function _DTablePrimaNota(ds As DataSet) As DataSet
        Dim DSValuta As New DataSet
        Dim DTValuta As New DataTable
        Dim intIdPrimanota, intTipoDoc, intCodIva As Integer
        Dim strData, strOperaz, strAnno, strTipologia As String
        Dim decImportoDoc, decImportoIva, decImportoImponibile As Decimal
        Dim blnIvaSospesa As Boolean

        DTValuta.Columns.Add(New DataColumn("IDPrimaNotaContabile", GetType(Integer)))
        DTValuta.Columns.Add(New DataColumn("Data", GetType(String)))
        DTValuta.Columns.Add(New DataColumn("Operazione", GetType(String)))
        DTValuta.Columns.Add(New DataColumn("ImportoDoc", GetType(Decimal)))
        DTValuta.Columns.Add(New DataColumn("ImportoIva", GetType(Decimal)))
        DTValuta.Columns.Add(New DataColumn("ImportoImponibile", GetType(Decimal)))
        DTValuta.Columns.Add(New DataColumn("TipoDocumento", GetType(Integer)))
        DTValuta.Columns.Add(New DataColumn("Anno", GetType(String)))
        DTValuta.Columns.Add(New DataColumn("IDCodiceIva", GetType(Integer)))
        DTValuta.Columns.Add(New DataColumn("Tipologia", GetType(String)))
        DTValuta.Columns.Add(New DataColumn("IvaADebito", GetType(Decimal)))
        DTValuta.Columns.Add(New DataColumn("IvaACredito", GetType(Decimal)))

        ' CInt, CStr, CDec and CBool throw on a DBNull, so a null in any field read below stops
        ' the whole rebuild.
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' Get our values...
            intIdPrimanota = CInt(ds.Tables(0).Rows(i).Item("IDPrimaNotaContabile"))
            strData = CStr(ds.Tables(0).Rows(i).Item("Data"))
            strOperaz = CStr(ds.Tables(0).Rows(i).Item("Operazione"))
            decImportoDoc = CDec(ds.Tables(0).Rows(i).Item("ImportoDoc"))
            decImportoIva = CDec(ds.Tables(0).Rows(i).Item("ImportoIva"))
            decImportoImponibile = CDec(ds.Tables(0).Rows(i).Item("ImportoImponibile"))
            intTipoDoc = CInt(ds.Tables(0).Rows(i).Item("TipoDocumento"))
            strAnno = CStr(ds.Tables(0).Rows(i).Item("Anno"))
            intCodIva = CInt(ds.Tables(0).Rows(i).Item("IDCodiceIva"))
            strTipologia = CStr(ds.Tables(0).Rows(i).Item("Tipologia"))
            blnIvaSospesa = CBool(ds.Tables(0).Rows(i).Item("IvaSospesa"))
            ' Now lets transfer this.
            ' First row new...
            Dim DRNew As DataRow = DTValuta.NewRow()

            DRNew("IDPrimaNotaContabile") = intIdPrimanota

            ' Add the row values...

            DRNew("Data") = strData
            DRNew("Operazione") = strOperaz
            DRNew("ImportoDoc") = decImportoDoc
            DRNew("ImportoIva") = decImportoIva
            DRNew("ImportoImponibile") = decImportoImponibile
            DRNew("TipoDocumento") = intTipoDoc
            DRNew("Anno") = strAnno
            DRNew("IDCodiceIva") = intCodIva
            DRNew("Tipologia") = strTipologia
            ' Both VAT columns start at zero, so a row that matches no rule below shows no VAT on
            ' either side.
            DRNew("IvaADebito") = 0
            DRNew("IvaACredito") = 0
            ' For type 0 the side depends on Tipologia. Ricavo or Attività goes to debit, or to
            ' credit when IvaSospesa is true; Costo or Passività always goes to credit; any other
            ' Tipologia stays at zero.
            If intTipoDoc = 0 Then
                If strTipologia = "Ricavo" Or strTipologia = "Attività" Then
                    If blnIvaSospesa = True Then
                        DRNew("IvaACredito") = decImportoIva
                    Else
                        DRNew("IvaADebito") = decImportoIva
                    End If 'NOSONAR squid:S2681: forzatura xchè vuole inutilmente la condizione dell'elseif compilata
                ElseIf strTipologia = "Costo" Or strTipologia = "Passività" Then
                    DRNew("IvaACredito") = decImportoIva
                End If
            ElseIf intTipoDoc = 2 Or
                    intTipoDoc = 8 Or
                    intTipoDoc = 13 Or
                    intTipoDoc = 9 Then
                ' Types 2, 8, 13 and 9 follow the same rule: with ImportoIva 22 and IvaSospesa
                ' false, the row gets IvaADebito 22 and IvaACredito 0; with IvaSospesa true, the
                ' 22 moves to credit.
                If blnIvaSospesa = True Then
                    DRNew("IvaACredito") = decImportoIva
                Else
                    DRNew("IvaADebito") = decImportoIva
                End If
            ElseIf intTipoDoc = 3 Or
                    intTipoDoc = 10 Or
                    intTipoDoc = 12 Or
                    intTipoDoc = 14 Then
                ' Types 3, 10, 12 and 14 always put their VAT on the credit side; every other
                ' type, such as 11, gets zero on both sides.
                DRNew("IvaACredito") = decImportoIva
            End If
            ' Now add our value.
            DTValuta.Rows.Add(DRNew)
        Next

        ' Now add our datatable to our dataset...
        DSValuta.Tables.Add(DTValuta)
        Return DSValuta

    End Function

    ''' <summary>
    ''' Adds up the document amount, credit VAT and debit VAT over every grid row, fills the four
    ''' bottom boxes, and then works out the per-type totals.
    ''' </summary>
    Public Sub CalcoloTotali()
        Dim ImportoIMG As Single
        Dim ImportoIvaACredito As Single
        Dim ImportoIvaADebito As Single

        valTotImportoDoc = 0
        valSaldoIvaADebito = 0
        valSaldoIvaACredito = 0
        valSaldoTotaleIva = 0

        For i As Integer = 0 To dgPrimaNota.RowCount - 1
            ' A DBNull cell counts as 0. The other Decimal cells are narrowed to Single, so the
            ' sums are kept in Single precision.
            If dgPrimaNota.Item("col_Importo", i).Value Is DBNull.Value Then
                ImportoIMG = 0
            Else
                ImportoIMG = dgPrimaNota.Item("col_Importo", i).Value
            End If
            If dgPrimaNota.Item("col_IvaACredito", i).Value Is DBNull.Value Then
                ImportoIvaACredito = 0
            Else
                ImportoIvaACredito = dgPrimaNota.Item("col_IvaACredito", i).Value
            End If
            If dgPrimaNota.Item("col_IvaADebito", i).Value Is DBNull.Value Then
                ImportoIvaADebito = 0
            Else
                ImportoIvaADebito = dgPrimaNota.Item("col_IvaADebito", i).Value
            End If
            valTotImportoDoc = valTotImportoDoc + ImportoIMG
            valSaldoIvaACredito = valSaldoIvaACredito + ImportoIvaACredito
            valSaldoIvaADebito = valSaldoIvaADebito + ImportoIvaADebito
        Next

        txtTotImportoDoc.Text = Format(valTotImportoDoc, RicavaFormattazioneNumeri(2, _TipoValuta))

        ' The balance is debit minus credit: with 220 debit and 300 credit it is -80, and a
        ' negative balance is shown in red.
        valSaldoTotaleIva = valSaldoIvaADebito - valSaldoIvaACredito
        txtTotIvaACredito.Text = Format(valSaldoIvaACredito, RicavaFormattazioneNumeri(2, _TipoValuta))
        txttotIvaADebito.Text = Format(valSaldoIvaADebito, RicavaFormattazioneNumeri(2, _TipoValuta))
        txtSaldoTotIva.Text = Format(valSaldoTotaleIva, RicavaFormattazioneNumeri(2, _TipoValuta))
        If valSaldoTotaleIva < 0 Then
            txtSaldoTotIva.ForeColor = Color.Red
        End If
        Call CalcoloTotaliInLbl()
    End Sub

    ''' <summary>
    ''' Walks the grid again and adds each row's VAT to the total for its TipoDocumento, then writes
    ''' every total into its side label.
    ''' </summary>
    Public Sub CalcoloTotaliInLbl()
        Dim imDDTdiVendita, imTotDocVendita As Decimal
        Dim totfattVenditaaImm, totvendBanco, totNotaAccredito As Decimal
        Dim totResoalFornitore, totDDTAcquistodaFornitore As Decimal
        Dim totNotaAccreditodaFornitore, totFattdaFornitore As Decimal
        imDDTdiVendita = 0
        imTotDocVendita = 0
        totfattVenditaaImm = 0
        totvendBanco = 0
        totNotaAccredito = 0
        totResoalFornitore = 0
        totDDTAcquistodaFornitore = 0
        totNotaAccreditodaFornitore = 0
        totFattdaFornitore = 0

        For i As Integer = 0 To dgPrimaNota.RowCount - 1
            ' Sales-side types 2, 8, 12 and 14 add up the IvaADebito cell, feeding the invoice,
            ' counter-sale, credit-note and supplier-return labels respectively.
            If dgPrimaNota.Item("col_TipoDocumento", i).Value = 2 Then
                Dim ivCredito_Fattimm As Decimal = dgPrimaNota.Item("col_IvaADebito", i).Value
                totfattVenditaaImm = totfattVenditaaImm + ivCredito_Fattimm
            End If
            If dgPrimaNota.Item("col_TipoDocumento", i).Value = 8 Then
                Dim ivCredito_VenBanco As Decimal = dgPrimaNota.Item("col_IvaADebito", i).Value
                totvendBanco = totvendBanco + ivCredito_VenBanco
            End If
            If dgPrimaNota.Item("col_TipoDocumento", i).Value = 12 Then
                Dim ivCredito_Fattimm As Decimal = dgPrimaNota.Item("col_IvaADebito", i).Value
                totNotaAccredito = totNotaAccredito + ivCredito_Fattimm
            End If
            If dgPrimaNota.Item("col_TipoDocumento", i).Value = 14 Then
                Dim ivCredito_resoCliente As Decimal = dgPrimaNota.Item("col_IvaADebito", i).Value
                totResoalFornitore = totResoalFornitore + ivCredito_resoCliente
            End If
            ' Purchase-side types 11, 10, 3 and 13 add up the IvaACredito cell, feeding the DDT
            ' purchase, stock-load invoice, supplier invoice and supplier credit-note labels
            ' respectively.
            If dgPrimaNota.Item("col_TipoDocumento", i).Value = 11 Then
                Dim ivCredito_FattimmDDT As Decimal = dgPrimaNota.Item("col_IvaACredito", i).Value
                totDDTAcquistodaFornitore = totDDTAcquistodaFornitore + ivCredito_FattimmDDT
            End If
            If dgPrimaNota.Item("col_TipoDocumento", i).Value = 10 Then
                Dim ivCredito_CaricoMag As Decimal = dgPrimaNota.Item("col_IvaACredito", i).Value
                imTotDocVendita = imTotDocVendita + ivCredito_CaricoMag
            End If
            If dgPrimaNota.Item("col_TipoDocumento", i).Value = 3 Then
                Dim ivCredito_FattimmFat As Decimal = dgPrimaNota.Item("col_IvaACredito", i).Value
                totFattdaFornitore = totFattdaFornitore + ivCredito_FattimmFat
            End If
            If dgPrimaNota.Item("col_TipoDocumento", i).Value = 13 Then
                Dim ivCredito_ResoFornitore As Decimal = dgPrimaNota.Item("col_IvaACredito", i).Value
                totNotaAccreditodaFornitore = totNotaAccreditodaFornitore + ivCredito_ResoFornitore
            End If
        Next
        ' Each label is rebuilt from its fixed caption plus the formatted amount, using the same
        ' format as the bottom boxes; the DDT sales total is never increased in the loop, so it
        ' shows zero.
        lblDDTdiVendita.Text = "Documento di Trasporto: " & Format(imDDTdiVendita, RicavaFormattazioneNumeri(2, _TipoValuta))
        lblFattImmAccNotadiAddebito.Text = "Fatt. Imm. / Acc. / Nota di Addebito: " & Format(totfattVenditaaImm, RicavaFormattazioneNumeri(2, _TipoValuta))
        lblVenditaBanco.Text = "Vendita a Banco: " & Format(totvendBanco, RicavaFormattazioneNumeri(2, _TipoValuta))
        lblNotadiAccredito.Text = "Nota di Accredito: " & Format(totNotaAccredito, RicavaFormattazioneNumeri(2, _TipoValuta))
        lblResoalFornitore.Text = "Doc. Reso al Fornitore: " & Format(totResoalFornitore, RicavaFormattazioneNumeri(2, _TipoValuta))
        lblDDTAcquistodaFornitore.Text = "D.D.T. Acquisto da Fornitore: " & Format(totDDTAcquistodaFornitore, RicavaFormattazioneNumeri(2, _TipoValuta))
        lblFattCaricoMag.Text = "Fatt. Fornitore (Carico Magazzino): " & Format(imTotDocVendita, RicavaFormattazioneNumeri(2, _TipoValuta))
        lblRegFattdaFornitore.Text = "Reg. Fatt. da Fornitore: " & Format(totFattdaFornitore, RicavaFormattazioneNumeri(2, _TipoValuta))
        lblNotadiAccreditodaFornitore.Text = "Nota di Accredito da Fornitore: " & Format(totNotaAccreditodaFornitore, RicavaFormattazioneNumeri(2, _TipoValuta))
    End Sub
End Class
