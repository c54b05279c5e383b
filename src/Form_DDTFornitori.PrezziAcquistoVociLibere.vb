Imports System.Data.SqlClient
Imports System.Xml

Partial Public Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

    Private Sub MnuApriArticolo_Click(sender As Object, e As EventArgs) Handles MnuApriArticolo.Click

        ' A current cell is required here; its row gives both the article ID and the row whose
        ' selection is restored later.
        Dim intRig As Integer = dgDettagli.CurrentCell.RowIndex

        ' The cell value is converted implicitly to Integer; an ID of 0 means the line carries no
        ' article, so nothing opens.
        Dim intIDart As Integer = dgDettagli.Item(nCol_IDarticolo, intRig).Value

        If intIDart = 0 Then Exit Sub
        ' Remembered so the same row can be reselected after the modal article form closes.
        Dim IndexRigaAttiva As Integer = dgDettagli.CurrentRow.Index

        ' Counts matching rows in ARTICOLI. A count of 0 means the article was removed after the
        ' line was written, so the user gets an auto-closing warning instead of an empty form.
        If VariabiliGlobali.cl._sqlScalar_int("SELECT COUNT(*) FROM ARTICOLI WHERE IDArticolo = '" & intIDart & "'") = 0 Then
            MessageBoxAutoClose.Show("L'articolo non è più disponibile ", "Attenzione")
            Exit Sub
        End If

        Dim Articoli As New Form_Articoli

        ' Privilege 3 is checked for the connected user; when it is denied the handler returns
        ' without any message.
        If Mod_SQL_UTENTI.verificaPrivilegi(3, VariabiliGlobali.intIDUtenteConnesso) = False Then Exit Sub
        Articoli.Text = "Anagrafica Articoli - " & My.Application.Info.Title
        Articoli.Owner = Me
        ' Filtering is turned off while the combo boxes are filled and turned back on afterwards.
        Articoli.AttivaFiltroInCmb = 0
        Articoli.PopolaComboBox()
        Articoli.AttivaFiltroInCmb = 1

        ' Order matters: warehouse settings for the article come first, then the form is filtered
        ' to that single article and switched to in-document edit mode before it is shown modally.
        Articoli.ImpostazioniInizialiMagazzino(intIDart)
        Articoli.FIltraArticolo(intIDart)
        Articoli.MOdalitaMOdificaInDocumento()
        Articoli.ShowDialog()
        bitmodificaInRiga = False

        ' Clears the selection on row 0 and selects the row saved before the dialog opened.
        dgDettagli.Rows(0).Selected = False
        dgDettagli.Rows(IndexRigaAttiva).Selected = True

    End Sub
    Private Sub MnuSpostaRigaSu_Click(sender As Object, e As EventArgs) Handles MnuSpostaRigaSu.Click
        ' Delegates to the same routine a caller can invoke directly.
        SpostaRigaSù()
    End Sub

    Private Sub MnuSpostaRigaGiù_Click(sender As Object, e As EventArgs) Handles MnuSpostaRigaGiù.Click
        ' Delegates to the same routine a caller can invoke directly.
        SpostaRigaGiù()
    End Sub
    ''' <summary>
    ''' Moves the current row up one place by removing the row object and reinserting it one index
    ''' lower. Programmatic Insert works only on an unbound grid, because rows of a data-bound
    ''' DataGridView cannot be inserted this way.
    ''' </summary>
    Public Sub SpostaRigaSù()
        If dgDettagli.Rows.Count = 0 Then Exit Sub
        Dim intRiga As Integer = dgDettagli.CurrentCell.RowIndex
        ' Row 0 has nothing above it, so the call does nothing.
        If intRiga <= 0 Then Exit Sub
        ' Full-row selection is switched on only while the row is moved, so the moved row is
        ' highlighted as a whole; row-header selection is restored at the end.
        dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Dim riga As DataGridViewRow = dgDettagli.Rows(intRiga)
        dgDettagli.Rows.Remove(riga)
        ' Example: with current row 3, removal leaves rows 0 to 2 in place, and inserting at 2
        ' puts the moved row ahead of the row that was at 2, which shifts down to 3.
        dgDettagli.Rows.Insert(intRiga - 1, riga)
        dgDettagli.Rows(intRiga - 1).Selected = True
        ' Makes the Descrizione cell of the moved row the current and selected cell, so the
        ' highlight, the next move and a delete follow the row.
        dgDettagli.CurrentCell = dgDettagli.Item(dgDettagli.Columns("Descrizione").Index, intRiga - 1)
        dgDettagli.Item(dgDettagli.Columns("Descrizione").Index, intRiga - 1).Selected = True
        intRiga = intRiga - 1
        dgDettagli.Refresh()

        dgDettagli.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        dgDettagli.CurrentRow.Selected = True
    End Sub
    ''' <summary>
    ''' Mirror of SpostaRigaSù: moves the current row down one place by removing it and reinserting
    ''' it one index higher.
    ''' </summary>
    Public Sub SpostaRigaGiù()
        If dgDettagli.Rows.Count = 0 Then Exit Sub
        Dim intRiga As Integer = dgDettagli.CurrentCell.RowIndex
        ' The last row cannot move down. With 5 rows, index 4 exits here.
        If intRiga >= dgDettagli.Rows.Count - 1 Then Exit Sub
        dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Dim riga As DataGridViewRow = dgDettagli.Rows(intRiga)
        dgDettagli.Rows.Remove(riga)

        ' After removal, the row that was below slides up into intRiga. Example: moving row 1 of 4
        ' makes old row 2 become row 1, and inserting at 2 puts the moved row just below it.
        dgDettagli.Rows.Insert(intRiga + 1, riga)
        dgDettagli.Rows(intRiga + 1).Selected = True
        dgDettagli.CurrentCell = dgDettagli.Item(dgDettagli.Columns("Descrizione").Index, intRiga + 1)
        dgDettagli.Item(dgDettagli.Columns("Descrizione").Index, intRiga + 1).Selected = True
        intRiga = intRiga + 1
        dgDettagli.Refresh()

        dgDettagli.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        dgDettagli.CurrentRow.Selected = True

    End Sub
    ''' <summary>
    ''' Writes a supplier's new purchase price and five discounts for an article. The price goes
    ''' into the supplier price table together with its VAT-inclusive value, and the same price is
    ''' then pushed into the product table with the article's code, description, category and type.
    ''' </summary>
    Public Sub AggiornaPrzAcquisto(intIDArt As Integer, przAcqForn As Decimal, strCodArticolo As String, strDescrizioneProd As String, intIDCategoriaProd As Integer, intIDTipologia As Integer, Sc1Forn As Decimal, Sc2Forn As Decimal, Sc3Forn As Decimal, Sc4Forn As Decimal, Sc5Forn As Decimal)

        ' Nothing is written without an article, without the option checked, or without a
        ' supplier.
        If intIDArt = 0 Then Exit Sub
        If opzAggPrzForn.Checked = False Then Exit Sub
        If VerificaLunghezzaNulla.Len2(txtIDFornitore.Text) = 0 Then Exit Sub

        ' Convert.ToInt32 throws a FormatException if the supplier text is not numeric.
        Dim intIDForn As Integer = Convert.ToInt32(txtIDFornitore.Text)

        ' The article's VAT code is looked up once and used both for the VAT-inclusive supplier
        ' price and for the product-table update.
        Dim intIDCodIvaArt As Integer = Mod_FunzioniSQL.SQL_IDCodIvaArt(intIDArt, 0)
        Mod_FunzioniSQL.SQL_AggPrezzoFornitore(intIDArt, intIDForn, przAcqForn, Modulo_IvaPredefinita.CalcoloIVA(przAcqForn, intIDCodIvaArt), Sc1Forn, Sc2Forn, Sc3Forn, Sc4Forn, Sc5Forn)

        ModSQL_TabArticoli_Prod.SQL_AggiornaPrezzoInARTICOLI_PROD(intIDArt, przAcqForn, intIDCodIvaArt, strCodArticolo, strDescrizioneProd, intIDCategoriaProd, intIDTipologia)

    End Sub

    Private Sub txtNumDDT_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumDDT.KeyPress
        ' An apostrophe becomes character code 0, so it is not typed; every other key passes
        ' through unchanged.
        Dim inputTasto As Short = Asc(e.KeyChar)
        If e.KeyChar = "'" Then inputTasto = 0
        e.KeyChar = Chr(inputTasto)
    End Sub
    ''' <summary>
    ''' Recomputes price lists 1 to 10 for an article whose discounted purchase price differs from
    ''' ARTICOLI.PrezzoFornitore. Results are staged as rows in DTListini for
    ''' AggiornaListiniMOdificati to apply; nothing is written to the database here, and no value is
    ''' returned.
    ''' </summary>
    Public Function VerificaModificaPrezzo(_intIDArt As Integer, _valPrzScontato As Decimal)

