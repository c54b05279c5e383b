Partial Public Class Form_ElencoAnagrafica

    ''' <summary>
    ''' Column widths come from the configuration file, one value per col_ column and form name.
    ''' </summary>
    Private Sub SetupDataGridView()
        For Each col As DataGridViewColumn In dgElencoNominativi.Columns
            If col.Name.StartsWith("col_") AndAlso col.Visible Then col.Width = _DimColInAnagrafica(col.Name, Me.Name)
        Next
    End Sub

    ''' <summary>
    ''' Writes the current widths of the same columns back to the configuration file.
    ''' </summary>
    Private Sub AggiornaDimCOlonne()
        For Each col As DataGridViewColumn In dgElencoNominativi.Columns
            If col.Name.StartsWith("col_") AndAlso col.Visible Then _Agg_DimColInAnagrafica(col.Name, Me.Name, col.Width)
        Next
    End Sub

    ''' <summary>
    ''' Opens the Cliente / Fornitore / Agente menu under the new-contact button.
    ''' </summary>
    Private Sub VisMenuCOntext()
        ContextMenuRicerca.Show(btnNewCliente, 0, btnNewCliente.Height)
    End Sub

    ''' <summary>
    ''' Reloads the list from ANAGRAFICA with the search boxes, the contact type and the check
    ''' boxes, as Form_RicercaNominativi.Filtra does; the filter is kept for the print.
    ''' </summary>
    Public Sub FiltraRecord()
        Try
            Dim _strFiltro As New System.Text.StringBuilder
            Dim DSElencoNominativi As DataSet
            If Len2(txtCercaXRagSociale.Text) Then
                If opzCheiniziaPerDescr.Checked Then
                    _strFiltro.Append("AND ANAGRAFICA.DescrizioneNominativo LIKE '" & Trim(Apici(txtCercaXRagSociale.Text)) & "%' ")
                Else
                    _strFiltro.Append("AND ANAGRAFICA.DescrizioneNominativo LIKE '%" & Trim(Apici(txtCercaXRagSociale.Text)) & "%' ")
                End If
            End If
            If Len2(txtCercaCodCliente.Text) Then
                _strFiltro.Append("AND ANAGRAFICA.Codice LIKE '" & Trim(Apici(txtCercaCodCliente.Text)) & "%' ")
            End If
            If Len2(txtCercaXPIva.Text) Then
                _strFiltro.Append("AND (ANAGRAFICA.Piva LIKE '" & Trim(Apici(txtCercaXPIva.Text)) & "%' OR ANAGRAFICA.CodiceFiscale LIKE '" & Trim(Apici(txtCercaXPIva.Text)) & "%') ")
            End If
            If Len2(txtCercaPerComune.Text) Then
                _strFiltro.Append("AND ANAGRAFICA.Città LIKE '" & Trim(Apici(txtCercaPerComune.Text)) & "%' ")
            End If
            If Len2(txtCercaXProvincia.Text) Then
                _strFiltro.Append("AND ANAGRAFICA.Provincia LIKE '" & Trim(Apici(txtCercaXProvincia.Text)) & "%' ")
            End If
            If Len2(txtCErcaPerINdirizzo.Text) Then
                If opzCheIniziaIndirizzo.Checked Then
                    _strFiltro.Append("AND ANAGRAFICA.Indirizzo LIKE '" & Trim(Apici(txtCErcaPerINdirizzo.Text)) & "%' ")
                ElseIf opzCheContieneIndirizzo.Checked Then
                    _strFiltro.Append("AND ANAGRAFICA.Indirizzo LIKE '%" & Trim(Apici(txtCErcaPerINdirizzo.Text)) & "%' ")
                End If
            End If
            If Len2(txtCercaPerTelefonoCellFax.Text) Then
                _strFiltro.Append("AND (ANAGRAFICA.Telefono LIKE '" & Trim(Apici(txtCercaPerTelefonoCellFax.Text)) & "%' OR ANAGRAFICA.Telefono2 LIKE '" & Trim(Apici(txtCercaPerTelefonoCellFax.Text)) & "%' OR ANAGRAFICA.Cellulare LIKE '" & Trim(Apici(txtCercaPerTelefonoCellFax.Text)) & "%' OR ANAGRAFICA.Fax LIKE '" & Trim(Apici(txtCercaPerTelefonoCellFax.Text)) & "%') ")
            End If

            Dim bitCliente As Boolean = True
            Dim bitFornitore As Boolean = True
            intIDTipoContatto = Me.cmbTipoContatto.SelectedIndex

            If intIDTipoContatto > 0 Then
                Select Case intIDTipoContatto
                    Case 1 'cliente
                        _strFiltro.Append("AND ANAGRAFICA.bitCliente = '" & bitCliente & "' ")
                    Case 2 'fornitore
                        _strFiltro.Append("AND ANAGRAFICA.bitFornitore = '" & bitFornitore & "' ")
                    Case Else
                        _strFiltro.Append("AND ANAGRAFICA.TipoContatto = '" & intIDTipoContatto & "' ")
                End Select
            End If

            Dim intIDCateg As Integer = Me.cmbCategCliente.SelectedValue
            If Len2(Me.cmbCategCliente.Text) And cmbTipoContatto.Text <> "Tutti" Then 'filtro con la categoria cliente solo se filtri clienti
                _strFiltro.Append("AND ANAGRAFICA.IDcategoriaCliente = '" & intIDCateg & "' ")
            End If
            If chkNominativiConTesseraPunti.Checked Then 'solo i contatti con tessera punti
                _strFiltro.Append("AND ISNULL(ANAGRAFICA.CodTesseraPunti, '') <> '' ")
            End If
            If CheckMostraContattiDisabilitati.Checked = False Then 'mostro solo i contatti abilitati
                _strFiltro.Append("AND ANAGRAFICA.bitDisabilita <> '" & True & "' ")
            End If
            Dim Strsql As String = "SELECT ANAGRAFICA.*, ANAGRAFICA_1.DescrizioneNominativo AS AgenteAssociato " & _
            "FROM ANAGRAFICA LEFT OUTER JOIN " & _
            "ANAGRAFICA AS ANAGRAFICA_1 ON ANAGRAFICA.IDAgenteAssociato = ANAGRAFICA_1.IDAnagrafica " & _
            "WHERE ANAGRAFICA.IDAnagrafica > 0 " & _strFiltro.ToString.Substring(0) & _
                " ORDER BY ANAGRAFICA.DescrizioneNominativo"

            _strFiltriReport = _strFiltro.ToString.Substring(0)

            DSElencoNominativi = cl._DataSet(Strsql, "ANAGRAFICA")

            dgElencoNominativi.AutoGenerateColumns = False
            dgElencoNominativi.DataSource = DSElencoNominativi
            dgElencoNominativi.DataMember = "ANAGRAFICA"
            DSElencoAnagrafica = DSElencoNominativi

            For i As Integer = 0 To DSElencoAnagrafica.Tables("ANAGRAFICA").Rows.Count - 1
                If DSElencoAnagrafica.Tables("ANAGRAFICA").Rows(i)("bitDisabilita") = True Then
                    dgElencoNominativi.Rows(i).DefaultCellStyle.BackColor = Color.Salmon
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Hands either the filtered list or the selected rows to the export window.
    ''' </summary>
    Private Sub EsportaDati()
        CollectionClientiDaEsportare.Clear()
        For Each row As DataGridViewRow In Me.dgElencoNominativi.SelectedRows
            CollectionClientiDaEsportare.Add(CInt(row.Cells("IDAnagrafica_").Value))
        Next
        AperturaForm.visEsportaClienti(Me, DSElencoAnagrafica, CollectionClientiDaEsportare, opzExportaFiltrati.Checked, cmbTipoContatto.Text)
    End Sub

    ''' <summary>
    ''' Called by FormSelTipoStampaPag: prints the contacts of the current filter
    ''' ("StampaFiltro") or only the selected rows ("StampaSelezione").
    ''' </summary>
    Public Sub SelTIpoStampa(ByVal TipoRecord As String)
        Dim strFiltro As String = _strFiltriReport
        If TipoRecord = "StampaSelezione" Then
            Dim IDs As New List(Of String)
            For Each row As DataGridViewRow In Me.dgElencoNominativi.SelectedRows
                IDs.Add(CInt(row.Cells("IDAnagrafica_").Value).ToString)
            Next
            strFiltro = "AND ANAGRAFICA.IDAnagrafica IN (" & String.Join(",", IDs) & ") "
        End If
        Dim ReportNominativi As New StampaContatti()
        ReportNominativi.FIltraNuovoReport(strFiltro)
        ReportNominativi.Show()
    End Sub

End Class
