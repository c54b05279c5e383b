Imports System.Data.SqlClient
Imports System.Globalization

Partial Public Class Form_RegFatture
    Inherits System.Windows.Forms.Form

    Dim intIDFattura As Integer
    Dim intAnnoDocumento As Integer
    Dim DataDocumento As Date
    Private _dataDocumentoFornitoreOriginale As Date?

    Dim nCol_CalcRitAcconto As Integer
    Dim ncol_CentroDiCosto As Integer
    Dim nCol_AliquotaIVA As Integer
    Dim nCol_IDCodIva As Integer
    Dim nCol_IDTipoConto As Integer
    Dim ncol_TipoConto As Integer

    Friend WithEvents txtLibero3 As TextBox
    Friend WithEvents txtLibero2 As TextBox
    Friend WithEvents txtLibero1 As TextBox
    Friend WithEvents txtIDConto As TextBox
    Friend WithEvents txtDescrizioneConto As TextBox

    Public Sub SQLVIsualizzaDocumento(intIDFattura As Integer, bitDuplicazioneDoc As Boolean)
        Try
            If intIDFattura <= 0 Then Exit Sub

            btnRegistra.Text = "Modifica"
            Registra = False
            Me.intIDFattura = intIDFattura

            txtNomInModifica.Visible = True
            txtIDFattura.Text = intIDFattura.ToString()

            ' --- Helper inline per normalizzare le chiamate SQL ---
            Dim soloTesto As Func(Of Object, String) =
            Function(valore As Object) As String
                If valore Is Nothing OrElse valore Is DBNull.Value Then Return ""
                Return Convert.ToString(valore).Trim()
            End Function

            Dim soloIntero As Func(Of Object, Integer) =
        Function(valore As Object) As Integer
            If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0
            Try
                Return Convert.ToInt32(valore)
            Catch
                Return 0
            End Try
        End Function

            Dim soloDecimale As Func(Of Object, Decimal) =
        Function(valore As Object) As Decimal
            If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0D
            Try
                Return Convert.ToDecimal(valore, CultureInfo.CurrentCulture)
            Catch
                Return 0D
            End Try
        End Function

            Dim soloBoolean As Func(Of Object, Boolean) =
        Function(valore As Object) As Boolean
            If valore Is Nothing OrElse valore Is DBNull.Value Then Return False
            Try
                Return Convert.ToBoolean(valore)
            Catch
                Return False
            End Try
        End Function

            Dim DataDocumentoDaObject As Func(Of Object, Date?) =
        Function(valore As Object) As Date?
            If valore Is Nothing OrElse valore Is DBNull.Value Then Return Nothing
            If TypeOf valore Is Date Then
                Dim dataDiretta As Date = CDate(valore)
                If dataDiretta.Year < 1753 Then Return Nothing
                Return dataDiretta.Date
            End If
            Dim testoData As String = Convert.ToString(valore).Trim()
            If testoData = "" OrElse testoData = "  /  /" OrElse testoData = "/  /" Then Return Nothing
            Dim dataLetta As Date
            If Date.TryParseExact(testoData, New String() {"dd/MM/yyyy", "d/M/yyyy", "dd-MM-yyyy", "d-M-yyyy", "yyyy-MM-dd", "yyyyMMdd"}, CultureInfo.GetCultureInfo("it-IT"), DateTimeStyles.None, dataLetta) Then
                If dataLetta.Year < 1753 Then Return Nothing
                Return dataLetta.Date
            ElseIf Date.TryParse(testoData, dataLetta) Then
                If dataLetta.Year < 1753 Then Return Nothing
                Return dataLetta.Date
            End If
            Return Nothing
        End Function

            Dim soloNumero As Func(Of Object, String) =
        Function(valore As Object) As String
            Return FormatNumber(soloDecimale(valore), ModSQL_TabParametri.SQL_intNumDecTotDoc)
        End Function

            Dim FormattaDataDocumentoPerUI As Func(Of Date?, String) =
        Function(dataValore As Date?) As String
            If Not dataValore.HasValue Then Return ""
            Return dataValore.Value.ToString("dd/MM/yyyy")
        End Function

            Dim ImpostaDataPicker As Action(Of DateTimePicker, Date?) =
        Sub(controllo As DateTimePicker, dataValore As Date?)
            If dataValore.HasValue Then
                controllo.ShowCheckBox = False
                controllo.Value = dataValore.Value.Date
            Else
                controllo.ShowCheckBox = True
                controllo.Checked = False
            End If
        End Sub

            ' --- Carica dati tabella ---
            Dim dtTabDocumento As New DataTable
            Using scSQL As New SqlConnection(DB_connessione.GetConnectionString)
                Using Dacomando As New SqlCommand("SELECT * FROM TabDocumenti WHERE IDDocumento = @IDDocumento", scSQL)
                    Dacomando.Parameters.Add("@IDDocumento", SqlDbType.Int).Value = intIDFattura

                    Using sdaschema As New SqlDataAdapter(Dacomando)
                        sdaschema.Fill(dtTabDocumento)
                    End Using
                End Using
            End Using

            ' --- Popola campi principali ---
            If dtTabDocumento.Rows.Count = 0 Then
                MessageBoxAutoClose.Show("Documento non trovato.", "Attenzione")
                Exit Sub
            End If

            For Each r As DataRow In dtTabDocumento.Rows
                If soloIntero(r("IDAnagrafica")) = 0 Then
                    intIDFornitore = 0
                    txtNomInModifica.Text = ""
                Else
                    intIDFornitore = soloIntero(r("IDAnagrafica"))
                    txtNomInModifica.Text = soloTesto(r("RagSociale_Nominativo"))
                End If
                txtIDFornitore.Text = intIDFornitore.ToString()
                FiltraDatiFornitore(intIDFornitore)

                txtNumDoc.Text = soloTesto(r("NumeroDocumento"))
                txtNumFatt.Text = soloTesto(r("NumFattFornitore"))

                ' Salvo ed uso date normalizzate per eventuali confronti futuri
                Dim dataRegistrazione = DataDocumentoDaObject(r("DataDocumento"))
                Dim dataFornitore = DataDocumentoDaObject(r("DataFattFornitore"))
                _dataRegistrazioneOriginale = dataRegistrazione
                _dataDocumentoFornitoreOriginale = dataFornitore
                If dataRegistrazione.HasValue Then
                    DataDocumento = dataRegistrazione.Value.Date
                    intAnnoDocumento = dataRegistrazione.Value.Year
                End If
                ImpostaDataPicker(dteDataRegDoc, dataRegistrazione)
                ImpostaDataPicker(dteDataFattura, dataFornitore)

                txtDescrizioneConto.Text = ""
                txtIDConto.Text = ""

                txtNotaDescrizione.Text = soloTesto(r("NoteGeneriche"))
                txtTotIvato.Text = soloNumero(r("TotaleIvato"))
                txtTotImponibile.Text = soloNumero(r("TotaleImponibile"))
                txtTotIVA.Text = soloNumero(r("TotaleIva"))
                txtNettoAPagare.Text = soloNumero(r("NettoAPagare"))

                ' Ritenuta
                If soloDecimale(r("percRitAcconto")) = 0 Then
                    opzRitenutaAcconto.Checked = False
                    opzRitenutaAcconto.BackColor = Color.Transparent
                    txtPercRitAcconto.Enabled = False
                    txtPercRitAccSuImp.Enabled = False
                    lblRitAccontoSuImpon.Text = "Rit.Acconto (%) su Tot Impon."
                    txtPercRitAcconto.Text = ""
                    lblRitAccontoSuImpon.Enabled = False
                    txtRitAccontoSuImp.Text = FormatNumber(0, ModSQL_TabParametri.SQL_intNumDecTotDoc)
                    txtRitAccontoSuImp.Enabled = False
                    txtPercRitAccSuImp.Text = "100"

                    lblNettoAPagare.Enabled = False
                    txtNettoAPagare.Enabled = False
                Else
                    opzRitenutaAcconto.BackColor = Color.Lavender
                    opzRitenutaAcconto.Checked = True
                    txtPercRitAcconto.Text = soloDecimale(r("percRitAcconto")).ToString
                    txtRitAccontoSuImp.Text = soloNumero(r("RitAcconto"))
                    txtNettoAPagare.Text = soloNumero(r("NettoAPagare"))
                    txtPercRitAccSuImp.Text = soloDecimale(r("percSuImponRitAcc")).ToString
                End If

                ' Campi liberi
                txtLibero1.Text = soloTesto(r("Libero1"))
                txtLibero2.Text = soloTesto(r("Libero2"))
                txtLibero3.Text = soloTesto(r("Libero3"))

                ' Sezione pagamento
                txtAcconto.Text = soloNumero(r("Acconto"))
                txtSaldato.Text = soloNumero(r("TotaleSaldato"))
                txtDaSaldare.Text = soloNumero(r("TotaleSaldoResiduo"))
                txtTotImportoPagamento.Text = soloNumero(r("NettoAPagare")) 'Inizializzazione campo della sezione di pagamento

                Dim bitPagato = soloBoolean(r("Pagato"))
                Dim dataSaldoDoc = DataDocumentoDaObject(r("DataSaldoDoc"))
                If bitPagato Then
                    opzDocSaldato.Checked = True
                    panInfoPagDoc.BackColor = Color.LightGreen
                    linkModDataSaldoDoc.Visible = True
                Else
                    opzDocSaldato.Checked = False
                    panInfoPagDoc.BackColor = Color.Salmon
                    linkModDataSaldoDoc.Visible = False
                End If

                txtDataSaldoDoc.Text = FormattaDataDocumentoPerUI(dataSaldoDoc)

                If soloIntero(r("IDModPagamento")) = 0 Then
                    cmbPagamento.Text = ""
                Else
                    cmbPagamento.SelectedValue = soloIntero(r("IDModPagamento"))
                End If
                opzPagato.Checked = soloBoolean(r("Pagato"))

                If soloIntero(r("IDCentroDiCosto")) = 0 Then
                    cmbCentriDiCosto.Text = ""
                Else
                    cmbCentriDiCosto.SelectedValue = soloIntero(r("IDCentroDiCosto"))
                End If

                opzInsPrzIvato.Checked = soloBoolean(r("DocConPrzIvati"))
                SelezionaIvatoNonIvato()

            Next

            ' --- Carica dettagli ---

            Dim DSDettagli As DataSet
            DSDettagli = ModSQLTabRegFatturaPagamenti.SQL_DSTabRegFatturaPagamenti_Dettaglio(intIDFattura)

            If DSDettagli IsNot Nothing AndAlso DSDettagli.Tables.Count > 0 Then
                For n As Integer = 0 To DSDettagli.Tables(0).Rows.Count - 1
                    Dim rDettagli As DataRow = DSDettagli.Tables(0).Rows(n)

                    Dim intDettIDRiga As Integer = soloIntero(rDettagli("IDRiga"))
                    Dim curDettImporto As Decimal = soloDecimale(rDettagli("Importo"))
                    Dim intDettIDCodIva As Integer = soloIntero(rDettagli("IDCodiceIva"))
                    Dim intDettIDTipoConto As Integer = soloIntero(rDettagli("IDTipoCOnto"))
                    Dim txtDettDesrizione As String = soloTesto(rDettagli("Descrizione"))
                    Dim bitCalcRitAcconto As Boolean = soloBoolean(rDettagli("CalcRitAcconto"))
                    Dim intIDCentroDicosto As Integer = soloIntero(rDettagli("IDCentroDicosto"))

                    Dim rowCount As Integer = dgDettagli.RowCount
                    dgDettagli.Rows.Add()
                    dgDettagli.Item(0, rowCount).Value = intDettIDRiga
                    dgDettagli.Item(1, rowCount).Value = intIDFattura
                    dgDettagli.Item(2, rowCount).Value = curDettImporto
                    dgDettagli.Item(6, rowCount).Value = txtDettDesrizione
                    dgDettagli.Item(nCol_CalcRitAcconto, rowCount).Value = bitCalcRitAcconto
                    dgDettagli.Item(nCol_IDCodIva, rowCount).Value = intDettIDCodIva

                    ' Aliquota iva

                    If intDettIDCodIva = 0 Then
                        dgDettagli.Item(nCol_AliquotaIVA, rowCount).Value = "Selezionare Aliquota  (Apri...)"
                    Else
                        dgDettagli.Item(nCol_AliquotaIVA, rowCount).Value = Mod_TabCodiciIva.SQL_RicavaDescrIva(intDettIDCodIva).ToString & "  (Apri...)"
                    End If

                    ' Tipo di CONTO
                    dgDettagli.Item(nCol_IDTipoConto, rowCount).Value = intDettIDTipoConto

                    If intDettIDTipoConto = 0 Then
                        dgDettagli.Item(ncol_TipoConto, rowCount).Value = "Tipo di Conto  (Apri...)"
                    Else
                        Dim DescrizioneTipoConto As String
                        DescrizioneTipoConto = Trim(VariabiliGlobali.cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = " & intDettIDTipoConto))
                        dgDettagli.Item(ncol_TipoConto, rowCount).Value = DescrizioneTipoConto & "  (Apri...)"
                    End If

                    ' Centro di costo
                    dgDettagli.Item(ncol_IDCentroDiCosto, rowCount).Value = intIDCentroDicosto

                    If intIDCentroDicosto = 0 Then
                        dgDettagli.Item(ncol_CentroDiCosto, rowCount).Value = "Centri di Costo  (Apri...)"
                    Else
                        Dim DescrCentroDiCosto As String
                        DescrCentroDiCosto = Trim(VariabiliGlobali.cl.sqlScalar_str("SELECT Descrizione FROM TabRifCodici WHERE ID = " & intIDCentroDicosto))
                        dgDettagli.Item(ncol_CentroDiCosto, rowCount).Value = DescrCentroDiCosto & "  (Apri...)"
                    End If

                    CalcoliInDettagli(rowCount)

                Next
            End If

            If bitDuplicazioneDoc = False Then Tab_FileAllegati(intIDFattura)

            ' Carica i dati del pagamento sulla scorta dell'IDDocumento di tipo pagamento che EVENTUALMENTE salda il doc. fornitore
            ' (deve essere ottenuto dalla tabTabRegFatturaPagamenti_Dettaglio)
            ' Seleziono eventuale pagamento legato al documento
            Dim intIDDocPagEventualeSaldoDocumento As Integer
            intIDDocPagEventualeSaldoDocumento = VariabiliGlobali.cl._sqlScalar_int("SELECT IDDocumento FROM TabRegFatturaPagamenti_Dettaglio WHERE IDDocIncluso = " & intIDFattura, Nothing)
            Dim txtDescrDocPag As String = ""
            If intIDDocPagEventualeSaldoDocumento <> 0 Then
                txtDescrDocPag = soloTesto(VariabiliGlobali.cl.sqlScalar_str("SELECT DescrizioneDoc FROM TabDocumenti WHERE IDDocumento = " & intIDDocPagEventualeSaldoDocumento))
            End If
            lblAccredito.Text = "Dati pagamento: " & txtDescrDocPag

            Dim TabPagFatturaFornitore As DataTable
            TabPagFatturaFornitore = VariabiliGlobali.cl._DataTable("SELECT * FROM TabPagamenti WHERE IDDocumento = " & intIDDocPagEventualeSaldoDocumento, DB_connessione.GetConnectionString)
            If Not TabPagFatturaFornitore Is Nothing Then
                TabPagFatturaFornitore.TableName = "TabPagamenti"
            End If
            dbPagNotaAccredito.AutoGenerateColumns = False
            dbPagNotaAccredito.DataSource = TabPagFatturaFornitore

            FiltraPagamentiFornitore(intIDFattura, intTipoDocumento)
            CalcoloTotali()

        Catch ex As Exception
            MessageBox.Show("Errore durante la visualizzazione del documento." & vbCrLf & ex.Message, "Visualizza documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub PopolaCmbIva()
        Dim ds As DataSet
        ds = Mod_TabCodiciIva.SQL_DSTabellaCodiciIva(Nothing)
        cmbIVA.DataSource = ds.Tables("TabellaCodiciIva")
        cmbIVA.DisplayMember = "Descrizione"
        cmbIVA.ValueMember = "IDCodiceIva"
    End Sub
    Public Sub PopolaModPagamenti()
        Dim ds As DataSet
        ds = ModSQL_TabModalitaPagamento.SQL_DSTabModalitaPagamento(Nothing)
        cmbPagamento.DataSource = ds.Tables("TabModalitaPagamento")
        cmbPagamento.DisplayMember = "descrizione"
        cmbPagamento.ValueMember = "IDModPagamento"
    End Sub
    Public Sub PopolaCentroDiCosto()
        Dim strSQL As String = "SELECT ID, Codice, Descrizione FROM TabRifCodici WHERE Oggetto ='CentriCosto'"
        Dim ds As DataSet
        ds = VariabiliGlobali.cl._DataSet(strSQL, "TabRifCodici")
        cmbCentriDiCosto.DataSource = ds.Tables("TabRifCodici")
        cmbCentriDiCosto.DisplayMember = "Descrizione"
        cmbCentriDiCosto.ValueMember = "ID"
    End Sub

    Private Sub btnDescIVA_Click(sender As Object, e As EventArgs) Handles btnDescIVA.Click
        Try
            VariabiliGlobali.intElementoSel = 0
            Dim txtPrevioSel As String = cmbIVA.Text
            AperturaForm.visCodiciIva(Me)
            PopolaCmbIva()
            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = Nothing Then
                If VerificaLunghezzaNulla.Len2(txtPrevioSel) = 0 Then
                    cmbIVA.Text = Nothing
                Else
                    cmbIVA.Text = txtPrevioSel
                End If
            Else
                cmbIVA.SelectedValue = VariabiliGlobali.intElementoSel
            End If
        Catch ex As Exception
            MessageBox.Show("Errore durante il caricamento dei codici IVA." & vbCrLf & ex.Message, "Codici IVA", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        If btnRegistra.Text = "Registra" Then
            If dgDettagli.Rows.Count > 0 Then
                If MessageBox.Show("Attenzione documento non salvato! Vuoi annullare il documento in corso?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    NuovoDocumento()
                Else
                    Exit Sub
                End If
            Else
                NuovoDocumento()
            End If
        Else
            NuovoDocumento()
        End If
    End Sub

    Public Sub NuovoDocumento()
        Registra = True
        btnRegistra.Text = "Registra"
        txtNumFatt.Text = Nothing
        dteDataFattura.Value = VariabiliGlobali.DataNow.Date
        dteDataRegDoc.Value = VariabiliGlobali.DataNow.Date
        DataDocumento = dteDataRegDoc.Value
        intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)
        VariabiliGlobali.CollectionArtInDoc.Clear()
        dgDettagli.Rows.Clear()

        If opzInsPrzIvato.Checked = True Then
            lblImporto.Text = "Importo Ivato"
            dgDettagli.Columns(3).HeaderText = "Importo ivato"
        Else
            lblImporto.Text = "Importo iva escl"
            dgDettagli.Columns(3).HeaderText = "Importo iva escl"
        End If
        PulisciCampi()
        Dim NumeroStrutturato As String = ""
        If VerificaLunghezzaNulla.Len2(cmbNr2.Text) = 0 Then
            NumeroStrutturato = ""
        Else
            NumeroStrutturato = Trim(cmbNr2.Text)
        End If

        txtNumDoc.Text = Mod_FunzioniSQL.SQL_NuovoNumeroDoc(intAnnoDocumento, NumeroStrutturato, intTipoDocumento)
        txtNomInModifica.Focus()
    End Sub

    Public Sub NuovoDocumentoDuplicato()
        Registra = True
        btnRegistra.Text = "Registra"
        _dataRegistrazioneOriginale = Nothing
        _dataDocumentoFornitoreOriginale = Nothing
        txtNumFatt.Text = Nothing
        'Le seguenti date possono essere gestite manualmente:
        dteDataFattura.Value = VariabiliGlobali.DataNow.Date
        dteDataRegDoc.Value = VariabiliGlobali.DataNow.Date
        DataDocumento = dteDataRegDoc.Value
        intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)
        VariabiliGlobali.CollectionArtInDoc.Clear()

        If opzInsPrzIvato.Checked = True Then
            lblImporto.Text = "Importo Ivato"
            dgDettagli.Columns(3).HeaderText = "Importo ivato"
        Else
            lblImporto.Text = "Importo iva escl"
            dgDettagli.Columns(3).HeaderText = "Importo iva escl"
        End If
        Dim NumeroStrutturato As String = ""
        If VerificaLunghezzaNulla.Len2(cmbNr2.Text) = 0 Then
            NumeroStrutturato = ""
        Else
            NumeroStrutturato = Trim(cmbNr2.Text)
        End If

        txtNumDoc.Text = Mod_FunzioniSQL.SQL_NuovoNumeroDoc(intAnnoDocumento, NumeroStrutturato, intTipoDocumento)
        InserisciRateInCollection()
    End Sub

    Private Sub btnAggiungiAlDoc_Click(sender As Object, e As EventArgs) Handles btnAggiungiAlDoc.Click
        If VerificaInserimentoFornitore() = False Then Exit Sub
        If VerificaLunghezzaNulla.Len2(txtDescrizione.Text) = 0 Then
            MessageBox.Show("Inserire la descrizione!", "Campo Obbligatorio", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizione.Focus()
            Exit Sub
        End If
        AggiungiRiga()
        txtImporto.Focus()
    End Sub

End Class
