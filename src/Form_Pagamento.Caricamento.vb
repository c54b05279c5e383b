Imports System.Data.SqlClient
Imports Utility.VariabiliGlobali

Partial Public Class Form_Pagamento
    Inherits System.Windows.Forms.Form

    Private WithEvents btnRataNonSaldata As System.Windows.Forms.Button
    Private WithEvents btnRataSaldata As System.Windows.Forms.Button

#Region "Procedure generali"
    ''' <summary>
    ''' Only closes the window; nothing entered in the form is written from here.
    ''' </summary>
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Activated fires each time the window regains focus, not just on first display, so the cursor
    ''' goes back to txtImporto whenever the user returns to this form.
    ''' </summary>
    Private Sub Form_Pagamento_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        txtImporto.Focus()
    End Sub
    ''' <summary>
    ''' Sizes the window from _IDPagamento, fills the partial payments grid when there is an
    ''' instalment, then applies the amount format and calls RicalcolaStatoRata only if rows were
    ''' loaded.
    ''' </summary>
    Private Sub Form_Pagamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        txtIDPagamento.Text = _IDPagamento
        ' For example, _IDPagamento = 0 gives a 490 high window with a 10 high partials panel, so
        ' the grid is effectively hidden. Any other value gives 700 and 220 and loads the grid.
        If _IDPagamento = 0 Then
            Me.Height = 490
            Me.panParziali.Height = 10
        Else
            Me.Height = 700
            Me.panParziali.Height = 220
            LeggiInTabDettagliPag() 'Popolo il datagrid dei parziali (x rate con più parziali)
        End If

        VerificaInsRatePagamenti()

        'Forzo il formato numerico in gironata sulla griglia
        col_ImportoPagato.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecTotDoc)


        ' The grid can only hold rows if the load step above ran and the query returned records,
        ' so a new instalment, or one with no partials yet, skips RicalcolaStatoRata.
        If dgDettParziali.RowCount > 0 Then
            RicalcolaStatoRata()
        End If

    End Sub


    Private Sub VerificaInsRatePagamenti()

    End Sub
    ''' <summary>
    ''' Appends one grid row per TabPagamentiDettagli record that matches both _IDDocumento and
    ''' _IDPagamento. It does not clear the grid first; Load calls it once, while the grid is still
    ''' empty.
    ''' </summary>
    Private Sub LeggiInTabDettagliPag()
        Dim _reader As SqlDataReader
        ' With CommandBehavior.CloseConnection, the connection stays open until the reader is
        ' closed and is released together with it.
        _reader = cl._command_for_SqlDataReader("SELECT * FROM TabPagamentiDettagli" &
                                    " WHERE IDDocumento = @IDDocumento" &
                                    " AND IDPagamento = @IDPagamento", Nothing, New Dictionary(Of String, Object) From {
                                        {"@IDDocumento", _IDDocumento},
                                        {"@IDPagamento", _IDPagamento}
                                    }, 0).ExecuteReader(CommandBehavior.CloseConnection)
        While _reader.Read()
            ' The row count is read before Add so the cell writes that follow can address the
            ' newly added row by index and column name.
            Dim _NewRow As Integer = dgDettParziali.RowCount()
            dgDettParziali.Rows.Add()
            dgDettParziali.Item("col_IDDettPagamento", _NewRow).Value = _reader("IDDettPagamento")
            ' Taken from the field rather than the reader, which gives the same value because the
            ' query filters on it.
            dgDettParziali.Item("col_IDPagamento", _NewRow).Value = _IDPagamento
            dgDettParziali.Item("col_DescrizionePagamento", _NewRow).Value = _reader("DescrizionePagamento")
            dgDettParziali.Item("col_DataPagamento", _NewRow).Value = _reader("DataPagamento")
            ' The raw stored amount goes in; its display follows the column's numeric format.
            dgDettParziali.Item("col_ImportoPagato", _NewRow).Value = _reader("ImportoPagato")
            dgDettParziali.Item("col_IDDocumento", _NewRow).Value = _reader("IDDocumento")
        End While
        ' This Close also closes the connection because of CloseConnection.
        _reader.Close()
    End Sub
#End Region
#Region "Tipo pagamento per FattPa"
    ''' <summary>
    ''' Binds cmbTipoPagamento to the TabCodificaFattPA rows whose TipoCodifica is 'MP'. The list
    ''' shows Descrizione, and SelectedValue returns IDCodifica. Load does not call it, so the
    ''' caller must call it for the list to fill.
    ''' </summary>
    Public Sub PopolaTipoPagamentoFattPA()
        Dim _DataSet As New DataSet
        Dim cDati As New ClDatiDocumento
        ' The argument is a ready-made WHERE clause. The fill must run before DS_TabCodificaFattPA
        ' is read on the next line.
        cDati.DSTabCodificaFattPA("WHERE TipoCodifica = 'MP'")
        _DataSet = cDati.DS_TabCodificaFattPA


        cmbTipoPagamento.DataSource = _DataSet.Tables("TabCodificaFattPA")
        cmbTipoPagamento.DisplayMember = "Descrizione"
        cmbTipoPagamento.ValueMember = "IDCodifica"
    End Sub
#End Region

End Class
