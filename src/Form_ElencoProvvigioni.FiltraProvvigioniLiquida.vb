Imports GalsaNor.ModSQL_TabParametri
Imports GalsaNor.ModSQL_TabAgenti
Imports GalsaNor.ModSQL_TabCategorie
Imports GalsaNor.Mod_FunzioniSQL
Imports GalsaNor.ModSQL_TabListini
Imports GalsaNor.ModSQL_AggDocumenti
Imports GalsaNor.ModSQL_MarchiArticoli
Imports GalsaNor.ModSQL_stagioniArticoli
Imports GalsaNor.ModSQL_TabArticoli
Imports GalsaNor.ModSQL_TabClienti
Imports GalsaNor.ModSQL_ListiniDatiGen
Imports GalsaNor.ModSQL_TabSottoConti
Imports System.Text

Partial Public Class Form_ElencoProvvigioni
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the "sold articles" grid (dgArticoliVenduti) from the same filter controls as
    ''' FiltraProvvigioni, summing quantities per agent, article, category, batch/serial, article
    ''' type, size and colour. It runs one grouped query through cl._DataSet and keeps the result in
    ''' DSArticoliVendutiPerAgente, which the print preview on the TabDettagliDoc tab prints.
    ''' </summary>
    Public Sub FiltraArticoliVendutiPerAgente()
        Dim optPeriodo As String
        Dim bitLiquidate As Boolean

        If opzLiquidate.Checked = True Then
            bitLiquidate = True
        Else
            bitLiquidate = False
        End If
        Dim strAgente As String
        If VerificaLunghezzaNulla.Len2(cmbAgente.Text) <> 0 Then
            strAgente = Trim(cmbAgente.Text)
        Else
            strAgente = Nothing
        End If

        Dim intAnnoDoc As Integer
        Dim stbPeriodo As New Text.StringBuilder
        Dim strSQL, strDataCorrente, strDataPeriodo As String
        Dim intGiornoCorr, intMeseCorr, intAnnoCorr As Integer

        ' The date is rebuilt from the year, month and day of DataNow, so strDataCorrente ends up
        ' at midnight with no time part. It is assigned back into a String, so it holds the
        ' DateTime's text form before it reaches FormattaDataISO.
        intGiornoCorr = Convert.ToInt32(DataNow.Day)
        intMeseCorr = Convert.ToInt32(DataNow.Month)
        intAnnoCorr = Convert.ToInt32(DataNow.Year)

        strDataPeriodo = (intAnnoCorr & "/" & intMeseCorr & "/" & intGiornoCorr)
        strDataCorrente = Convert.ToString(strDataPeriodo)
        strDataCorrente = Convert.ToDateTime(strDataCorrente)

        ' An empty year box gives 0, and "PerAnno" then asks for DATEPART(YEAR) = '0', which no
        ' document date matches. Non-numeric text gives 0 as well.
        Integer.TryParse(cmbAnno1.Text, intAnnoDoc)

        ' The tests run in order, so if more than one option were checked the last one would win.
        ' With none checked, optPeriodo stays Nothing, no Case matches and no date condition is
        ' added.
        If opzMeseCorrente.Checked = True Then
            optPeriodo = "MeseCorr"
        End If
        If opzAnno.Checked = True Then
            optPeriodo = "PerAnno"
        End If
        If opzDate.Checked = True Then
            optPeriodo = "PerDate"
        End If
        If opzAdOggi.Checked = True Then
            optPeriodo = "AdOggi"
        End If

        Select Case optPeriodo
            Case "MeseCorr"
                ' SQL Server converts the quoted numbers to int for the comparison. In month 3 of
                ' the current year, only documents whose DataDocumento has month 3 and that year
                ' are kept.
                stbPeriodo.Append(" AND DATEPART(month, TabDocumenti.DataDocumento) = '" & intMeseCorr & "' AND DATEPART(YEAR, TabDocumenti.DataDocumento) = '" & intAnnoCorr & "'")
            Case "PerAnno"
                stbPeriodo.Append(" AND DATEPART(YEAR, TabDocumenti.DataDocumento) = '" & intAnnoDoc & "'")
            Case "PerDate"
                stbPeriodo.Append(" AND TabDocumenti.DataDocumento >= '" & FormattaDataISO(DataInizio) & "' AND TabDocumenti.DataDocumento <= '" & FormattaDataISO(DataFine) & "'")
            Case "AdOggi"
                stbPeriodo.Append(" AND TabDocumenti.DataDocumento <= '" & FormattaDataISO(strDataCorrente) & "'")
        End Select

        ' In Visual Basic, comparing a string with Nothing treats Nothing as an empty string. An
        ' empty agent name therefore also skips this condition.
        If Not strAgente = Nothing Then
            stbPeriodo.Append(" AND ElencoProvvigioni.Agente = '" & Trim(Apici(strAgente)) & "'")
        End If
        ' Three match modes: "starts with" appends %, "contains" wraps the text in %, "equal" uses
        ' =. If none of the three options is checked, the text box is ignored.
        If Trim(txtDescrizione.Text) <> String.Empty Then
            If opzCheiniziaPerDescr.Checked = True Then
                stbPeriodo.Append(" AND ARTICOLI.Descrizione LIKE '" & Trim(Apici(txtDescrizione.Text)) & "%'")
            ElseIf opzCheContieneDescr.Checked = True Then
                stbPeriodo.Append(" AND ARTICOLI.Descrizione LIKE '%" & Trim(Apici(txtDescrizione.Text)) & "%'")
            ElseIf opzUgualeDescr.Checked = True Then
                stbPeriodo.Append(" AND ARTICOLI.Descrizione = '" & Trim(Apici(txtDescrizione.Text)) & "'")
            End If
        End If
        If Trim(txtCodArticolo.Text) <> String.Empty Then
            If opzCheIniziaPerCodArt.Checked = True Then
                stbPeriodo.Append(" AND ARTICOLI.CodiceArticolo LIKE '" & Trim(Apici(txtCodArticolo.Text)) & "%'")
            ElseIf opzCheContieneCodArt.Checked = True Then
                stbPeriodo.Append(" AND ARTICOLI.CodiceArticolo LIKE '%" & Trim(Apici(txtCodArticolo.Text)) & "%'")
            ElseIf opzUgualeACodArt.Checked = True Then
                stbPeriodo.Append(" AND ARTICOLI.CodiceArticolo = '" & Trim(Apici(txtCodArticolo.Text)) & "'")
            End If
        End If

        If Trim(txtLottoSeriale.Text) <> String.Empty Then
            If opzCheiniziaPer_SerialeLotto.Checked = True Then
                stbPeriodo.Append(" AND TabDocumenti_Dettaglio.SerialeLotto LIKE '" & Trim(Apici(txtLottoSeriale.Text)) & "%'")
            ElseIf opzUgualeA_SerialeLotto.Checked = True Then
                stbPeriodo.Append(" AND TabDocumenti_Dettaglio.SerialeLotto = '" & Trim(Apici(txtLottoSeriale.Text)) & "'")
            End If
        End If

        ' The category is always matched as a prefix, so a short value also selects every category
        ' whose name starts with it.
        If Trim(cmbCategoria.Text) <> String.Empty Then
            stbPeriodo.Append(" AND CATEGORIE.categoria LIKE '" & Trim(Apici(cmbCategoria.Text)) & "%'")
        End If

        ' Concatenating a Boolean writes 'True' or 'False'; SQL Server converts these strings to
        ' the bit values 1 and 0. When opzTutte is checked, no settlement condition is added.
        If opzTutte.Checked = False Then
            If opzDaLiquidare.Checked = True Then
                bitLiquidate = False
                stbPeriodo.Append(" AND ElencoProvvigioni.ProvvLiquidata = '" & bitLiquidate & "'")
            ElseIf opzLiquidate.Checked = True Then
                bitLiquidate = True
                stbPeriodo.Append(" AND ElencoProvvigioni.ProvvLiquidata = '" & bitLiquidate & "'")
            End If
        End If

        ' AND binds tighter than OR, so the WHERE clause has two branches: detail lines with a
        ' percentage commission (Provvigione > 0) or with a fixed commission amount
        ' (ImportoProvvFissaArt > 0). Each branch needs the whole filter, which is why stbPeriodo
        ' is inserted twice. Detail lines are the preserved side of the RIGHT OUTER JOIN, but
        ' conditions on ElencoProvvigioni columns still drop lines without a commission record.
        ' Barcode and IDcategorie are grouped on but not selected, so lines with the same code but
        ' different barcodes stay separate rows.
        strSQL = " SELECT TabDocumenti.IDAgente, ARTICOLI.CodiceArticolo, CATEGORIE.categoria, ARTICOLI.Descrizione, SUM(TabDocumenti_Dettaglio.Quantità) AS Quantità, ElencoProvvigioni.Agente, TabDocumenti_Dettaglio.SerialeLotto , TabDocumenti_Dettaglio.IDTipologiaArticolo, TabDocumenti_Dettaglio.Taglia, TabDocumenti_Dettaglio.Colore FROM  ElencoProvvigioni INNER JOIN TabDocumenti ON ElencoProvvigioni.IDDoc = TabDocumenti.IDDocumento RIGHT OUTER JOIN TabDocumenti_Dettaglio INNER JOIN  ARTICOLI ON TabDocumenti_Dettaglio.IDarticolo = ARTICOLI.IDArticolo LEFT OUTER JOIN CATEGORIE ON ARTICOLI.IDcategorie = CATEGORIE.IDcategorie ON TabDocumenti.IDDocumento = TabDocumenti_Dettaglio.IDDocumento WHERE (TabDocumenti_Dettaglio.Scarica = 1) AND (TabDocumenti_Dettaglio.Provvigione > 0) " & stbPeriodo.ToString.Substring(0) & " OR (TabDocumenti_Dettaglio.Scarica = 1) AND (TabDocumenti_Dettaglio.ImportoProvvFissaArt > 0) " & stbPeriodo.ToString.Substring(0) & " GROUP BY TabDocumenti.IDAgente, ARTICOLI.CodiceArticolo, ARTICOLI.Descrizione, ARTICOLI.Barcode, ARTICOLI.IDcategorie, CATEGORIE.categoria, ElencoProvvigioni.Agente, TabDocumenti_Dettaglio.SerialeLotto , TabDocumenti_Dettaglio.IDTipologiaArticolo, TabDocumenti_Dettaglio.Taglia, TabDocumenti_Dettaglio.Colore "
        Dim DSProvvigioniVendutePerAgente As DataSet = New DataSet


        DSProvvigioniVendutePerAgente = cl._DataSet(strSQL, "ElencoProvvigioni")
        DSArticoliVendutiPerAgente = DSProvvigioniVendutePerAgente

        ' With AutoGenerateColumns off, only the columns defined on the grid are shown, filled
        ' through their bound property names.
        dgArticoliVenduti.AutoGenerateColumns = False
        dgArticoliVenduti.DataSource = DSProvvigioniVendutePerAgente
        dgArticoliVenduti.DataMember = "ElencoProvvigioni"

    End Sub

    ''' <summary>
    ''' Rebuilds the commission list in dgElencoProvvigioni from the filter controls, either one row
    ''' per commission record or grouped per customer. It then stores the DataSet in
    ''' DSElencoProvviggioni and recomputes the totals. LiquidaProvv, the print preview and
    ''' CalcoloTotali all read that stored DataSet, so they depend on this method having run first.
    ''' </summary>
    Public Sub FiltraProvvigioni()

        Dim optPeriodo, strAgente, strNominativo As String

        If VerificaLunghezzaNulla.Len2(cmbAgente.Text) = 0 Then
            strAgente = ""
        Else
            strAgente = Trim(cmbAgente.Text)
        End If

        ' Only this block's result is used. It sets strAgente to Nothing when the combo is empty.
        If VerificaLunghezzaNulla.Len2(cmbAgente.Text) <> 0 Then
            strAgente = Trim(cmbAgente.Text)
        Else
            strAgente = Nothing
        End If

        If VerificaLunghezzaNulla.Len2(cmbNominativo.Text) <> 0 Then
            strNominativo = Trim(cmbNominativo.Text)
        Else
            strNominativo = Nothing
        End If

        Dim stbPeriodo As New Text.StringBuilder
        ' Both builders get the same conditions. Only this one also receives Pagato = 1, and it
        ' feeds the grouped query. The ungrouped query adds the paid condition separately so that
        ' it can leave it off the TipoDoc = 0 branch.
        Dim stbSoloFattureInteramenteSaldate As New Text.StringBuilder
        Dim strSQL, strDataCorrente, strDataPeriodo As String
        Dim intAnnoDoc As Integer
        Dim intGiornoCorr, intMeseCorr, intAnnoCorr As Integer

        intGiornoCorr = Convert.ToInt32(DataNow.Day)
        intMeseCorr = Convert.ToInt32(DataNow.Month)
        intAnnoCorr = Convert.ToInt32(DataNow.Year)

        strDataPeriodo = (intAnnoCorr & "/" & intMeseCorr & "/" & intGiornoCorr)
        strDataCorrente = Convert.ToString(strDataPeriodo)
        strDataCorrente = Convert.ToDateTime(strDataCorrente)

        Integer.TryParse(cmbAnno1.Text, intAnnoDoc)

        If opzMeseCorrente.Checked = True Then
            optPeriodo = "MeseCorr"
        End If
        If opzAnno.Checked = True Then
            optPeriodo = "PerAnno"
        End If
        If opzDate.Checked = True Then
            optPeriodo = "PerDate"
        End If
        If opzAdOggi.Checked = True Then
            optPeriodo = "AdOggi"
        End If

        ' As in FiltraArticoliVendutiPerAgente, "AdOggi" keeps documents dated up to today, in both
        ' builders.
        Select Case optPeriodo
            Case "MeseCorr"
                stbPeriodo.Append("AND DATEPART(month, ElencoProvvigioni.DataDoc) = '" & intMeseCorr & "' AND DATEPART(YEAR, ElencoProvvigioni.DataDoc) = '" & intAnnoCorr & "'")
                stbSoloFattureInteramenteSaldate.Append("AND DATEPART(month, ElencoProvvigioni.DataDoc) = '" & intMeseCorr & "' AND DATEPART(YEAR, ElencoProvvigioni.DataDoc) = '" & intAnnoCorr & "'")
            Case "PerAnno"
                stbPeriodo.Append("AND DATEPART(YEAR, ElencoProvvigioni.DataDoc) = '" & intAnnoDoc & "'")
                stbSoloFattureInteramenteSaldate.Append("AND DATEPART(YEAR, ElencoProvvigioni.DataDoc) = '" & intAnnoDoc & "'")
            Case "PerDate"
                stbPeriodo.Append("AND ElencoProvvigioni.DataDoc >= '" & FormattaDataISO(DataInizio) & "' AND ElencoProvvigioni.DataDoc <= '" & FormattaDataISO(DataFine) & "'")
                stbSoloFattureInteramenteSaldate.Append("AND ElencoProvvigioni.DataDoc >= '" & FormattaDataISO(DataInizio) & "' AND ElencoProvvigioni.DataDoc <= '" & FormattaDataISO(DataFine) & "'")
            Case "AdOggi"
                stbPeriodo.Append("AND ElencoProvvigioni.DataDoc <= '" & FormattaDataISO(strDataCorrente) & "'")
                stbSoloFattureInteramenteSaldate.Append("AND ElencoProvvigioni.DataDoc <= '" & FormattaDataISO(strDataCorrente) & "'")
        End Select

        If opzTutte.Checked = False Then
            If opzDaLiquidare.Checked = True Then
                stbPeriodo.Append(" AND ElencoProvvigioni.ProvvLiquidata = 0 ")
                stbSoloFattureInteramenteSaldate.Append(" AND ElencoProvvigioni.ProvvLiquidata = 0 ")
            ElseIf opzLiquidate.Checked = True Then
                stbPeriodo.Append(" AND ElencoProvvigioni.ProvvLiquidata = 1 ")
                stbSoloFattureInteramenteSaldate.Append(" AND ElencoProvvigioni.ProvvLiquidata = 1 ")
            End If
        End If

        ' As in the other method, an empty string compares equal to Nothing, so blank agent or
        ' customer names add no condition.
        If strAgente <> Nothing Then
            stbPeriodo.Append(" AND ElencoProvvigioni.Agente = '" & Trim(Apici(strAgente)) & "'")
            stbSoloFattureInteramenteSaldate.Append(" AND ElencoProvvigioni.Agente = '" & Trim(Apici(strAgente)) & "'")
        End If
        If strNominativo <> Nothing Then
            stbPeriodo.Append(" AND ElencoProvvigioni.Cliente = '" & Trim(Apici(strNominativo)) & "'")
            stbSoloFattureInteramenteSaldate.Append(" AND ElencoProvvigioni.Cliente = '" & Trim(Apici(strNominativo)) & "'")
        End If

        ' When the box is unchecked this stays Nothing, and & treats Nothing as empty, so the
        ' query text gets nothing extra.
        Dim strInteramenteSaldate As String

        If chkSoloFattureInteramenteSaldate.Checked = True Then
            strInteramenteSaldate = " AND TabDocumenti.Pagato = 1 "
            stbSoloFattureInteramenteSaldate.Append(" AND TabDocumenti.Pagato = 1 ")
        End If

        Dim DSElencoProvv As DataSet = New DataSet

        ' Each grouped row sums several commission records, so there is no single record to settle
        ' or delete. The buttons and per-document columns are hidden in that mode.
        If chkRaggruppaPerCliente.Checked = True Then
            Select Case TAbSchede.SelectedTab.Name
                Case "TabElencoDoc"
                    btnLiquida.Visible = False
                    btnElimina.Visible = False
                Case "TabDettagliDoc"
                    btnLiquida.Visible = False
                    btnElimina.Visible = False
            End Select

            dgElencoProvvigioni.Columns("col_Documento").Visible = False
            dgElencoProvvigioni.Columns("col_DataDoc").Visible = False
            dgElencoProvvigioni.Columns("col_LiquidaProvvigione").Visible = False
            dgElencoProvvigioni.Columns("col_DataLiquidazione").Visible = False
            dgElencoProvvigioni.Columns("col_TipoCalcolo").Visible = False
            dgElencoProvvigioni.Columns("col_PercProvvSuInteroDoc").Visible = False
            dgElencoProvvigioni.Columns("col_CodCategProvv").Visible = False

            ' Only document types 2 and 12 are read, through an INNER JOIN, so grouped mode never
            ' shows TipoDoc = 0 rows. ProvvLiquidata is part of the GROUP BY. A customer with 100
            ' settled and 50 unsettled commission therefore appears on two rows, 100 and 50, which
            ' keeps CalcoloTotali's split correct.
            strSQL = "SELECT ElencoProvvigioni.IDAnagrafica, ElencoProvvigioni.Agente, ElencoProvvigioni.Cliente, SUM(ElencoProvvigioni.TotDocIvato) AS TotDocIvato, SUM(ElencoProvvigioni.TotIvaDoc) AS TotIvaDoc, SUM(ElencoProvvigioni.TotImpDoc) AS TotImpDoc, SUM(ElencoProvvigioni.TotProvvigione) AS TotProvvigione, ElencoProvvigioni.ProvvLiquidata  FROM ElencoProvvigioni INNER JOIN TabDocumenti ON ElencoProvvigioni.IDDoc = TabDocumenti.IDDocumento WHERE (ElencoProvvigioni.TipoDoc = 2) " & stbSoloFattureInteramenteSaldate.ToString.Substring(0) & "OR (ElencoProvvigioni.TipoDoc = 12) " & stbSoloFattureInteramenteSaldate.ToString.Substring(0) & "GROUP BY ElencoProvvigioni.IDAnagrafica, ElencoProvvigioni.Agente, ElencoProvvigioni.Cliente, ElencoProvvigioni.ProvvLiquidata ORDER BY ElencoProvvigioni.Cliente"

        Else
            ' Settle and delete are offered only on the document-list tab.
            Select Case TAbSchede.SelectedTab.Name
                Case "TabElencoDoc"
                    btnLiquida.Visible = True
                    btnElimina.Visible = True
                Case "TabDettagliDoc"
                    btnLiquida.Visible = False
                    btnElimina.Visible = False
            End Select

            ' With LEFT OUTER, commission rows that have no matching TabDocumenti record are kept,
            ' and their Pagato comes back NULL.
            Dim strGLPRANGRequest As String = "INNER"

            If chkMostraProvvCorrispettivi.Checked = True Then
                strGLPRANGRequest = "LEFT OUTER"
            End If

            ' Three OR branches, each carrying the full filter: types 2 and 12 also get the paid
            ' condition, and type 0 does not. Under a LEFT OUTER join, a Pagato = 1 test would
            ' drop type 0 rows whose Pagato is NULL.
            strSQL = "SELECT ElencoProvvigioni.*, TabDocumenti.Pagato  FROM ElencoProvvigioni " & strGLPRANGRequest & " JOIN TabDocumenti ON ElencoProvvigioni.IDDoc = TabDocumenti.IDDocumento WHERE (ElencoProvvigioni.TipoDoc = 2) " & stbPeriodo.ToString.Substring(0) & strInteramenteSaldate & "OR (ElencoProvvigioni.TipoDoc = 12) " & stbPeriodo.ToString.Substring(0) & strInteramenteSaldate & "OR (ElencoProvvigioni.TipoDoc = 0) " & stbPeriodo.ToString.Substring(0) & " ORDER BY DataLiquidazione"

            dgElencoProvvigioni.Columns("col_Documento").Visible = True
            dgElencoProvvigioni.Columns("col_DataDoc").Visible = True
            dgElencoProvvigioni.Columns("col_LiquidaProvvigione").Visible = True
            dgElencoProvvigioni.Columns("col_DataLiquidazione").Visible = True
            dgElencoProvvigioni.Columns("col_TipoCalcolo").Visible = True
            dgElencoProvvigioni.Columns("col_PercProvvSuInteroDoc").Visible = True
            dgElencoProvvigioni.Columns("col_CodCategProvv").Visible = True
        End If

        DSElencoProvv = cl._DataSet(strSQL, "ElencoProvvigioni")

        dgElencoProvvigioni.AutoGenerateColumns = False
        dgElencoProvvigioni.DataSource = DSElencoProvv
        dgElencoProvvigioni.DataMember = "ElencoProvvigioni"
        DSElencoProvviggioni = DSElencoProvv
        ' Totals are computed from the DataSet just bound, so they always match what the grid
        ' shows after a filter.
        CalcoloTotali(DSElencoProvv)
    End Sub

    ''' <summary>
    ''' Walks every row of the first table, adding TotImpDoc and TotProvvigione. Each row's
    ''' commission also goes into exactly one of the form-level totals valTotLiquidate or
    ''' valTotDaLiquidare, chosen by ProvvLiquidata. The two therefore add up to the overall total:
    ''' 100 settled plus 50 unsettled gives 150, 100 and 50.
    ''' </summary>
    Public Sub CalcoloTotali(DSElencoProvviggioni As DataSet)
        ' These are form fields, reset here because the print preview hands them to the report.
        valTotLiquidate = 0.0
        valTotDaLiquidare = 0.0
        Dim valTotProv As Decimal = Nothing
        Dim valTotImp As Decimal = Nothing

        Dim i As Integer

        For i = 0 To DSElencoProvviggioni.Tables(0).Rows.Count - 1
            valTotImp += DSElencoProvviggioni.Tables(0).Rows(i)!TotImpDoc
            valTotProv += DSElencoProvviggioni.Tables(0).Rows(i)!TotProvvigione
            If DSElencoProvviggioni.Tables(0).Rows(i)!ProvvLiquidata Then
                valTotLiquidate += DSElencoProvviggioni.Tables(0).Rows(i)!TotProvvigione
            Else
                valTotDaLiquidare += DSElencoProvviggioni.Tables(0).Rows(i)!TotProvvigione
            End If
        Next i

        ' All four labels use SQL_intNumDecTotDoc decimal places.
        lblTotImponibileDoc.Text = FormatNumber(valTotImp, SQL_intNumDecTotDoc)
        lblTotProvvigione.Text = FormatNumber(valTotProv, SQL_intNumDecTotDoc)
        lblTotLiquidate.Text = FormatNumber(valTotLiquidate, SQL_intNumDecTotDoc)
        lblTotDaLiquidare.Text = FormatNumber(valTotDaLiquidare, SQL_intNumDecTotDoc)

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the report for the current tab, built from the DataSets and totals stored by the last
    ''' filter run rather than a new query, so the printout matches the grid. strPeriodo only
    ''' describes the chosen period option in text.
    ''' </summary>
    Private Sub btnAnteprimaStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnteprimaStampa.Click
        Dim strPeriodo As String
        Dim intAnnoDoc As Integer

        Integer.TryParse(cmbAnno1.Text, intAnnoDoc)
        If opzMeseCorrente.Checked = True Then
            strPeriodo = "Periodo riferimento: Mese Corrente"
        End If
        If opzAnno.Checked = True Then
            strPeriodo = "Periodo riferimento: Anno"
        End If
        If opzDate.Checked = True Then
            strPeriodo = "Periodo riferimento: dal " & dteDataInizio.Text & " al " & dteDataFine.Text
        End If
        If opzAdOggi.Checked = True Then
            strPeriodo = "Periodo riferimento: Fino ad oggi"
        End If

        Select Case TAbSchede.SelectedTab.Name
            Case "TabElencoDoc"
                ' Nothing opens when the grid is empty. FiltraStampaProvv runs before ShowDialog
                ' so the report is prepared before the modal window appears.
                If dgElencoProvvigioni.RowCount <> 0 Then
                    Dim frmStampaProvv As New StampaProvvigioni()
                    frmStampaProvv.Owner = Me
                    frmStampaProvv.strPeriodo = strPeriodo
                    frmStampaProvv.DSElencoProvv = DSElencoProvviggioni
                    frmStampaProvv.ValTotLiquidate = valTotLiquidate
                    frmStampaProvv.valTotDaLiquidare = valTotDaLiquidare
                    ' bitstampaRaggr tells the report whether it receives the per-customer grouped
                    ' rows or the per-document rows.
                    If chkRaggruppaPerCliente.Checked = True Then
                        frmStampaProvv.bitstampaRaggr = True
                    Else
                        frmStampaProvv.bitstampaRaggr = False
                    End If
                    frmStampaProvv.FiltraStampaProvv()
                    frmStampaProvv.ShowDialog()
                End If
            Case "TabDettagliDoc"
                If dgArticoliVenduti.RowCount <> 0 Then
                    Dim FrmstampaArtivendutiAgente As New StampaProvvigioni()
                    ' The article report reuses StampaProvvigioni, hiding the commission report
                    ' and the column-selection panel before filling it.
                    FrmstampaArtivendutiAgente.rptElencoProvv.Visible = False
                    FrmstampaArtivendutiAgente.Owner = Me

                    FrmstampaArtivendutiAgente.strPeriodo = strPeriodo
                    FrmstampaArtivendutiAgente.DSElencoProvv = DSArticoliVendutiPerAgente
                    FrmstampaArtivendutiAgente.PanSceltaColonne.Visible = False
                    FrmstampaArtivendutiAgente.FiltraStampaArtVendutiPerAgente()

                    FrmstampaArtivendutiAgente.ShowDialog()
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Only the combo text is cleared; the grid keeps its rows until the next filter call, which
    ''' then drops the agent condition.
    ''' </summary>
    Private Sub lnkDelFiltroAgente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkDelFiltroAgente.Click
        cmbAgente.Text = Nothing
    End Sub

    Private Sub lnkDelFiltroCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkDelFiltroCliente.Click
        cmbNominativo.Text = Nothing
    End Sub

    Private Sub dgElencoProvvigioni_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgElencoProvvigioni.RowEnter
        ' Keeps the first column's value for the row just entered in the form-level
        ' intElencoProvv.
        intElencoProvv = dgElencoProvvigioni(0, e.RowIndex).Value

    End Sub

    Private Sub btnLiquida_Click(sender As Object, e As EventArgs) Handles btnLiquida.Click
        LiquidaProvv()
    End Sub

    ''' <summary>
    ''' Collects the first-column value of every selected row into CollectionDocSelect. With exactly
    ''' one, frmLiquida handles a single record and that row is refreshed. Otherwise the whole
    ''' collection goes to the multiple-settlement flow and each selected row is refreshed by its
    ''' index. The dialogs are modal, so the refresh and the totals run after the user closes them.
    ''' </summary>
    Public Sub LiquidaProvv()
        If dgElencoProvvigioni.RowCount <> 0 Then

            Dim intIDDoc As Integer
            Dim rowPosition, CellPosition As Integer

            ' The collection is a form-level field, cleared before and after use so ids from an
            ' earlier run never mix with the current selection.
            CollectionDocSelect.Clear()

            With dgElencoProvvigioni
                Dim Cur_Cell As DataGridViewCell = .CurrentCell
                rowPosition = Cur_Cell.RowIndex
                CellPosition = Cur_Cell.ColumnIndex

                For Each row As DataGridViewRow In dgElencoProvvigioni.SelectedRows
                    intElencoProvv = row.Cells(0).Value
                    CollectionDocSelect.Add(intElencoProvv)
                Next

                intIDDoc = dgElencoProvvigioni("col_IDDoc", rowPosition).Value

                If CollectionDocSelect.Count = 1 Then

                    Dim frmLiquida As New frmLiquida
                    ' After the loop, intElencoProvv holds the value from the one selected row.
                    frmLiquida.LiquidaProvv(intElencoProvv)
                    frmLiquida.ShowDialog()
                    AggiornaRiga(intElencoProvv)
                    CalcoloTotali(DSElencoProvviggioni)
                Else
                    Dim frmLiquidaMultipla As New frmLiquida
                    frmLiquidaMultipla.LiquidaProvvMUltipla(CollectionDocSelect)
                    frmLiquidaMultipla.ShowDialog()

                    ' The multiple flow reads the id from the "IDElencoProvv" column and passes
                    ' both the id and the grid index, so AggiornaRigaMultipla can update that row
                    ' in place.
                    For Each row As DataGridViewRow In dgElencoProvvigioni.SelectedRows
                        Dim idRiga As Integer = row.Index()
                        intElencoProvv = dgElencoProvvigioni("IDElencoProvv", idRiga).Value
                        AggiornaRigaMultipla(intElencoProvv, idRiga)
                    Next
                    CalcoloTotali(DSElencoProvviggioni)
                End If
                CollectionDocSelect.Clear()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the document column opens its source. A commission with a nonzero document
    ''' type opens the sales document. Type 0, the rows brought in by the TipoDoc = 0 branch of
    ''' FiltraProvvigioni, opens the corrispettivi detail for the entry's VAT code and date.
    ''' Double-clicking the settlement column runs LiquidaProvv.
    ''' </summary>
    Private Sub dgElencoProvvigioni_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgElencoProvvigioni.CellDoubleClick
        If dgElencoProvvigioni.RowCount <> 0 Then
            With dgElencoProvvigioni
                Dim Cur_Cell As DataGridViewCell = .CurrentCell
                Dim CellPosition = Cur_Cell.ColumnIndex
                Dim RowPosition = Cur_Cell.RowIndex
                Dim strTipoFatt, strData, strSQL As String
                Dim intIDDoc, intIDTipoDoc, intidcontab, intIDCodIva As Integer
                ' The clicked cell is identified by comparing column indexes, so it still works if
                ' the columns are reordered.
                If .Rows(RowPosition).Cells("col_Documento").ColumnIndex = CellPosition Then
                    ' Apre il documento di origine
                    intIDDoc = dgElencoProvvigioni("col_IDDoc", RowPosition).Value
                    intIDTipoDoc = dgElencoProvvigioni("col_TipoDocumento", RowPosition).Value

                    If intIDTipoDoc <> 0 Then
                        ' The document-type string is looked up from the document id, and 2 is
                        ' passed along with it to ApriDocumentoDiVendita.
                        strTipoFatt = SQL_RicavaTipoFatt(intIDDoc)
                        Call ApriDocumentoDiVendita(Me, intIDDoc, 2, strTipoFatt)
                    Else
                        strData = dgElencoProvvigioni("col_DataDoc", RowPosition).Value
                        intidcontab = dgElencoProvvigioni("IDPrimaNotaContabile", RowPosition).Value

                        ' The VAT code is read from the prima nota entry with a bound parameter,
                        ' and the value goes to frmDettCorrisp together with the row's date.
                        strSQL = "select IDCodiceIva from TabPrimaNotaContabile where IDPrimaNotaContabile = @IDPrimaNotaContabile"
                        Dim parameters As New Dictionary(Of String, Object) From {
                            {"@IDPrimaNotaContabile", intidcontab}
                        }

                        intIDCodIva = cl._ScalarIntParam(strSQL, parameters, "")

                        Dim frmdettcorr = New frmDettCorrisp()
                        frmdettcorr.Owner = Me
                        frmdettcorr.intIDCodIva = intIDCodIva
                        frmdettcorr.strData = strData
                        frmdettcorr.ShowDialog()
                    End If

                ElseIf .Rows(RowPosition).Cells("col_LiquidaProvvigione").ColumnIndex = CellPosition Then
                    LiquidaProvv()
                End If
            End With
        End If
    End Sub
End Class
