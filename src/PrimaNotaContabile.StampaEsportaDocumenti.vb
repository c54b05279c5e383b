Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms

Partial Public Class PrimaNotaContabile
    Inherits System.Windows.Forms.Form

    Private Sub btnToolPDF_Click(sender As Object, e As EventArgs) Handles btnToolPDF.Click
        Dim decTotFuoriCassaBancaE As Decimal
        Dim decTotFuoriCassaBancaU As Decimal
        Dim decTotImpEntrateCassa As Decimal
        Dim decTotImpUsciteCassa As Decimal
        Dim decTotImpEntrateBanca As Decimal
        Dim decTotImpUsciteBanca As Decimal
        Dim decTotSaldoEntrate As Decimal
        Dim decTotSaldoUscite As Decimal
        Dim decSaldoTotale As Decimal
        Dim nuovoPDF As frmPDFCont

        If Len2(txtTotFuoriCassaBancaE.Text) = 0 Then
            decTotFuoriCassaBancaE = 0
        Else
            decTotFuoriCassaBancaE = CDec(txtTotFuoriCassaBancaE.Text)
        End If

        If Len2(txtTotFuoriCassaBancaU.Text) = 0 Then
            decTotFuoriCassaBancaU = 0
        Else
            decTotFuoriCassaBancaU = CDec(txtTotFuoriCassaBancaU.Text)
        End If

        If Len2(txtTotImpEntrateCassa.Text) = 0 Then
            decTotImpEntrateCassa = 0
        Else
            decTotImpEntrateCassa = CDec(txtTotImpEntrateCassa.Text)
        End If

        If Len2(txtTotImpUsciteCassa.Text) = 0 Then
            decTotImpUsciteCassa = 0
        Else
            decTotImpUsciteCassa = CDec(txtTotImpUsciteCassa.Text)
        End If

        If Len2(txtTotImpEntrateBanca.Text) = 0 Then
            decTotImpEntrateBanca = 0
        Else
            decTotImpEntrateBanca = CDec(txtTotImpEntrateBanca.Text)
        End If

        If Len2(txtTotImpUsciteBanca.Text) = 0 Then
            decTotImpUsciteBanca = 0
        Else
            decTotImpUsciteBanca = CDec(txtTotImpUsciteBanca.Text)
        End If

        decTotSaldoEntrate = CDec(txtTotSaldoEntrate.Text)
        decTotSaldoUscite = CDec(txtTotSaldoUscite.Text)

        decSaldoTotale = CDec(txtSaldoTotale.Text)


        Dim listParameters As New List(Of ReportParameter)

        listParameters.Add(New ReportParameter("par_TotEFuoricassa", String.Format("{0:C}", decTotFuoriCassaBancaE)))
        listParameters.Add(New ReportParameter("par_TotUFuoricassa", String.Format("{0:C}", decTotFuoriCassaBancaU)))
        listParameters.Add(New ReportParameter("par_TotECassa", String.Format("{0:C}", decTotImpEntrateCassa)))
        listParameters.Add(New ReportParameter("par_TotUcassa", String.Format("{0:C}", decTotImpUsciteCassa)))
        listParameters.Add(New ReportParameter("par_TotEBanca", String.Format("{0:C}", decTotImpEntrateBanca)))
        listParameters.Add(New ReportParameter("par_TotUBanca", String.Format("{0:C}", decTotImpUsciteBanca)))
        listParameters.Add(New ReportParameter("par_TotSaldoE", String.Format("{0:C}", decTotSaldoEntrate)))
        listParameters.Add(New ReportParameter("par_TotSaldoU", String.Format("{0:C}", decTotSaldoUscite)))
        listParameters.Add(New ReportParameter("par_TotSaldo", String.Format("{0:C}", decSaldoTotale)))
        listParameters.Add(New ReportParameter("par_FormattaPrezzo", RicavaFormattazioneNumeri(2, _TipoValuta())))


        nuovoPDF = New frmPDFCont With {.Owner = Me, .FormChiamante = Me.Name, .DSPrimaNota = DSElencoNotaContabile, .Params = listParameters}
        nuovoPDF.ShowDialog()
    End Sub

    Private Sub btnToolStampa_Click(sender As Object, e As EventArgs) Handles btnAnteprimaStampa.Click
        Dim nuovoRpt As StampaPrimaNotaContabile

        Dim decTotFuoriCassaBancaE As Decimal
        Dim decTotFuoriCassaBancaU As Decimal
        Dim decTotImpEntrateCassa As Decimal
        Dim decTotImpUsciteCassa As Decimal
        Dim decTotImpEntrateBanca As Decimal
        Dim decTotImpUsciteBanca As Decimal
        Dim decTotSaldoEntrate As Decimal
        Dim decTotSaldoUscite As Decimal
        Dim decSaldoTotale As Decimal

        Try
            Me.Cursor = Cursors.WaitCursor
            Attendere.Show()

            nuovoRpt = New StampaPrimaNotaContabile

            'FUORI CASSA/BANCA
            If Len2(txtTotFuoriCassaBancaE.Text) = 0 Then
                decTotFuoriCassaBancaE = 0
            Else
                decTotFuoriCassaBancaE = CDec(txtTotFuoriCassaBancaE.Text)
            End If

            If Len2(txtTotFuoriCassaBancaU.Text) = 0 Then
                decTotFuoriCassaBancaU = 0
            Else
                decTotFuoriCassaBancaU = CDec(txtTotFuoriCassaBancaU.Text)
            End If

            'CASSA
            If Len2(txtTotImpEntrateCassa.Text) = 0 Then
                decTotImpEntrateCassa = 0
            Else
                decTotImpEntrateCassa = CDec(txtTotImpEntrateCassa.Text)
            End If

            If Len2(txtTotImpUsciteCassa.Text) = 0 Then
                decTotImpUsciteCassa = 0
            Else
                decTotImpUsciteCassa = CDec(txtTotImpUsciteCassa.Text)
            End If

            'BANCA
            If Len2(txtTotImpEntrateBanca.Text) = 0 Then
                decTotImpEntrateBanca = 0
            Else
                decTotImpEntrateBanca = CDec(txtTotImpEntrateBanca.Text)
            End If

            If Len2(txtTotImpUsciteBanca.Text) = 0 Then
                decTotImpUsciteBanca = 0
            Else
                decTotImpUsciteBanca = CDec(txtTotImpUsciteBanca.Text)
            End If

            'TOTALI
            decTotSaldoEntrate = CDec(txtTotSaldoEntrate.Text)
            decTotSaldoUscite = CDec(txtTotSaldoUscite.Text)

            decSaldoTotale = CDec(txtSaldoTotale.Text)

            nuovoRpt.txtCodRegistro.Text = 0
            nuovoRpt.Stampa_PrimaNota(DSElencoNotaContabile, decTotFuoriCassaBancaE, decTotFuoriCassaBancaU, decTotImpEntrateCassa, decTotImpUsciteCassa, decTotImpEntrateBanca, decTotImpUsciteBanca, decTotSaldoEntrate, decTotSaldoUscite, decSaldoTotale)
            nuovoRpt.Show()
            Me.Cursor = Cursors.Default
            Attendere.Close()
        Catch ex As Exception
            If VerificaFormAperto("Attendere") = True Then
                Attendere.Close()
            End If
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnExpSelezionati_Click(sender As Object, e As EventArgs) Handles btnExpSelezionati.Click
        Dim NumRigaTot As Integer
        If dgPrimaNota.RowCount = 0 Then Exit Sub

        For Each barr As DataGridViewRow In dgPrimaNota.SelectedRows
            NumRigaTot += 1
        Next

        AperturaForm.ApriEsportaPrimaNotaPagamenti(Me, _DSEsportaSelezione(), NumRigaTot, Nothing, True)
    End Sub

    Private Sub btnExpFiltrati_Click(sender As Object, e As EventArgs) Handles btnExpFiltrati.Click
        Dim NumRigaTot As Integer
        If dgPrimaNota.RowCount = 0 Then Exit Sub

        NumRigaTot = dgPrimaNota.RowCount
        strCondizAND = strCondizANDFiltrati
        AperturaForm.ApriEsportaPrimaNotaPagamenti(Me, DSTabPrimaNotaContabile_DaEsportare(strCondizAND), NumRigaTot, strCondizAND, False)
    End Sub

    Public Function _DSEsportaSelezione() As DataSet
        Dim DSEsporta As New DataSet
        Dim DTEsporta As New DataTable

        Dim rigaSel As DataGridViewRow

        DTEsporta.Columns.Add(New DataColumn("IDPrimaNotaContabile", GetType(Integer)))
        DTEsporta.Columns.Add(New DataColumn("Data", GetType(DateTime)))
        DTEsporta.Columns.Add(New DataColumn("Operazione", GetType(String)))
        DTEsporta.Columns.Add(New DataColumn("ImportoDoc", GetType(Decimal)))
        DTEsporta.Columns.Add(New DataColumn("CodiceFiscale", GetType(String)))

        Dim NumRiga As Integer

        For Each rigaSel In dgPrimaNota.SelectedRows

            Dim IDPrimaNotaContabile As Integer
            Dim CodFiscale As String
            Dim descrOperazione As String
            Dim Importo As Decimal
            Dim strData As String
            Dim strSQL As String

            IDPrimaNotaContabile = rigaSel.Cells(0).Value
            NumRiga = rigaSel.Index

            '---Ricavo l'ID della riga selezionata, che è l'ID del documento
            strSQL = "SELECT TabPrimaNotaContabile.IDPrimaNotaContabile, TabPrimaNotaContabile.Data, TabPrimaNotaContabile.Operazione, TabPrimaNotaContabile.ImportoDoc, " &
                     " ANAGRAFICA.CodiceFiscale " &
                     "FROM TabPrimaNotaContabile " &
                     "LEFT OUTER JOIN ANAGRAFICA ON TabPrimaNotaContabile.IDAnagrafica  = ANAGRAFICA.IDAnagrafica " &
                     "WHERE TabPrimaNotaContabile.IDPrimaNotaContabile = '" & IDPrimaNotaContabile & "'"

            Dim DSProdFornitore As DataSet = cl._DataSet(strSQL, "TabPrimaNotaContabile")
            Dim r As Integer = 0
            For r = 0 To DSProdFornitore.Tables(0).Rows.Count - 1 Step +1
                Dim DRNewEsporta As DataRow

                IDPrimaNotaContabile = DSProdFornitore.Tables(0).Rows(r).Item("IDPrimaNotaContabile")
                CodFiscale = DSProdFornitore.Tables(0).Rows(r).Item("CodiceFiscale").ToString
                descrOperazione = DSProdFornitore.Tables(0).Rows(r).Item("Operazione").ToString

                Importo = DSProdFornitore.Tables(0).Rows(r).Item("ImportoDoc")

                DRNewEsporta = DTEsporta.NewRow
                If DSProdFornitore.Tables(0).Rows(r).Item("Data") Is DBNull.Value Then
                    strData = Nothing
                    DRNewEsporta.Item("Data") = DBNull.Value
                Else
                    strData = DSProdFornitore.Tables(0).Rows(r).Item("Data")
                    DRNewEsporta.Item("Data") = CDate(strData).ToShortDateString()
                End If
                DRNewEsporta.Item("Operazione") = descrOperazione.ToString()
                DRNewEsporta.Item("ImportoDoc") = Importo
                DRNewEsporta.Item("CodiceFiscale") = CodFiscale.ToString()

                DRNewEsporta.Item("IDPrimaNotaContabile") = IDPrimaNotaContabile
                DTEsporta.Rows.Add(DRNewEsporta)
            Next
        Next

        DSEsporta.Tables.Add(DTEsporta)

        Return DSEsporta
    End Function

    Public Function DSTabPrimaNotaContabile_DaEsportare(strCondizWhere As String) As DataSet
        Dim strIDUtenteConnesso As String = Convert.ToString(intIDUtenteConnesso)
        Dim ordinatoPerV As Integer = Convert.ToInt32(cmbOrdinaPer.SelectedIndex)
        Dim SQLScript_Ordina As String
        Dim strSQL As String


        Select Case ordinatoPerV
            Case 0
                SQLScript_Ordina = " ORDER BY Data DESC"
            Case 1
                SQLScript_Ordina = " ORDER BY Data"
            Case 2
                SQLScript_Ordina = " ORDER BY RagSociale_Nominativo"
            Case Else
                SQLScript_Ordina = Nothing
        End Select

        '"tutte voci 
        strSQL = "SELECT TabPrimaNotaContabile.Data, TabPrimaNotaContabile.Operazione, " &
                    "TabPrimaNotaContabile.ImportoDoc, ANAGRAFICA.CodiceFiscale " &
                    "FROM TabPrimaNotaContabile LEFT OUTER JOIN ANAGRAFICA ON TabPrimaNotaContabile.IDAnagrafica  = ANAGRAFICA.IDAnagrafica " &
                    "WHERE TabPrimaNotaContabile.IDAzienda = '" & intIDAziendaCorrente & "' " &
                    strCondizWhere &
                    SQLScript_Ordina

        Dim conn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString)
        Dim da As SqlDataAdapter = New SqlDataAdapter(strSQL, conn)

        Dim ds As New DataSet
        conn.Open()
        Try
            da.Fill(ds, "TabPrimaNotaContabile")
        Finally
            conn.Close()
        End Try

        Return ds
    End Function

    Private Sub cmbTipoConto_SelectedIndexChanged(sender As Object, e As EventArgs)
        Try
            If bitAvviaFiltro = True Then
                FiltraRecord()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbTipoConto_TextChanged(sender As Object, e As EventArgs)
        Try
            If bitAvviaFiltro = True Then
                FiltraRecord()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbModPagamento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbModPagamento.SelectedIndexChanged
        Try
            If bitAvviaFiltro = True Then
                FiltraRecord()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbModPagamento_TextChanged(sender As Object, e As EventArgs) Handles cmbModPagamento.TextChanged
        Try
            If bitAvviaFiltro = True Then
                FiltraRecord()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbTipoPagamento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTipoPagamento.SelectedIndexChanged
        Try
            If bitAvviaFiltro = True Then
                FiltraRecord()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbModPagamento_GotFocus(sender As Object, e As EventArgs) Handles cmbModPagamento.GotFocus
        YellowColor(cmbModPagamento)
    End Sub

    Private Sub cmbModPagamento_LostFocus(sender As Object, e As EventArgs) Handles cmbModPagamento.LostFocus
        WhiteColor(cmbModPagamento)
    End Sub

    Private Sub btnNuovoMovContabile_Click(sender As Object, e As EventArgs) Handles btnNuovoMovContabile.Click
        AperturaForm.visMovimContabile(Me, 0, True)
    End Sub

    Private Sub btnNuovoGiroconto_Click(sender As Object, e As EventArgs) Handles btnNuovoGiroconto.Click
        AperturaForm.visGiroconto(Me, 0, True)
        FiltraRecord()
    End Sub

    Private Sub dgPrimaNota_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgPrimaNota.RowEnter
        intIDPrimaNota = dgPrimaNota.Item("col_IDPrimaNotaContabile", e.RowIndex).Value
        txtIDPrimaNota.Text = Convert.ToString(intIDPrimaNota)
    End Sub

    Private Sub dgPrimaNota_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgPrimaNota.CellClick
        Try
            'Se il dataGrid è vuoto esco subito
            If dgPrimaNota.RowCount = 0 Then Exit Sub
            Dim intColIndex, intRowIndex As Integer

            Dim cell As DataGridViewCell = dgPrimaNota.CurrentCell
            intColIndex = cell.ColumnIndex
            intRowIndex = cell.RowIndex

            rigaselezionata = intRowIndex

            intIDPrimaNota = dgPrimaNota.Item("col_IDPrimaNotaContabile", e.RowIndex).Value

        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgPrimaNota_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgPrimaNota.CellDoubleClick
        VisualizzaPrimaNOta()
    End Sub

    Private Sub btnVisPrimaNota_Click(sender As Object, e As EventArgs) Handles btnVisPrimaNota.Click
        VisualizzaPrimaNOta()
    End Sub

    Private Sub VisualizzaPrimaNOta()
        If dgPrimaNota.RowCount <> 0 Then
            Dim intColIndex, intRowIndex As Integer

            Dim cell As DataGridViewCell = dgPrimaNota.CurrentCell
            intColIndex = cell.ColumnIndex
            intRowIndex = cell.RowIndex

            rigaselezionata = intRowIndex

            If intIDPrimaNota <> 0 Then
                Dim iMemoRigaSel As Integer
                Dim intIDDoc As Integer

                intIDDoc = dgPrimaNota.Item("col_IDDocumento", intRowIndex).Value
                iMemoRigaSel = dgPrimaNota.CurrentRow.Index
                If CInt(dgPrimaNota.Item("_Tipodoc", intRowIndex).Value) = 16 Then
                    AperturaForm.visGiroconto(Me, intIDPrimaNota, False)
                Else
                    AperturaForm.visMovimContabile(Me, intIDPrimaNota, False)
                End If

                If intIDDoc = 0 Then
                    FiltraRecord()
                    If iMemoRigaSel < dgPrimaNota.RowCount Then
                        dgPrimaNota.CurrentCell = dgPrimaNota(3, iMemoRigaSel)
                    End If
                Else

                    dgPrimaNota.CurrentCell = dgPrimaNota(3, iMemoRigaSel)
                End If

            End If
        End If
    End Sub

    Private Sub btnVisDocumento_Click(sender As Object, e As EventArgs) Handles btnVisDocumento.Click
        If dgPrimaNota.RowCount <> 0 Then
            Dim iMemoRigaSel As Integer
            Dim intIDDoc As Integer
            Dim intTipoDoc As Integer
            Dim strCodDoc As String

            'ricavo numero della riga corrente del DataGrid
            iMemoRigaSel = dgPrimaNota.CurrentRow.Index

            Dim NumRighe As Integer = dgPrimaNota.RowCount

            intIDDoc = dgPrimaNota.Item("col_IDDocumento", iMemoRigaSel).Value
            intTipoDoc = dgPrimaNota.Item("_Tipodoc", iMemoRigaSel).Value
            strCodDoc = SQL_RicavaTipoFatt(intIDDoc)

            If intTipoDoc <> 0 Then

                Me.Cursor = Cursors.WaitCursor

                Try
                    Select Case intTipoDoc
                        Case 2
                            _ApriDocumentoDiVendita(Me, intIDDoc, intTipoDoc, strCodDoc)

                        Case 4
                            _ApriDocumentoDiVendita(Me, intIDDoc, intTipoDoc, strCodDoc)

                        Case 8
                            _ApriVenditaBanco(Me, intIDDoc, intTipoDoc)

                        Case 3
                            _ApriFatturaFornitore(Me, intIDDoc, intTipoDoc)

                        Case 10
                            _ApriRegFattCarico(Me, intIDDoc, intTipoDoc)

                        Case 12
                            _ApriDocumentoDiVendita(Me, intIDDoc, intTipoDoc, Nothing)

                        Case 13
                            _ApriRegNotaAccFornitore(Me, intIDDoc, intTipoDoc)

                    End Select

                    Me.Cursor = Cursors.Default

                    FiltraRecord()

                    If dgPrimaNota.RowCount <> 0 Then
                        If iMemoRigaSel < dgPrimaNota.RowCount Then
                            dgPrimaNota.Rows(0).Selected = False
                            dgPrimaNota.Rows(iMemoRigaSel).Selected = True
                        End If
                    End If
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    MessageBox.Show(ex.Message)
                End Try

            End If
        End If
    End Sub

    Sub _ApriDocumentoDiVendita(frm As Form, intIDDoc As Integer, intIDTipoDoc As Integer, strCodiceDoc As String)
        If AperturaForm.VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = True Then
            Dim nuovoDoc As New Form_Documenti
            With nuovoDoc
                .Owner = frm
                .Registra = False
                .SelezionaTipoDoc(intIDTipoDoc, strCodiceDoc)
                .PulisciCampi()
                .VIsualizzaDocumento(intIDDoc)
                .ShowDialog()
            End With
        End If
    End Sub

    Sub _ApriVenditaBanco(frm As Form, intIDVenditaABanco As Integer, intIDTipoDoc As Integer)
        If AperturaForm.VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = True Then
            If VerificaFormAperto(VBTouch_Screen.Name) = True Then
                MessageBox.Show("Form Reg. Vendita a Banco già aperto!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim nuovaVendita As New VBTouch_Screen
            With nuovaVendita
                .Owner = frm
                .ValorizzaNumCol()
                .Inizializza(intIDTipoDoc)
                .PulisciCampi()
                .SQLVIsualizzaDocumento(intIDVenditaABanco)
                .Text = My.Application.Info.Title & " - Documento di Vendita al Banco - Anno:" & Convert.ToInt32(DataNow().Year)
                .ShowDialog()
            End With
        End If
    End Sub

    Sub _ApriFatturaFornitore(frm As Form, intIDRegFatt As Integer, intIDTipoDoc As Integer)
        Dim nuovaFatt As New Form_RegFatture

        If AperturaForm.VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = True Then
            With nuovaFatt
                .Owner = frm
                .TipoDoc(intIDTipoDoc)
                .PopolaComboBox()
                .PulisciCampi()
                .SQLVIsualizzaDocumento(intIDRegFatt, False)
                .ShowDialog()
            End With
        End If
    End Sub

    Sub _ApriRegFattCarico(frm As Form, intIDFattura As Integer, intIDTipoDoc As Integer)
        Dim nuovaFattCarico As New Form_FattCaricoMagazzino
        If AperturaForm.VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = True Then
            With nuovaFattCarico
                .Owner = frm
                .Registra = False
                .intTipoDocumento = intIDTipoDoc
                .SelezionaTipoDoc()
                .PulisciCampi()
                .SQLVIsualizzaDocumento(intIDFattura)
                .ShowDialog()
            End With
        End If
    End Sub

    Sub _ApriRegNotaAccFornitore(frm As Form, intIDRegNC As Integer, intIDTipoDoc As Integer)
        If AperturaForm.VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = True Then
            Dim nuovanotaAcc As New Form_RegNCreditoForn
            With nuovanotaAcc
                .Owner = frm
                .TipoDoc(intIDTipoDoc)
                .PopolaComboBox()
                .PulisciCampi()
                .VIsualizzaDocumento(intIDRegNC, False)
                .ShowDialog()
            End With
        End If
    End Sub


    Private Sub cmbOrdinaPer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOrdinaPer.SelectedIndexChanged
        Dim strTestoDaMemorizzare As String = ""

        FiltraRecord()

        If Len2(cmbOrdinaPer.Text) <> 0 Then
            strTestoDaMemorizzare = Trim(cmbOrdinaPer.Text)
        End If

        _Agg_StatoCampoTesto("cmbOrdinaPer", Me.Name, strTestoDaMemorizzare)

    End Sub

    Private Sub opzAssegniIncassati_CheckedChanged(sender As Object, e As EventArgs) Handles opzAssegniIncassati.CheckedChanged
        FiltraRecord()
    End Sub

    Private Sub GB_Periodo_Enter(sender As Object, e As EventArgs)

    End Sub

    Private Sub lnk_AnnullaTipoPagamento_Click(sender As Object, e As EventArgs) Handles lnk_AnnullaTipoPagamento.Click
        cmbTipoPagamento.Text = Nothing
    End Sub

    Private Sub mnu_TipoMovimento_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_TipoMovimento.LinkClicked
        If pan_TipoMovimento.Size = New System.Drawing.Size(278, 20) Then
            pan_TipoMovimento.Size = New System.Drawing.Size(278, 100)
        Else
            pan_TipoMovimento.Size = New System.Drawing.Size(278, 20)
        End If

        _Agg_StatoCampoTesto(Me.Name, "pan_TipoMovimento", pan_TipoMovimento.Height)
    End Sub

    Private Sub mnu_TipoConto_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_TipoConto.LinkClicked
        If pan_TipoConto.Size = New System.Drawing.Size(278, 20) Then
            pan_TipoConto.Size = New System.Drawing.Size(278, 150)
        Else
            pan_TipoConto.Size = New System.Drawing.Size(278, 20)
        End If

        _Agg_StatoCampoTesto(Me.Name, "pan_TipoConto", pan_TipoConto.Height)
    End Sub

    Private Sub mnu_DatiPagamento_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_DatiPagamento.LinkClicked
        If pan_StatoPag.Size = New System.Drawing.Size(278, 20) Then
            pan_StatoPag.Size = New System.Drawing.Size(278, 120)
        Else
            pan_StatoPag.Size = New System.Drawing.Size(278, 20)
        End If

        _Agg_StatoCampoTesto(Me.Name, "pan_StatoPag", pan_StatoPag.Height)
    End Sub

    Private Sub mnu_ExpDatex_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_ExpDatex.LinkClicked
        If pan_ExpDatev.Size = New System.Drawing.Size(278, 20) Then
            pan_ExpDatev.Size = New System.Drawing.Size(278, 80)
        Else
            pan_ExpDatev.Size = New System.Drawing.Size(278, 20)
        End If

        _Agg_StatoCampoTesto(Me.Name, "pan_ExpDatev", pan_ExpDatev.Height)
    End Sub

    Private Sub mnu_ClienteFornitore_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_ClienteFornitore.LinkClicked
        If pan_Nominativo.Size = New System.Drawing.Size(278, 20) Then
            pan_Nominativo.Size = New System.Drawing.Size(278, 70)
        Else
            pan_Nominativo.Size = New System.Drawing.Size(278, 20)
        End If

        _Agg_StatoCampoTesto(Me.Name, "pan_Nominativo", pan_Nominativo.Height)
    End Sub

    Private Sub mnu_DatiBanca_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles mnu_DatiBanca.LinkClicked
        If pan_DatiBanca.Size = New System.Drawing.Size(278, 20) Then
            pan_DatiBanca.Size = New System.Drawing.Size(278, 120)
        Else
            pan_DatiBanca.Size = New System.Drawing.Size(278, 20)
        End If

        _Agg_StatoCampoTesto(Me.Name, "pan_DatiBanca", pan_DatiBanca.Height)
    End Sub

    Private Sub opzGiornoCorr_Click(sender As Object, e As EventArgs) Handles opzGiornoCorr.Click
        panPeriodo.Size = New System.Drawing.Size(278, 90)
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzGiornoCorr.BackColor = Color.FromArgb(44, 149, 207)
        opzGiornoCorr.ForeColor = Color.White
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Visible = False

        FiltraRecord()
    End Sub

    Private Sub opzMeseCorrente_Click(sender As Object, e As EventArgs) Handles opzMeseCorrente.Click
        panPeriodo.Size = New System.Drawing.Size(278, 90)
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.FromArgb(44, 149, 207)
        opzMeseCorrente.ForeColor = Color.White
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Visible = False

        FiltraRecord()
    End Sub

End Class
