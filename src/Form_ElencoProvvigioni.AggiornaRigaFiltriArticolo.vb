Partial Public Class Form_ElencoProvvigioni
    Inherits System.Windows.Forms.Form


#Region "Filtro elenco provvigioni"

    ''' <summary>
    ''' Reloads one ElencoProvvigioni record by ID and writes its fields into the grid row at index
    ''' intNumrigaMultipla. The caller picks the row, which lets it refresh a row that is not the
    ''' current one. The index must lie in 0 to RowCount - 1.
    ''' </summary>
    Public Sub AggiornaRigaMultipla(ByVal intIDElencoProvv As Integer, ByVal intNumrigaMultipla As Integer)

        ' With an empty grid there is no row to write, so the method returns before running any
        ' query.
        If dgElencoProvvigioni.RowCount = 0 Then Return

        Dim dstProvv As New DataSet

        ' Only Tables(0) of the returned DataSet is read below, and the ID is placed into the
        ' query text as a quoted value.
        dstProvv = cl._DataSet("select * from ElencoProvvigioni where IDElencoProvv ='" & intIDElencoProvv & "'", "ElencoProvvigioni")

        ' With no matching record, nRecord is -1 and the loop runs zero times, so the row is left
        ' unchanged. With two matches, nRecord is 1: record 0 is written first, then record 1
        ' overwrites the same cells, so the last record wins.
        Dim nRecord As Integer = dstProvv.Tables(0).Rows.Count - 1
        For rec As Integer = 0 To nRecord
            ' Database field names do not always match the column names. For example, TotImpDoc
            ' goes to col_TotaleImponibileDoc, TotDocIvato to col_TotaleIvatoDoc and
            ' ProvvLiquidata to col_LiquidaProvvigione. Keep these pairs aligned when adding
            ' fields.
            dgElencoProvvigioni.Item("col_IDAgente", intNumrigaMultipla).Value = dstProvv.Tables(0).Rows(rec).Item("IDAgente")
            dgElencoProvvigioni.Item("col_IDAnagrafica", intNumrigaMultipla).Value = dstProvv.Tables(0).Rows(rec).Item("IDAnagrafica")
            dgElencoProvvigioni.Item("col_Agente", intNumrigaMultipla).Value = dstProvv.Tables(0).Rows(rec).Item("Agente")
            dgElencoProvvigioni.Item("col_DataDoc", intNumrigaMultipla).Value = dstProvv.Tables(0).Rows(rec).Item("DataDoc")
            dgElencoProvvigioni.Item("col_TotaleImponibileDoc", intNumrigaMultipla).Value = dstProvv.Tables(0).Rows(rec).Item("TotImpDoc")
            dgElencoProvvigioni.Item("col_TotaleIvaDoc", intNumrigaMultipla).Value = dstProvv.Tables(0).Rows(rec).Item("TotIvaDoc")
            dgElencoProvvigioni.Item("col_TotaleIvatoDoc", intNumrigaMultipla).Value = dstProvv.Tables(0).Rows(rec).Item("TotDocIvato")
            dgElencoProvvigioni.Item("col_TotImportoProvvigione", intNumrigaMultipla).Value = dstProvv.Tables(0).Rows(rec).Item("TotProvvigione")
            dgElencoProvvigioni.Item("col_LiquidaProvvigione", intNumrigaMultipla).Value = dstProvv.Tables(0).Rows(rec).Item("ProvvLiquidata")
            dgElencoProvvigioni.Item("col_DataLiquidazione", intNumrigaMultipla).Value = dstProvv.Tables(0).Rows(rec).Item("DataLiquidazione")
            dgElencoProvvigioni.Item("col_TipoCalcolo", intNumrigaMultipla).Value = dstProvv.Tables(0).Rows(rec).Item("TipoCalcolo")
            dgElencoProvvigioni.Item("col_PercProvvSuInteroDoc", intNumrigaMultipla).Value = dstProvv.Tables(0).Rows(rec).Item("PercProvvSuInteroDoc")
            dgElencoProvvigioni.Item("col_CodCategProvv", intNumrigaMultipla).Value = dstProvv.Tables(0).Rows(rec).Item("CodCategProvv")
            ' The Documento link text is written last, after all the totals and commission fields
            ' of the same record.
            dgElencoProvvigioni.Item("col_Documento", intNumrigaMultipla).Value = dstProvv.Tables(0).Rows(rec).Item("Documento")
        Next

    End Sub

    ''' <summary>
    ''' Does the same reload as AggiornaRigaMultipla, but the target row is whichever grid row is
    ''' current when the method is called.
    ''' </summary>
    Public Sub AggiornaRiga(ByVal intIDElencoProvv As Integer)

        If dgElencoProvvigioni.RowCount = 0 Then Return

        ' The current row index is read once, before the query, so every field lands in the row
        ' that was current at the start, even if the current row changes later.
        Dim intCurrentRow As Integer = dgElencoProvvigioni.CurrentRow.Index

        Dim dstProvv As New DataSet

        ' Same single-record query as AggiornaRigaMultipla. The loop below gives the same results:
        ' no change when nothing matches, and the last record wins when several match.
        dstProvv = cl._DataSet("select * from ElencoProvvigioni where IDElencoProvv ='" & intIDElencoProvv & "'", "ElencoProvvigioni")

        Dim nRecord As Integer = dstProvv.Tables(0).Rows.Count - 1
        For rec As Integer = 0 To nRecord
            dgElencoProvvigioni.Item("col_IDAgente", intCurrentRow).Value = dstProvv.Tables(0).Rows(rec).Item("IDAgente")
            dgElencoProvvigioni.Item("col_IDAnagrafica", intCurrentRow).Value = dstProvv.Tables(0).Rows(rec).Item("IDAnagrafica")
            dgElencoProvvigioni.Item("col_Agente", intCurrentRow).Value = dstProvv.Tables(0).Rows(rec).Item("Agente")
            dgElencoProvvigioni.Item("col_DataDoc", intCurrentRow).Value = dstProvv.Tables(0).Rows(rec).Item("DataDoc")
            dgElencoProvvigioni.Item("col_TotaleImponibileDoc", intCurrentRow).Value = dstProvv.Tables(0).Rows(rec).Item("TotImpDoc")
            dgElencoProvvigioni.Item("col_TotaleIvaDoc", intCurrentRow).Value = dstProvv.Tables(0).Rows(rec).Item("TotIvaDoc")
            dgElencoProvvigioni.Item("col_TotaleIvatoDoc", intCurrentRow).Value = dstProvv.Tables(0).Rows(rec).Item("TotDocIvato")
            dgElencoProvvigioni.Item("col_TotImportoProvvigione", intCurrentRow).Value = dstProvv.Tables(0).Rows(rec).Item("TotProvvigione")
            dgElencoProvvigioni.Item("col_LiquidaProvvigione", intCurrentRow).Value = dstProvv.Tables(0).Rows(rec).Item("ProvvLiquidata")
            dgElencoProvvigioni.Item("col_DataLiquidazione", intCurrentRow).Value = dstProvv.Tables(0).Rows(rec).Item("DataLiquidazione")
            dgElencoProvvigioni.Item("col_TipoCalcolo", intCurrentRow).Value = dstProvv.Tables(0).Rows(rec).Item("TipoCalcolo")
            dgElencoProvvigioni.Item("col_PercProvvSuInteroDoc", intCurrentRow).Value = dstProvv.Tables(0).Rows(rec).Item("PercProvvSuInteroDoc")
            dgElencoProvvigioni.Item("col_CodCategProvv", intCurrentRow).Value = dstProvv.Tables(0).Rows(rec).Item("CodCategProvv")
            dgElencoProvvigioni.Item("col_Documento", intCurrentRow).Value = dstProvv.Tables(0).Rows(rec).Item("Documento")
        Next

    End Sub

    ''' <summary>
    ''' The grouping check box re-runs FiltraProvvigioni directly. Unlike the item filters, this is
    ''' not gated by bitAvviaFiltro.
    ''' </summary>
    Private Sub chkRaggruppaPerCliente_Click(sender As Object, e As EventArgs) Handles chkRaggruppaPerCliente.Click
        FiltraProvvigioni()
    End Sub

    ''' <summary>
    ''' Each keystroke in the code box re-filters the items sold per agent, but only while
    ''' bitAvviaFiltro is True.
    ''' </summary>
    Private Sub txtCodArticolo_TextChanged(sender As Object, e As EventArgs) Handles txtCodArticolo.TextChanged
        If bitAvviaFiltro = True Then
            FiltraArticoliVendutiPerAgente()
        End If
    End Sub

    Private Sub txtDescrizione_TextChanged(sender As Object, e As EventArgs) Handles txtDescrizione.TextChanged
        If bitAvviaFiltro = True Then
            FiltraArticoliVendutiPerAgente()
        End If
    End Sub

    Private Sub txtLottoSeriale_TextChanged(sender As Object, e As EventArgs) Handles txtLottoSeriale.TextChanged
        If bitAvviaFiltro = True Then
            FiltraArticoliVendutiPerAgente()
        End If
    End Sub

    ''' <summary>
    ''' Both this handler and the TextChanged handler below call the same filter. Picking a list
    ''' entry can raise both events, so the filter can run twice for one selection.
    ''' </summary>
    Private Sub cmbCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCategoria.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            FiltraArticoliVendutiPerAgente()
        End If
    End Sub

    ''' <summary>
    ''' Also catches categories typed by hand, which change the text without necessarily changing
    ''' SelectedIndex.
    ''' </summary>
    Private Sub cmbCategoria_TextChanged(sender As Object, e As EventArgs) Handles cmbCategoria.TextChanged
        If bitAvviaFiltro = True Then
            FiltraArticoliVendutiPerAgente()
        End If
    End Sub

    ''' <summary>
    ''' Changing the code match mode (starts with, contains, equals) re-filters only when the flag
    ''' is set and Len2 on the code box text evaluates true.
    ''' </summary>
    Private Sub opzCheIniziaPerCodArt_Click(sender As Object, e As EventArgs) Handles opzCheIniziaPerCodArt.Click
        If bitAvviaFiltro = True AndAlso Len2(txtCodArticolo.Text) Then
            FiltraArticoliVendutiPerAgente()
        End If
    End Sub

    Private Sub opzCheContieneCodArt_Click(sender As Object, e As EventArgs) Handles opzCheContieneCodArt.Click
        If bitAvviaFiltro = True AndAlso Len2(txtCodArticolo.Text) Then
            FiltraArticoliVendutiPerAgente()
        End If
    End Sub

    Private Sub opzUgualeACodArt_Click(sender As Object, e As EventArgs) Handles opzUgualeACodArt.Click
        If bitAvviaFiltro = True AndAlso Len2(txtCodArticolo.Text) Then
            FiltraArticoliVendutiPerAgente()
        End If
    End Sub

    ''' <summary>
    ''' Same gating as the code match modes, but tested against the description box text.
    ''' </summary>
    Private Sub opzCheiniziaPerDescr_Click_1(sender As Object, e As EventArgs) Handles opzCheiniziaPerDescr.Click
        If bitAvviaFiltro = True AndAlso Len2(txtDescrizione.Text) Then
            FiltraArticoliVendutiPerAgente()
        End If
    End Sub

    Private Sub opzCheContieneDescr_Click(sender As Object, e As EventArgs) Handles opzCheContieneDescr.Click
        If bitAvviaFiltro = True AndAlso Len2(txtDescrizione.Text) Then
            FiltraArticoliVendutiPerAgente()
        End If
    End Sub

    Private Sub opzUgualeDescr_Click(sender As Object, e As EventArgs) Handles opzUgualeDescr.Click
        If bitAvviaFiltro = True AndAlso Len2(txtDescrizione.Text) Then
            FiltraArticoliVendutiPerAgente()
        End If
    End Sub

    ''' <summary>
    ''' The lot/serial match-mode buttons re-filter on every click. They skip both the
    ''' bitAvviaFiltro check and any test of the lot/serial text.
    ''' </summary>
    Private Sub opzCheiniziaPer_SerialeLotto_Click(sender As Object, e As EventArgs) Handles opzCheiniziaPer_SerialeLotto.Click
        FiltraArticoliVendutiPerAgente()
    End Sub

    Private Sub opzUgualeA_SerialeLotto_Click(sender As Object, e As EventArgs) Handles opzUgualeA_SerialeLotto.Click
        FiltraArticoliVendutiPerAgente()
    End Sub

    ''' <summary>
    ''' The focus handlers pair YellowColor on entry with WhiteColor on exit for each filter
    ''' control. Adding one half without the other would leave a control highlighted or never
    ''' highlighted.
    ''' </summary>
    Private Sub cmbCategoria_GotFocus(sender As Object, e As EventArgs) Handles cmbCategoria.GotFocus
        YellowColor(cmbCategoria)
    End Sub

    Private Sub cmbCategoria_LostFocus(sender As Object, e As EventArgs) Handles cmbCategoria.LostFocus
        WhiteColor(cmbCategoria)
    End Sub

    Private Sub txtLottoSeriale_GotFocus(sender As Object, e As EventArgs) Handles txtLottoSeriale.GotFocus
        YellowColor(txtLottoSeriale)
    End Sub

    Private Sub txtLottoSeriale_LostFocus(sender As Object, e As EventArgs) Handles txtLottoSeriale.LostFocus
        WhiteColor(txtLottoSeriale)
    End Sub

    Private Sub txtCodArticolo_GotFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.GotFocus
        YellowColor(txtCodArticolo)
    End Sub

    Private Sub txtCodArticolo_LostFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.LostFocus
        WhiteColor(txtCodArticolo)
    End Sub

    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

#End Region


End Class