#Region "AGGIORNAMENTO NELLA TABELLA LISTINI IL PREZZO MODIFICATO"
        'Verificare se il prezzo  modificato è maggiore di quello in tabella Prezzo Acquisto Base articoli
        'e calcolare il prezzo ricarivato per ogni listino
        'e aggiornarlo nella  tabella prezzi listini
        '----------------------------------------------------------------------------------------------------

        Dim CalcoloListiniSNcond As Boolean
        Dim ValorePercRicarico As Decimal
        Dim ValoreimportoSpesa As Decimal
        Dim IDCodIva As Integer
        Dim Scont1 As Decimal

        Dim IDPrzBase As Integer
        Dim ValprezzoRiferimentoBase As Decimal

        'Verifichiamo se il prezzo è stato cambiato rispeto a prima nel datagrid
        Dim ValprezzoACQ As Decimal = VariabiliGlobali.cl._sqlScalar_dec("SELECT PrezzoFornitore FROM ARTICOLI WHERE IDArticolo = '" & _intIDArt & "'")


        ' An unchanged price means no list needs recomputing, and any rows already staged for this
        ' article are kept.
        If _valPrzScontato = ValprezzoACQ Then Exit Function

        ' Pending rows for this article are dropped first, so editing the same line twice leaves
        ' only the latest results. Removing inside the loop is possible because Select returns an
        ' array, not a live view of the table.
        Dim rowListini As DataRow() = DTListini.Select("IDArticolo='" & _intIDArt & "'")

        For Each RigaDT As DataRow In rowListini
            DTListini.Rows.Remove(RigaDT)
        Next

        Dim i As Integer = 1

        ' List IDs are fixed at 1 through 10; a list without a TabListiniPrezzi row for this
        ' article produces no reader rows.
        While i <= 10


            Dim strSelPrezzo As String = "SELECT AggAutomDaPrzBase,percRicarico, ImportoFisso, IDCodiceIva, Sconto1, IDPrzBase, Prezzo " _
                              & "FROM TabListiniPrezzi " _
                              & "WHERE IDListino = '" & i & "' AND IDArticolo ='" & _intIDArt & "'"

            ' CommandBehavior.CloseConnection ties the connection to the reader, so closing the
            ' reader also closes its connection.
            Dim sqlSelPrezzo As SqlClient.SqlDataReader = VariabiliGlobali.cl._command_for_SqlDataReader(strSelPrezzo).ExecuteReader(CommandBehavior.CloseConnection)

            ' Each column is read into the locals declared above; if several rows match, the last
            ' one read wins. A list with no row keeps the flag False, not the previous list's.
            CalcoloListiniSNcond = False
            While sqlSelPrezzo.Read
                ValorePercRicarico = sqlSelPrezzo("percRicarico")
                ValoreimportoSpesa = sqlSelPrezzo("ImportoFisso")
                IDCodIva = sqlSelPrezzo("IDCodiceIva")
                Scont1 = sqlSelPrezzo("Sconto1")

                IDPrzBase = sqlSelPrezzo("IDPrzBase")
                ValprezzoRiferimentoBase = sqlSelPrezzo("Prezzo")

                CalcoloListiniSNcond = sqlSelPrezzo("AggAutomDaPrzBase")
            End While
            sqlSelPrezzo.Close()

            ' Only lists flagged for automatic update from the base price are recomputed. The
            ' others keep whatever price they already hold.
            If CalcoloListiniSNcond = True Then
                If IDPrzBase = 0 Then     'SE LA TASSELLA DEL LISTINO CORRENTE NEL FORM DEL LISTINO NON E COLLEGATO NE AL PRZ ACQ DI BASE NE ATRI LISTINI ALLORA USA QUEL PREZZO
                    ' Otherwise the list's own stored Prezzo remains the base for the calculation.
                    ValprezzoRiferimentoBase = _valPrzScontato
                End If
                ' The net list price is built from the base price with the list's markup
                ' percentage, first discount and fixed amount; the two middle arguments are passed
                ' as Nothing.
                Dim ListinoCalcImp As Decimal = Modulo_AggiornaListini.CalcolaListinoPrezzi(ValprezzoRiferimentoBase, ValorePercRicarico, Scont1, Nothing, Nothing, ValoreimportoSpesa)
                'calcolo iva nel prezzo Ivato
                Dim ListinoIva As Decimal = Modulo_IvaPredefinita.CalcoloIVA(ListinoCalcImp, IDCodIva)

                ' One staged row per recomputed list, keyed by article and list ID.
                Dim RigaDataTable As DataRow = DTListini.NewRow
                RigaDataTable("IDArticolo") = _intIDArt
                RigaDataTable("IDListino") = i
                RigaDataTable("Prezzo") = ListinoCalcImp
                RigaDataTable("PrezzoIvato") = ListinoIva
                DTListini.Rows.Add(RigaDataTable)
            End If
            i += 1
        End While
