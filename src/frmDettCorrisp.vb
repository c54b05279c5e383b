''' <summary>
''' Entry screen for one day's receipts. Load first makes sure two database columns exist, then
''' fills the VAT, bank and account pickers and lists the matching rows. The insert button writes a
''' ledger row through INSERISCI_MOVIMENTI and, when an agent is chosen, a commission row that
''' carries the ledger row's id. Clicking Elimina later deletes both rows by that id.
''' </summary>
Public Class frmDettCorrisp
    ''' <summary>
    ''' The caller sets this before showing the form. Load uses it only to pick the starting VAT
    ''' description. The combo handlers update it, but LoadCorrispettivi reads
    ''' cmbCodiceIVA.SelectedValue directly, not this field.
    ''' </summary>
    Public intIDCodIva As Integer
    Public strCodIva As String
    ''' <summary>
    ''' The caller sets this date text, and Load copies it into txtDataOperazione. It must fit the
    ''' "00/00/0000" mask, or the first list load reports a missing date.
    ''' </summary>
    Public strData As String

    ''' <summary>
    ''' Refreshes the owner's list only when the owner form is named InsMovCorrisp. If that refresh
    ''' throws, the user is told to press Aggiorna by hand instead.
    ''' </summary>
    Private Sub frmDettCorrisp_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Me.Owner.Name = "InsMovCorrisp" Then
            Try
                CType(Me.Owner, InsMovCorrisp).PopolaDatagrid_Dati_InTab()
            Catch ex As Exception
                MessageBox.Show("Alla chiusura della maschera, cliccare sul tasto Aggiorna per visualizzare i corrispettivi aggiornati.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' The order matters. Schema columns come first, because insert and delete use them. Combos are
    ''' filled before their Text or SelectedValue is set. The default account is loaded before
    ''' LoadCorrispettivi, because the query filters on txtConto.
    ''' </summary>
    Private Sub frmDettCorrisp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A result of 0 means the column is missing. It is added as a nullable int, and every
        ' existing row gets 0, so old commissions stay unlinked to any ledger row.
        If verificaEsistColonnaInDB("ElencoProvvigioni", "IDPrimaNotaContabile") = 0 Then 'nuova modiifca
            CreaColonnaInDB("ElencoProvvigioni", "IDPrimaNotaContabile", "int NULL")
            cl._sql_comando("UPDATE ElencoProvvigioni SET [IDPrimaNotaContabile] = '0'", "")
        End If
        ' Same pattern for the commission percentage, stored with three decimals (decimal(18, 3)).
        ' Existing ledger rows start at 0.
        If verificaEsistColonnaInDB("TabPrimaNotaContabile", "PercProvv") = 0 Then 'nuova modiifca
            CreaColonnaInDB("TabPrimaNotaContabile", "PercProvv", "decimal(18, 3)")
            cl._sql_comando("UPDATE TabPrimaNotaContabile SET [PercProvv] = '0'", "")
        End If

        ' Cassa is set before MostraBancaPredefinita, so the bank combo starts disabled and empty.
        cmbAccreditoIn.Text = "Cassa"
        PopolaCmbIva()
        PopolaBanche()
        ' This selects the default bank, but the following MostraBancaPredefinita clears it again
        ' while the mode is Cassa.
        BancaPredefinitaAzienda()
        MostraBancaPredefinita()
        ' Setting Text on a DropDownList combo selects the item whose description matches. This
        ' only works because PopolaCmbIva has already bound the list.
        cmbCodiceIVA.Text = cl.sqlScalar_str("SELECT Descrizione FROM TabellaCodiciIva WHERE IDCodiceIva ='" & intIDCodIva & "'")
        txtDataOperazione.Text = strData
        ' If the configured default account id is 0, PopolaDatiContoPredefinito leaves the account
        ' fields empty. The list then filters on an empty account code.
        Dim intConto As Integer = cl.idCorrispettiviVenditaPredef
        PopolaDatiContoPredefinito(intConto)
        LoadCorrispettivi()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the database on every call, filtered by the whole day of the entered
    ''' date, the shown account code and the selected VAT id. Insert, delete, date change and VAT
    ''' change all call it.
    ''' </summary>
    Sub LoadCorrispettivi()
        Dim strSQL As String = ""

        Try
            ' With no usable date, a message is shown and the grid and totals keep their previous
            ' contents.
            Dim dataOperazione As Date? = ToNullableDate(txtDataOperazione.Text)
            If Not dataOperazione.HasValue Then
                MessageBox.Show("Data operazione mancante o non valida.", "Errore data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' SelectedValue is IDCodiceIva through ValueMember. Convert.ToInt32 turns Nothing into
            ' 0, so with no VAT selected the query asks for IDCodiceIva = 0.
            Dim idCodIva As Integer = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
            Dim strConto As String = Trim(txtConto.Text)

            ' data = giorno intero
            strSQL = "SELECT TabPrimaNotaContabile.*, " &
                     "Tab_TipoConto.Descrizione AS TipoConto, " &
                     "Tab_TipoConto.CodConto AS CodConto " &
                     "FROM TabPrimaNotaContabile " &
                     "LEFT OUTER JOIN Tab_TipoConto ON TabPrimaNotaContabile.IDTipoConto = Tab_TipoConto.IDTipoConto " &
                     "WHERE 1 = 1 " &
                     FiltroDataGiorno("TabPrimaNotaContabile.Data", dataOperazione.Value) &
                     "AND Tab_TipoConto.CodConto = '" & Apici(strConto) & "' " &
                     "AND TabPrimaNotaContabile.IDCodiceIva = " & idCodIva

            ' The LEFT JOIN supplies TipoConto and CodConto. Because CodConto is also tested in
            ' WHERE, rows without a matching account are dropped, so only rows of the shown
            ' account appear.
            Dim dsMov As DataSet = cl._DataSet(strSQL, "TabPrimaNotaContabile")

            ' This is set before binding, so only the designer columns appear. Each one finds its
            ' field through DataPropertyName, for example Col_Entrate reads "Entrate".
            dgPrimaNota.AutoGenerateColumns = False
            dgPrimaNota.DataSource = dsMov
            dgPrimaNota.DataMember = "TabPrimaNotaContabile"

            ' Totals are computed from the same DataSet that is bound, so they always match the
            ' rows shown.
            CalcoloTotali(dsMov)

        Catch ex As Exception
            ' The SQL text is included so a failing filter can be read directly from the message.
            MessageBox.Show("Errore in LoadCorrispettivi:" & vbCrLf & ex.Message &
                            vbCrLf & vbCrLf & "SQL:" & vbCrLf & strSQL,
                            "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub



    ''' <summary>
    ''' One DataTable feeds both the VAT combo and the grid's AliqIva combo column. The grid can
    ''' then show each row's IDCodiceIva as its description.
    ''' </summary>
    Sub PopolaCmbIva()
        Dim DsCodiceIva As DataSet = cl._DataSet("SELECT * FROM TabellaCodiciIva ORDER BY Descrizione", "TabellaCodiciIva")
        ' This populates the VAT code combo box
        cmbCodiceIVA.DataSource = DsCodiceIva.Tables("TabellaCodiciIva")
        cmbCodiceIVA.DisplayMember = "Descrizione"
        cmbCodiceIVA.ValueMember = "IDCodiceIva"


        'This populates the combo column of the datagridview
        Dim x As New System.Windows.Forms.DataGridViewComboBoxColumn()
        ' The column is fetched by its designer name "cmbAliqInDg"; renaming it in the designer
        ' breaks this lookup.
        x = dgPrimaNota.Columns.Item("cmbAliqInDg")
        x.DataSource = DsCodiceIva.Tables("TabellaCodiciIva")
        x.DisplayMember = "Descrizione"
        x.ValueMember = "IDCodiceIva"

    End Sub

    ''' <summary>
    ''' Lists the banks whose IDAnagrafica is 0, the set this screen offers as the company's own.
    ''' ValueMember IDBanca is what INSERISCI_MOVIMENTI stores.
    ''' </summary>
    Sub PopolaBanche()
        Dim IdAnagrafica As Integer = 0
        'DETTAGLIO
        Dim Dsbanche As DataSet = MosSQL_tabelle.SQL_DSTabBanche("WHERE IDAnagrafica = '" & IdAnagrafica & "' ",
                                                                  "Order by NomeBanca")
        cmbNsBanca.DataSource = Dsbanche.Tables("TabBanche")
        cmbNsBanca.DisplayMember = "NomeBanca"
        cmbNsBanca.ValueMember = "IDBanca"

    End Sub

    ''' <summary>
    ''' Selects the bank flagged Predefinito among the IDAnagrafica 0 banks. If several are flagged,
    ''' the loop leaves the last one selected. If none is flagged, neither the combo nor
    ''' txtIDBancaNs changes.
    ''' </summary>
    Sub BancaPredefinitaAzienda()
        Dim intIDBanca As Integer
        'Banca predefineta
        Dim prt As String = True
        Dim intAnagrafica As Integer = 0
        Dim Dsbanche As DataSet = MosSQL_tabelle.SQL_DSTabBanche("WHERE IDAnagrafica = '" & intAnagrafica & "' AND Predefinito = '" & prt & "' ",
                                                                  "Order by NomeBanca")
        For i As Integer = 0 To Dsbanche.Tables(0).Rows.Count - 1
            intIDBanca = Dsbanche.Tables(0).Rows(i)("IDBanca")
            cmbNsBanca.SelectedValue = intIDBanca
            txtIDBancaNs.Text = intIDBanca
        Next
    End Sub

    ''' <summary>
    ''' Checks run in order: date, then a nonzero amount, then an agent without a percentage. A
    ''' percentage without an agent passes and is simply not used.
    ''' </summary>
    Private Sub btnAggiungiAlDoc_Click(sender As Object, e As EventArgs) Handles btnAggiungiAlDoc.Click
        Dim dataOperazione As Date? = ToNullableDate(txtDataOperazione.Text)
        If Not dataOperazione.HasValue Then
            MessageBox.Show("Data Operazione mancante o errata", "Errore di inserimento", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtDataOperazione.Focus()
            Exit Sub
        End If

        Dim impCorrisp As Decimal = 0
        Dim percProvv As Decimal = 0
        Dim intIDAgente As Integer = 0
        ' Both boxes only accept a comma as decimal separator, because their KeyPress handlers
        ' turn '.' into ','. Convert.ToDecimal then parses with the current culture.
        If Len2(txtImporto.Text) <> 0 Then impCorrisp = Convert.ToDecimal(txtImporto.Text)
        If Len2(txtPercProvv.Text) <> 0 AndAlso Not Decimal.TryParse(txtPercProvv.Text, percProvv) Then
            MessageBox.Show("Provvigione inserita non valida", "Provvigione Agente non valida", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtPercProvv.Focus()
            Exit Sub
        End If
        If Len2(txtIDAgente.Text) <> 0 Then intIDAgente = Convert.ToInt32(txtIDAgente.Text)

        If impCorrisp = 0 Then
            MessageBox.Show("Importo inserito non valido", "Importo corrispettivo non inserito", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtImporto.Focus()
            Exit Sub

        ElseIf intIDAgente <> 0 AndAlso percProvv = 0 Then
            MessageBox.Show("È stato selezionato un agente, ma non è stata inserita la provvigione", "Provvigione Agente non valida", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtPercProvv.Focus()
            Exit Sub

        Else
            ' The returned id of the new ledger row is saved on the commission row. The grid's
            ' delete handler removes the commission through that same id.
            Dim id As Integer = INSERISCI_MOVIMENTI()
            If id = 0 Then Exit Sub
            If intIDAgente <> 0 Then
                Dim strNumFattDocPagam As String = "Corrispettivi del " & dataOperazione.Value.ToString("dd/MM/yyyy")
                Dim ProvvDaPagare As Boolean = False
                Dim DescrDocumento As String = ""
                Dim strDocument As String = ""
                Dim strRifDocum As String = "ProvvFissaAgente"
                Dim dataDoc As String = dataOperazione.Value.Date.ToString("dd/MM/yyyy")
                Dim IntIDCodiceIva As Integer = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
                Dim intIcludiInP As Decimal = impCorrisp
                ' The commission is computed on the net amount, not the gross. impIVA is net ×
                ' rate / 100 via CalcImpostaRiga: if scorporoIVA returns 100 and the code's rate
                ' is 22, impIVA is 22.
                Dim impNetto As Decimal = scorporoIVA(intIcludiInP, IntIDCodiceIva)
                Dim impIVA As Decimal = CalcImpostaRiga(IntIDCodiceIva, impNetto)
                Dim TotaleProvv As Decimal = CalcTotProvvigione(impNetto, percProvv)
                ' Agent name is taken trimmed from txtAgente. The last argument is the ledger id
                ' that links this commission to its receipt.
                SQL_Ins_Provvigioni(0, intIDAgente, intIDCliente, Trim(txtAgente.Text), "", 0, strNumFattDocPagam, dataDoc, intIcludiInP, impIVA, impNetto, TotaleProvv, ProvvDaPagare, DescrDocumento, strRifDocum, percProvv, strDocument, id)
            End If
            ' Only the amount is cleared. Date, account, VAT, bank, agent and percentage stay, so
            ' several receipts can be typed in a row.
            txtImporto.Clear()
            txtImporto.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Returns the new ledger row's id, or 0 after showing a message for a bad date, amount or
    ''' account type, or for any exception. On success it reloads the list before returning.
    ''' </summary>
    Private Function INSERISCI_MOVIMENTI() As Integer
        Try
            ' --- Data operazione ---
            Dim dataOperazione As Date? = ToNullableDate(txtDataOperazione.Text)
            If Not dataOperazione.HasValue Then
                MessageBox.Show(
                    "Data Operazione mancante o non valida.",
                    "Errore data",
                    MessageBoxButtons.OK,
                    MessageBoxIcon.Error)
                txtDataOperazione.Focus()
                Return 0
            End If

            ' se ti serve l'anno
            Dim intAnno As Integer = dataOperazione.Value.Year

            ' --- Importo ---
            Dim sngIncluiIva As Decimal = 0
            ' The amount is validated again here, so the method does not depend on the caller's
            ' checks.
            If Len2(txtImporto.Text) <> 0 Then
                sngIncluiIva = Convert.ToDecimal(txtImporto.Text)
            End If

            If sngIncluiIva = 0 Then
                MessageBox.Show(
                    "Importo non valido.",
                    "Errore importo",
                    MessageBoxButtons.OK,
                    MessageBoxIcon.Error)
                txtImporto.Focus()
                Return 0
            End If

            ' --- Lookup presi dai controlli UI ---
            Dim intIDDocumento As Integer = 0
            Dim strNomeDocumento As String = ""
            Dim strRagSociale_Nominativo As String = "Non definito"
            ' The payment mode is stored as the combo's literal text: "Cassa", "Banca" or "Fuori
            ' Cassa\Storno Fattura".
            Dim sngIDModalitaPag_DOCUM As String = Trim(cmbAccreditoIn.Text)

            ' Gestione Banca
            Dim intIDBancaAzienda As Integer = 0
            Dim strDescrizioneBancaAzienda As String = ""

            ' In Cassa and Fuori Cassa modes MostraBancaPredefinita has blanked the combo, so bank
            ' id 0 and an empty description are stored.
            If Len2(cmbNsBanca.Text) <> 0 Then
                intIDBancaAzienda = Convert.ToInt32(cmbNsBanca.SelectedValue)
                strDescrizioneBancaAzienda = cmbNsBanca.Text
            End If

            ' Gestione Conto Contabile
            Dim intIDTipoConto As Integer = Convert.ToInt32(txtIDConto.Text)
            ' The account id comes from the hidden txtIDConto. If it is empty, Convert.ToInt32
            ' throws and the Catch returns 0 after its message.
            Dim str_Tipologia_ContoContabile As String = cl.sqlScalar_str(
                "SELECT Tipologia FROM Tab_TipoConto WHERE IDTipoConto = " & intIDTipoConto)

            Dim str_DareAvere_Controparte As String = ""

            ' The account's Tipologia sets the direction: Costo or Passività gives Uscita, Ricavo
            ' or Attività gives Entrata. Any other value, including an empty result, stops the
            ' insert and returns 0.
            Select Case str_Tipologia_ContoContabile
                Case "Costo", "Passività"
                    str_DareAvere_Controparte = "Uscita"
                Case "Ricavo", "Attività"
                    str_DareAvere_Controparte = "Entrata"
                Case Else
                    MessageBox.Show(
                        "Tipologia conto non valida: " & str_Tipologia_ContoContabile,
                        "Errore conto",
                        MessageBoxButtons.OK,
                        MessageBoxIcon.Error)
                    Return 0
            End Select

            ' variabili “di servizio”
            Dim _TotBenestante As Integer = 0
            Dim _TotCosto As Integer = 0
            Dim _TotPassivita As Integer = 0
            Dim _CodContropartita As String = ""
            Dim strIDVociAll As String = ""
            Dim _NumFattDocPagam As String = "Corrispettivi del " & dataOperazione.Value.ToString("dd/MM/yyyy")
            ' The gross amount is passed as entrate whichever direction the account has.
            Dim impEntrate As Decimal = sngIncluiIva

            Dim IntIDCodiceIva As Integer = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
            ' Net and VAT are stored on the row. For example, if scorporoIVA gives 100 on a 10%
            ' code, CalcImpostaRiga gives 10.
            Dim impImponibRiga As Decimal = scorporoIVA(sngIncluiIva, IntIDCodiceIva)
            Dim impIvaRiga As Decimal = CalcImpostaRiga(IntIDCodiceIva, impImponibRiga)
            Dim ProvvDaPagare As Boolean = False
            ' Arguments are positional, so their order must follow the callee's parameter list
            ' exactly. CInt(False) is 0; CInt(True) would be -1 in VB.
            Dim LastID As Integer = SQL_RegistraPrimaNOtaContabile(
                str_DareAvere_Controparte,
                dataOperazione.Value,
                _NumFattDocPagam,
                sngIncluiIva,
                strNomeDocumento,
                VariabiliGlobali.intIDUtenteConnesso,
                intIDBancaAzienda,
                strDescrizioneBancaAzienda,
                intAnno,
                _TotBenestante,
                sngIDModalitaPag_DOCUM,
                intIDDocumento,
                _TotPassivita,
                _TotCosto,
                _CodContropartita,
                intIDTipoConto,
                impEntrate,
                strRagSociale_Nominativo,
                strIDVociAll,
                IntIDCodiceIva,
                impIvaRiga,
                impImponibRiga,
                CInt(ProvvDaPagare),
                0
            )

            ' Aggiorno il datagrid di dettaglio
            LoadCorrispettivi()

            ' The list has already been reloaded at this point, so the new row is visible when the
            ' id returns to the caller.
            txtImporto.Focus()
            Return LastID

        Catch ex As Exception
            MessageBox.Show(
                "Errore in INSERISCI_MOVIMENTI:" & vbCrLf & ex.Message,
                "Errore",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error)
            Return 0
        End Try
    End Function


    ''' <summary>
    ''' Adds up each row's Entrate and Uscite from the bound table; the balance is entrate minus
    ''' uscite. For example, 150 in and 40 out shows 110. An empty table shows 0 for all three.
    ''' </summary>
    Sub CalcoloTotali(DSNotaContabile As DataSet)
        Dim SaldoEntrate As Decimal
        Dim SaldoUscite As Decimal

        For i As Integer = 0 To DSNotaContabile.Tables(0).Rows.Count - 1
            SaldoEntrate = SaldoEntrate + DSNotaContabile.Tables(0).Rows(i).Item("Entrate")
            SaldoUscite = SaldoUscite + DSNotaContabile.Tables(0).Rows(i).Item("Uscite")
        Next
        Dim SaldoTotale As Decimal = SaldoEntrate - SaldoUscite

        ' All three boxes use one format built from the document-total decimal setting and the
        ' currency type.
        txtTotSaldoEntrate.Text = Format(SaldoEntrate, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        txtTotSaldoUscite.Text = Format(SaldoUscite, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        txtSaldoTotale.Text = Format(SaldoTotale, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
    End Sub

    ''' <summary>
    ''' Focus is given here, after the form is visible; the KeyDown handler then lets Enter post the
    ''' amount at once.
    ''' </summary>
    Private Sub frmDettCorrisp_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtImporto.Focus()
    End Sub
    ''' <summary>
    ''' Tax is taxable × rate / 100, with no rounding here. For example, 100 at 22 gives 22, and
    ''' 33.33 at 22 gives 7.3326.
    ''' </summary>
    Public Function CalcImpostaRiga(idCodIvaRiga As Integer, valImponibileRiga As Decimal) As Decimal
        Dim valImponibileRiga2 As Decimal = valImponibileRiga
        Dim dblAliquota As Decimal = SQL_RicavaAliqIva(idCodIvaRiga)
        Dim impIVA As Decimal = Convert.ToDecimal(valImponibileRiga2 * dblAliquota / 100)
        Return impIVA
    End Function

    ''' <summary>
    ''' Only user-committed changes fire this; setting Text in code, as Load does, does not.
    ''' </summary>
    Private Sub cmbAccreditoIn_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbAccreditoIn.SelectionChangeCommitted
        MostraBancaPredefinita()
    End Sub
    ''' <summary>
    ''' Cassa and Fuori Cassa disable and blank the bank, so inserts store no bank. Banca enables
    ''' the combo and reselects the default. Empty text falls back to Cassa. Errors are silently
    ''' ignored.
    ''' </summary>
    Private Sub MostraBancaPredefinita()
        Try
            If Len2(cmbAccreditoIn.Text) = 0 Then cmbAccreditoIn.Text = "Cassa"
            If cmbAccreditoIn.Text = "Cassa" Then
                cmbNsBanca.Enabled = False
                cmbNsBanca.Text = Nothing
            ElseIf cmbAccreditoIn.Text = "Fuori Cassa\Storno Fattura" Then
                cmbNsBanca.Enabled = False
                cmbNsBanca.Text = Nothing
            Else
                cmbNsBanca.Enabled = True
                BancaPredefinitaAzienda()
            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtImporto_GotFocus(sender As Object, e As EventArgs) Handles txtImporto.GotFocus
        YellowColor(txtImporto)
    End Sub

    Private Sub txtImporto_LostFocus(sender As Object, e As EventArgs) Handles txtImporto.LostFocus
        WhiteColor(txtImporto)
    End Sub

    ''' <summary>
    ''' Keeps digits, backspace (8), code 24, '.' and ','. Any other key becomes Chr(0), which this
    ''' code uses to drop it. A minus sign is code 45, so it is rejected here.
    ''' </summary>
    Private Sub txtImporto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtImporto.KeyPress
        Dim AscVal As Short
        With e
            AscVal = Asc(.KeyChar)
            If (AscVal < 48 And AscVal <> 24 And AscVal <> 8) And .KeyChar <> "." And .KeyChar <> "," Then
                AscVal = 0
            ElseIf AscVal > 57 Then
                AscVal = 0
            End If

            ' '.' is rewritten to ',' (44), so both keys give the comma that Convert.ToDecimal
            ' reads later.
            If .KeyChar = "." Then AscVal = 44

            If txtImporto.TextLength = 0 And AscVal = 44 Then AscVal = 0
            ' A new comma is dropped whenever the text already holds one, at any index, including
            ' 0. For example, in "12,5" a new ',' finds index 2 and is dropped.
            If AscVal = 44 And txtImporto.Text.IndexOf(",") >= 0 Then AscVal = 0
            .KeyChar = Chr(AscVal)
        End With
    End Sub

    ''' <summary>
    ''' Acts only when the current cell is in the Elimina column, and uses CurrentRow and
    ''' CurrentCell to find the row.
    ''' </summary>
    Private Sub dgPrimaNota_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgPrimaNota.CellClick
        If dgPrimaNota.Rows.Count <> 0 Then
            Dim i As Integer = dgPrimaNota.CurrentRow().Index
            Dim j As Integer = dgPrimaNota.CurrentCell.ColumnIndex
            If dgPrimaNota.Rows(i).Cells("colElimina").ColumnIndex = j Then
                Dim id As Integer = dgPrimaNota.Item("col_IDPrimaNotaContabile", i).Value
                Dim strMess As String
                ' The DialogResult is kept as text and compared with vbYes (6) through VB's
                ' implicit conversion.
                strMess = MessageBox.Show("Procedere ed eliminare il corrispettivo selezionato? ", "Conferma eliminazione", MessageBoxButtons.YesNo)
                If strMess = vbYes Then
                    ' The ledger row and its commission are deleted by the same id, matching the
                    ' link made at insert.
                    cl.UpdateQuery("DELETE FROM TabPrimaNotaContabile WHERE IDPrimaNotaContabile ='" & id & "'", Nothing)
                    cl.UpdateQuery("DELETE FROM ElencoProvvigioni WHERE IDPrimaNotaContabile ='" & id & "'", Nothing)
                    ' The row is removed from the grid, and the list is then reloaded anyway, so
                    ' grid and totals follow the database.
                    dgPrimaNota.Rows.RemoveAt(i)
                    LoadCorrispettivi()
                    ' The owner's list is refreshed only when the owner is InsMovCorrisp, as on
                    ' close.
                    If Me.Owner.Name = "InsMovCorrisp" Then
                        CType(Me.Owner, InsMovCorrisp).PopolaDatagrid_Dati_InTab()
                    End If

                ElseIf strMess = vbNo Then

                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Enter in the amount box runs the same path as the insert button, including all its checks.
    ''' </summary>
    Private Sub txtImporto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtImporto.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnAggiungiAlDoc.PerformClick()
        End If
    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' The picker is drawn 17 pixels wide, only its drop-down button. Its short-format Text
    ''' replaces the masked date, and the list is reloaded for the new day.
    ''' </summary>
    Private Sub dteDataOperaz_ValueChanged(sender As Object, e As EventArgs) Handles dteDataOperaz.ValueChanged
        txtDataOperazione.Text = dteDataOperaz.Text
        intIDCodIva = cmbCodiceIVA.SelectedValue
        LoadCorrispettivi()
    End Sub

    ''' <summary>
    ''' The list is reloaded for the newly chosen VAT code only, keeping the same date and account.
    ''' </summary>
    Private Sub cmbCodiceIVA_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbCodiceIVA.SelectionChangeCommitted
        intIDCodIva = cmbCodiceIVA.SelectedValue
        LoadCorrispettivi()
    End Sub

    Private Sub btnApriDlgConti_Click(sender As Object, e As EventArgs) Handles btnApriDlgConti.Click
        ApriDLgRicerca(Nothing)
    End Sub
    ''' <summary>
    ''' Opens at most one dlgPianoConti. intElementoSel is reset to 0 before the dialog opens.
    ''' </summary>
    Sub ApriDLgRicerca(strCarattere As String)
        If VerificaFormAperto("dlgPianoConti") Then Exit Sub
        intElementoSel = 0
        VisualizzaFormDlgConti(strCarattere)
    End Sub
    ''' <summary>
    ''' Opens the dialog without waiting for it, at txtDescrizione's position and with the same
    ''' width and a height of 300. Its search box is seeded with the typed character, and the caret
    ''' is placed after it.
    ''' </summary>
    Sub VisualizzaFormDlgConti(strCarattere As String)
        Dim dlg As New dlgPianoConti
        dlg.txtCercaXDescr.Text = strCarattere & ""
        dlg.txtCercaXDescr.SelectionStart = dlg.txtCercaXDescr.Text.Length
        Dim x As String = Recuperacoordinate_Oggetto(txtDescrizione, "X")
        Dim y As String = Recuperacoordinate_Oggetto(txtDescrizione, "Y")
        Dim w As Integer = txtDescrizione.Width
        dlg.ClientSize = New Size(w, 300)
        dlg.Owner = Me
        dlg.Location = New Point(x, y)
        dlg.Visualizza(Me)
        dlg.Show()
    End Sub
    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub

    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

    ''' <summary>
    ''' Backspace clears description, id and code together, so no half-chosen account remains.
    ''' </summary>
    Private Sub txtDescrizione_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescrizione.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                txtDescrizione.Text = Nothing
                txtIDConto.Text = Nothing
                txtConto.Text = Nothing
        End Select
    End Sub

    ''' <summary>
    ''' txtDescrizione is read-only, so any key other than backspace or space opens the search
    ''' seeded with that key instead of typing it.
    ''' </summary>
    Private Sub txtDescrizione_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescrizione.KeyPress
        If e.KeyChar <> Convert.ToChar(Keys.Back) And e.KeyChar <> Convert.ToChar(Keys.Space) Then
            ApriDLgRicerca(e.KeyChar)
        End If
    End Sub

    Private Sub txtDescrizione_TextChanged(sender As Object, e As EventArgs) Handles txtDescrizione.TextChanged
    End Sub

    ''' <summary>
    ''' With text present, any key hides the error label. Only Enter looks the code up: id 0 means
    ''' not found and shows "Conto inesistente", otherwise the id and description are filled in.
    ''' </summary>
    Private Sub txtConto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtConto.KeyDown
        If Len2(txtConto.Text) = 0 Then
            txtConto.Focus()
            Exit Sub
        Else
            lblErr.Visible = False
            If e.KeyCode = Keys.Enter Then
                Dim IDconto As Integer = cl._sqlScalar_int("SELECT IDTipoConto FROM Tab_TipoConto WHERE CodConto ='" & Apici(Trim(txtConto.Text)) & "'", Nothing)

                If IDconto = 0 Then
                    lblErr.Visible = True
                    Exit Sub
                Else
                    txtIDConto.Text = IDconto
                    Dim strDescriz As String = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE CodConto ='" & Apici(Trim(txtConto.Text)) & "'")
                    txtDescrizione.Text = Trim(strDescriz)
                End If
            End If
        End If
    End Sub

    Private Sub txtConto_GotFocus(sender As Object, e As EventArgs) Handles txtConto.GotFocus
        YellowColor(txtConto)
    End Sub

    Private Sub txtConto_LostFocus(sender As Object, e As EventArgs) Handles txtConto.LostFocus
        WhiteColor(txtConto)
    End Sub


    ''' <summary>
    ''' Clearing the code also clears the description, hidden id and error label.
    ''' </summary>
    Private Sub txtConto_TextChanged(sender As Object, e As EventArgs) Handles txtConto.TextChanged
        If Len2(txtConto.Text) = 0 Then
            lblErr.Visible = False
            txtDescrizione.Text = Nothing
            txtIDConto.Text = Nothing
        End If
    End Sub

    ''' <summary>
    ''' After visTipoConto returns, the id it left in intElementoSel is loaded. A value of 0 leaves
    ''' the fields as they were.
    ''' </summary>
    Private Sub btnApriElenco_Click(sender As Object, e As EventArgs) Handles btnApriElenco.Click
        AperturaForm.visTipoConto("", Me)
        PopolaDatiContoPredefinito(intElementoSel)
    End Sub
    Private Sub PopolaDatiContoPredefinito(IntIDCOnto As Integer)
        ' For an Integer, Nothing equals 0, so both tests are the same: the body runs only for a
        ' nonzero id.
        If IntIDCOnto <> Nothing Or IntIDCOnto <> 0 Then
            txtIDConto.Text = IntIDCOnto
            txtConto.Text = cl.sqlScalar_str("SELECT CodConto FROM  Tab_TipoConto WHERE IDTipoConto = '" & IntIDCOnto & "'")
            txtDescrizione.Text = cl.sqlScalar_str("SELECT Descrizione FROM  Tab_TipoConto WHERE IDTipoConto = '" & IntIDCOnto & "'")
            lblErr.Visible = False
        End If
    End Sub

    Private Sub lnkAnnullaAssociazione_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAnnullaAssociazione.LinkClicked
        txtIDConto.Text = Nothing
        txtConto.Text = Nothing
        txtDescrizione.Text = Nothing
    End Sub

    ''' <summary>
    ''' The account dialog is placed relative to txtDescrizione, so it is closed when the form moves
    ''' rather than left out of place.
    ''' </summary>
    Private Sub frmDettCorrisp_Move(sender As Object, e As EventArgs) Handles Me.Move
        If VerificaFormAperto("dlgPianoConti") Then
            ChiusuraForm_PerNome("dlgPianoConti")
        End If
    End Sub

    ''' <summary>
    ''' The typed name is saved and put back when no agent is picked. On a pick, the hidden id and
    ''' display name are filled from the agent's record. Errors are silently ignored.
    ''' </summary>
    Private Sub btnAgente_Click(sender As Object, e As EventArgs) Handles btnAgente.Click
        Try
            intElementoSel = Nothing
            Dim titoloCercaNome As String = Trim(txtAgente.Text)
            Dim Form_RN As New Form_RicercaNominativi
            Form_RN.Visualizza(Me, 0, 3)
            Form_RN.ShowDialog()
            If intElementoSel = Nothing Or intElementoSel = 0 Then
                txtAgente.Text = titoloCercaNome
                Exit Sub
            Else
                Dim Ds As DataSet = SQL_DSAnagrafica(" AND IDAnagrafica = '" & intElementoSel & "'")
                For i As Integer = 0 To Ds.Tables(0).Rows.Count - 1
                    txtIDAgente.Text = Ds.Tables(0).Rows(i).Item("IDAnagrafica")
                    txtAgente.Text = Ds.Tables(0).Rows(i).Item("DescrizioneNominativo")
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' With the id cleared, the next insert writes no commission row.
    ''' </summary>
    Private Sub btnCancAgente_Click(sender As Object, e As EventArgs) Handles btnCancAgente.Click
        txtAgente.Text = Nothing
        txtIDAgente.Text = Nothing
    End Sub

    ''' <summary>
    ''' Clicking the Agente link opens the agent's record, read from the hidden IDAgente column,
    ''' only when that id is above 0.
    ''' </summary>
    Private Sub dgPrimaNota_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgPrimaNota.CellContentClick
        If dgPrimaNota.Rows.Count <> 0 Then
            Dim i As Integer = dgPrimaNota.CurrentRow().Index
            Dim j As Integer = dgPrimaNota.CurrentCell.ColumnIndex
            If dgPrimaNota.Rows(i).Cells("Agente").ColumnIndex = j Then
                Dim intIDAgente As Integer = dgPrimaNota.Item("IDAgente", i).Value
                If intIDAgente > 0 Then
                    AperturaForm.ApriAgenteInAnagarafica(Me, intIDAgente, i)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same filter as the amount box, except '-' is also allowed. Its position is not checked, so
    ''' "5-" can be typed and later fail to parse.
    ''' </summary>
    Private Sub txtPercProvv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPercProvv.KeyPress
        Dim AscVal As Short
        With e
            AscVal = Asc(.KeyChar)
            If (AscVal < 48 And AscVal <> 24 And AscVal <> 8) And .KeyChar <> "." And .KeyChar <> "," And .KeyChar <> "-" Then
                AscVal = 0
            ElseIf AscVal > 57 Then
                AscVal = 0
            End If

            If .KeyChar = "." Then AscVal = 44

            If txtPercProvv.TextLength = 0 And AscVal = 44 Then AscVal = 0
            If AscVal = 44 And txtPercProvv.Text.IndexOf(",") >= 0 Then AscVal = 0
            .KeyChar = Chr(AscVal)
        End With
    End Sub

    Private Sub txtPercProvv_GotFocus(sender As Object, e As EventArgs) Handles txtPercProvv.GotFocus
        YellowColor(txtPercProvv)
    End Sub

    Private Sub txtPercProvv_LostFocus(sender As Object, e As EventArgs) Handles txtPercProvv.LostFocus
        WhiteColor(txtPercProvv)
    End Sub

End Class
