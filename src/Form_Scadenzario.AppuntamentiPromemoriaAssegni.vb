Imports GalsaNor.VariabiliGlobali

Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class Form_Scadenzario
    Inherits Form

    ''' <summary>
    ''' Builds the due-date screen's grids and opens the document behind a chosen entry.
    ''' Appointments from dsPlan and account reminders from dsProme are checked against
    ''' dteDataCorrente and NumGiorniPreavviso, then written row by row into dgPlanning and
    ''' dgPromemoria. When nothing qualifies, a grid gets a single placeholder row. Cheque due dates
    ''' are read from TabPagamenti with the same day window, which reaches back to past dates when
    ''' visAssegniScaduti is checked. A document type id picks the edit form for a document; each
    ''' _Apri routine checks the opening privilege, loads the form for viewing and shows it
    ''' non-modally, owned by the caller.
    ''' </summary>
    Public Sub visInserimentoPagamento()
        ' With no rows, CurrentCell is Nothing, so the row lookups below could not run.
        If dgScadenzeEntrata.Rows.Count = 0 Then Exit Sub
        Dim cella As DataGridViewCell = dgScadenzeEntrata.CurrentCell
        Dim colIndexSel As Integer = cella.ColumnIndex
        Dim rigaIndexSel As Integer = cella.RowIndex
        ' The IDDocumento and IDTipoDoc cells of the current row identify the document, and the
        ' type id alone chooses the opener below.
        Dim intIDDoc As Integer = dgScadenzeEntrata("IDDocumento", rigaIndexSel).Value
        Dim intIDTD As Integer = dgScadenzeEntrata("IDTipoDoc", rigaIndexSel).Value
        ' The current row index is saved so the selection can be put back after the document form
        ' opens.
        Dim rigaDGInt As Integer = dgScadenzeEntrata.CurrentRow.Index

        Dim ris As String

        ' Only type 2 passes on the code returned by SQL_RicavaTipoFatt; every other type passes
        ' Nothing or uses an opener without a code. Unlisted types go to the sales-document
        ' opener.
        Select Case intIDTD
            Case 12
                _ApriDocumentoDiVendita(Me, intIDDoc, intIDTD, Nothing)
            Case 2
                ris = SQL_RicavaTipoFatt(intIDDoc)
                _ApriDocumentoDiVendita(Me, intIDDoc, intIDTD, ris)
            Case 8
                ApriVenditaBanco(Me, intIDDoc)
            Case 10
                _ApriRegFattCarico(Me, intIDDoc, intIDTD)
            Case 11
                ApriDDTDaFornitore(Me, intIDDoc)
            Case 3
                _ApriFatturaFornitore(Me, intIDDoc, intIDTD)
            Case 13
                _ApriRegNotaAccFornitore(Me, intIDDoc, intIDTD)
            Case Else
                _ApriDocumentoDiVendita(Me, intIDDoc, intIDTD, Nothing)
        End Select
        ' Row 0 is deselected and the saved row is selected. For example, with rigaDGInt = 5 the
        ' highlight ends on row 5 even if row 0 was selected.
        dgScadenzeEntrata.Rows.Item(0).Selected = False
        dgScadenzeEntrata.Rows.Item(rigaDGInt).Selected = True
    End Sub
    ''' <summary>
    ''' Returns without a message when the privilege check for this type fails. Otherwise the form
    ''' is built with Registra = False. The calls then run in order: select the type and optional
    ''' code, clear the fields, load the document, switch to tab 2, and hide btnNuovo so no new
    ''' document can be started from this window.
    ''' </summary>
    Public Sub _ApriDocumentoDiVendita(ByVal frm As Form, ByVal intIDDoc As Integer, ByVal intIDTipoDoc As Integer, ByVal strCodiceDoc As String)

        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = False Then Exit Sub

        Dim frmDoc As New Form_Documenti() With {.Owner = frm, .Registra = False}


        frmDoc.SelezionaTipoDoc(intIDTipoDoc, strCodiceDoc)
        frmDoc.PulisciCampi()
        frmDoc.VIsualizzaDocumento(intIDDoc)
        frmDoc.TabControl1.SelectedIndex = 2
        frmDoc.btnNuovo.Visible = False
        frmDoc.Show()

    End Sub
    ''' <summary>
    ''' The privilege check wraps the whole setup, so nothing is configured or shown when it fails.
    ''' The tree view reaches this opener for type 11.
    ''' </summary>
    Public Sub _ApriDDTDaFornitore(ByVal frm As Form, ByVal intIDBollaFornitori As Integer, ByVal intIDTipoDoc As Integer)

        Dim frmDoc As New Form_DDTFornitori

        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) Then
            frmDoc.Owner = frm
            frmDoc.Registra = False


            frmDoc.TipoDoc(intIDTipoDoc)
            ' The year in the title comes from DataNow, not from the document being loaded.
            frmDoc.Text = My.Application.Info.Title + " - Registraz. D.D.T. di acquisto da Fornitore - Anno:" + Convert.ToInt32(DataNow.Year).ToString
            frmDoc.PulisciCampi()
            frmDoc.SQLVIsualizzaDocumento(intIDBollaFornitori)

            frmDoc.TabControl1.SelectedIndex = 3
            frmDoc.btnNuovo.Visible = False
            frmDoc.Show()

        End If

    End Sub
    ''' <summary>
    ''' SelezionaTipoDoc takes no argument, so intTipoDocumento must be set on the form before it is
    ''' called. Loading follows clearing, and the form opens on tab 3.
    ''' </summary>
    Public Sub _ApriRegFattCarico(ByVal frm As Form, ByVal intIDFattura As Integer, ByVal intIDTipoDoc As Integer)

        Dim frmDoc As New Form_FattCaricoMagazzino

        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = False Then Exit Sub


        frmDoc.Owner = frm
        frmDoc.Registra = False


        frmDoc.intTipoDocumento = intIDTipoDoc
        frmDoc.SelezionaTipoDoc()
        frmDoc.PulisciCampi()
        frmDoc.SQLVIsualizzaDocumento(intIDFattura)

        frmDoc.TabControl1.SelectedIndex = 3
        frmDoc.btnNuovo.Visible = False
        frmDoc.Show()

    End Sub
    ''' <summary>
    ''' The order is TipoDoc, then PopolaComboBox, then clearing, then SQLVIsualizzaDocumento with
    ''' False as its second argument. Unlike the sales, DDT and carico openers, this one does not
    ''' set Registra.
    ''' </summary>
    Public Sub _ApriFatturaFornitore(ByVal frm As Form, ByVal intIDRegFatt As Integer, ByVal intIDTipoDoc As Integer)

        Dim frm_RegFatt As New Form_RegFatture

        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = False Then Exit Sub

        frm_RegFatt.Owner = frm

        frm_RegFatt.TipoDoc(intIDTipoDoc)
        frm_RegFatt.PopolaComboBox()
        frm_RegFatt.PulisciCampi()
        frm_RegFatt.SQLVIsualizzaDocumento(intIDRegFatt, False)

        frm_RegFatt.TabControl1.SelectedIndex = 1
        frm_RegFatt.btnNuovo.Visible = False
        frm_RegFatt.Show()
    End Sub

    ''' <summary>
    ''' The privilege check runs before the form is created. The tab is chosen through TabSchede
    ''' rather than TabControl1.
    ''' </summary>
    Public Sub _ApriRegNotaAccFornitore(ByVal frm As Form, ByVal intIDRegNC As Integer, ByVal intIDTipoDoc As Integer)

        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = False Then Exit Sub

        Dim frm_RegNotaAcc As New Form_RegNCreditoForn
        frm_RegNotaAcc.Owner = frm

        frm_RegNotaAcc.TipoDoc(intIDTipoDoc)
        frm_RegNotaAcc.PopolaComboBox()
        frm_RegNotaAcc.PulisciCampi()
        frm_RegNotaAcc.VIsualizzaDocumento(intIDRegNC, False)

        frm_RegNotaAcc.TabSchede.SelectedIndex = 1
        frm_RegNotaAcc.btnNuovo.Visible = False
        frm_RegNotaAcc.Show()


    End Sub


    ''' <summary>
    ''' Rebuilds dgPlanning from dsPlan. An appointment is kept only when the day count from
    ''' dteDataCorrente to its Data lies between 0 and NumGiorniPreavviso inclusive. With
    ''' NumGiorniPreavviso = 7, an appointment 7 days ahead gives 7 and is shown, while yesterday's
    ''' gives -1 and is skipped. i2 counts only the shown appointments, so their labels run 1, 2, 3
    ''' without gaps.
    ''' </summary>
    Public Sub Scad_Appuntamenti()
        Dim Descrizione As String
        Dim DescrizioneAttivitàDaSvolgere As String
        Dim OraInizio As String
        Dim OraFine As String
        Dim Data As String
        Dim NumGGAllaScad As Long
        Dim IDPlanning As Integer
        Dim IDRisorsa As Integer
        Dim IDCliente As Integer


        Dim dteDataAppuntamenti As Date
        Dim i As Integer
        Dim i2 As Integer = 0
        Dim NomeRisorsa As String
        Dim dettagliAppuntamenti As String

        ' Clearing first means repeated calls replace the rows instead of adding to them.
        dgPlanning.Rows.Clear()

        For i = 0 To dsPlan.Tables(0).Rows.Count - 1

            IDPlanning = dsPlan.Tables(0).Rows(i)("IDPlanning")
            IDRisorsa = dsPlan.Tables(0).Rows(i)("IDRisorsa")
            Descrizione = Trim(dsPlan.Tables(0).Rows(i)("NomeAttivitàEvento")).ToString
            NomeRisorsa = Trim(dsPlan.Tables(0).Rows(i)("NomeRisorsa")).ToString
            OraInizio = Trim(dsPlan.Tables(0).Rows(i)("OraInizio"))
            OraFine = Trim(dsPlan.Tables(0).Rows(i)("OraFine"))

            ' descrizione attività
            If Len2(dsPlan.Tables(0).Rows(i)("DescrAttivitàDaSvolgere")) = 0 Then
                DescrizioneAttivitàDaSvolgere = ""
            Else
                DescrizioneAttivitàDaSvolgere = Trim(dsPlan.Tables(0).Rows(i)("DescrAttivitàDaSvolgere"))
            End If

            ' Builds a four-line text: time range, event name, resource name and activity
            ' description.
            dettagliAppuntamenti = "Orario: " & OraInizio & " - " & OraFine & vbNewLine & Descrizione & vbNewLine & "Nome Risorsa: " & NomeRisorsa & vbNewLine & "Descrizione attività: " & DescrizioneAttivitàDaSvolgere
            Data = dsPlan.Tables(0).Rows(i)("Data")
            dteDataAppuntamenti = Convert.ToDateTime(Data)
            NumGGAllaScad = DateDiff(DateInterval.Day, dteDataCorrente, dteDataAppuntamenti)
            If NumGGAllaScad >= 0 And NumGGAllaScad <= NumGiorniPreavviso Then
                i2 = i2 + 1
                InseriscScadAppuntamentoInGrid("Appuntamento n° " & i2, Data, IDPlanning, IDCliente, CInt(NumGGAllaScad), dettagliAppuntamenti)
            End If
        Next

        ' For an empty result, auto-sizing and wrapping are switched off and the row template
        ' takes the grid's height before Rows.Add, so the placeholder row fills the grid. The Else
        ' branch turns them back on so multi-line descriptions show in full.
        If dgPlanning.RowCount = 0 Then
            dgPlanning.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            dgPlanning.DefaultCellStyle.WrapMode = DataGridViewTriState.False
            dgPlanning.RowTemplate.Height = dgPlanning.Height

            Dim intRow As Integer = 0
            intRow = dgPlanning.RowCount
            dgPlanning.Rows.Add()
            dgPlanning.Item("Descrizione_PL", intRow).Value = "...nessun appuntamento"
            dgPlanning.Refresh()
        Else
            dgPlanning.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
            dgPlanning.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        End If

    End Sub

    ''' <summary>
    ''' Appends one row and fills it by column name. The description is the label line followed by
    ''' the appointment details. IDDocumento_PL is always 0 and TipoScadenza_PL is
    ''' "ScadenzeAppuntamenti", marking the row as an appointment. The planning id goes into
    ''' IDAppuntamento_PL.
    ''' </summary>
    Public Sub InseriscScadAppuntamentoInGrid(ByVal strTipoScadenza As String, ByVal strDataScad As String, ByVal intIDAppuntamento As Integer, ByVal intID_Cliente As Integer, ByVal NumGGAllaScad As Integer, ByVal strDatiAppunt As String)

        Dim strDesc As String = strTipoScadenza & vbNewLine & strDatiAppunt
        Dim intRow As Integer = 0
        intRow = dgPlanning.RowCount
        dgPlanning.Rows.Add()
        dgPlanning.Item("IDDocumento_PL", intRow).Value = 0
        dgPlanning.Item("Descrizione_PL", intRow).Value = strDesc
        dgPlanning.Item("DataScadenza_PL", intRow).Value = strDataScad
        dgPlanning.Item("IDAnagrafica_PL", intRow).Value = intID_Cliente
        dgPlanning.Item("NGiorniScad_PL", intRow).Value = NumGGAllaScad
        dgPlanning.Item("TipoScadenza_PL", intRow).Value = "ScadenzeAppuntamenti"
        dgPlanning.Item("IDAppuntamento_PL", intRow).Value = intIDAppuntamento
        dgPlanning.Refresh()

    End Sub

    ''' <summary>
    ''' Rebuilds dgPromemoria from dsProme and skips rows with no DataAvvisoPromemoria. A reminder
    ''' with MostraOltrelaScadenza set is shown only on or after its date (day count &lt;= 0, no
    ''' lower limit). Others use the 0..NumGiorniPreavviso window. A reminder 3 days overdue gives
    ''' -3: it is shown with the flag and hidden without it. A reminder due today gives 0 and is
    ''' shown either way.
    ''' </summary>
    Public Sub Promemoria()
        Dim Descrizione As String
        Dim strPromemoria As String
        Dim dteDataPromemoria As Date
        Dim dteDataCreazione As Date
        Dim i As Integer
        Dim NGiorniDaScadenza As Long
        Dim strDataCreazione As String
        Dim IDConto As Integer
        Dim IDCliente As Integer
        Dim SaldoDue As String
        Dim SaldoTxt As String
        Dim SaldoTotDare As Decimal
        Dim TotAcquistato As Decimal
        Dim TotSaldato As Decimal
        Dim MostraOltrelaScadenza As Boolean


        dgPromemoria.Rows.Clear()
        For i = 0 To dsProme.Tables(0).Rows.Count - 1
            If dsProme.Tables(0).Rows(i).Item("DataAvvisoPromemoria") IsNot DBNull.Value Then
                IDConto = dsProme.Tables(0).Rows(i)("IDConto")
                IDCliente = dsProme.Tables(0).Rows(i)("IDAnagrafica")
                Descrizione = Trim(dsProme.Tables(0).Rows(i)("Nominativo")).ToString
                dteDataPromemoria = dsProme.Tables(0).Rows(i)("DataAvvisoPromemoria")
                dteDataCreazione = dsProme.Tables(0).Rows(i)("Data")
                strPromemoria = Trim(dsProme.Tables(0).Rows(i)("Descrizione")).ToString
                TotSaldato = dsProme.Tables(0).Rows(i)("TotSaldato")
                TotAcquistato = dsProme.Tables(0).Rows(i)("TotAcquistato")
                ' A null flag counts as False, so such reminders follow the forward window.
                If dsProme.Tables(0).Rows(i)("MostraOltrelaScadenza") Is DBNull.Value Then MostraOltrelaScadenza = False Else MostraOltrelaScadenza = dsProme.Tables(0).Rows(i)("MostraOltrelaScadenza")
                NGiorniDaScadenza = DateDiff(DateInterval.Day, dteDataCorrente, dteDataPromemoria)

                If MostraOltrelaScadenza Then
                    If NGiorniDaScadenza <= 0 Then

                        ' The amount due for this row is TotAcquistato minus TotSaldato; 500
                        ' bought and 200 paid gives 300. The total remaining applies the same
                        ' formula to both columns summed over every TabPromemoriaConti row with
                        ' this IDAnagrafica. Both amounts use the number format from
                        ' RicavaFormattazioneNumeri(2, _TipoValuta()).
                        SaldoDue = Format(((TotSaldato - TotAcquistato) * -1), RicavaFormattazioneNumeri(2, _TipoValuta()))
                        SaldoTotDare = CDec(cl._sqlScalar_dbl("SELECT SUM(TotAcquistato) AS TotAcquistato FROM TabPromemoriaConti WHERE (IDAnagrafica = '" & IDCliente & "')"))
                        SaldoTxt = Format((CDec(cl._sqlScalar_dbl("SELECT SUM(TotSaldato) AS TotSaldato FROM TabPromemoriaConti WHERE (IDAnagrafica = '" & IDCliente & "')")) - SaldoTotDare) * -1, RicavaFormattazioneNumeri(2, _TipoValuta()))

                        ' The creation date becomes text here, so it appears in the reminder in
                        ' the current culture's date format.
                        strDataCreazione = Convert.ToDateTime(dteDataCreazione)
                        strPromemoria = "Promemoria del: " & strDataCreazione & vbNewLine & strPromemoria & vbNewLine & "Da Saldare: " & SaldoDue & " - Residuo Totale: " & SaldoTxt & vbNewLine & "Nominativo: " & Descrizione

                        ' dteDataPromemoria goes into a String parameter, so the date is stored in
                        ' the grid as text.
                        InseriscPromemoria("Promemoria", dteDataPromemoria, IDConto, IDCliente, CInt(NGiorniDaScadenza), strPromemoria, MostraOltrelaScadenza)

                    End If
                Else
                    If NGiorniDaScadenza >= 0 And NGiorniDaScadenza <= NumGiorniPreavviso Then

                        ' This branch builds the same text as the overdue branch; any change to
                        ' the wording or amounts must be made in both.
                        SaldoDue = Format(((TotSaldato - TotAcquistato) * -1), RicavaFormattazioneNumeri(2, _TipoValuta()))
                        SaldoTotDare = CDec(cl._sqlScalar_dbl("SELECT SUM(TotAcquistato) AS TotAcquistato FROM TabPromemoriaConti WHERE (IDAnagrafica = '" & IDCliente & "')"))
                        SaldoTxt = Format((CDec(cl._sqlScalar_dbl("SELECT SUM(TotSaldato) AS TotSaldato FROM TabPromemoriaConti WHERE (IDAnagrafica = '" & IDCliente & "')")) - SaldoTotDare) * -1, RicavaFormattazioneNumeri(2, _TipoValuta()))

                        strDataCreazione = Convert.ToDateTime(dteDataCreazione)
                        strPromemoria = "Promemoria del: " & strDataCreazione & vbNewLine & strPromemoria & vbNewLine & "Da Saldare: " & SaldoDue & " - Residuo Totale: " & SaldoTxt & vbNewLine & "Nominativo: " & Descrizione

                        InseriscPromemoria("Promemoria", dteDataPromemoria, IDConto, IDCliente, CInt(NGiorniDaScadenza), strPromemoria, MostraOltrelaScadenza)

                    End If
                End If

            End If
        Next
        ' The empty case adds a full-height placeholder row and hides colMostraDopoLaScadenza.
        ' InseriscPromemoria shows that column again on every insert.
        If dgPromemoria.RowCount = 0 Then
            dgPromemoria.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            dgPromemoria.DefaultCellStyle.WrapMode = DataGridViewTriState.False
            dgPromemoria.RowTemplate.Height = dgPromemoria.Height

            Dim intRow As Integer = 0
            intRow = dgPromemoria.RowCount
            dgPromemoria.Rows.Add()
            dgPromemoria.Item("Descrizione_PR", intRow).Value = "...nessun promemoria"
            dgPromemoria.Columns("colMostraDopoLaScadenza").Visible = False
            dgPromemoria.Refresh()
        Else
            dgPromemoria.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
            dgPromemoria.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        End If
    End Sub

    ''' <summary>
    ''' IDConto is stored in the IDAppuntamento_PR column, and the show-after-due flag is stored in
    ''' colMostraDopoLaScadenza. IDDocumento_PR is always 0 and TipoScadenza_PR is "Promemoria".
    ''' </summary>
    Public Sub InseriscPromemoria(ByVal strTipoScadenza As String, ByVal strDataPromemoria As String, ByVal intIDConto As Integer, ByVal intIDAnagrafica As Integer, ByVal NumGGAllaScad As Integer, ByVal strPromemoria As String, ByVal bitMostraOltreScadenza As Boolean)
        dgPromemoria.Columns("colMostraDopoLaScadenza").Visible = True
        Dim intRow As Integer = 0
        intRow = dgPromemoria.RowCount
        dgPromemoria.Rows.Add()
        dgPromemoria.Item("IDDocumento_PR", intRow).Value = 0
        dgPromemoria.Item("Descrizione_PR", intRow).Value = strPromemoria
        dgPromemoria.Item("DataScadenza_PR", intRow).Value = strDataPromemoria
        dgPromemoria.Item("IDAnagrafica_PR", intRow).Value = intIDAnagrafica
        dgPromemoria.Item("NGiorniScad_PR", intRow).Value = NumGGAllaScad
        dgPromemoria.Item("TipoScadenza_PR", intRow).Value = "Promemoria"
        dgPromemoria.Item("IDAppuntamento_PR", intRow).Value = intIDConto
        dgPromemoria.Item("colMostraDopoLaScadenza", intRow).Value = bitMostraOltreScadenza
        dgPromemoria.Refresh()
    End Sub

    ''' <summary>
    ''' A node tagged "Promemoria" opens PromemoriaConti modally, for the IDAnagrafica whose
    ''' Nominativo equals the node text, and stores that id in intIDCliente. Either way, the node
    ''' text is then matched against DescrizioneDoc in TabDocumenti. An id of 0 means no matching
    ''' document, and nothing else opens.
    ''' </summary>
    Private Sub TreeView2_NodeMouseDoubleClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles TreeViewFatture.NodeMouseDoubleClick

        Try
            Dim intIDDoc As Object
            Dim intIDTipoDoc As Object
            Dim strTipoFatt As String
            If e.Node.Tag = "Promemoria" Then
                intIDCliente = cl._sqlScalar_int("SELECT IDAnagrafica FROM TabPromemoriaConti WHERE Nominativo = '" & Apici(e.Node.Text) & "'", Nothing)
                Dim frmPromemoria As New PromemoriaConti() With {.Owner = Me, .Text = My.Application.Info.Title + " - Promemoria Conti", .intIDAnagrafica = intIDCliente}
                frmPromemoria.ShowDialog()
            End If
            intIDDoc = cl._sqlScalar_int("SELECT IDDocumento FROM TabDocumenti WHERE DescrizioneDoc = '" & Apici(e.Node.Text) & "'", Nothing)
            intIDTipoDoc = cl._sqlScalar_int("SELECT TipoDocumento FROM TabDocumenti WHERE DescrizioneDoc = '" & Apici(e.Node.Text) & "'", Nothing)

            If intIDDoc <> 0 Then
                strTipoFatt = SQL_RicavaTipoFatt(intIDDoc)
                ' The wait cursor is reset both after the Select and in the Catch, so a failing
                ' opener does not leave it showing. The Catch also shows the error message.
                Cursor = Cursors.WaitCursor
                ' Types 12, 14 and unlisted types open as sales documents with no code; type 2
                ' passes the code from SQL_RicavaTipoFatt.
                Select Case intIDTipoDoc
                    Case 2
                        strTipoFatt = SQL_RicavaTipoFatt(intIDDoc)
                        _ApriDocumentoDiVendita(Me, intIDDoc, intIDTipoDoc, strTipoFatt)

                    Case 3
                        _ApriFatturaFornitore(Me, intIDDoc, intIDTipoDoc)
                    Case 8
                        ApriVenditaBanco(Me, intIDDoc)
                    Case 10
                        _ApriRegFattCarico(Me, intIDDoc, intIDTipoDoc)
                    Case 11
                        _ApriDDTDaFornitore(Me, intIDDoc, intIDTipoDoc)
                    Case 12
                        _ApriDocumentoDiVendita(Me, intIDDoc, intIDTipoDoc, Nothing)
                    Case 13
                        _ApriRegNotaAccFornitore(Me, intIDDoc, intIDTipoDoc)
                    Case 14
                        _ApriDocumentoDiVendita(Me, intIDDoc, intIDTipoDoc, Nothing)
                    Case Else
                        _ApriDocumentoDiVendita(Me, intIDDoc, intIDTipoDoc, Nothing)
                End Select
                Cursor = Cursors.Default
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show("Errore in TreeView2_NodeMouseDoubleClick:" & vbNewLine & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Binds dgAssegniEntrata to incoming cheques (Entrata = 1) not yet cashed. Amounts are summed
    ''' per person, payment type and cheque date. The upper bound is today + NumGiorniPreavviso + 1,
    ''' exclusive. With 7, the bound is today + 8, so cheques dated on day 7 are included whatever
    ''' their time part. Today is added as a lower bound unless visAssegniScaduti is checked; when
    ''' checked, overdue cheques appear too.
    ''' </summary>
    Public Sub FiltraAssegniRaggruppatiEntrata()
        Dim strSql As String = ""
        Try

            Dim dtaFiltro As Date = dteDataCorrente.Date
            Dim strFiltroData As String = " AND TabPagamenti.DataVersamentoAssegno IS NOT NULL " &
                " AND TabPagamenti.DataVersamentoAssegno < " & SqlDateLiteral(dtaFiltro.AddDays(NumGiorniPreavviso + 1))
            If visAssegniScaduti.Checked = False Then
                strFiltroData = strFiltroData & " AND TabPagamenti.DataVersamentoAssegno >= " & SqlDateLiteral(dtaFiltro)
            End If

            ' The inner join keeps only payments linked to an existing TabDocumenti row.
            ' Instalments with the same person, type, cheque date and cashed flag collapse into
            ' one summed row.
            strSql = "SELECT TabPagamenti.IDAnagrafica, " &
                             "TabPagamenti.RagSociale_Nominativo, " &
                             "SUM(TabPagamenti.ImportoRata) AS ImportoRata, " &
                             "TabPagamenti.TipoPagamento, " &
                             "TabPagamenti.AssegnoIncassato, " &
                             "TabPagamenti.DataVersamentoAssegno " &
                      "FROM TabPagamenti INNER JOIN TabDocumenti ON TabPagamenti.IDDocumento = TabDocumenti.IDDocumento " &
                      "WHERE TabPagamenti.AssegnoIncassato = 0 AND TabPagamenti.Entrata = 1 " &
                        "AND TabPagamenti.TipoPagamento IN (N'Assegno', N'Assegno circolare') AND LEN(TabPagamenti.TipoPagamento) <> 0 " &
                         strFiltroData &
                      " GROUP BY TabPagamenti.IDAnagrafica, TabPagamenti.RagSociale_Nominativo, " &
                        "TabPagamenti.TipoPagamento, TabPagamenti.DataVersamentoAssegno, TabPagamenti.AssegnoIncassato " &
                      "ORDER BY TabPagamenti.DataVersamentoAssegno"
            ' DataMember must match the table name given to cl._DataSet. With AutoGenerateColumns
            ' off, only the designer's columns are shown.
            Dim ds As DataSet = cl._DataSet(strSql, "TabPagamenti")

            dgAssegniEntrata.AutoGenerateColumns = False
            dgAssegniEntrata.DataSource = ds
            dgAssegniEntrata.DataMember = "TabPagamenti"

        Catch ex As Exception
            ' On failure, the message includes the SQL text, and the grid keeps whatever it was
            ' bound to before.
            MessageBox.Show("Errore in FiltraAssegniRaggruppatiEntrata:" & vbNewLine & ex.Message & vbNewLine & vbNewLine & strSql)
        End Try

    End Sub
    ''' <summary>
    ''' Same query as FiltraAssegniRaggruppatiEntrata but filtered on Uscita = 1 and bound to
    ''' dgAssegniUscita. Keep the two filters in step.
    ''' </summary>
    Public Sub FiltraAssegniRaggruppatiUscita()
        Dim strSql As String = ""
        Try

            Dim dtaFiltro As Date = dteDataCorrente.Date
            Dim strFiltroData As String = " AND TabPagamenti.DataVersamentoAssegno IS NOT NULL " &
                " AND TabPagamenti.DataVersamentoAssegno < " & SqlDateLiteral(dtaFiltro.AddDays(NumGiorniPreavviso + 1))
            If visAssegniScaduti.Checked = False Then
                strFiltroData = strFiltroData & " AND TabPagamenti.DataVersamentoAssegno >= " & SqlDateLiteral(dtaFiltro)
            End If

            strSql = "SELECT TabPagamenti.IDAnagrafica, " &
                             "TabPagamenti.RagSociale_Nominativo, " &
                             "SUM(TabPagamenti.ImportoRata) AS ImportoRata, " &
                             "TabPagamenti.TipoPagamento, " &
                             "TabPagamenti.AssegnoIncassato, " &
                             "TabPagamenti.DataVersamentoAssegno " &
                      "FROM TabPagamenti INNER JOIN TabDocumenti ON TabPagamenti.IDDocumento = TabDocumenti.IDDocumento " &
                      "WHERE TabPagamenti.AssegnoIncassato = 0 AND TabPagamenti.Uscita = 1 " &
                        "AND TabPagamenti.TipoPagamento IN (N'Assegno', N'Assegno circolare') AND LEN(TabPagamenti.TipoPagamento) <> 0 " &
                         strFiltroData &
                      " GROUP BY TabPagamenti.IDAnagrafica, TabPagamenti.RagSociale_Nominativo, " &
                        "TabPagamenti.TipoPagamento, TabPagamenti.DataVersamentoAssegno, TabPagamenti.AssegnoIncassato " &
                      "ORDER BY TabPagamenti.DataVersamentoAssegno"
            Dim ds As DataSet = cl._DataSet(strSql, "TabPagamenti")

            dgAssegniUscita.AutoGenerateColumns = False
            dgAssegniUscita.DataSource = ds
            dgAssegniUscita.DataMember = "TabPagamenti"

        Catch ex As Exception
            MessageBox.Show("Errore in FiltraAssegniRaggruppatiUscita:" & vbNewLine & ex.Message & vbNewLine & vbNewLine & strSql)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the outgoing-cheque totals as a DataSet instead of binding a grid. There is no join
    ''' with TabDocumenti here, and only rows with IDPagamento &gt; 0 count. On error it returns a
    ''' DataSet with no tables, so callers must check before reading Tables(0).
    ''' </summary>
    Public Function DS_Scad_AssegniRaggruppatoUscita(ByVal raggruppaNominativo As String) As DataSet
        Dim strSql As String = ""
        Try
            Dim dtaFiltro As Date = dteDataCorrente.Date
            Dim strPerNominativo As String = ""
            ' The fragment starts with a comma and is appended after Uscita in both SELECT and
            ' GROUP BY. "per_nominativo" therefore splits each date's total per person; any other
            ' value gives one total per date.
            If raggruppaNominativo = "per_nominativo" Then strPerNominativo = ", IDAnagrafica, RagSociale_Nominativo "


            Dim strFiltroData As String = " AND DataVersamentoAssegno IS NOT NULL " &
                " AND DataVersamentoAssegno < " & SqlDateLiteral(dtaFiltro.AddDays(NumGiorniPreavviso + 1))
            If visAssegniScaduti.Checked = False Then
                strFiltroData = strFiltroData & " AND DataVersamentoAssegno >= " & SqlDateLiteral(dtaFiltro)
            End If


            ' DiffDate is computed in SQL as days from today to the cheque date: a cheque due in 3
            ' days gives 3, and an overdue one gives a negative value.
            strSql = "SELECT DATEDIFF(day, " & SqlDateLiteral(dtaFiltro) & ", DataVersamentoAssegno) AS DiffDate, " &
                               "SUM(ImportoRata) AS ImportoRata, " &
                               "DataVersamentoAssegno, Uscita " & strPerNominativo &
                        "FROM TabPagamenti " &
                        "WHERE Uscita = 1 AND AssegnoIncassato = 0 AND IDPagamento > 0 " &
                            "AND TipoPagamento IN ('Assegno', 'Assegno circolare') " &
                            strFiltroData &
                        " GROUP BY DataVersamentoAssegno, Uscita " & strPerNominativo &
                        " ORDER BY DataVersamentoAssegno"


            Return cl._DataSet(strSql, "TabPagamenti")
        Catch ex As Exception
            MessageBox.Show("Errore in DS_Scad_AssegniRaggruppatoUscita:" & vbNewLine & ex.Message & vbNewLine & vbNewLine & strSql)
            Return New DataSet
        End Try
    End Function

    ''' <summary>
    ''' Mirror of DS_Scad_AssegniRaggruppatoUscita for incoming cheques (Entrata = 1), with the same
    ''' grouping switch, date window and empty DataSet on error.
    ''' </summary>
    Public Function DS_Scad_AssegniRaggruppatoEntrata(ByVal raggruppaNominativo As String) As DataSet
        Dim strSql As String = ""
        Try
            Dim dtaFiltro As Date = dteDataCorrente.Date
            Dim strPerNominativo As String = ""
            If raggruppaNominativo = "per_nominativo" Then strPerNominativo = ", IDAnagrafica, RagSociale_Nominativo "

            Dim strFiltroData As String = " AND DataVersamentoAssegno IS NOT NULL " &
                " AND DataVersamentoAssegno < " & SqlDateLiteral(dtaFiltro.AddDays(NumGiorniPreavviso + 1))
            If visAssegniScaduti.Checked = False Then
                strFiltroData = strFiltroData & " AND DataVersamentoAssegno >= " & SqlDateLiteral(dtaFiltro)
            End If

            strSql = "SELECT DATEDIFF(day, " & SqlDateLiteral(dtaFiltro) & ", DataVersamentoAssegno) AS DiffDate, " &
                              "SUM(ImportoRata) AS ImportoRata, " &
                              "DataVersamentoAssegno, Entrata " & strPerNominativo &
                       "FROM TabPagamenti " &
                       "WHERE Entrata = 1 AND AssegnoIncassato = 0 AND IDPagamento > 0 " &
                           "AND TipoPagamento IN ('Assegno', 'Assegno circolare') " &
                           strFiltroData &
                       " GROUP BY DataVersamentoAssegno, Entrata " & strPerNominativo &
                       " ORDER BY DataVersamentoAssegno"
            Return cl._DataSet(strSql, "TabPagamenti")
        Catch ex As Exception
            MessageBox.Show("Errore in DS_Scad_AssegniRaggruppatoEntrata:" & vbNewLine & ex.Message & vbNewLine & vbNewLine & strSql)
            Return New DataSet
        End Try
    End Function


End Class
