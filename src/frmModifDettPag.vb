''' <summary>
''' Inserts a due date or deposit, or changes an instalment, of one document in TabPagamenti.
''' frmDettRate fills the public fields, calls PopolaTipoPagamentoFattPA and VisualizzaDati
''' (TipoAgg "INSERIMENTO" or "MODIFICA"; for a change _numRIga is the row of its grid, whose
''' dgIDPagamento is the instalment) and shows the form modally. Conferma writes the row through
''' SQL_RegistraPagamenti (a change re-registers the same IDPagamento with the fields it does not
''' show kept) and reloads the owner's instalments.
''' </summary>
Public Class frmModifDettPag

    Public _numRIga As Integer
    Public _bitAcconto As Boolean
    Public _intIDAnagrafica As Integer
    Public _intTipoDoc As Integer
    Public _IDDoc As Integer
    Public _intIDModPagamento As Integer
    Public _OperazionePagamento As String
    Private _TipoAgg As String
    Private _strDescrDoc As String
    Private _intTipoConto As Integer
    Private _intIDBancaAzienda As Integer
    Private _bitEntrata As Boolean
    Private _bitUscita As Boolean
    Private _valDaSaldare As Decimal
    Private _dtDataVersAssegni As Date?

    Private Sub frmModifDettPag_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
    End Sub

    Sub PopolaTipoPagamentoFattPA()
        Dim clFattura As New ClDatiDocumento
        clFattura.DSTabCodificaFattPA("WHERE TipoCodifica = 'MP'")
        cmbTipoPagamento.DataSource = clFattura.DS_TabCodificaFattPA.Tables("TabCodificaFattPA")
        cmbTipoPagamento.DisplayMember = "Descrizione"
        cmbTipoPagamento.ValueMember = "IDCodifica"
    End Sub

    Public Sub VisualizzaDati(ByVal intIDAnagrafica As Integer, ByVal intIDDoc As Integer, ByVal intTipoDoc As Integer, ByVal strCIG As String, ByVal strDescrDoc As String,
                              ByVal objDataDoc As Object, ByVal strAliquota As String, ByVal dtDataRata As Date?, ByVal valImpoRata As Decimal, ByVal intIDModPagamento As Integer,
                              ByVal intTipoConto As Integer, ByVal dtDataPagamento As Date?, ByVal strAccreditoIn As String, ByVal bitSaldato As Boolean, ByVal valTotDoc As Decimal,
                              ByVal TipoAgg As String, ByVal valSaldato As Decimal, ByVal valDaSaldare As Decimal, ByVal intIDRata As Integer, ByVal valImpoSaldatoRata As Decimal,
                              ByVal bitEntrata As Boolean, ByVal bitUscita As Boolean, ByVal dtDataSaldoDoc As Date?, ByVal intIDBancaAzienda As Integer, ByVal strNote As String,
                              ByVal strTipoPagamento As String, ByVal dtDataVersAssegni As Date?, ByVal bitAssegnoIncassato As Boolean)
        _intIDAnagrafica = intIDAnagrafica
        _IDDoc = intIDDoc
        _intTipoDoc = intTipoDoc
        _strDescrDoc = strDescrDoc
        _TipoAgg = TipoAgg
        _intTipoConto = intTipoConto
        _intIDBancaAzienda = intIDBancaAzienda
        _bitEntrata = bitEntrata
        _bitUscita = bitUscita
        _valDaSaldare = valDaSaldare
        _dtDataVersAssegni = dtDataVersAssegni
        If dtDataRata.HasValue Then dteDataRata.Value = dtDataRata.Value
        txtImportoRata.Text = FormatNumber(valImpoRata, 2)
        cmbAccreditoIn.Text = strAccreditoIn
        If TipoAgg = "MODIFICA" Then chkSaldato.Checked = bitSaldato
        dteDataPagamento.Checked = dtDataPagamento.HasValue
        If dtDataPagamento.HasValue Then dteDataPagamento.Value = dtDataPagamento.Value
        txtNote.Text = strNote
        If Len2(strTipoPagamento) <> 0 Then cmbTipoPagamento.Text = strTipoPagamento
        chkAssegnoIncassato.Checked = bitAssegnoIncassato
        lblTotali.Text = String.Format("Totale {0:N2} - Saldato {1:N2} - Da saldare {2:N2}", valTotDoc, valSaldato, valDaSaldare)
    End Sub

    ''' <summary>
    ''' A new due date or deposit proposes what is left to pay of the document.
    ''' </summary>
    Public Sub CalcolaRataInizialePerInserimento()
        If _valDaSaldare > 0 Then txtImportoRata.Text = FormatNumber(_valDaSaldare, 2)
    End Sub

    Private Sub btnConfermaPagato_Click(sender As Object, e As EventArgs) Handles btnConfermaPagato.Click
        Dim valImporto As Decimal
        If Decimal.TryParse(txtImportoRata.Text, valImporto) = False Or valImporto = 0 Then
            MessageBox.Show("Importo non valido", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If chkSaldato.Checked And Not dteDataPagamento.Checked Then
            MessageBox.Show("Indicare la data di pagamento", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim dataPag As Date? = If(dteDataPagamento.Checked, dteDataPagamento.Value.Date, CType(Nothing, Date?))
        Dim valSaldato As Decimal = If(chkSaldato.Checked, valImporto, 0)
        Dim intIDPagamento As Integer = 0
        ' The fields this form does not show come from the instalment being changed, or from the
        ' document for a new one.
        Dim r As DataRow = Nothing
        If _TipoAgg = "MODIFICA" Then
            intIDPagamento = CInt(CType(Owner, frmDettRate).dgRatePagamenti.Item("dgIDPagamento", _numRIga).Value)
            Dim ds As DataSet = ModSQL_TabPagamenti.SQL_DSTabPagamenti(" AND IDPagamento = " & intIDPagamento, Nothing)
            If ds Is Nothing OrElse ds.Tables(0).Rows.Count = 0 Then Exit Sub
            r = ds.Tables(0).Rows(0)
        Else
            Dim ds As DataSet = cl._DataSet("SELECT * FROM TabDocumenti WHERE IDDocumento = '" & _IDDoc & "'", "TabDocumenti")
            If ds.Tables(0).Rows.Count <> 0 Then r = ds.Tables(0).Rows(0)
        End If
        Dim strNumDoc As String = Valore(r, If(_TipoAgg = "MODIFICA", "NumeroDocumento", "Numerazione"), "").ToString
        Dim dataDoc As Date? = Mod_SqlDataHelper.ToNullableDate(Valore(r, If(_TipoAgg = "MODIFICA", "DataFattura", "DataDocumento"), Nothing))
        Dim valImportoDoc As Decimal = Mod_SqlDataHelper.DbDecimal(Valore(r, If(_TipoAgg = "MODIFICA", "ImportoDocumento", "TotaleIvato"), 0))
        Dim strDescrPag As String = If(_TipoAgg = "MODIFICA", Valore(r, "DescrizionePagamento", "").ToString, Trim(lblTipoPagamento.Text))
        If _TipoAgg = "MODIFICA" Then cl._sql_comando("DELETE FROM TabPagamenti WHERE IDPagamento = " & intIDPagamento, "")
        SQL_RegistraPagamenti(_intIDModPagamento, strDescrPag, dteDataRata.Value.Date, valImporto, chkSaldato.Checked, _bitEntrata, _bitUscita, _intTipoDoc, _strDescrDoc, _IDDoc,
                              strNumDoc, dataDoc, valImportoDoc, _intIDAnagrafica, Valore(r, "RagSociale_Nominativo", "").ToString, Trim(cmbAccreditoIn.Text), dataPag,
                              valImporto - valSaldato, valSaldato, _intTipoConto, Valore(r, "Bloccato", False), _intIDBancaAzienda, Valore(r, "IDBancaNominativo", 0),
                              Valore(r, "DescrBancaAzienda", "").ToString, Valore(r, "DescrbancaNominativo", "").ToString, Valore(r, "TipoContatto", 0), _bitAcconto,
                              Trim(txtNote.Text), Trim(cmbTipoPagamento.Text), _dtDataVersAssegni, chkAssegnoIncassato.Checked, Valore(r, "RibaEmessa", False), intIDPagamento)
        With CType(Owner, frmDettRate)
            .FiltraPagamentiCliente(_IDDoc)
            .RicalcolaSaldoPagamenti()
        End With
        Close()
    End Sub

    ''' <summary>
    ''' Column value of the row, or predef when the row, the column or the value is missing.
    ''' </summary>
    Private Function Valore(r As DataRow, nome As String, predef As Object) As Object
        If r Is Nothing OrElse Not r.Table.Columns.Contains(nome) OrElse IsDBNull(r(nome)) Then Return predef
        Return r(nome)
    End Function

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Close()
    End Sub

End Class
