Imports System.ComponentModel
Imports System.Data.Common
Imports System.Data.OleDb
Imports System.IO
Imports System.Text
Imports Microsoft.VisualBasic.FileIO
''' <summary>
''' The form walks the user through choosing a workbook, picking a sheet, loading it into the grid
''' and mapping grid columns to contact fields, then runs the import on BackgroundWorker1. btnCerca
''' fills the sheet list, btnVisualizzaDati fills the grid and the mapping combos, and
''' btnImportaDati copies the combo choices into class fields before starting the worker. The worker
''' reads each grid row, chooses insert or update through ContaInAnagrafica, and reports the
''' processed row count so ProgressChanged can refresh the bar and the counters.
''' </summary>
Public Class ImportaInAnagrafica
    ''' <summary>
    ''' Per-row values. DoWork overwrites each of these for every grid row before the insert or
    ''' update call, so while the worker runs they hold only the current row.
    ''' </summary>
    Dim strNomeFoglioExcel, pathFileExcel, strFileExcel, strRagSocNOminativo, strCOdice, strRifPersona, strCognome, strNome, strDataDiNascita, strComuneDINascita _
        , strNote, strPiva, strCF, strPEC, strCodiceDestinatario, strINdirizzo, strCap, strCittà, strProvincia, strTelefono, strTel2, strCellulare _
        , strFax, strEmail, strWeb, strStato, strBanca, strIBAN As String
    ''' <summary>
    ''' Discount read from the mapped column. It is 0 when no column is mapped or the cell is blank,
    ''' and only the update path passes it to the database.
    ''' </summary>
    Dim valScTot As Single
    ''' <summary>
    ''' intIDTipoContatto is the contact type combo index plus one and stays fixed for the whole
    ''' run. intIDTipologia is recomputed for each row from which name fields are present.
    ''' </summary>
    Dim intIDTipoContatto, intIDTipologia As Integer
    Dim strDescrizIva As String
    ''' <summary>
    ''' The chosen match field, one of the four texts in cmbCondizUpdate. DoWork and
    ''' SQL_AggiornaNominativo both compare against these exact strings, so the combo items and
    ''' those comparisons must stay identical.
    ''' </summary>
    Dim strCondizUpdate As String

    ''' <summary>
    ''' Header names of the grid columns mapped to each field, copied from the combos on the UI
    ''' thread before the worker starts. An empty string means the field is unmapped, and its value
    ''' stays empty for every row.
    ''' </summary>
    Dim strCmbRagSocNominativo, strCmbCodice, strCmbCognome, strCmbRifPersona, strCmbNome, strCmbdataDiNascita, strCmbComuneNascita, strCmbNote, strCmbPiva, strCmbCF,
        strCmbPEC, strCmbCodiceDestinatario, strCmbIndirizzo, strCmbCAP, strCmbCittà, strCmbProvincia, strCmbTelefono, strCmbTel2, strCmbCellulare, strCmbFax, strCmbEmail, strCmbWeb,
        strCmbStato, strCmbScontoSuTotDoc, strCmbBanca, strCmbTipoContatto, strCmbIBAN As String
    ''' <summary>
    ''' Selected payment method id. The value 0 means none is selected, and it also keeps
    ''' IDModPagamento out of the UPDATE.
    ''' </summary>
    Dim intIDModPagamento As Integer
    ''' <summary>
    ''' True when the current row matched an existing contact. The match block in DoWork sets it
    ''' afresh for every row.
    ''' </summary>
    Dim bitAggiornaDati As Boolean = False
    ''' <summary>
    ''' The worker thread increments these counters: inserts in DoWork and updates in
    ''' SQL_AggiornaNominativo. ProgressChanged displays them, and btnImportaDati resets both to
    ''' zero.
    ''' </summary>
    Dim numInseriti As Integer = 0
    Dim numAggiornati As Integer = 0

    Private Sub ImportaArticoli_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        ' Default sheet name. It is replaced by the real sheet list once a file is chosen through
        ' btnCerca.
        cmbElencoFogli.Text = "Foglio1"
        ' The payment combo is bound before its Text is cleared below. Binding a DataSource
        ' selects its first row, so clearing first would be undone.
        PopolaModPagamenti()
        cmbCondizUpdate.Text = "Cod.Fiscale"
        ' No payment method is preselected. Unless the user picks one, btnImportaDati finds an
        ' empty text and uses 0.
        cmbPagamento.Text = Nothing
        ' Default contact type is the first item, which gives intIDTipoContatto 1 at import time.
        cmbTipoContatto.Text = "Cliente"

    End Sub

    Public Sub PopolaModPagamenti()
        ' Popola combo impostazioni base - Modalità Pagamento
        Dim ds3 As DataSet
        ' The returned DataSet must contain a table named TabModalitaPagamento with descrizione
        ' and IDModPagamento columns. These match the display and value members set here and in
        ' the designer.
        ds3 = SQL_DSTabModalitaPagamento(Nothing)
        cmbPagamento.DataSource = ds3.Tables("TabModalitaPagamento")
        cmbPagamento.DisplayMember = "descrizione"
        cmbPagamento.ValueMember = "IDModPagamento"
    End Sub
    Private Sub btnLeggiExcelEChiudiProcesso_Click(sender As Object, e As EventArgs) Handles btnLeggiExcelEChiudiProcesso.Click
        ' Only checks that a path is present. The button is hidden in the designer and does no
        ' further work.
        If Len2(txtPercorsoFile.Text) = 0 Then
            MessageBox.Show("Selezionare il file excel da leggere!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Exit Sub
        End If

        btnLeggiExcelEChiudiProcesso.Enabled = False


        btnLeggiExcelEChiudiProcesso.Enabled = True
    End Sub

    Sub ScriviInTabellaArticoli()

    End Sub

    ''' <summary>
    ''' Runs on a worker thread started by btnImportaDati_Click. For each grid row it copies the
    ''' mapped cells into the per-row fields, works out tipologia and the display name, asks
    ''' ContaInAnagrafica whether the match key exists, then inserts or updates and reports
    ''' progress. The grid must already hold the sheet unless opzVisualizzaFileExcel is checked.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        ' Index of the current grid row. It is also the progress value reported after each row.
        Dim a As Integer = 0
        Dim numColCap As Integer

        ' When the option is checked, the sheet is reloaded into the grid first. Otherwise the
        ' rows already shown by btnVisualizzaDati are the ones imported.
        If opzVisualizzaFileExcel.Checked = True Then
            Me.Invoke(New MethodInvoker(AddressOf FileExcelInDatagrid))
        End If


        ' The grid does not allow user-added rows, so RowCount equals the number of sheet rows and
        ' the loop ends after the last data row. With 0 rows nothing is imported.
        While a <> DataGridView1.RowCount

            ' Cancellation is checked only between rows, so a row already started is always
            ' written before the worker stops.
            If Me.BackgroundWorker1.CancellationPending Then
                e.Cancel = True
                Exit While

            End If

            ' Two cell-reading patterns follow. Here and for the company name, the cell value is
            ' tested for DBNull directly. Most other fields convert the cell to text first, where
            ' DBNull.ToString yields an empty string, and treat a blank trimmed text as empty.
            If Len2(strCmbCodice) = 0 Then
                strCOdice = ""
            Else
                ' The index FnumCol returns for the mapped header name selects the column of the
                ' cell read in row a.
                Dim cod As Integer = FnumCol(DataGridView1, strCmbCodice)

                If IsDBNull(DataGridView1.Item(cod, a).Value) = False Then
                    strCOdice = DataGridView1.Item(cod, a).Value.ToString.Trim
                Else
                    strCOdice = ""
                End If

            End If

            If Len2(strCmbRagSocNominativo) = 0 Then
                strRagSocNOminativo = ""
            Else
                Dim numcol As Integer = FnumCol(DataGridView1, strCmbRagSocNominativo)

                If IsDBNull(DataGridView1.Item(numcol, a).Value) = False Then
                    strRagSocNOminativo = DataGridView1.Item(numcol, a).Value.ToString.Trim
                Else
                    strRagSocNOminativo = ""
                End If

            End If

            If Len2(strCmbRifPersona) = 0 Then
                strRifPersona = ""
            Else

                Dim numcol As Integer = FnumCol(DataGridView1, strCmbRifPersona)

                ' Blank cells leave the field empty, including DBNull cells whose text is empty.
                ' Any other value is stored trimmed.
                If Len2(DataGridView1.Item(numcol, a).Value.ToString.Trim) = 0 _
                    Or DataGridView1.Item(numcol, a).Value.ToString.Trim = Nothing Then
                    strRifPersona = ""
                Else
                    strRifPersona = DataGridView1.Item(numcol, a).Value.ToString.Trim
                End If

            End If

            If Len2(strCmbCognome) = 0 Then
                strCognome = ""
            Else

                Dim numcol As Integer = FnumCol(DataGridView1, strCmbCognome)

                If Len2(DataGridView1.Item(numcol, a).Value.ToString.Trim) = 0 _
                    Or DataGridView1.Item(numcol, a).Value.ToString.Trim = Nothing Then
                    strCognome = ""
                Else
                    strCognome = DataGridView1.Item(numcol, a).Value.ToString.Trim
                End If

            End If

            If Len2(strCmbNome) = 0 Then
                strNome = ""
            Else

                Dim numcol As Integer = FnumCol(DataGridView1, strCmbNome)

                If Len2(DataGridView1.Item(numcol, a).Value.ToString.Trim) = 0 _
                    Or DataGridView1.Item(numcol, a).Value.ToString.Trim = Nothing Then
                    strNome = ""
                Else
                    strNome = DataGridView1.Item(numcol, a).Value.ToString.Trim
                End If

            End If

            If Len2(strCmbdataDiNascita) = 0 Then
                strDataDiNascita = ""
            Else

                Dim numcol As Integer = FnumCol(DataGridView1, strCmbdataDiNascita)

                If Len2(DataGridView1.Item(numcol, a).Value.ToString.Trim) = 0 _
                    Or DataGridView1.Item(numcol, a).Value.ToString.Trim = Nothing Then
                    strDataDiNascita = ""
                Else
                    strDataDiNascita = DataGridView1.Item(numcol, a).Value.ToString.Trim
                End If

            End If

            If Len2(strCmbComuneNascita) = 0 Then
                strComuneDINascita = ""
            Else

                Dim numcol As Integer = FnumCol(DataGridView1, strCmbComuneNascita)

                If IsDBNull(DataGridView1.Item(numcol, a).Value.ToString.Trim) = False Then
                    strComuneDINascita = DataGridView1.Item(numcol, a).Value.ToString.Trim
                Else
                    strComuneDINascita = ""
                End If

            End If

            If Len2(strCmbNote) = 0 Then
                strNote = ""
            Else

                Dim numcol As Integer = FnumCol(DataGridView1, strCmbNote)

                If Len2(DataGridView1.Item(numcol, a).Value.ToString.Trim) = 0 _
                    Or DataGridView1.Item(numcol, a).Value.ToString.Trim = Nothing Then
                    strNote = ""
                Else
                    strNote = DataGridView1.Item(numcol, a).Value.ToString.Trim
                End If

            End If

            If Len2(strCmbPiva) = 0 Then
                strPiva = ""
            Else
                Dim cod As Integer = FnumCol(DataGridView1, strCmbPiva)

                If IsDBNull(DataGridView1.Item(cod, a).Value.ToString.Trim) = False Then
                    strPiva = DataGridView1.Item(cod, a).Value.ToString.Trim
                Else
                    strPiva = ""
                End If

            End If


            If Len2(strCmbCF) = 0 Then
                strCF = ""
            Else
                Dim cod As Integer = FnumCol(DataGridView1, strCmbCF)

                If IsDBNull(DataGridView1.Item(cod, a).Value.ToString.Trim) = False Then
                    strCF = DataGridView1.Item(cod, a).Value.ToString.Trim
                Else
                    strCF = ""
                End If

            End If

            If Len2(strCmbIndirizzo) = 0 Then
                strINdirizzo = ""
            Else
                Dim numcol As Integer = FnumCol(DataGridView1, strCmbIndirizzo)

                If IsDBNull(DataGridView1.Item(numcol, a).Value.ToString.Trim) = False Then
                    strINdirizzo = DataGridView1.Item(numcol, a).Value.ToString.Trim
                Else
                    strINdirizzo = ""
                End If

            End If


            If Len2(strCmbCAP) = 0 Then
                strCap = ""
            Else
                numColCap = FnumCol(DataGridView1, strCmbCAP)

                If IsDBNull(DataGridView1.Item(numColCap, a).Value.ToString.Trim) = False Then
                    strCap = DataGridView1.Item(numColCap, a).Value.ToString.Trim
                Else
                    strCap = ""
                End If

            End If


            If Len2(strCmbCittà) = 0 Then
                strCittà = ""
            Else
                Dim numcol As Integer = FnumCol(DataGridView1, strCmbCittà)

                If IsDBNull(DataGridView1.Item(numcol, a).Value.ToString.Trim) = False Then
                    strCittà = DataGridView1.Item(numcol, a).Value.ToString.Trim
                Else
                    strCittà = ""
                End If

            End If

            If Len2(strCmbProvincia) = 0 Then
                strProvincia = ""
            Else
                Dim numcol As Integer = FnumCol(DataGridView1, strCmbProvincia)

                If IsDBNull(DataGridView1.Item(numcol, a).Value.ToString.Trim) = False Then
                    strProvincia = DataGridView1.Item(numcol, a).Value.ToString.Trim
                Else
                    strProvincia = ""
                End If

            End If

            If Len2(strCmbTelefono) = 0 Then
                strTelefono = ""
            Else

                Dim numcol As Integer = FnumCol(DataGridView1, strCmbTelefono)

                If Len2(DataGridView1.Item(numcol, a).Value.ToString.Trim) = 0 _
                    Or DataGridView1.Item(numcol, a).Value.ToString.Trim = Nothing Then
                    strTelefono = ""
                Else
                    strTelefono = DataGridView1.Item(numcol, a).Value.ToString.Trim
                End If

            End If

            If Len2(strCmbTel2) = 0 Then
                strTel2 = ""
            Else

                Dim numcol As Integer = FnumCol(DataGridView1, strCmbTel2)

                If Len2(DataGridView1.Item(numcol, a).Value.ToString.Trim) = 0 _
                    Or DataGridView1.Item(numcol, a).Value.ToString.Trim = Nothing Then
                    strTel2 = ""
                Else
                    strTel2 = DataGridView1.Item(numcol, a).Value.ToString.Trim
                End If

            End If

            If Len2(strCmbCellulare) = 0 Then
                strCellulare = ""
            Else

                Dim numcol As Integer = FnumCol(DataGridView1, strCmbCellulare)

                If Len2(DataGridView1.Item(numcol, a).Value.ToString.Trim) = 0 _
                    Or DataGridView1.Item(numcol, a).Value.ToString.Trim = Nothing Then
                    strCellulare = ""
                Else
                    strCellulare = DataGridView1.Item(numcol, a).Value.ToString.Trim
                End If

            End If

            If Len2(strCmbFax) = 0 Then
                strFax = ""
            Else

                Dim numcol As Integer = FnumCol(DataGridView1, strCmbFax)

                If Len2(DataGridView1.Item(numcol, a).Value.ToString.Trim) = 0 _
                    Or DataGridView1.Item(numcol, a).Value.ToString.Trim = Nothing Then
                    strFax = ""
                Else
                    strFax = DataGridView1.Item(numcol, a).Value.ToString.Trim
                End If

            End If

            If Len2(strCmbEmail) = 0 Then
                strEmail = ""
            Else

                Dim numcol As Integer = FnumCol(DataGridView1, strCmbEmail)

                If Len2(DataGridView1.Item(numcol, a).Value.ToString.Trim) = 0 _
                    Or DataGridView1.Item(numcol, a).Value.ToString.Trim = Nothing Then
                    strEmail = ""
                Else
                    strEmail = DataGridView1.Item(numcol, a).Value.ToString.Trim
                End If

            End If

            If Len2(strCmbWeb) = 0 Then
                strWeb = ""
            Else

                Dim numcol As Integer = FnumCol(DataGridView1, strCmbWeb)

                If Len2(DataGridView1.Item(numcol, a).Value.ToString.Trim) = 0 _
                    Or DataGridView1.Item(numcol, a).Value.ToString.Trim = Nothing Then
                    strWeb = ""
                Else
                    strWeb = DataGridView1.Item(numcol, a).Value.ToString.Trim
                End If

            End If

            If Len2(strCmbStato) = 0 Then
                strStato = ""
            Else

                Dim numcol As Integer = FnumCol(DataGridView1, strCmbStato)

                If Len2(DataGridView1.Item(numcol, a).Value.ToString.Trim) = 0 _
                    Or DataGridView1.Item(numcol, a).Value.ToString.Trim = Nothing Then
                    strStato = ""
                Else
                    strStato = DataGridView1.Item(numcol, a).Value.ToString.Trim
                End If

            End If

            If Len2(strCmbScontoSuTotDoc) = 0 Then
                valScTot = 0
            Else

                Dim numcol As Integer = FnumCol(DataGridView1, strCmbScontoSuTotDoc)

                If Len2(DataGridView1.Item(numcol, a).Value.ToString.Trim) = 0 _
                    Or DataGridView1.Item(numcol, a).Value.ToString.Trim = Nothing Then
                    valScTot = 0
                Else
                    ' The trimmed text is converted implicitly to Single using the current
                    ' culture; with an Italian locale, "12,5" becomes 12.5. Text that is not a
                    ' number raises an exception, which ends the worker run.
                    valScTot = DataGridView1.Item(numcol, a).Value.ToString.Trim
                End If

            End If

            If Len2(strCmbBanca) = 0 Then
                strBanca = ""
            Else

                Dim numcol As Integer = FnumCol(DataGridView1, strCmbBanca)

                If Len2(DataGridView1.Item(numcol, a).Value.ToString.Trim) = 0 _
                    Or DataGridView1.Item(numcol, a).Value.ToString.Trim = Nothing Then
                    strBanca = ""
                Else
                    strBanca = DataGridView1.Item(numcol, a).Value.ToString.Trim
                End If

            End If

            ' The IBAN mapping is read from strCmbIBAN, copied from cmbIBAN before the worker
            ' started.
            If Len2(strCmbIBAN) = 0 Then
                strIBAN = ""
            Else

                Dim numcol As Integer = FnumCol(DataGridView1, strCmbIBAN)

                If Len2(DataGridView1.Item(numcol, a).Value.ToString.Trim) = 0 _
                    Or DataGridView1.Item(numcol, a).Value.ToString.Trim = Nothing Then
                    strIBAN = ""
                Else
                    strIBAN = DataGridView1.Item(numcol, a).Value.ToString.Trim
                End If

            End If


            ' Tipologia depends on whether a company-name column is mapped
            ' (strCmbRagSocNominativo) and whether this row has both surname and first name.
            ' Example: no company column with Cognome "Rossi" and Nome "Anna" gives 13 and the
            ' name "Rossi Anna". A mapped company column plus both names gives 2 with the company
            ' value. Having only one of the two names always falls to 1 with an empty name.
            intIDTipologia = 1

            Dim nominativo As String

            If Len2(strCmbRagSocNominativo) <> 0 And Len2(strCognome) <> 0 And Len2(strNome) <> 0 Then
                intIDTipologia = 2
                nominativo = strRagSocNOminativo
            ElseIf Len2(strCmbRagSocNominativo) = 0 And Len2(strCognome) <> 0 And Len2(strNome) <> 0 Then
                intIDTipologia = 13
                nominativo = strCognome & " " & strNome
            ElseIf Len2(strCmbRagSocNominativo) <> 0 And Len2(strCognome) = 0 And Len2(strNome) = 0 Then
                nominativo = strRagSocNOminativo
                intIDTipologia = 1
            ElseIf Len2(strCmbRagSocNominativo) = 0 And Len2(strCognome) = 0 And Len2(strNome) = 0 Then
                nominativo = ""
                intIDTipologia = 1
            Else
                nominativo = ""
                intIDTipologia = 1
            End If

            ' Fields the sheet cannot supply are passed to the insert as zeros and empty strings.
            Dim intCodPagamento As Integer = 0
            Dim IntIDNaz As Integer = 0
            Dim strBanca_ABI As String = "", strBanca_CAB As String = "", strBanca_cCorrente As String = "", strBanca_NumerDIStinta As String = ""
            Dim valGarsaviaCliente As Single = 0
            Dim strSoggTerzo As String = ""
            Dim intNumDActifact As Integer = 0
            Dim strEsenz As String = ""
            Dim valScSuTotDoc As Single = 0
            Dim strCodContoContab As String = ""
            Dim valZoom As Single = 0, valScElemAuto As Single = 0, valAliquotaIVA As Single = 0
            Dim intIDTipoDoc As Integer = 0
            Dim intIDMastrino As Integer = 0
            Dim intDettaArtom As Integer = 0
            Dim intCODNominativoGruppo As Integer = 0
            Dim valCambio As Single = 0
            Dim bitClienteSospeso, bitFornitoreSospeso As Boolean

            ' Type 1 (Cliente) sets the first flag and type 2 (Fornitore) sets the second. For
            ' Agente and Vettore both stay False, the Boolean default.
            If intIDTipoContatto = 1 Then
                bitClienteSospeso = True
                bitFornitoreSospeso = False
            ElseIf intIDTipoContatto = 2 Then
                bitClienteSospeso = False
                bitFornitoreSospeso = True
            End If


            Dim ModAbilitBrand, ModBrand, ModCatCliBrand As String
            ModAbilitBrand = ""
            ModBrand = ""
            ModCatCliBrand = ""

            ' Recipient code and PEC are read before the match step, and both are passed to either
            ' the insert or the update call.
            If Len2(strCmbCodiceDestinatario) = 0 Then
                strCodiceDestinatario = ""
            Else

                Dim numcol As Integer = FnumCol(DataGridView1, strCmbCodiceDestinatario)

                If Len2(DataGridView1.Item(numcol, a).Value.ToString.Trim) = 0 _
                    Or DataGridView1.Item(numcol, a).Value.ToString.Trim = Nothing Then
                    strCodiceDestinatario = ""
                Else
                    strCodiceDestinatario = DataGridView1.Item(numcol, a).Value.ToString.Trim
                End If

            End If

            If Len2(strCmbPEC) = 0 Then
                strPEC = ""
            Else

                Dim numcol As Integer = FnumCol(DataGridView1, strCmbPEC)

                If Len2(DataGridView1.Item(numcol, a).Value.ToString.Trim) = 0 _
                    Or DataGridView1.Item(numcol, a).Value.ToString.Trim = Nothing Then
                    strPEC = ""
                Else
                    strPEC = DataGridView1.Item(numcol, a).Value.ToString.Trim
                End If

            End If


            ' Picks the match field from cmbCondizUpdate, and a blank key never matches, so that
            ' row is inserted as a new contact. Example: with "Cod.Fiscale", a row with an empty
            ' CF is inserted even if its VAT number already exists. A row whose CF is found one or
            ' more times is updated.
            If strCondizUpdate = "Cod.Fiscale" Then

                'SI AGGIORNANO SOLO I CAMPI INDICATI SULLA TABELLA
                If Len2(strCF) = 0 Then
                    bitAggiornaDati = False
                Else
                    ' Passes a fixed column name. ContaInAnagrafica places that name into the SQL
                    ' text, so only literal column names like these may be passed.
                    Dim count As Integer = ContaInAnagrafica("CodiceFiscale", strCF)
                    If count > 0 Then
                        bitAggiornaDati = True
                    Else
                        bitAggiornaDati = False
                    End If
                End If

            ElseIf strCondizUpdate = "Partita Iva" Then

                'SI AGGIORNANO SOLO I CAMPI INDICATI SULLA TABELLA
                If Len2(strPiva) = 0 Then
                    bitAggiornaDati = False
                Else
                    Dim count As Integer = ContaInAnagrafica("Piva", strPiva)
                    If count > 0 Then
                        bitAggiornaDati = True
                    Else
                        bitAggiornaDati = False
                    End If
                End If

            ElseIf strCondizUpdate = "Codice" Then

                'SI AGGIORNANO SOLO I CAMPI INDICATI SULLA TABELLA
                If Len2(strCOdice) = 0 Then
                    bitAggiornaDati = False
                Else
                    Dim count As Integer = ContaInAnagrafica("Codice", strCOdice)
                    If count > 0 Then
                        bitAggiornaDati = True
                    Else
                        bitAggiornaDati = False
                    End If
                End If

            ElseIf strCondizUpdate = "Nominativo" Then

                'SI AGGIORNANO SOLO I CAMPI INDICATI SULLA TABELLA
                If Len2(strRagSocNOminativo) = 0 Then
                    bitAggiornaDati = False
                Else
                    Dim count As Integer = ContaInAnagrafica("DescrizioneNominativo", strRagSocNOminativo)
                    If count > 0 Then
                        bitAggiornaDati = True
                    Else
                        bitAggiornaDati = False
                    End If
                End If

            End If

            ' Insert path for rows without a match. Nazione and the mapped discount are not among
            ' its arguments (IntIDNaz and valScSuTotDoc are 0), so those two mapped columns affect
            ' only updated rows.
            If bitAggiornaDati = False Then

                SQL_RegistraNominativo(strCOdice, intIDTipoContatto, intIDTipologia, 0, nominativo, strRifPersona, strRagSocNOminativo _
                                       , strCognome, strNome, strDataDiNascita, strComuneDINascita, "", strPiva, strCF, strINdirizzo, strCap, strCittà, strProvincia,
                                  strTelefono, strTel2, strCellulare, strFax, strEmail, strWeb, 1, IntIDNaz, False, "", 0 _
                                  , strBanca, strBanca_ABI, strBanca_CAB, strBanca_cCorrente, strBanca_NumerDIStinta, strIBAN, intIDModPagamento _
                                  , strNote, intCodPagamento, valGarsaviaCliente, strSoggTerzo, intNumDActifact, strEsenz, valScSuTotDoc, strCodContoContab _
                                  , valZoom, valScElemAuto, valAliquotaIVA, intIDTipoDoc, intIDMastrino, intDettaArtom, intCODNominativoGruppo _
                                  , bitClienteSospeso, bitFornitoreSospeso, valCambio, 0, 0, False, False, strCodiceDestinatario, "" _
                                  , ModAbilitBrand, ModBrand, ModCatCliBrand, strPEC, False, False, False, "")
                ' Inserts are counted here. Updates are counted inside SQL_AggiornaNominativo
                ' after its command runs.
                numInseriti += 1

            Else

                ' Update path. The method takes the WHERE field from strCondizUpdate again, so it
                ' uses the same key the match step just counted.
                SQL_AggiornaNominativo(strCOdice, intIDTipoContatto, intIDTipologia _
                                       , strRifPersona, strRagSocNOminativo _
                                       , strCognome, strNome, strCodiceDestinatario, strPEC, strNote, strPiva, strCF, strINdirizzo, strCap, strCittà, strProvincia,
                                  strTelefono, strTel2, strCellulare, strFax, strEmail, strWeb, strStato, CDec(valScTot), strBanca _
                                  , strIBAN, intIDModPagamento)

            End If

            ' The index advances before the report, so the progress value is 1 after the first row
            ' and equals RowCount after the last.
            a += 1

            ' Any exception from ReportProgress is swallowed, and the loop continues with the next
            ' row.
            Try
                BackgroundWorker1.ReportProgress(a)
            Catch ex As Exception

            End Try


        End While


    End Sub

    ''' <summary>
    ''' Returns how many registry rows have strCampo equal to the trimmed value; the caller treats
    ''' any count above zero as a match. The value is sent as a parameter, while strCampo is
    ''' inserted into the SQL text as is.
    ''' </summary>
    Private Function ContaInAnagrafica(strCampo As String, strValore As String) As Integer
        Using conn As New Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            Dim cmd As New Data.SqlClient.SqlCommand("SELECT COUNT (*) FROM ANAGRAFICA WHERE " & strCampo & " = @Valore", conn)
            cmd.Parameters.AddWithValue("@Valore", Trim(strValore))
            conn.Open()
            ' COUNT(*) always returns exactly one row, which is 0 when nothing matches.
            Return CInt(cmd.ExecuteScalar())
        End Using
    End Function


    ''' <summary>
    ''' Builds an UPDATE that always sets TipoContatto and IDTipologia and adds only the fields with
    ''' a non-empty value, so blank cells never overwrite stored data. Every row matching the key is
    ''' updated, so duplicates in the registry all receive the same values.
    ''' </summary>
    Sub SQL_AggiornaNominativo(strCOdice As String, intIDTipoContatto As Integer, intIDTipologia As Integer _
                                 , strRifPersona As String, strRagSocNOminativo As String _
                                 , strCognome As String, strNome As String, strCodDestinatario As String, strPEC As String, strNote As String, strPiva As String, strCF As String, strIndirizzo As String, strCap As String, strCittà As String, strProvincia As String,
                          strTelefono As String, strTelefono2 As String, strCellulare As String, strFax As String, strEmail As String, strSitoWeb As String, strNazione As String, valScontoSuTot As Decimal, strBanca As String _
                          , strIBAN As String, intIDModPagamento As Integer)

        Dim sqlString As New StringBuilder
        Dim strValCriterio, strCampoCriterio As String


        ' Maps the match choice to the WHERE column and takes the value from this row. Both must
        ' agree with the ContaInAnagrafica call made in DoWork.
        If strCondizUpdate = "Cod.Fiscale" Then

            strCampoCriterio = "[CodiceFiscale]"
            strValCriterio = strCF

        ElseIf strCondizUpdate = "Partita Iva" Then

            strCampoCriterio = "[Piva]"
            strValCriterio = strPiva

        ElseIf strCondizUpdate = "Codice" Then

            strCampoCriterio = "[Codice]"
            strValCriterio = strCOdice

        ElseIf strCondizUpdate = "Nominativo" Then

            strCampoCriterio = "[DescrizioneNominativo]"
            strValCriterio = strRagSocNOminativo

        End If


        ' Each optional assignment starts with a comma because it follows the two fixed
        ' assignments in the final SET clause. Each field's condition here must match the one that
        ' adds its parameter below; SQL Server rejects a statement with a placeholder that has no
        ' parameter.
        If Len2(strRagSocNOminativo) <> 0 Then
            ' The company name fills both RagSociale and DescrizioneNominativo.
            sqlString.Append(",[RagSociale] = @RagSociale ")
            sqlString.Append(",[DescrizioneNominativo] = @DescrizioneNominativo ")
        End If

        If Len2(strCOdice) <> 0 Then
            sqlString.Append(",[Codice] = @Codice ")
        End If

        If Len2(strRifPersona) <> 0 Then
            sqlString.Append(",[RiferimentoPersona] = @RiferimentoPersona ")
        End If

        If Len2(strCognome) <> 0 Then
            sqlString.Append(",[Cognome] = @Cognome ")
        End If

        If Len2(strNome) <> 0 Then
            sqlString.Append(",[Nome] = @Nome ")
        End If

        If Len2(strCodDestinatario) <> 0 Then
            sqlString.Append(",[CodUfficioPA] = @CodUfficioPA ")
        End If

        If Len2(strPEC) <> 0 Then
            sqlString.Append(",[PEC] = @PEC ")
        End If

        If Len2(strNote) <> 0 Then
            sqlString.Append(",[Note] = @Note ")
        End If

        If Len2(strPiva) <> 0 Then
            sqlString.Append(",[Piva] = @Piva ")
        End If

        If Len2(strCF) <> 0 Then
            sqlString.Append(",[CodiceFiscale] = @CodiceFiscale ")
        End If

        If Len2(strIndirizzo) <> 0 Then
            sqlString.Append(",[Indirizzo] = @Indirizzo ")
        End If

        If Len2(strCap) <> 0 Then
            sqlString.Append(",[Cap] = @Cap ")
        End If

        If Len2(strCittà) <> 0 Then
            sqlString.Append(",[Città] = @Città ")
        End If

        If Len2(strProvincia) <> 0 Then
            sqlString.Append(",[Provincia] = @Provincia ")
        End If

        If Len2(strTelefono) <> 0 Then
            sqlString.Append(",[Telefono] = @Telefono ")
        End If

        If Len2(strTelefono2) <> 0 Then
            sqlString.Append(",[Telefono2] = @Telefono2 ")
        End If

        If Len2(strCellulare) <> 0 Then
            sqlString.Append(",[Cellulare] = @Cellulare ")
        End If

        If Len2(strFax) <> 0 Then
            sqlString.Append(",[Fax] = @Fax ")
        End If

        If Len2(strEmail) <> 0 Then
            sqlString.Append(",[Email] = @Email ")
        End If

        If Len2(strSitoWeb) <> 0 Then
            sqlString.Append(",[SitoWeb] = @SitoWeb ")
        End If

        If Len2(strNazione) <> 0 Then
            sqlString.Append(",[Nazione] = @Nazione ")
        End If

        ' valScontoSuTot is valScTot from DoWork, converted with CDec. This is the only place the
        ' mapped discount reaches the database.
        If valScontoSuTot <> 0 Then
            sqlString.Append(",[Sconto] = @Sconto ")
        End If

        If Len2(strBanca) <> 0 Then
            sqlString.Append(",[Banca] = @Banca ")
        End If

        If Len2(strIBAN) <> 0 Then
            sqlString.Append(",[IBAN] = @IBAN ")
        End If

        ' A payment id of 0 means none was selected, so the stored IDModPagamento is kept.
        If intIDModPagamento <> 0 Then
            sqlString.Append(",[IDModPagamento] = @IDModPagamento ")
        End If

        ' Example: when the only optional fields added are CodiceFiscale and Email with the
        ' Cod.Fiscale match, the text becomes UPDATE ANAGRAFICA SET [TipoContatto] =@TipoContatto
        ' ,[IDTipologia] = @IDTipologia ,[CodiceFiscale] = @CodiceFiscale ,[Email] = @Email  WHERE
        ' [CodiceFiscale] = @ValCriterio.
        Dim strSqlIns = "UPDATE ANAGRAFICA SET [TipoContatto] =@TipoContatto ,[IDTipologia] = @IDTipologia " & sqlString.ToString.Substring(0) & " WHERE " & strCampoCriterio & " = @ValCriterio"

        Using conn As New Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            Dim cmd As New Data.SqlClient.SqlCommand(strSqlIns, conn)

            ' The match value is not trimmed here, while ContaInAnagrafica trims it. DoWork
            ' already trims every cell, so both compare the same text.
            cmd.Parameters.AddWithValue("@ValCriterio", strValCriterio)
            cmd.Parameters.AddWithValue("@TipoContatto", intIDTipoContatto)
            cmd.Parameters.AddWithValue("@IDTipologia", intIDTipologia)
            If Len2(strCOdice) <> 0 Then
                cmd.Parameters.AddWithValue("@Codice", strCOdice)
            End If
            If Len2(strRagSocNOminativo) <> 0 Then
                cmd.Parameters.AddWithValue("@RagSociale", strRagSocNOminativo)
                cmd.Parameters.AddWithValue("@DescrizioneNominativo", strRagSocNOminativo)
            End If
            If Len2(strRifPersona) <> 0 Then
                cmd.Parameters.AddWithValue("@RiferimentoPersona", strRifPersona)
            End If
            If Len2(strCognome) <> 0 Then
                cmd.Parameters.AddWithValue("@Cognome", strCognome)
            End If
            If Len2(strNome) <> 0 Then
                cmd.Parameters.AddWithValue("@Nome", strNome)
            End If


            If Len2(strCodDestinatario) <> 0 Then
                cmd.Parameters.AddWithValue("@CodUfficioPA", strCodDestinatario)
            End If
            If Len2(strPEC) <> 0 Then
                cmd.Parameters.AddWithValue("@PEC", strPEC)
            End If
            If Len2(strNote) <> 0 Then
                cmd.Parameters.AddWithValue("@Note", strNote)
            End If
            If Len2(strPiva) <> 0 Then
                cmd.Parameters.AddWithValue("@Piva", strPiva)
            End If
            If Len2(strCF) <> 0 Then
                cmd.Parameters.AddWithValue("@CodiceFiscale", strCF)
            End If
            If Len2(strIndirizzo) <> 0 Then
                cmd.Parameters.AddWithValue("@Indirizzo", strIndirizzo)
            End If
            If Len2(strCap) <> 0 Then
                cmd.Parameters.AddWithValue("@Cap", strCap)
            End If
            If Len2(strCittà) <> 0 Then
                cmd.Parameters.AddWithValue("@Città", strCittà)
            End If
            If Len2(strProvincia) <> 0 Then
                cmd.Parameters.AddWithValue("@Provincia", strProvincia)
            End If
            If Len2(strTelefono) <> 0 Then
                cmd.Parameters.AddWithValue("@Telefono", strTelefono)
            End If
            If Len2(strTelefono2) <> 0 Then
                cmd.Parameters.AddWithValue("@Telefono2", strTelefono2)
            End If
            If Len2(strCellulare) <> 0 Then
                cmd.Parameters.AddWithValue("@Cellulare", strCellulare)
            End If
            If Len2(strFax) <> 0 Then
                cmd.Parameters.AddWithValue("@Fax", strFax)
            End If
            If Len2(strEmail) <> 0 Then
                cmd.Parameters.AddWithValue("@Email", strEmail)
            End If
            If Len2(strSitoWeb) <> 0 Then
                cmd.Parameters.AddWithValue("@SitoWeb", strSitoWeb)
            End If
            If Len2(strNazione) <> 0 Then
                cmd.Parameters.AddWithValue("@Nazione", strNazione)
            End If

            If valScontoSuTot <> 0 Then
                cmd.Parameters.AddWithValue("@Sconto", valScontoSuTot)
            End If
            If Len2(strBanca) <> 0 Then
                cmd.Parameters.AddWithValue("@Banca", strBanca)
            End If
            If Len2(strIBAN) <> 0 Then
                cmd.Parameters.AddWithValue("@IBAN", strIBAN)
            End If
            If intIDModPagamento <> 0 Then
                cmd.Parameters.AddWithValue("@IDModPagamento", intIDModPagamento)
            End If


            conn.Open()
            cmd.ExecuteNonQuery()
            ' An update is counted once ExecuteNonQuery returns, whether or not any row changed.
            numAggiornati += 1
            conn.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Raised on the UI thread for each ReportProgress call, so it may update controls.
    ''' e.ProgressPercentage carries the processed row count, not a percentage.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object,
    ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles _
    BackgroundWorker1.ProgressChanged
        ' Change the value of the ProgressBar to the BackgroundWorker 
        ' progress.
        Try


            lblAvanzamento.Visible = True
            ProgressBar1.Visible = True

            ' The maximum is the row count, so the bar value is the number of rows done. Example:
            ' with 250 rows, after row 3 the label reads "3 / 250".
            ProgressBar1.Maximum = DataGridView1.RowCount
            ProgressBar1.Value = e.ProgressPercentage

            lblAvanzamento.Text = "Stato aggiornamento: " & e.ProgressPercentage & " / " & DataGridView1.RowCount

            ' Reads counters written by the worker thread, so they show the totals as of this
            ' report.
            lbl_inseriti.Text = numInseriti
            lbl_aggiornati.Text = numAggiornati

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object,
    ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles _
    BackgroundWorker1.RunWorkerCompleted
        ' e.Cancelled is True only when DoWork set e.Cancel after CancelAsync. e.Error is set when
        ' DoWork threw. Every other outcome shows the completion message.
        If e.Cancelled = True Then
            MessageBox.Show("Operazione Cancellata", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            lblCompletato.Visible = True
            MessageBox.Show("Importazione completata eseguito!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
    End Sub

    ''' <summary>
    ''' Lists the worksheets of the selected file in cmbElencoFogli and selects the last one listed.
    ''' Any error, such as an unreadable file or a missing ACE provider, is swallowed and the list
    ''' is left as it was.
    ''' </summary>
    Sub CaricaNomiFigliDiLavoro()

        Dim pathFileExcel As String
        Dim nomeFoglioExcel As String

        Try

            pathFileExcel = Trim(txtPercorsoFile.Text)

            'APRO IL FILE EXCEL
            Dim connectionString As String = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & pathFileExcel & ";Extended Properties=Excel 12.0;"

            Using cn As OleDbConnection = New OleDbConnection(connectionString)

                cn.Open()
                ' Restricting the type to "TABLE" returns one row per table. For a worksheet,
                ' TABLE_NAME ends in $.
                Dim dt As DataTable = cn.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})
                cn.Close()

                cmbElencoFogli.Items.Clear()
                cmbElencoFogli.Text = Nothing

                For i As Integer = 0 To dt.Rows.Count - 1

                    nomeFoglioExcel = dt.Rows(i).Item("TABLE_NAME").ToString
                    ' Strips the $ suffix and the quotes that surround names with spaces. Example:
                    ' 'Elenco clienti$' becomes Elenco clienti, and FileExcelInDatagrid adds the $
                    ' back when querying.
                    nomeFoglioExcel = Trim(nomeFoglioExcel.ToString.Replace("$", ""))
                    nomeFoglioExcel = Trim(nomeFoglioExcel.ToString.Replace("'", ""))
                    cmbElencoFogli.Items.Add(nomeFoglioExcel)

                Next

                ' After the loop this holds the last name read, or Nothing when the file has no
                ' sheets.
                cmbElencoFogli.Text = nomeFoglioExcel

            End Using

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Empties every mapping combo so poopolaNOmiDiCoonna can refill them from the current grid
    ''' columns. The contact type, match and payment combos are not touched.
    ''' </summary>
    Sub AzzeraNomiColonna()


        cmbCodice.Items.Clear()
        cmbRagSocNominativo.Items.Clear()
        cmbRifPersona.Items.Clear()
        cmbCognome.Items.Clear()
        cmbNome.Items.Clear()
        cmbdataDiNascita.Items.Clear()
        cmbComuneNascita.Items.Clear()
        cmbNote.Items.Clear()
        cmbPiva.Items.Clear()
        cmbCF.Items.Clear()
        cmbIndirizzo.Items.Clear()
        cmbCAP.Items.Clear()
        cmbCittà.Items.Clear()
        cmbProvincia.Items.Clear()
        cmbTelefono.Items.Clear()
        cmbTel2.Items.Clear()
        cmbCellulare.Items.Clear()
        cmbFax.Items.Clear()
        cmbEmail.Items.Clear()
        cmbWeb.Items.Clear()
        cmbStato.Items.Clear()
        cmbScontoSuTotDoc.Items.Clear()
        cmbBanca.Items.Clear()
        cmbIBAN.Items.Clear()
        cmbCodiceDestinatario.Items.Clear()
        cmbPEC.Items.Clear()


    End Sub
    ''' <summary>
    ''' Refills the mapping combos from the grid column names, which the ACE Excel provider takes
    ''' from the sheet's first row. Any earlier selection is lost because the items are cleared. If
    ''' the grid has no columns, the combos stay empty.
    ''' </summary>
    Sub poopolaNOmiDiCoonna()

        AzzeraNomiColonna()

        Dim tot_col As Integer = DataGridView1.ColumnCount

        If tot_col = 0 Then Exit Sub

        'Creo una variabile temporanea alla quale passerò ogni volta, in maniera consecutiva, il nome dei campi
        Dim campoTemp As String

        ' The blank first item lets a field stay unmapped. An empty choice leaves that field empty
        ' for every row.
        cmbCodice.Items.Add("")
        cmbRagSocNominativo.Items.Add("")
        cmbRifPersona.Items.Add("")
        cmbCognome.Items.Add("")
        cmbNome.Items.Add("")
        cmbdataDiNascita.Items.Add("")
        cmbComuneNascita.Items.Add("")
        cmbNote.Items.Add("")
        cmbPiva.Items.Add("")
        cmbCF.Items.Add("")
        cmbIndirizzo.Items.Add("")
        cmbCAP.Items.Add("")
        cmbCittà.Items.Add("")
        cmbProvincia.Items.Add("")
        cmbTelefono.Items.Add("")
        cmbTel2.Items.Add("")
        cmbCellulare.Items.Add("")
        cmbFax.Items.Add("")
        cmbEmail.Items.Add("")
        cmbWeb.Items.Add("")
        cmbStato.Items.Add("")
        cmbScontoSuTotDoc.Items.Add("")
        cmbBanca.Items.Add("")
        cmbIBAN.Items.Add("")
        cmbCodiceDestinatario.Items.Add("")
        cmbPEC.Items.Add("")

        Dim nome_campo As String

        For y As Integer = 0 To tot_col - 1

            ' Column names are the header texts. DoWork later passes these back to FnumCol to
            ' locate the column.
            nome_campo = DataGridView1.Columns(y).Name

            'Assegno ogni volta un campo diverso
            campoTemp = nome_campo

            ' ALIMENTO LE COMBO DEI CAMPI....FORMATTO TUTTO MANUALMENTE ALTRIMENTI LA LISTA SALTA L'ELEMENTO CONDIVISO
            cmbCodice.Items.Add(campoTemp)
            cmbRagSocNominativo.Items.Add(campoTemp)
            cmbRifPersona.Items.Add(campoTemp)
            cmbCognome.Items.Add(campoTemp)
            cmbNome.Items.Add(campoTemp)
            cmbdataDiNascita.Items.Add(campoTemp)
            cmbComuneNascita.Items.Add(campoTemp)
            cmbNote.Items.Add(campoTemp)
            cmbPiva.Items.Add(campoTemp)
            cmbCF.Items.Add(campoTemp)
            cmbIndirizzo.Items.Add(campoTemp)
            cmbCAP.Items.Add(campoTemp)
            cmbCittà.Items.Add(campoTemp)
            cmbProvincia.Items.Add(campoTemp)
            cmbTelefono.Items.Add(campoTemp)
            cmbTel2.Items.Add(campoTemp)
            cmbCellulare.Items.Add(campoTemp)
            cmbFax.Items.Add(campoTemp)
            cmbEmail.Items.Add(campoTemp)
            cmbWeb.Items.Add(campoTemp)
            cmbStato.Items.Add(campoTemp)
            cmbScontoSuTotDoc.Items.Add(campoTemp)
            cmbBanca.Items.Add(campoTemp)
            cmbIBAN.Items.Add(campoTemp)
            cmbCodiceDestinatario.Items.Add(campoTemp)
            cmbPEC.Items.Add(campoTemp)


        Next

    End Sub

    ''' <summary>
    ''' Clears only the path and the sheet name. The grid and the column mappings stay as they are.
    ''' </summary>
    Private Sub lblCancella_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblCancella.LinkClicked
        txtPercorsoFile.Text = Nothing
        cmbElencoFogli.Text = Nothing

    End Sub

    ''' <summary>
    ''' Loads the chosen sheet into DataGridView1 and shows its row count. It is called by
    ''' btnVisualizzaDati and, when the option is checked, by the worker. Any failure while opening
    ''' or reading leads to an offer to install or download the ACE database engine.
    ''' </summary>
    Sub FileExcelInDatagrid()

        ' The on-screen counters restart from zero on each load.
        lbl_selezionati.Text = "0"
        lbl_inseriti.Text = "0"
        lbl_aggiornati.Text = "0"

        Dim pathFileExcel As String
        Dim Excel_Cn As OleDbConnection
        pathFileExcel = Trim(txtPercorsoFile.Text)
        ' The sheet name is stored in the class field. It arrives without its $ suffix from
        ' CaricaNomiFigliDiLavoro, so the query adds it back.
        strNomeFoglioExcel = Trim(cmbElencoFogli.Text)

        'APRO IL FILE EXCEL
        Excel_Cn = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0; Data Source=" & pathFileExcel & ";Extended Properties=Excel 12.0;")
        Try
            ' The query selects every column. The first sheet row becomes the column names because
            ' the connection string leaves the header setting at its default.
            Dim Excel_Cm As OleDbDataAdapter = New OleDbDataAdapter("select * from [" & strNomeFoglioExcel & "$]", Excel_Cn)
            ' Renames the filled table to "Excel Data". The grid is bound by index, so the name
            ' only labels the table.
            Excel_Cm.TableMappings.Add("Table", "Excel Data")
            Dim Excel_Ds As DataSet = New DataSet
            Excel_Cm.Fill(Excel_Ds)
            DataGridView1.DataSource = Excel_Ds.Tables(0)
            Excel_Cn.Close()

            txtNumRighe.Text = DataGridView1.RowCount
            lbl_selezionati.Text = DataGridView1.RowCount

        Catch ex As OleDbException
            MessageBox.Show(ex.Message)
        Catch ex As Exception

            ' Any other exception from the load leads to this prompt.
            Select Case MessageBox.Show("Il motore di database Microsoft Access (Microsoft.ACE.OLEDB.12.0) non è presente nel computer locale." & vbCrLf &
                       "Scaricare e installare AccessDatabaseEngine per Office2007" & vbCrLf &
                       "Si desidera scaricarlo e installarlo?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

                Case DialogResult.Yes

                    ' The installer is looked for in the Download folder beside the executable.
                    Dim fileName As String = My.Application.Info.DirectoryPath & "\Download\AccessDatabaseEngine.exe"

                    ' When the installer is missing, the download form opens with the file name to
                    ' fetch. When it is present, it is started directly and the form closes,
                    ' matching the message that changes apply on reopening.
                    If File.Exists(fileName) = False Then

                        Dim URL As String = "http://www.gestionale.example/AppGestionale/"
                        Dim frm As New frmDownloadAgg
                        frm.Owner = Me
                        frm.lblInfoDownload.Text = "Download e installazione AccessDatabaseEngine per Office2007"
                        frm.strNumVerSuServer = Nothing
                        frm.URL = URL
                        frm.nomefile = "AccessDatabaseEngine.exe"
                        ' The download form is shown modally, so the reopening message appears
                        ' only after it closes.
                        frm.ShowDialog()
                        MessageBox.Show("Le modifiche avranno effetto dopo la riapertura della maschera", "", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Else
                        System.Diagnostics.Process.Start(fileName)
                        MessageBox.Show("Le modifiche avranno effetto dopo la riapertura della maschera", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If

                Case Else
                    Exit Sub
            End Select

        End Try

    End Sub

    ''' <summary>
    ''' Writes the number of selected grid rows into the hidden txtNumRighe.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim totCelleSelezionate As Integer = DataGridView1.GetCellCount(DataGridViewElementStates.Selected)
        Dim totRigheselezionate As Integer = DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)
        Dim totCOlonneselezionate As Integer = DataGridView1.Columns.GetColumnCount(DataGridViewElementStates.Selected)

        txtNumRighe.Text = totRigheselezionate

    End Sub

    ''' <summary>
    ''' Requires a path, then loads the grid and rebuilds the mapping combos. The order matters
    ''' because the combos take their items from the grid columns just loaded.
    ''' </summary>
    Private Sub btnVisualizzaDati_Click(sender As Object, e As EventArgs) Handles btnVisualizzaDati.Click

        If Len2(txtPercorsoFile.Text) = 0 Then
            MessageBox.Show("Selezionare il file excel da leggere!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If


        FileExcelInDatagrid()


        poopolaNOmiDiCoonna()

    End Sub
    ''' <summary>
    ''' Copies every mapping choice and option from the controls into class fields on the UI thread,
    ''' then starts the worker. Apart from the grid, the worker reads only these
    ''' fields. Clicking while a run is active requests cancellation instead of starting a second
    ''' run.
    ''' </summary>
    Private Sub btnImportaDati_Click(sender As Object, e As EventArgs) Handles btnImportaDati.Click

        ' The counters restart at zero on every click.
        numInseriti = 0
        numAggiornati = 0

        If Len2(txtPercorsoFile.Text) = 0 Then
            MessageBox.Show("Selezionare il file excel da leggere!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Exit Sub
        End If

        ' Stops before any work if the file at the path no longer exists.
        If System.IO.File.Exists(Trim(txtPercorsoFile.Text) & strFileExcel) = False Then
            MessageBox.Show("File non caricato!")
            Exit Sub
        End If

        strCmbRagSocNominativo = Trim(cmbRagSocNominativo.Text)
        strCmbCodice = Trim(cmbCodice.Text)
        strCmbCognome = Trim(cmbCognome.Text)
        strCmbRifPersona = Trim(cmbRifPersona.Text)
        strCmbNome = Trim(cmbNome.Text)
        strCmbdataDiNascita = Trim(cmbdataDiNascita.Text)
        strCmbComuneNascita = Trim(cmbComuneNascita.Text)
        strCmbNote = Trim(cmbNote.Text)
        strCmbPiva = Trim(cmbPiva.Text)
        strCmbCF = Trim(cmbCF.Text)
        strCmbIndirizzo = Trim(cmbIndirizzo.Text)
        strCmbCAP = Trim(cmbCAP.Text)
        strCmbCittà = Trim(cmbCittà.Text)
        strCmbProvincia = Trim(cmbProvincia.Text)
        strCmbTelefono = Trim(cmbTelefono.Text)
        strCmbTel2 = Trim(cmbTel2.Text)
        strCmbCellulare = Trim(cmbCellulare.Text)
        strCmbFax = Trim(cmbFax.Text)
        strCmbEmail = Trim(cmbEmail.Text)
        strCmbWeb = Trim(cmbWeb.Text)
        strCmbStato = Trim(cmbStato.Text)
        strCmbScontoSuTotDoc = Trim(cmbScontoSuTotDoc.Text)
        strCmbBanca = Trim(cmbBanca.Text)
        strCmbIBAN = cmbIBAN.Text
        strCmbCodiceDestinatario = Trim(cmbCodiceDestinatario.Text)
        strCmbPEC = Trim(cmbPEC.Text)
        ' The items are Cliente, Fornitore, Agente and Vettore, giving 1 to 4. An index of -1,
        ' meaning nothing selected, would give 0, but the load default keeps an item selected.
        intIDTipoContatto = Convert.ToInt32(cmbTipoContatto.SelectedIndex) + 1
        strCondizUpdate = Trim(cmbCondizUpdate.Text)

        If Len2(cmbPagamento.Text) = 0 Then
            intIDModPagamento = 0
        Else
            ' SelectedValue is the IDModPagamento of the bound row, converted implicitly to
            ' Integer.
            intIDModPagamento = cmbPagamento.SelectedValue
        End If

        ' A busy worker is asked to stop. IsBusy is still True right after CancelAsync, so the
        ' check below does not start a new run on this click. Example: the first click starts the
        ' import, a second click during the run cancels it, and a third click after completion
        ' starts it again.
        If BackgroundWorker1.IsBusy Then
            If BackgroundWorker1.WorkerSupportsCancellation Then
                BackgroundWorker1.CancelAsync()

            End If
        End If

        If Not BackgroundWorker1.IsBusy Then
            BackgroundWorker1.RunWorkerAsync()
        End If

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick a workbook, shows its path and reloads the sheet list. If the dialog is
    ''' cancelled, pathFileExcel stays Nothing and the path box is emptied.
    ''' </summary>
    Private Sub btnCerca_Click(sender As Object, e As EventArgs) Handles btnCerca.Click

        Dim pathFileExcel As String

        Dim openFD As OpenFileDialog = New OpenFileDialog()
        openFD.Filter = "Excel Files (*.xlsx;*.xls)|*.xlsx;*.xls|All files (*.*)|*.*"

        openFD.FilterIndex = 1
        openFD.Title = "Apri file excel"

        If openFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' If reading the file as text fails, the error is shown and the path stays
                ' Nothing, so the path box is emptied as well.
                Dim sr As String = My.Computer.FileSystem.ReadAllText(openFD.FileName)
                pathFileExcel = openFD.FileName
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If

        txtPercorsoFile.BackColor = Color.LightYellow
        txtPercorsoFile.Text = pathFileExcel

        openFD.Dispose()
        openFD = Nothing

        'carico Fogli di lavoro excel
        cmbElencoFogli.Items.Clear()
        ' CaricaNomiFigliDiLavoro reads the path box, so it must be called after the box is set
        ' just above.
        CaricaNomiFigliDiLavoro()


    End Sub
End Class