#End Region


    End Function
    ''' <summary>
    ''' Shows frmProcessListini modally with the staged table and then clears its rows, so the next
    ''' batch starts empty. The rows are cleared only after the dialog has closed.
    ''' </summary>
    Public Sub AggiornaListiniMOdificati()
        Dim AggListini As New frmProcessListini
        AggListini.Owner = Me
        AggListini.DTListini = DTListini
        AggListini.ShowDialog()
        DTListini.Rows.Clear()

    End Sub

    Private Sub txtImportoSpese_Validated(sender As Object, e As EventArgs) Handles txtImportoSpese.Validated
        If bitAvviaFiltro = False Then Exit Sub
        Dim valImpostaSpesa, valImportoSpesa As Decimal
        ' An empty amount counts as 0; non-numeric text makes Convert.ToDecimal throw.
        If VerificaLunghezzaNulla.Len2(txtImportoSpese.Text) = 0 Then
            valImportoSpesa = 0
        Else
            valImportoSpesa = Convert.ToDecimal(txtImportoSpese.Text)
        End If
        Dim valAliqIva As Decimal
        If VerificaLunghezzaNulla.Len2(txtAliqIvaSpesa.Text) = 0 Then
            valAliqIva = 0
        Else
            valAliqIva = Convert.ToDecimal(txtAliqIvaSpesa.Text)
        End If
        ' Tax equals amount times rate divided by 100; for example, 200 at 22 gives 44.
        valImpostaSpesa = Convert.ToDecimal(valImportoSpesa * valAliqIva / 100)
        ' The amount and the tax are rounded to the document-total decimal count from the
        ' parameters table; the rate is always shown with 2 decimals.
        txtImportoSpese.Text = FormatNumber(valImportoSpesa, ModSQL_TabParametri.SQL_intNumDecTotDoc())
        txtAliqIvaSpesa.Text = FormatNumber(valAliqIva, 2)
        txtImpostaSpesa.Text = FormatNumber(valImpostaSpesa, ModSQL_TabParametri.SQL_intNumDecTotDoc())
        CalcoloTotali()
    End Sub
    ''' <summary>
    ''' Same calculation as txtImportoSpese_Validated, so leaving either field updates the tax and
    ''' the totals.
    ''' </summary>
    Private Sub txtAliqIvaSpesa_Validated(sender As Object, e As EventArgs) Handles txtAliqIvaSpesa.Validated
        If bitAvviaFiltro = False Then Exit Sub
        Dim valImpostaSpesa, valImportoSpesa As Decimal
        If VerificaLunghezzaNulla.Len2(txtImportoSpese.Text) = 0 Then
            valImportoSpesa = 0
        Else
            valImportoSpesa = Convert.ToDecimal(txtImportoSpese.Text)
        End If
        Dim valAliqIva As Decimal
        If VerificaLunghezzaNulla.Len2(txtAliqIvaSpesa.Text) = 0 Then
            valAliqIva = 0
        Else
            valAliqIva = Convert.ToDecimal(txtAliqIvaSpesa.Text)
        End If
        valImpostaSpesa = Convert.ToDecimal(valImportoSpesa * valAliqIva / 100)
        txtImportoSpese.Text = FormatNumber(valImportoSpesa, ModSQL_TabParametri.SQL_intNumDecTotDoc())
        txtAliqIvaSpesa.Text = FormatNumber(valAliqIva, 2)
        txtImpostaSpesa.Text = FormatNumber(valImpostaSpesa, ModSQL_TabParametri.SQL_intNumDecTotDoc())
        CalcoloTotali()
    End Sub

    ''' <summary>
    ''' Any change to the overall discount triggers a full recompute of the totals.
    ''' </summary>
    Private Sub txtScontoTot_Validated(sender As Object, e As EventArgs) Handles txtScontoTot.Validated
        CalcoloTotali()
    End Sub


    ''' <summary>
    ''' Fills cmbListino with enabled price lists, showing Descrizione and returning IDListino. The
    ''' list is ordered by company and then by list ID, and the row with ID 0 is excluded.
    ''' </summary>
    Public Sub PopolaCmbListino()

        Dim ListinoAttivo As Boolean = True

        ' The Boolean is concatenated as the text True, which SQL Server converts to bit 1 when it
        ' compares it with the abilitato column.
        Dim strListini As String = "SELECT Descrizione, IDListino " _
                                       & "FROM TabListiniDescrizione " _
                                       & "WHERE ID > '0' " _
                                       & " AND abilitato = '" & ListinoAttivo & "' " _
                                       & "ORDER BY IDAzienda, IDListino"
        Dim dsListini As New DataSet
        dsListini = VariabiliGlobali.cl._DataSet(strListini, "TabListiniDescrizione")

        cmbListino.DataSource = dsListini.Tables("TabListiniDescrizione")
        cmbListino.DisplayMember = "Descrizione"
        cmbListino.ValueMember = "IDListino"

    End Sub
    Private Sub txtInsScInRighe_GotFocus(sender As Object, e As EventArgs) Handles txtInsScInRighe.GotFocus
        YellowColor(txtInsScInRighe)
    End Sub
    Private Sub txtInsScInRighe_LostFocus(sender As Object, e As EventArgs) Handles txtInsScInRighe.LostFocus
        WhiteColor(txtInsScInRighe)
    End Sub
    ''' <summary>
    ''' Keeps only digits (codes 48 to 57), backspace (code 8), code 24, and a single decimal comma.
    ''' Code 0 cancels any other key.
    ''' </summary>
    Private Sub txtInsScInRighe_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtInsScInRighe.KeyPress
        Dim InputTasto As Short = Asc(e.KeyChar)
        If InputTasto < 48 And InputTasto <> 24 And InputTasto <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            InputTasto = 0
        ElseIf InputTasto > 57 Then
            InputTasto = 0
        End If
        ' A typed period is turned into a comma, so typing 1 . 5 yields 1,5.
        If e.KeyChar = "." Then
            InputTasto = Asc(",")
        End If
        ' A comma cannot be the first character.
        If txtInsScInRighe.TextLength = 0 And InputTasto = 44 Then InputTasto = 0

        ' A second comma is refused once the text already holds one after its first character.
        If InputTasto = 44 And txtInsScInRighe.Text.IndexOf(",") > 0 Then InputTasto = 0


        e.KeyChar = Chr(InputTasto)
    End Sub
    ''' <summary>
    ''' Opens AggScontiInRighe to apply one discount to the detail rows. It passes the whole-number
    ''' discount, the discount slot chosen in cmbSelSconto and the grid's row count.
    ''' </summary>
    Private Sub btnSelSconto_Click(sender As Object, e As EventArgs) Handles btnSelSconto.Click

        Dim valSconto As Integer

        If VerificaLunghezzaNulla.Len2(txtInsScInRighe.Text) = 0 Then
            valSconto = 0
        Else
            ' The text is parsed as a decimal in the current culture and then rounded to an
            ' integer with Convert.ToInt32, which rounds halves to even: 12,5 gives 12 and 13,5
            ' gives 14.
            valSconto = Convert.ToInt32(Convert.ToDecimal(txtInsScInRighe.Text))
        End If

        Dim strSconto As String = Trim(cmbSelSconto.Text)
        Dim intRighe As Integer = dgDettagli.RowCount

        Dim FornForm As New AggScontiInRighe
        FornForm.Owner = Me
        FornForm.valSconto = valSconto
        FornForm.strSconto = strSconto
        FornForm.intTotRIghe = intRighe

        FornForm.ShowDialog()
    End Sub
#Region "Voci Libere"
    ''' <summary>
    ''' Either keeps what the user typed or replaces it with a free-text entry picked in the dialog
    ''' for type 1.
    ''' </summary>
    Private Sub btnLibero1_Click(sender As Object, e As EventArgs) Handles btnLibero1.Click
        Try
            'Condizione dove libero1 potrebbe contenere sia l'inserimneto manuale oppure l'estrazione dalla tabella voci libere

            VariabiliGlobali.intElementoSel = 0
            Dim strLiber0 As String = Trim(txtLibero1.Text)
            ' The global selection is zeroed just before, so any nonzero value read afterwards
            ' comes from this dialog.
            ApriDlgVociLibere(1)

            ' For an Integer, Nothing equals 0, so both tests check the same thing: no pick made.
            ' The previous text is then restored, or the box is emptied if it was blank.
            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = Nothing Then
                If VerificaLunghezzaNulla.Len2(strLiber0) = 0 Then
                    txtLibero1.Text = Nothing
                Else
                    txtLibero1.Text = strLiber0
                End If
            Else
                ' The picked ID is resolved to its description in TabVociLibere, and the text is
                ' trimmed before it is shown.
                Dim strEstraiLibero1 As String = VariabiliGlobali.cl.sqlScalar_str("SELECT Descrizione FROM TabVociLibere WHERE id = '" & VariabiliGlobali.intElementoSel & "'")
                txtLibero1.Text = Trim(strEstraiLibero1)

            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same flow as btnLibero1_Click, but for entry type 2 and txtLibero2.
    ''' </summary>
    Private Sub btnLibero2_Click(sender As Object, e As EventArgs) Handles btnLibero2.Click
        Try
            VariabiliGlobali.intElementoSel = 0
            Dim strLiber0 As String = Trim(txtLibero2.Text)
            ApriDlgVociLibere(2)

            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = Nothing Then
                If VerificaLunghezzaNulla.Len2(strLiber0) = 0 Then
                    txtLibero2.Text = Nothing
                Else
                    txtLibero2.Text = strLiber0
                End If
            Else
                Dim strEstraiLibero2 As String = VariabiliGlobali.cl.sqlScalar_str("SELECT Descrizione FROM TabVociLibere WHERE id = '" & VariabiliGlobali.intElementoSel & "'")
                txtLibero2.Text = Trim(strEstraiLibero2)
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same flow as btnLibero1_Click, but for entry type 3 and txtLibero3.
    ''' </summary>
    Private Sub btnLibero3_Click(sender As Object, e As EventArgs) Handles btnLibero3.Click
        Try
            VariabiliGlobali.intElementoSel = 0
            Dim strLiber0 As String = Trim(txtLibero3.Text)
            ApriDlgVociLibere(3)

            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = Nothing Then
                If VerificaLunghezzaNulla.Len2(strLiber0) = 0 Then
                    txtLibero3.Text = Nothing
                Else
                    txtLibero3.Text = strLiber0
                End If
            Else
                Dim strEstraiLibero3 As String = VariabiliGlobali.cl.sqlScalar_str("SELECT Descrizione FROM TabVociLibere WHERE id = '" & VariabiliGlobali.intElementoSel & "'")
                txtLibero3.Text = Trim(strEstraiLibero3)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Shows the free-text dialog modally for one entry type. Callers read
    ''' VariabiliGlobali.intElementoSel once it returns.
    ''' </summary>
    Private Sub ApriDlgVociLibere(ByVal tipoVoce As Integer)
        Dim dlgVociLib As New DlgVociLibere

        dlgVociLib.Owner = Me
        dlgVociLib._TipoVoce = tipoVoce
        dlgVociLib.ShowDialog()

    End Sub
    Private Sub txtLibero1_GotFocus(sender As Object, e As EventArgs) Handles txtLibero1.GotFocus
        YellowColor(txtLibero1)
    End Sub
    Private Sub txtLibero1_LostFocus(sender As Object, e As EventArgs) Handles txtLibero1.LostFocus
        WhiteColor(txtLibero1)
    End Sub

    Private Sub txtLibero2_GotFocus(sender As Object, e As EventArgs) Handles txtLibero2.GotFocus
        YellowColor(txtLibero2)
    End Sub
    Private Sub txtLibero2_LostFocus(sender As Object, e As EventArgs) Handles txtLibero2.LostFocus
        WhiteColor(txtLibero2)
    End Sub

    Private Sub txtLibero3_GotFocus(sender As Object, e As EventArgs) Handles txtLibero3.GotFocus
        YellowColor(txtLibero3)
    End Sub
    Private Sub txtLibero3_LostFocus(sender As Object, e As EventArgs) Handles txtLibero3.LostFocus
        WhiteColor(txtLibero3)
    End Sub

    Private Sub del_Libero1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles del_Libero1.LinkClicked
        txtLibero1.Clear()
    End Sub
    Private Sub del_Libero2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles del_Libero2.LinkClicked
        txtLibero2.Clear()
    End Sub
    Private Sub del_Libero3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles del_Libero3.LinkClicked
        txtLibero3.Clear()
    End Sub
#End Region
    ''' <summary>
    ''' Checks whether the number typed in txtNumDoc plus the Nr2 suffix is already in use for this
    ''' document type and year; for example, 15 with suffix A is checked as 15A. A new document that
    ''' clashes silently gets a fresh number and the method returns False. An existing document that
    ''' clashes gets a warning and the method returns True.
    ''' </summary>
    Function VerificaEsistNumDoc() As Boolean

        Dim IDFatt As Integer
        If VerificaLunghezzaNulla.Len2(txtIDBolla.Text) = 0 Then
            IDFatt = 0
        Else
            IDFatt = Convert.ToInt32(txtIDBolla.Text)
        End If

        Dim strNr2 As String
        If VerificaLunghezzaNulla.Len2(cmbNr2.Text) = 0 Then
            strNr2 = Nothing
        Else
            strNr2 = Trim(cmbNr2.Text)
        End If

        Dim anno As String

        Dim strNumDocFatt As String = Trim(txtNumDoc.Text) & anno & Trim(strNr2)

        Dim strMsg As String

        ' The new-document check passes ID 0 and True; the edit check passes this document's own
        ' ID and False.
        If Registra Then
            If Mod_FunzioniSQL._VerificaNumerazioneEsistente(strNumDocFatt, 0, intTipoDocumento, True, intAnnoDocumento) > 0 Then
                ' Renumbering uses the year of the registration date the document is saved with.
                DataDocumento = dteDataRegDoc.Value.Date
                intAnnoDocumento = DataDocumento.Year
                If VerificaLunghezzaNulla.Len2(cmbNr2.Text) = 0 Then
                    strNr2 = ""
                Else
                    strNr2 = Trim(cmbNr2.Text)
                End If
                ' The replacement number is written straight into the box, and False is returned
                ' because the clash has been resolved.
                txtNumDoc.Text = Mod_FunzioniSQL.SQL_NuovoNumeroDoc(intAnnoDocumento, strNr2, intTipoDocumento)
                Return False
            End If
        ElseIf Mod_FunzioniSQL._VerificaNumerazioneEsistente(strNumDocFatt, IDFatt, intTipoDocumento, False, intAnnoDocumento) > 0 Then
            ' The message shows the number and suffix as typed; focus then goes back to the number
            ' box so it can be changed.
            strMsg = "Il Numero Documento " & Trim(txtNumDoc.Text) & Trim(cmbNr2.Text) & " è già esistente!" & vbCrLf & _
                       vbCrLf & _
                       "È necessario assegnare un altro numero" & vbCrLf

            MessageBoxAutoClose.Show(strMsg, "Attenzione")
            txtNumDoc.Focus()
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' The grid's own deletion is always cancelled. Instead, the current row is removed only if it
    ''' is selected and the user confirms with Yes, then the totals are recomputed. Only the current
    ''' row is removed, even when several rows are selected.
    ''' </summary>
    Private Sub dgDettagli_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles dgDettagli.UserDeletingRow
        Try
            If dgDettagli.RowCount = 0 Then Exit Sub
            e.Cancel = True

            If dgDettagli.CurrentCell Is Nothing Then
                MessageBoxAutoClose.Show("Riga non selezionata", "Attenzione")
                Exit Sub

            ElseIf Not dgDettagli.CurrentRow.Selected Then
                MessageBoxAutoClose.Show("Riga non selezionata", "Attenzione")
                Exit Sub
            End If
            Dim currRow As Integer = dgDettagli.CurrentCell.RowIndex
            Dim result As Integer = MessageBox.Show("Vuoi eliminare la riga selezionata?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.Yes Then
                dgDettagli.Rows.RemoveAt(currRow)
                CalcoloTotali()
            End If
        Catch ex As Exception
            'do nothing
        End Try
    End Sub

#Region "IMPOSTAZIONE ORDINE COLONNE"
    ''' <summary>
    ''' Makes sure Colonne.xml in the configuration folder has one entry per grid column for this
    ''' document type, then opens the column editor. Columns already recorded are left unchanged
    ''' here; only columns missing from the file get an entry, built from their current name,
    ''' display position, header, width and visibility.
    ''' </summary>
    Private Sub btnColonne_Click(sender As Object, e As EventArgs) Handles btnColonne.Click, MnuImpostaColonne.Click
        Dim nameDataGrid As String = "dgDettagli"

        ' Column names handed to the editor dialog through PopolaDg.
        Dim arrCol As String() = New String() {"IDRiga", "IDFattura", "colCheckListino", "IDDocumento", "NumDoc", "colIDDicIntento", "Listino",
                                               "PrzUnit4dec", "IDarticolo", "IDCodIva", "Anno", "IDCategorie", "IDTipoConto", "IDCentroDiCosto",
                                               "IDTaglia", "IDColore", "IDDocIncluso", "IDTipoDocIncluso", "IDTipologiaArt", "IdFornRiferimento",
                                               "colIDMagazzino", "colIDFormato"}

        VerificaEsistDirectoryConfigurazione()
        ' A missing file is created with only the ColonneDg root element, so the XPath lookups
        ' below have a root to search.
        If IO.File.Exists(pathCartellaConfig() & "\Colonne.xml") = False Then
            Dim writer As New XmlTextWriter(pathCartellaConfig() & "\Colonne.xml", System.Text.Encoding.UTF8)
            writer.WriteStartDocument(True)
            writer.Formatting = Formatting.Indented
            writer.Indentation = 2
            writer.WriteStartElement("ColonneDg")
            writer.WriteEndElement()
            writer.WriteEndDocument()
            writer.Close()
        End If
        For intCol As Integer = 0 To dgDettagli.ColumnCount - 1
            Dim NomeCol As String = dgDettagli.Columns(intCol).Name
            Dim DisplayCol As Integer = dgDettagli.Columns(intCol).DisplayIndex
            Dim HeaderColName As String = dgDettagli.Columns(intCol).HeaderText
            Dim WitdhSize As Integer = dgDettagli.Columns(intCol).Width
            Dim bitVisibleCol As Boolean = dgDettagli.Columns(intCol).Visible


            ' The file is reloaded for every column, so an entry saved for one column is seen when
            ' the next one is checked.
            Dim xmldoc As New XmlDocument
            xmldoc.Load(pathCartellaConfig() & "\Colonne.xml")

            'verificare se manca una colonna in dgDettagli 
            'vai a verificare che essa è nel file xml 
            'se non è ancora censito allora vuol dire che è appena stata aggiunta 

            Dim numRowXML As Integer = xmldoc.SelectNodes(("/ColonneDg/" & nameDataGrid & "[@IDTipoDoc='" & intTipoDocumento & "' and @Col='" & NomeCol & "']")).Count

            If numRowXML = 0 Then 'Se non è mai stata inserita la colonna, aggiungila nel file XML
                Dim xmlDoc3 As New XmlDocument
                xmlDoc3.Load(pathCartellaConfig() & "\Colonne.xml")
                Dim xmlNewElem As XmlNode = xmlDoc3.CreateNode(XmlNodeType.Element, nameDataGrid, Nothing) 'vai a creare il nodo della tabella
                Dim xmlAttTipoDoc As XmlAttribute = xmlDoc3.CreateAttribute("IDTipoDoc") 'crea l'attributo del nodo della tabella
                xmlAttTipoDoc.Value = intTipoDocumento
                xmlNewElem.Attributes.Append(xmlAttTipoDoc) 'apponi al xmlNewElem l'attributo 
                Dim xmlAttAbilita As XmlAttribute = xmlDoc3.CreateAttribute("Col")
                xmlAttAbilita.Value = NomeCol
                xmlNewElem.Attributes.Append(xmlAttAbilita)
                xmlDoc3.DocumentElement.AppendChild(xmlNewElem) 'appendi alla fine del documento il nodo della tabella

                Dim nodeName As XmlNode = xmlDoc3.CreateElement("Name")
                nodeName.InnerText = NomeCol
                Dim nodeIndex As XmlNode = xmlDoc3.CreateElement("Index")
                ' The Integer and Boolean values are stored as their text forms, for example 3 and
                ' True.
                nodeIndex.InnerText = DisplayCol
                Dim nodeHeader As XmlNode = xmlDoc3.CreateElement("HeaderText")
                nodeHeader.InnerText = HeaderColName
                Dim nodeWidth As XmlNode = xmlDoc3.CreateElement("Width")
                nodeWidth.InnerText = WitdhSize
                Dim nodeVisible As XmlNode = xmlDoc3.CreateElement("Visible")
                nodeVisible.InnerText = bitVisibleCol
                xmlNewElem.AppendChild(nodeName) 'apponi a nodeTable il nodo name
                xmlNewElem.AppendChild(nodeIndex)
                xmlNewElem.AppendChild(nodeHeader)
                xmlNewElem.AppendChild(nodeWidth)
                xmlNewElem.AppendChild(nodeVisible)
                xmlDoc3.DocumentElement.AppendChild(xmlNewElem)
                xmlDoc3.Save(pathCartellaConfig() & "\Colonne.xml")
            End If
        Next

        ' With no document type the layout is recorded but the editor is not opened.
        If intTipoDocumento = 0 Then Exit Sub

        Dim colDg As New ColonneDg
        ' The editor is told which document type and grid the saved entries belong to.
        colDg.IdTipoDocumento = intTipoDocumento
        colDg.strNomeDatagrid = nameDataGrid
        colDg.PopolaDg(arrCol)
        colDg.Owner = Me
        colDg.ShowDialog()


    End Sub
#End Region
End Class
