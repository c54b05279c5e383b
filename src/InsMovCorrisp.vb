Imports Microsoft.Reporting.WinForms


''' <summary>
''' Three grids are kept in step by names and positions. For each VAT code X, dgAliquote has a
''' column named X whose row 0 holds X. dgCorrispettivi has Col_Importo_X at the same display index,
''' plus a hidden Col_IDPrimaNotaC_X. dgTotali has col_TotImporto_X at that same index. Column 0 of
''' each grid is a fixed label column, so every loop over rates starts at 1. The handlers that turn
''' a clicked column back into a VAT code depend on this alignment. Any new rate column must
''' therefore be added through the AggiungiColonna helpers with matching display indexes.
''' </summary>
Public Class InsMovCorrisp
    ''' <summary>
    ''' Account type ID of the sales-receipts account, read at load. Every journal query on this
    ''' form filters by it, and every day row is tagged with it in col_IDTipoConto.
    ''' </summary>
    Dim IDContoCorrispettivi As Integer
    ''' <summary>
    ''' Description of that account. It is the prefix of each row's Operazione text, so it must be
    ''' read before any grid is built.
    ''' </summary>
    Dim strDescrizioneConto As String
    Dim DataCorrente As DateTime


    ''' <summary>
    ''' End-of-month reference date set by ImpostaVariabili. Load takes the month number from it to
    ''' preselect the month combo.
    ''' </summary>
    Dim DataRifCorrisp As Date
    Dim intgiornoSelez As Integer
    Dim intMeseRif As Integer
    Dim intAnnoCorr As Integer
    Dim numDay As Integer
    Dim strMeseRifSelez As String

    Dim NomeFormPadre As String
    Dim strAccreditoIn As String
    ''' <summary>
    ''' ID of the default VAT rate read from TAB_PARAMETRI. When the month has no journal rows, the
    ''' grids fall back to a single column for this rate.
    ''' </summary>
    Dim intIDCIvaPredef As Integer
    ''' <summary>
    ''' Code of the default rate. Imp_BaseDatagrid_NoDati_InTab uses it to build the names
    ''' Col_Importo_, Col_IDPrimaNotaC_ and col_TotImporto_ for that fallback layout.
    ''' </summary>
    Dim strCodIvaPredef As String

    ''' <summary>
    ''' Indexed by DayOfWeek, which numbers Sunday as 0, so the array begins with Sunday.
    ''' </summary>
    Dim nomiGiorniSettimana() As String = {"Domenica", "Lunedì", "Martedì", "Mercoledì", "Giovedì", "Venerdì", "Sabato"}
    ''' <summary>
    ''' Indexed by month minus one. The order matches the items of cmbMeseRiferimento, so a name
    ''' taken from here can be written straight into the combo's Text.
    ''' </summary>
    Dim nomiMesi() As String = {"Gennaio", "Febbraio", "Marzo", "Aprile", "Maggio", "Giugno", "Luglio", "Agosto", "Settembre", "Ottobre", "Novembre", "Dicembre"}

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Makes sure the default-accounts table holds the row for the receipts account. It runs on
    ''' every load. InsertIfNotExists receives the two key fields to look the row up, and the full
    ''' set of values to write only when no matching row is found.
    ''' </summary>
    Private Sub _AggiornaContoPredefinito()

        Dim strConnessione As String = DB_connessione.GetConnectionString()

        ' The connection is opened here and passed to the helper already open. The Using block
        ' closes it once the check returns.
        Using cn As New Data.SqlClient.SqlConnection(strConnessione)
            cn.Open()

            ' Chiave logica per identificare la riga (IDAssoc e IDConto)
            Dim defaultByUK As New Dictionary(Of String, Object) From {
                    {"IDAssoc", 14},
                    {"IDConto", 636}
                }

            ' Valori "default" da inserire SOLO se la riga non esiste
            Dim defaultsForInsert As New Dictionary(Of String, Object) From {
            {"IDAssoc", 14},
            {"IDConto", 636},
            {"CodConto", "502103"},
            {"DescrizioneConto", "Corrispettivi"},
            {"Tipologia", "Ricavo"},
            {"OperazioneAssociata", "Corrispettivi di vendita"},
            {"SezioneBilancio", "Economico"},
            {"TipoMastrino", ""}
             }

            ' --- Inseriscilo SOLO se non esiste già
            Mod_FunzioniSQL.InsertIfNotExists(cn, "dbo.TabContiPredefiniti", defaultByUK, defaultsForInsert)

        End Using

    End Sub

    ''' <summary>
    ''' The order of steps matters. The reference date must exist before the month combo is set and
    ''' before the grid is built. The account ID, its description and the default rate must all be
    ''' read before PopolaDatagrid_Dati_InTab creates rows and columns that use them.
    ''' </summary>
    Private Sub InsMovCorrisp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()
        _AggiornaContoPredefinito()

        'aggiunto 08Giu 2020
        If (Mod_AggiornamentiTabella.verificaEsistColonnaInDB("TabPrimaNotaContabile", "IDAgente") = 0) Then
            ' Adds IDAgente as a nullable int only when verificaEsistColonnaInDB reports it
            ' missing. Every existing row is then set to 0, so the new column starts filled rather
            ' than NULL.
            Mod_AggiornamentiTabella.CreaColonnaInDB("TabPrimaNotaContabile", "IDAgente", "int NULL")
            VariabiliGlobali.cl._sql_comando("UPDATE TabPrimaNotaContabile SET [IDAgente] = '0'", "")
        End If

        ' dteDataCorr is hidden and keeps the picker's initial value, the current date.
        ' DataCorrente is therefore today when the form opens.
        DataCorrente = dteDataCorr.Value
        pulisciCampi()
        ImpostaVariabili()
        ' The month comes from the end-of-month date that ImpostaVariabili has just set, so the
        ' form opens on the current month.
        intMeseRif = DataRifCorrisp.Month
        strMeseRifSelez = nomiMesi(intMeseRif - 1)
        ' Writing a listed name into Text changes SelectedIndex. That runs
        ' cmbMesi_SelectedIndexChanged, which sets dteDataRifCorr again to the last day of that
        ' month.
        cmbMeseRiferimento.Text = strMeseRifSelez
        ' The receipts account ID must be known before the description query on the next line and
        ' before any journal query.
        IDContoCorrispettivi = VariabiliGlobali.cl.idCorrispettiviVenditaPredef()
        strDescrizioneConto = VariabiliGlobali.cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = '" & IDContoCorrispettivi & "'")
        btnElencoCodIva.Enabled = True

        ' l'aliquota iva predefinita deve essere presente sempre e vigente
        intIDCIvaPredef = VariabiliGlobali.cl._sqlScalar_int("SELECT AliquotaPredef FROM TAB_PARAMETRI", Nothing)
        ' Grid columns are named by the code text, not by the ID, so the default code is read once
        ' here and kept in a field.
        strCodIvaPredef = VariabiliGlobali.cl.sqlScalar_str("SELECT CodiceIva FROM TabellaCodiciIva WHERE IDCodiceIva = '" & intIDCIvaPredef & "'")
        ' Fills the code, hidden ID and description boxes with the default rate. Aggiungi Iva
        ' therefore has an ID to work with even before any search.
        FiltraAliqIva(intIDCIvaPredef)

        ' --- Popola i dati del mese e della data odierna
        PopolaDatagrid_Dati_InTab()

        ' --- Impedisce il ridimensionamento delle colonne nelle celle
        dgAliquote.AllowUserToResizeColumns = False
        ' Fixed widths keep the rate columns visually lined up across the three grids, which sit
        ' one above the other.
        dgCorrispettivi.AllowUserToResizeColumns = False
        dgTotali.AllowUserToResizeColumns = False
    End Sub

    Sub pulisciCampi()
        ' Clears the typed code and the hidden ID. Load then refills both with the default rate
        ' through FiltraAliqIva.
        txtIDCodIva.Text = vbNullString
        txtInsCodIva.Text = vbNullString
    End Sub

    ''' <summary>
    ''' Sets dteDataRifCorr to the last day of the month of DataCorrente and copies the result into
    ''' DataRifCorrisp.
    ''' </summary>
    Sub ImpostaVariabili()
        Dim DataA As Date

        ' --- Ora corrente
        DataCorrente = dteDataCorr.Value

        Dim intUltimoGgMese As Integer
        ' Example: for February in a leap year DaysInMonth gives 29, and for April it gives 30.
        intUltimoGgMese = DateTime.DaysInMonth(DataCorrente.Year, DataCorrente.Month)

        ' The text is built as day/month/year, for example 30/4/yyyy for April. Parse yields the
        ' intended date only under a culture that reads the day first.
        DataA = DateTime.Parse(intUltimoGgMese & "/" & DataCorrente.Month & "/" & DataCorrente.Year)


        ' --- Imposto la data di riferimento con l'ultimo giorno del mese corrente
        dteDataRifCorr.Value = DataA

        ' --- Ricavo il numero del giorno della settimana in formato numerico
        Dim iDayNum As Integer = DataA.DayOfWeek

        '--- Ricavo il nome del giorno in formato alfabetico da (Domenica) a (Sabato)
        Dim Dayname As String = nomiGiorniSettimana(iDayNum)

        ' Read back from the picker after the assignment, so the field always equals the value
        ' shown on screen.
        Me.DataRifCorrisp = dteDataRifCorr.Value
    End Sub


    Private Sub dteDataRifCorr_ValueChanged(sender As Object, e As EventArgs) Handles dteDataRifCorr.ValueChanged

    End Sub


    Private Sub cmbMeseRiferimento_GotFocus(sender As Object, e As EventArgs) Handles cmbMeseRiferimento.GotFocus
        ' Focus colouring only; it has no effect on the data.
        YellowColor(cmbMeseRiferimento)
    End Sub

    Private Sub cmbMeseRiferimento_LostFocus(sender As Object, e As EventArgs) Handles cmbMeseRiferimento.LostFocus
        WhiteColor(cmbMeseRiferimento)
    End Sub


    ''' <summary>
    ''' Only moves the reference date. dteDataRifCorr_ValueChanged does nothing, so the grids are
    ''' rebuilt from the journal only when Aggiorna is pressed.
    ''' </summary>
    Private Sub cmbMesi_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMeseRiferimento.SelectedIndexChanged

        ' --- Prendo la data del mese di rif. selezionato
        Dim DataA As Date = dteDataRifCorr.Value

        ' --- Prendo il mese in formato numerico
        Dim iMese As Integer = cmbMeseRiferimento.SelectedIndex + 1

        ' --- definisco la nuova data
        Dim IntUltiMeseRif As Integer
        ' The year is taken from the current reference date, so picking another month never
        ' changes the year. Example: with reference 31/1 and Marzo picked, DaysInMonth gives 31.
        ' If nothing is selected, SelectedIndex is -1, which makes iMese 0 and DaysInMonth throws.
        IntUltiMeseRif = DateTime.DaysInMonth(DataA.Year, iMese)

        ' The same day-first text as in ImpostaVariabili, so the same culture precondition
        ' applies.
        Dim NuovaData As Date = DateTime.Parse(IntUltiMeseRif & "/" & iMese & "/" & DataA.Year)

        ' --- Imposto la data di riferimento con l'ultimo giorno del mese selezionato
        dteDataRifCorr.Value = NuovaData

    End Sub

    ''' <summary>
    ''' Builds the layout for a month with no journal rows for the receipts account. It creates one
    ''' rate column for the default code and one row per day with zero amounts. It then adds the
    ''' three totals rows and runs CalcoloTotali, which reads the journal and so yields zeros here.
    ''' </summary>
    Sub Imp_BaseDatagrid_NoDati_InTab()

        '----------------------------------------------------------------------------------
        ' Codice Sviluppato il 19/02/2015
        '----------------------------------------------------------------------------------
        ' SE NON CI SONO MOVIMENTI DI CASSA REGISTRATI CHE CORRISPONDONO AL MESE DI
        ' RIFERIMENTO ALLORA VADO A IMPOSTARE LA GRIGLIA CON I DATI STANDARD
        '----------------------------------------------------------------------------------

        '----
        ' CODICE IVA
        '----
        ' --- Pulisce tutte le colonne create nel datagrid
        ' --- /!\ attenzione: intercetta l'aliquota predefinita e non necessariamente il corrispondente codice iva.
        dgAliquote.Columns.Clear()


        '##################################################
        ' --- Ricavo la Percentuale dell'Aliquota Predefinita
        Dim strAliquotaIva = Convert.ToString(VariabiliGlobali.cl.sqlScalar_str("SELECT AliquotaIva FROM TabellaCodiciIva WHERE IDCodiceIva ='" & intIDCIvaPredef & "'"))
        ' Example: a stored rate of 10 becomes "10%". FormatNumber with 0 decimals drops the
        ' fractional digits from the header text.
        strAliquotaIva = FormatNumber(strAliquotaIva, 0) & "%"

        ' Column 0 is the label column. Its row 0 holds the only value in that row that is not a
        ' VAT code, which is why every rate loop starts at 1.
        AggiungiColonnaIndgAliquote("col_InfoAliq", "", 150, Color.Navy, Color.LightYellow, Nothing, True, "Codice IVA")
        ' The column name and its row 0 value are both the code, so later code can read the code
        ' back from row 0 by column index.
        AggiungiColonnaIndgAliquote(strCodIvaPredef, "Aliq. Iva:" & strAliquotaIva, 130, Color.Navy, Color.LightYellow, Nothing, True, strCodIvaPredef)

        '##################################################
        ' --- Indice dell'ultima iva inserita
        Dim intMaxColDgAliquote As Integer = dgAliquote.ColumnCount - 1

        '----
        ' CORRISPETTIVI
        '----
        ' --- cancello tutte le righe
        If dgCorrispettivi.RowCount > 0 Then dgCorrispettivi.Rows.Clear()
        ' --- Pulisce tutte le colonne create nel datagrid
        dgCorrispettivi.Columns.Clear()

        '##################################################
        AggiungiColonnaIndgCorrispettivi("col_Giorni", "Giorni", 150, Color.Navy, Color.LightYellow, Nothing, True, CStr(0), "string", 0, True)
        ' The display index equals the index of the matching dgAliquote column, here 1.
        ' CodIvaCorrispoInDGAliquote and the cell handlers rely on this to find the code.
        ' Read-only False makes this the only editable column in the grid.
        AggiungiColonnaIndgCorrispettivi("Col_Importo_" & strCodIvaPredef, "Importo", 130, Color.Navy, Color.White, Nothing, True, CStr(0), "decimal", intMaxColDgAliquote, False)
        ' The fixed columns take display indexes after the last rate column. Each index must stay
        ' within the column count at the moment it is set, as DataGridView requires, so the
        ' columns are added in this order.
        AggiungiColonnaIndgCorrispettivi("col_IDTipoConto", "ID TipoConto", 100, Color.Navy, Color.LightYellow, Nothing, False, CStr(0), "string", intMaxColDgAliquote + 1, True)
        AggiungiColonnaIndgCorrispettivi("col_TotCorrispGiornalieri", "Tot. Corrispettivi Giornalieri", 130, Color.Navy, Color.LightYellow, Nothing, True, CStr(0), "decimal", intMaxColDgAliquote + 2, True)
        AggiungiColonnaIndgCorrispettivi("Col_Operazione", "Operazione", 250, Color.Navy, Color.LightYellow, Nothing, True, CStr(0), "string", intMaxColDgAliquote + 3, True)
        AggiungiColonnaIndgCorrispettivi("col_Data", "Data", 100, Color.Navy, Color.LightYellow, Nothing, False, CStr(0), "string", 4, True)
        ' Hidden column for the journal ID, named after the code. In this layout it always holds
        ' 0, since no entries exist for the month.
        AggiungiColonnaIndgCorrispettivi("Col_IDPrimaNotaC_" & strCodIvaPredef, "IDPrimaNotaC" & strCodIvaPredef, 100, Color.Navy, Color.White, Nothing, False, CStr(0), "string", intMaxColDgAliquote + 5, True)

        ' ###########################################################
        '--------------------------------------------------------------------------------------------------------
        ' VISUALIZZO IN GRIGLIA I GIORNI DEL MESE CON I RELATIVI IMPORTI A ZERO
        ' LE DATE INIZIANO DA 1/m/yyyy e terminano a (28-30-31)/m/yyyy
        '--------------------------------------------------------------------------------------------------------

        Dim intIDCodIva As Integer = intIDCIvaPredef
        ' The value written into every day cell, shown as 0,00 through FormatNumber.
        Dim decImporto As Decimal = Decimal.Zero

        ' --- Ricavo l'ultimo giorno del mese 
        Dim DataA As Date = dteDataRifCorr.Value
        ' The loop below stops when adding a day moves the date into the next month. That gives 28
        ' to 31 rows.
        Dim meseRif As Int32 = DataA.Month
        Dim strDescrizione As String = ""

        ' --- Imposto la data dal primo giorno del mese corrente
        DataA = CDate("1" & " " & DataA.Month & " " & DataA.Year)

        ' --- Definisco questa variabile che mi serve per inserire i giorni in ordine sequenziale.
        Dim numReg As Integer = Decimal.Zero

        ' --- Continua a scorrere l'elenco finché il numero del mese non è diverso da quello inserito
        While DataA.Month = meseRif
            Select Case DataA.DayOfWeek
                Case System.DayOfWeek.Sunday
                    strDescrizione = "Domenica "
                Case System.DayOfWeek.Monday
                    strDescrizione = "Lunedì "
                Case System.DayOfWeek.Tuesday
                    strDescrizione = "Martedì "
                Case System.DayOfWeek.Wednesday
                    strDescrizione = "Mercoledì "
                Case System.DayOfWeek.Thursday
                    strDescrizione = "Giovedì "
                Case System.DayOfWeek.Friday
                    strDescrizione = "Venerdì "
                Case System.DayOfWeek.Saturday
                    strDescrizione = "Sabato "
            End Select

            ' --- Salvo il num. di registrazioni correnti per usarlo come ID
            numReg = Convert.ToInt32(dgCorrispettivi.RowCount)

            ' --- Creo la riga del giorno
            dgCorrispettivi.Rows.Add()

            ' --- Numero progressivo nella prima colonna
            dgCorrispettivi(0, numReg).Value = numReg

            ' Produces labels such as "Venerdì  1". The day name already ends in a space and
            ' another space is added here, giving two.
            dgCorrispettivi("col_Giorni", numReg).Value = strDescrizione & " " & DataA.Day.ToString

            ' --- Scrive descrizione nella cella
            dgCorrispettivi("Col_Operazione", numReg).Value = strDescrizioneConto.ToString & " " & "del" & " " & DataA

            ' --- Imposta il valore nella cella
            dgCorrispettivi("Col_Importo_" & strCodIvaPredef, numReg).Value = FormatNumber(decImporto, 2)

            ' The Date itself is stored, not text, so the cell handlers can turn it back into a
            ' date through ToNullableDate.
            dgCorrispettivi("col_Data", numReg).Value = DataA
            ' Tags each row with the receipts account ID used by the journal queries.
            dgCorrispettivi("col_IDTipoConto", numReg).Value = IDContoCorrispettivi

            dgCorrispettivi("Col_IDPrimaNotaC_" & strCodIvaPredef, numReg).Value = FormatNumber(0, 0)

            ' --- Incremento il giorno
            DataA = DataA.AddDays(1)
        End While


        ' --- Ricreo le colonne dei totali
        Me.dgTotali.Columns.Clear()

        ' The totals grid mirrors the rate layout. It has the label column, then one
        ' col_TotImporto_ column per code at the same display index, then the monthly column last.
        AggiungiColonnaIndgTotali("col_InfoTotali", "Totali", 150, Color.Navy, Color.LightYellow, Nothing, True, Nothing, "string", 0)
        AggiungiColonnaIndgTotali("col_TotImporto_" & strCodIvaPredef, "", 130, Color.Navy, Color.LightYellow, Nothing, True, CStr(0), "decimal", intMaxColDgAliquote)
        AggiungiColonnaIndgTotali("col_ImpTotMensile", "Tot. Mensili", 130, Color.Navy, Color.LightYellow, Nothing, True, CStr(0), "decimal", intMaxColDgAliquote + 1)

        ' Rows 0, 1 and 2 hold gross receipts, taxable base and tax. CalcoloTotali and
        ' _DSStampaTotaliCorrispettivi address them by these fixed indexes.
        dgTotali.Rows.Add()
        dgTotali("col_InfoTotali", 0).Value = "Tot. Corrispettivi"

        dgTotali.Rows.Add()
        dgTotali("col_InfoTotali", 1).Value = "Tot. Imponibile"

        dgTotali.Rows.Add()
        dgTotali("col_InfoTotali", 2).Value = "Tot. Imposta"

        ' --- Calcolo dei totali generale
        CalcoloTotali()

    End Sub

    ''' <summary>
    ''' Tax on a taxable base at the rate of the given code, computed as base times percentage
    ''' divided by 100. Example: a base of 100 at a rate of 10 gives 10. The percentage comes from
    ''' SQL_RicavaAliqIva.
    ''' </summary>
    Function CalcImpostaRiga(IntIDCodIva As Integer, valImponibileRiga As Decimal) As Decimal
        valImponibileRiga = valImponibileRiga
        Dim decAliquotaPerc = SQL_RicavaAliqIva(IntIDCodIva)
        CalcImpostaRiga = valImponibileRiga * decAliquotaPerc / 100
    End Function

    ''' <summary>
    ''' Rebuilds all three grids from the journal for the month of dteDataRifCorr. This is how a
    ''' month picked in the combo takes effect.
    ''' </summary>
    Private Sub btnAggiorna_Click(sender As Object, e As EventArgs) Handles btnAggiorna.Click
        PopolaDatagrid_Dati_InTab()
    End Sub


    ''' <summary>
    ''' Opens the VAT code list and, when a code is picked, loads it into the search fields.
    ''' intElementoSel is the shared value that the list is expected to set.
    ''' </summary>
    Private Sub btnElencoCodIva_Click(sender As Object, e As EventArgs) Handles btnElencoCodIva.Click
        Dim strChe_cosa, strLblDescrCodIva As String

        ' Errors raised by the list or by the lookup are caught and shown in a message. The fields keep
        ' whatever state they had reached when the error occurred.
        Try
            ' --- Utilizzo intElementoSel per impedirne il doppio doc dopo la chiamata
            intElementoSel = 0

            ' --- Memorizzo temporaneamente la descrizione iniziale
            strLblDescrCodIva = Trim(lblDescrizioneIva.Text)

            ' --- Visualizza l'elenco dei codici Iva
            visCodiciIva(Me)

            ' Codice per gestire quando si entrano e si escono senza fare scelte, 'Annulla' o 'X'
            If intElementoSel = Nothing Or intElementoSel = 0 Then
                ' Nothing was picked, so the description shown before the list opened is restored
                ' and the code and ID boxes are left as they were.
                lblDescrizioneIva.Text = strLblDescrCodIva
                Exit Sub
            End If

            ' Fills the code, hidden ID and description for the picked ID, ready for Aggiungi Iva.
            FiltraAliqIva(intElementoSel)

        Catch ex As Exception
            MessageBox.Show("Errore in btnElencoCodIva_Click:" & vbCrLf & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)


        End Try


    End Sub

    ''' <summary>
    ''' Attaches the keystroke filter only when the cell being edited is the import column of its
    ''' VAT code. Other columns keep normal typing. The code is found from the column's display
    ''' index through CodIvaCorrispoInDGAliquote.
    ''' </summary>
    Private Sub dgCorrispettivi_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgCorrispettivi.EditingControlShowing
        Dim intIndColCorr As Integer = dgCorrispettivi.CurrentCell.ColumnIndex
        ' --- Intercetta la singola cella da elaborare
        Dim strCodIva As String = CodIvaCorrispoInDGAliquote()
        ' FnumCol returns the index of the column with that name. It is compared with the index of
        ' the current cell's column.
        Dim intIDImportoRiga As Integer = ModuloFunzioniVarie2.FnumCol(dgCorrispettivi, "Col_Importo_" & strCodIva)

        ' --- l'if mi permette di verificare quando sono dentro il campo Col_Importo_
        Dim txtEdit As TextBox = TryCast(e.Control, TextBox)
        If txtEdit IsNot Nothing Then RemoveHandler txtEdit.KeyPress, AddressOf TextBox_KeyPress
        If intIndColCorr = intIDImportoRiga Then
            'aggiungo l'evento di validazione che permette d'intercettare i caratteri inseriti
            AddHandler txtEdit.KeyPress, AddressOf TextBox_KeyPress
        End If
    End Sub

    ''' <summary>
    ''' Filters keys typed into an import cell. It allows digits, a single comma and the listed
    ''' control keys, and turns a point into a comma. Rejected keys are rewritten to character 0
    ''' instead of being passed on as typed.
    ''' </summary>
    Private Sub TextBox_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim txt As TextBox = CType(sender, TextBox)
        ' This AddHandler and the RemoveHandler at the end cancel each other. A keypress therefore
        ' leaves the subscriptions made in EditingControlShowing unchanged.
        AddHandler txt.KeyPress, AddressOf TextBox_KeyPress

        Dim car As Short = Asc(e.KeyChar)

        ' --- Autorizza l'ingresso dei caratteri numerici da 0 a 9
        ' --- Ctrl+X = 24, backspace = 8, virgola = 44, punto = 46, Ctrl+C = 3, Ctrl+V = 22
        If car < 48 And car <> 24 And car <> 8 And car <> 44 And car <> 46 And car <> 3 And car <> 22 Then
            ' Example: a letter, whose code is above 57, or a space, code 32, is rejected.
            ' Backspace, code 8, passes.
            car = 0

        ElseIf car > 57 Then
            car = 0
        End If

        ' --- il punto diventa virgola
        If e.KeyChar = "." Then
            ' Example: text "12" followed by "." becomes "12,". With text "12,5", a further point
            ' or comma is refused by the next check.
            car = 44
        End If

        ' --- autorizza solo una virgola nella cella
        If car = 44 And txt.Text.IndexOf(",") >= 0 Then car = 0

        If car = 22 Then
            ' Paste goes through only if the whole clipboard text is numeric. Pasted text is not
            ' checked for a second comma.
            If Not IsNumeric(My.Computer.Clipboard.GetText()) Then
                car = 0
            End If
        End If

        ' --- Applica le modifiche
        e.KeyChar = Chr(car)
        RemoveHandler txt.KeyPress, AddressOf TextBox_KeyPress
    End Sub

    ''' <summary>
    ''' Fills dgTotali from the journal, not from the grid cells. For each rate column it sums entry
    ''' rows and exit rows of the receipts account in the reference month and year, then writes
    ''' entries minus exits. Amounts typed into dgCorrispettivi therefore appear in the totals only
    ''' once they are saved to the journal.
    ''' </summary>
    Sub CalcoloTotali()

        ' --- ID tipo conto dei corrispettivi
        Dim IntIDTipoConto = IDContoCorrispettivi

        Dim IdCodiceIva As Integer

        Dim strCodIva As String
        Dim dteDataMese As Date = dteDataRifCorr.Value
        ' Month and year come from dteDataRifCorr. After a month change without Aggiorna, the
        ' totals follow the new date while the day rows still show the old month.
        Dim intMese As Integer = Convert.ToInt32(dteDataMese.Month)
        Dim IntAnno As Integer = Convert.ToInt32(dteDataMese.Year)
        Dim Query As String
        Dim Query2 As String

        ' --- ciclo le colonne della datagrid Aliquote
        Dim rcIva As Integer = dgAliquote.ColumnCount - 1

        ' --- Declare e Dim delle variabili interne
        Dim totImporto As Decimal
        ' The unsuffixed sums and the U sums accumulate across all rate columns for the monthly
        ' column. The V and A values hold only the current column's entry and exit sums.
        Dim totImponibile As Decimal
        Dim totImposta As Decimal
        Dim totImportoV As Decimal
        Dim totImponibileV As Decimal
        Dim totImpostaV As Decimal
        Dim totImportoU As Decimal
        Dim totImponibileU As Decimal
        Dim totImpostaU As Decimal
        Dim totImportoA As Decimal
        Dim totImponibileA As Decimal
        Dim totImpostaA As Decimal

        ' Starts at 1 to skip the label column. Row 0 of each rate column holds its code, which
        ' gives the ID for the filter.
        For i As Integer = 1 To rcIva
            strCodIva = dgAliquote(i, 0).Value

            ' --- prendo l'id IDCodIva dal codice
            IdCodiceIva = VariabiliGlobali.cl._sqlScalar_int("SELECT IDCodiceIva FROM TabellaCodiciIva WHERE CodiceIva = '" & strCodIva & "'", Nothing)

            ' - totalizzo le entrate della colonna
            Query = "SELECT SUM(ImportoDoc) AS TotImporto, SUM(ImportoImponibile) AS TotImponibile, SUM(ImportoIva) AS TotImposta " &
                    "FROM TabPrimaNotaContabile " &
                    "WHERE (Entrate > '0') AND (IDTipoConto = '" & IntIDTipoConto & "') AND (IDCodiceIva = '" & IdCodiceIva & "') AND  (DATEPART(MONTH, TabPrimaNotaContabile.Data) = '" & intMese & "') AND (DATEPART(YEAR, TabPrimaNotaContabile.Data) = '" & IntAnno & "')"

            ' --- riempio il dataset con la query appena definita
            Dim ds As New System.Data.DataSet
            ' SUM without GROUP BY always returns exactly one row, with NULL sums when nothing
            ' matches. The loop therefore runs once, and the DBNull checks turn an empty column
            ' into zeros.
            ds = cl._DataSet(Query, "TabPrimaNotaContabile")

            For i2 = 0 To (ds.Tables(0).Rows.Count - 1)

                If ds.Tables(0).Rows(i2)("TotImporto") Is DBNull.Value Then
                    totImportoV = 0
                Else
                    totImportoV = ds.Tables(0).Rows(i2)("TotImporto")
                End If

                ' Entry sums feed the monthly accumulator, while totImportoV keeps this column's
                ' own value for its cell.
                totImporto = totImporto + totImportoV

                If ds.Tables(0).Rows(i2)("TotImponibile") Is DBNull.Value Then
                    totImponibileV = 0
                Else
                    totImponibileV = ds.Tables(0).Rows(i2)("TotImponibile")
                End If

                totImponibile = totImponibile + totImponibileV

                If ds.Tables(0).Rows(i2)("TotImposta") Is DBNull.Value Then
                    totImpostaV = 0
                Else
                    totImpostaV = ds.Tables(0).Rows(i2)("TotImposta")
                End If

                totImposta = totImposta + totImpostaV
            Next

            ' - totalizzo le uscite della colonna
            Query2 = "SELECT SUM(ImportoDoc) AS TotImporto, SUM(ImportoImponibile) AS TotImponibile, SUM(ImportoIva) AS TotImposta " &
                    "FROM TabPrimaNotaContabile " &
                    "WHERE (Uscite > '0') AND (IDTipoConto = '" & IntIDTipoConto & "') AND (IDCodiceIva = '" & IdCodiceIva & "') AND  (DATEPART(MONTH, TabPrimaNotaContabile.Data) = '" & intMese & "') AND (DATEPART(YEAR, TabPrimaNotaContabile.Data) = '" & IntAnno & "')"
            ' --- riempio il dataset con la query appena definita
            Dim ds2 As New System.Data.DataSet
            ' The same three sums for rows with an exit amount. They are subtracted, so exit rows
            ' reduce the totals.
            ds2 = cl._DataSet(Query2, "TabPrimaNotaContabile")

            For i3 = 0 To (ds2.Tables(0).Rows.Count - 1)
                If ds2.Tables(0).Rows(i3)("TotImporto") Is DBNull.Value Then
                    totImportoA = 0
                Else
                    totImportoA = ds2.Tables(0).Rows(i3)("TotImporto")
                End If

                totImportoU = totImportoU + totImportoA

                If ds2.Tables(0).Rows(i3)("TotImponibile") Is DBNull.Value Then
                    totImponibileA = 0
                Else
                    totImponibileA = ds2.Tables(0).Rows(i3)("TotImponibile")
                End If

                totImponibileU = totImponibileU + totImponibileA

                If ds2.Tables(0).Rows(i3)("TotImposta") Is DBNull.Value Then
                    totImpostaA = 0
                Else
                    totImpostaA = ds2.Tables(0).Rows(i3)("TotImposta")
                End If

                totImpostaU = totImpostaU + totImpostaA
            Next

            ' --- stampo il totale della cella
            dgTotali("col_TotImporto_" & strCodIva, 0).Value = Format(totImportoV - totImportoA, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta()))
            ' Each rate cell uses only this column's V and A values. Example: two rates with
            ' entries 100 and 50 and exits 10 and 0 give cells 90 and 50. The monthly column then
            ' shows 150 minus 10, that is 140.
            dgTotali("col_TotImporto_" & strCodIva, 1).Value = Format(totImponibileV - totImponibileA, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta()))
            dgTotali("col_TotImporto_" & strCodIva, 2).Value = Format(totImpostaV - totImpostaA, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta()))
        Next

        ' --- stampo il totale del mese
        dgTotali("col_ImpTotMensile", 0).Value = Format(totImporto - totImportoU, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta()))
        ' The monthly column uses the running sums over every rate. Values are stored as text
        ' formatted by RicavaFormattazioneNumeri, and _DSStampaTotaliCorrispettivi converts them
        ' back to numbers.
        dgTotali("col_ImpTotMensile", 1).Value = Format(totImponibile - totImponibileU, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta()))
        dgTotali("col_ImpTotMensile", 2).Value = Format(totImposta - totImpostaU, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta()))
    End Sub

    ''' <summary>
    ''' Handling DataError, even with an empty body, stops DataGridView from showing its default
    ''' error dialog when a cell value cannot be converted.
    ''' </summary>
    Private Sub dgCorrispettivi_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgCorrispettivi.DataError

    End Sub


    ''' <summary>
    ''' Maps the current dgCorrispettivi column to a VAT code. It uses the column's display index as
    ''' a column index into dgAliquote. This yields the right code for import columns, whose display
    ''' index equals the index of their rate column.
    ''' </summary>
    Function CodIvaCorrispoInDGAliquote() As String

        Dim indColCorr As Integer = dgCorrispettivi.CurrentCell.ColumnIndex
        Dim indColCorrNome As String = dgCorrispettivi.Columns.Item(indColCorr).Name
        ' Looking the column up again by name returns the same column, so this is simply its
        ' DisplayIndex.
        Dim IndColAliq = dgCorrispettivi.Columns.Item(indColCorrNome).DisplayIndex
        ' --- Ottiene il valore contenuto nella cella della prima riga
        CodIvaCorrispoInDGAliquote = dgAliquote(IndColAliq, 0).Value.ToString()
    End Function


    Private Sub txtInsCodIva_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInsCodIva.TextChanged
        ' Hides the "filtro / ricerca" hint as soon as anything is typed.
        lblInfoCodIva.Visible = False
    End Sub


    ''' <summary>
    ''' Pressing Enter in the code box looks up the typed code and, when found, loads its ID and
    ''' description. An empty box or an unknown code changes nothing apart from the message.
    ''' </summary>
    Private Sub txtInsCodIva_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInsCodIva.KeyDown
        Dim strCodIvaIns As String

        If e.KeyCode = Keys.Enter Then

            ' --- Se la casella è vuota esce.
            If Len2(txtInsCodIva.Text) = 0 Then Exit Sub

            strCodIvaIns = Trim(txtInsCodIva.Text)

            Dim intIDCodIva As Integer = VariabiliGlobali.cl._sqlScalar_int("SELECT IDCodiceIva FROM TabellaCodiciIva WHERE CodiceIva = '" & Apici(strCodIvaIns) & "'", Nothing)

            ' A zero ID is treated as no match.
            If intIDCodIva = Decimal.Zero Then
                MessageBox.Show("La ricerca non ha prodotto alcun risultato", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            FiltraAliqIva(intIDCodIva)
        End If
    End Sub

    ''' <summary>
    ''' Copies the code, ID and description of one VAT code into the search fields. The hidden
    ''' txtIDCodIva is what btnAggiungiAlDoc_Click reads. When the ID matches no row, the fields
    ''' stay as they were.
    ''' </summary>
    Sub FiltraAliqIva(intIDcodIva As Integer)
        Dim strCodIvaPredefinita As String

        Dim ds As New System.Data.DataSet
        ds = cl._DataSet("SELECT * FROM TabellaCodiciIva WHERE IDCodiceIva = '" & intIDcodIva & "'", "TabellaCodiciIva")

        For i = 0 To (ds.Tables(0).Rows.Count - 1)

            strCodIvaPredefinita = Trim(ds.Tables(0).Rows(i)("CodiceIva"))
            txtInsCodIva.Text = strCodIvaPredefinita
            ' Stores the numeric ID as text; the add button converts it back to Integer.
            txtIDCodIva.Text = ds.Tables(0).Rows(i)("IDCodiceIva")
            lblDescrizioneIva.Text = Trim(ds.Tables(0).Rows(i)("Descrizione"))

        Next
    End Sub


    ''' <summary>
    ''' Adds a rate column for the code in txtIDCodIva to all three grids, then recomputes totals.
    ''' The columns exist only in the grids. PopolaDatagrid_Dati_InTab rebuilds columns from the
    ''' codes found in the journal, or from the default rate, so an added rate with nothing saved is
    ''' gone after Aggiorna.
    ''' </summary>
    Private Sub btnAggiungiAlDoc_Click(sender As Object, e As EventArgs) Handles btnAggiungiAlDoc.Click
        Dim IntIDcodIva As Integer
        Dim strNomeColAliq As String
        Dim strTitoloColonna As String
        Dim strCodIvapredef As String
        Dim strIntestColonna As String = Nothing
        Dim strValCel As String
        Dim strAliquotaIva As String
        Dim intPrimaNotaCoV As Int32

        ' --- Se la casella è vuota esce.
        If Len2(txtIDCodIva.Text) = 0 Then Exit Sub

        ' --- converto la variabile che mi arriva in integer
        IntIDcodIva = CType(txtIDCodIva.Text, Integer)

        ' --- Codice dell'IVA da aggiungere
        strCodIvapredef = Trim(cl.sqlScalar_str("SELECT CodiceIva FROM TabellaCodiciIva WHERE IDCodiceIva ='" & IntIDcodIva & "'"))

        ' --- Ricavo la Percentuale dell'Aliquota
        strAliquotaIva = FormatNumber(cl._sqlScalar_dec("SELECT AliquotaIva FROM TabellaCodiciIva WHERE IDCodiceIva ='" & IntIDcodIva & "'"), 0) & "%"


        ' --- Assegno la var che poi mi costruisce il campo
        strNomeColAliq = strCodIvapredef

        ' --- Assegno la var che poi mi costruisce l'intestazione
        strTitoloColonna = "Aliq. Iva:" & strAliquotaIva

        ' --- ciclo la datagrid Aliquote, determino il numero di colonne utili, perciò dell'iva
        '     Se l'iva è già presente esce col messaggio avvertendo l'utente
        For i As Int32 = 1 To dgAliquote.ColumnCount - 1

            ' The code is compared with row 0 of each rate column. An existing code stops the add,
            ' which keeps column names unique for the by-name lookups.
            If strCodIvapredef = dgAliquote(i, 0).Value Then
                MessageBox.Show("Cod. iva già inserito")
                Exit Sub
            End If

        Next

        ' --- Prendo il codice dell'ultima IVA presente
        strValCel = dgAliquote(dgAliquote.ColumnCount - 1, 0).Value

        Dim intDisplayIdx = dgCorrispettivi.Columns.Item("Col_IDPrimaNotaC_" & strValCel).DisplayIndex

        ' --- codice sviluppato il:09\09\2015
        ' --- Creo la colonna con nome dell'IVA nella datagrid Aliquote
        AggiungiColonnaIndgAliquote(strNomeColAliq, strTitoloColonna, 130, Color.Navy, Color.LightYellow, strIntestColonna, True, strCodIvapredef)

        ' --- Indice dell'ultima iva inserita
        Dim intMaxIDColAliq As Integer
        ' The new rate column is the last in dgAliquote, so its index becomes the display index of
        ' the matching import and totals columns.
        intMaxIDColAliq = dgAliquote.ColumnCount - 1


        ' --- Creo la colonna con nome dell'IVA nella datagrid Corrispettivi
        AggiungiColonnaIndgCorrispettivi("Col_Importo_" & strCodIvapredef, "Importo", 130, Color.Navy, Color.White, Nothing, True, CStr(0), "decimal", intMaxIDColAliq, False)
        With dgCorrispettivi
            ' Example with one rate A already present: B becomes rate column 2, so Col_Importo_B
            ' takes display index 2. The fixed columns move to 3 through 6, Col_IDPrimaNotaC_A
            ' moves to 7 and the new Col_IDPrimaNotaC_B goes to 8.
            .Columns.Item("col_IDTipoConto").DisplayIndex = intMaxIDColAliq + 1
            .Columns.Item("col_TotCorrispGiornalieri").DisplayIndex = intMaxIDColAliq + 2
            .Columns.Item("Col_Operazione").DisplayIndex = intMaxIDColAliq + 3
            .Columns.Item("col_Data").DisplayIndex = intMaxIDColAliq + 4
            ' strValCel is the code of the rate that was last before this add, so its hidden ID
            ' column is the one pushed behind the fixed columns.
            .Columns.Item("Col_IDPrimaNotaC_" & strValCel).DisplayIndex = intMaxIDColAliq + 5
        End With

        AggiungiColonnaIndgCorrispettivi("Col_IDPrimaNotaC_" & strCodIvapredef, "IDPrimaNotaC" & strCodIvapredef, 100, Color.Navy, Color.White, Nothing, False, CStr(0), "string", intMaxIDColAliq + 6, True)

        ' --- Creo la colonna con nome dell'IVA nella datagrid totali
        AggiungiColonnaIndgTotali("col_TotImporto_" & strCodIvapredef, "", 130, Color.Navy, Color.LightYellow, Nothing, True, "0", "decimal", intMaxIDColAliq)
        ' Keeps the monthly column last in dgTotali, after the new rate column, which sits at the
        ' same index as in dgAliquote.
        dgTotali.Columns.Item("col_ImpTotMensile").DisplayIndex = intMaxIDColAliq + 1

        ' --- Ricalcola i totali
        CalcoloTotali()
    End Sub


    ''' <summary>
    ''' Appends a read-only column to dgAliquote and writes strValoreCella into its row 0. The name
    ''' is set before the by-name assignment at the end, which depends on it.
    ''' </summary>
    Sub AggiungiColonnaIndgAliquote(StrNomeOggetto As String, strIntestazioneCol As String, intWidth As Integer, coloreTEsto As Color, coloreCella As Color, _DataPropertyNAme As String, bitVisibile As Boolean, strValoreCella As String)
        Dim txtDataGridViewTextBoxColumn As New DataGridViewTextBoxColumn

        ' --- Creo la colonna
        Dim DataGridViewTextBoxColumn As New DataGridViewTextBoxColumn
        ' The column is added before it is configured. With no DisplayIndex set, it stays at the
        ' end, so its index equals ColumnCount - 1.
        dgAliquote.Columns.AddRange(New DataGridViewColumn() {DataGridViewTextBoxColumn})
        ' Row 0 is a real row that holds the codes (the grid adds no new-row line, whose values Mono does not keep).
        If dgAliquote.RowCount = 0 Then dgAliquote.Rows.Add()

        With DataGridViewTextBoxColumn

            ' --- Imposto il nome della colonna
            .Name = StrNomeOggetto

            ' --- Imposto il titolo da visualizzare
            .HeaderText = strIntestazioneCol

            ' --- Imposto la larghezza della colonna
            .Width = intWidth

            ' --- Imposto l'allineamento del testo
            With DataGridViewTextBoxColumn
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .DefaultCellStyle.ForeColor = coloreTEsto
                .DefaultCellStyle.Font = New Font(dgAliquote.Font, FontStyle.Regular)
                .DefaultCellStyle.BackColor = coloreCella
                .DataPropertyName = _DataPropertyNAme
                .Visible = bitVisibile
                ' Always read-only regardless of the caller, so the codes in row 0 cannot be typed
                ' over.
                .ReadOnly = True
            End With

            ' --- Imposto il valore nella cella
            dgAliquote.Item(StrNomeOggetto, 0).Value = strValoreCella
        End With

    End Sub


    ''' <summary>
    ''' Appends a column to dgCorrispettivi. Names containing Col_Importo_ get a TextAndImageColumn,
    ''' so their cells can carry the icon that PopolaDatagrid_Dati_InTab sets on saved amounts. All
    ''' other names get a plain text column.
    ''' </summary>
    Sub AggiungiColonnaIndgCorrispettivi(StrNomeOggetto As String, strIntestazioneCol As String, intWidth As Integer, coloreTEsto As Color,
                                         coloreCella As Color, _DataPropertyNAme As String, bitVisibile As Boolean, strValoreCella As String,
                                         TipoCella As String, intIDsplayIndex As Integer, SoloLettura As Boolean)

        Dim strcheContiene As Boolean
        strcheContiene = StrNomeOggetto.Contains("Col_Importo_")

        ' The branch depends on the name, not on TipoCella.
        If strcheContiene.ToString = False Then
            ' --- Creo la colonna
            Dim DataGridViewTextBoxColumn As New DataGridViewTextBoxColumn
            dgCorrispettivi.Columns.AddRange(New DataGridViewColumn() {DataGridViewTextBoxColumn})

            With DataGridViewTextBoxColumn

                ' --- Imposto il nome della colonna
                .Name = StrNomeOggetto

                ' --- Imposto il titolo da visualizzare
                .HeaderText = strIntestazioneCol

                ' --- Imposto la larghezza della colonna
                .Width = intWidth

                ' --- Imposto l'allineamento del testo
                If StrNomeOggetto = "col_TotCorrispGiornalieri" Then
                    ' Among the plain columns, only the daily total is right-aligned.
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Else
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End If

                .DefaultCellStyle.ForeColor = coloreTEsto
                .DefaultCellStyle.Font = New Font(dgCorrispettivi.Font, FontStyle.Regular)
                .DefaultCellStyle.BackColor = coloreCella
                .DataPropertyName = _DataPropertyNAme
                .Visible = bitVisibile

                ' --- indico se la cella è in ReadOnly oppure no
                .ReadOnly = SoloLettura

                ' Sorting is disabled so the rows keep their day order, which the printing loop
                ' and the row-index addressing rely on.
                .SortMode = DataGridViewColumnSortMode.NotSortable

                ' --- imposto l'indice di visualizzazione della colonna corrente
                .DisplayIndex = intIDsplayIndex
                ' Numeric cells get two decimals; every other TipoCella gets N0. The DisplayIndex
                ' set just before must stay within the current column count.
                If TipoCella <> "string" Then
                    .DefaultCellStyle.Format = "N2"
                    .DefaultCellStyle.NullValue = "0"
                Else
                    .DefaultCellStyle.Format = "N0"
                    .DefaultCellStyle.NullValue = "0"
                End If

            End With
            ' --- Fine creazione colonna
        Else
            ' --- Creo la colonna importo
            Dim DataGridViewTextBoxColumnKriz As New TextAndImageColumn
            ' The import column is added before it is configured, just like the plain columns.
            dgCorrispettivi.Columns.AddRange(New DataGridViewColumn() {DataGridViewTextBoxColumnKriz})

            With DataGridViewTextBoxColumnKriz

                ' --- Imposto il nome della colonna
                .Name = StrNomeOggetto

                ' --- Imposto il titolo da visualizzare
                .HeaderText = strIntestazioneCol

                ' --- Imposto la larghezza della colonna
                .Width = intWidth

                ' --- Imposto l'allineamento del testo
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.ForeColor = coloreTEsto
                .DefaultCellStyle.Font = New Font(dgCorrispettivi.Font, FontStyle.Regular)
                .DefaultCellStyle.BackColor = coloreCella
                .DataPropertyName = _DataPropertyNAme
                .Visible = bitVisibile

                ' --- indico se la cella è in ReadOnly oppure no
                .ReadOnly = SoloLettura
                'purtroppo rimuove il modo di ordinare.
                .SortMode = DataGridViewColumnSortMode.NotSortable
                ' Same display-index rule as for the plain columns, so the column sits at its
                ' rate's index.
                .DisplayIndex = intIDsplayIndex

                If TipoCella <> "string" Then
                    .DefaultCellStyle.Format = "N2"
                    .DefaultCellStyle.NullValue = "0"
                Else
                    .DefaultCellStyle.Format = "N0"
                    .DefaultCellStyle.NullValue = "0"
                End If


                ' Only read-only import columns carry the icon on every cell. The callers shown
                ' pass read-only False, so icons appear only where PopolaDatagrid_Dati_InTab sets
                ' them cell by cell.
                If SoloLettura = True Then
                    ' --- INSERISCE L'IMMAGINE "AGGIUNGI INCELLA" NELLA COLONNA
                    .Image = My.Resources.img_AddIncella20x20
                End If

            End With
            ' --- Fine creazione colonna importo
        End If


    End Sub


    ''' <summary>
    ''' Appends a read-only, right-aligned column to dgTotali. Later style assignments overwrite
    ''' earlier ones. The font ends as Tahoma 12, the text colour as DarkBlue whatever coloreTEsto
    ''' is, and the back colour as coloreCella.
    ''' </summary>
    Sub AggiungiColonnaIndgTotali(StrNomeOggetto As String, strIntestazioneCol As String, intWidth As Integer, coloreTEsto As Color, coloreCella As Color,
                                  _DataPropertyNAme As String, bitVisibile As Boolean, strValoreCella As String, TipoCella As String, intIDsplayIndex As Integer)
        ' --- Creo le colonne
        Dim txtDataGridViewTextBoxColumn As New DataGridViewTextBoxColumn
        Dim DataGridViewTextBoxColumn As New DataGridViewTextBoxColumn
        dgTotali.Columns.AddRange(New DataGridViewColumn() {DataGridViewTextBoxColumn})

        With DataGridViewTextBoxColumn

            ' --- Imposto il nome della colonna
            .Name = StrNomeOggetto

            ' --- Imposto il titolo da visualizzare
            .HeaderText = strIntestazioneCol

            ' --- Imposto la larghezza della colonna
            .Width = intWidth

            ' --- Imposto l'allineamento del testo
            With DataGridViewTextBoxColumn
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .DefaultCellStyle.ForeColor = coloreTEsto
                .DefaultCellStyle.Font = New Font(dgTotali.Font, FontStyle.Regular)
                .DefaultCellStyle.Font = New Font("Tahoma", 12, FontStyle.Regular)
                .DefaultCellStyle.ForeColor = Color.DarkBlue
                .DefaultCellStyle.BackColor = Color.Yellow
                .DefaultCellStyle.BackColor = coloreCella
                .DataPropertyName = _DataPropertyNAme
                .Visible = bitVisibile
                .ReadOnly = True
                .SortMode = DataGridViewColumnSortMode.NotSortable
                ' DisplayIndex places rate columns at the same index as in dgAliquote and the
                ' monthly column after them.
                .DisplayIndex = intIDsplayIndex

            End With
        End With

    End Sub


    ''' <summary>
    ''' Builds report parameters and two datasets from the grids as currently shown, then opens
    ''' StampaCorrMensili modally. The report gets whatever the grids hold, including rate columns
    ''' that were added but never saved.
    ''' </summary>
    Private Sub btnAnteprimaStampa_Click(sender As Object, e As EventArgs) Handles btnAnteprimaStampa.Click
        Dim frmStampaCorrMens As New StampaCorrMensili
        Dim strDataRiferimento As String
        Dim strIvaGRid As String
        Dim strAliqIvaTEsto As String
        Dim strMeseRif As String
        Dim intAnnoRif As Int32
        Dim strAliqIvaValore As String

        Dim valTotCorrMensili As Decimal
        Dim valTotImponibileMens As Decimal
        Dim valTotImpostaMens As Decimal
        Dim listaParametri As New List(Of ReportParameter)
        Dim intColNum As Integer
        Dim dteDataGrid As Date
        Dim strColName As String

        ' --- Data e mese di riferimento
        strDataRiferimento = dteDataRifCorr.Text
        ' The month name printed is the combo text, while the year comes from dteDataRifCorr.
        strMeseRif = Trim(cmbMeseRiferimento.Text)

        ' --- Reset variabili totali
        valTotCorrMensili = 0
        valTotImponibileMens = 0
        valTotImpostaMens = 0

        dteDataGrid = dteDataRifCorr.Value
        intAnnoRif = dteDataGrid.Year

        ' Passaggio dei parametri del GRID delle aliquote
        ' --- con ciclo le colonne dell'Iva 
        Dim rcIva As Integer = dgAliquote.ColumnCount
        ' Parameters par_CodIva1 through par_CodIvan follow the rate column order, so par_CodIvaK
        ' labels slot importoK in the day dataset. Each label is "Aliq. " followed by the stored
        ' rate text and "%".
        For i As Integer = 1 To rcIva - 1
            strIvaGRid = dgAliquote(i, 0).Value
            strAliqIvaTEsto = Convert.ToString(VariabiliGlobali.cl.sqlScalar_str("SELECT AliquotaIva FROM TabellaCodiciIva WHERE CodiceIva ='" & strIvaGRid & "'"))

            listaParametri.Add(New ReportParameter("par_CodIva" & i, "Aliq. " & strAliqIvaTEsto & "%"))
        Next

        ' par_TotAliquote is the dgAliquote column count including the label column, so it is one
        ' more than the number of rates.
        listaParametri.Add(New ReportParameter("par_TotAliquote", rcIva))
        listaParametri.Add(New ReportParameter("par_AnnoRiferimento", intAnnoRif))

        ' --- L'ultimo parametro è l'anno
        listaParametri.Add(New ReportParameter("par_AnnoRiferimento", intAnnoRif))

        ' --- l'altro parametro è il mese
        listaParametri.Add(New ReportParameter("par_MeseRiferimento", strMeseRif))

        ' --- I totali
        listaParametri.Add(New ReportParameter("par_TotCorrMensili", valTotCorrMensili))
        ' These three totals are passed as zero. The real totals reach the report through the
        ' dataset built by _DSStampaTotaliCorrispettivi.
        listaParametri.Add(New ReportParameter("par_TotImponibileMensile", valTotImponibileMens))
        listaParametri.Add(New ReportParameter("par_TotImpostaMensile", valTotImpostaMens))

        ' Both datasets are built here, before the dialog opens, from the grid contents at that
        ' moment.
        frmStampaCorrMens.StampaCorrispettivi(_DSStampaCorrispettivi(), _DSStampaTotaliCorrispettivi(), listaParametri)

        frmStampaCorrMens.ShowDialog()
        frmStampaCorrMens.Dispose()

    End Sub

    ''' <summary>
    ''' Copies every day row of dgCorrispettivi into a flat table with fixed slots importo1 through
    ''' importo6. Slot K holds the amount of the K-th rate column, so the loop assumes at most six
    ''' rate columns.
    ''' </summary>
    Public Function _DSStampaCorrispettivi() As DataSet

        _DSStampaCorrispettivi = New DataSet
        Dim Tabella As New DataTable


        ' --- Dichiaro le variabili utilizzate

        Dim stri As Integer
        Dim strGiorni As String
        Dim strNomeColCodIva As String
        Dim strIDNomeColCodIva As String
        Dim valImportoColCodIva As Decimal
        Dim IntRif As Integer
        Dim datfinemese As String
        Dim TotCorrGiorn As Decimal
        Dim Operazione As String
        Dim DataOperazione As Date


        ' --- Numero delle colonne aliquote
        Dim rcIva As Integer = dgAliquote.ColumnCount


        ' --- Genera le colonne della tabella
        Tabella.Columns.Add(New DataColumn("giorni", GetType(String)))
        Tabella.Columns.Add(New DataColumn("importo1", GetType(Decimal)))
        Tabella.Columns.Add(New DataColumn("importo2", GetType(Decimal)))
        Tabella.Columns.Add(New DataColumn("importo3", GetType(Decimal)))
        Tabella.Columns.Add(New DataColumn("importo4", GetType(Decimal)))
        Tabella.Columns.Add(New DataColumn("importo5", GetType(Decimal)))
        Tabella.Columns.Add(New DataColumn("importo6", GetType(Decimal)))
        Tabella.Columns.Add(New DataColumn("TotCorrGiornalieri", GetType(Decimal)))

        ' --- Aggiunto il 06GEN2024
        Tabella.Columns.Add(New DataColumn("Operazione", GetType(String)))
        Tabella.Columns.Add(New DataColumn("Data", GetType(String)))

        stri = 0
        ' Covers every row. AllowUserToAddRows is off for this grid, so there is no empty new row
        ' to skip.
        While stri <> dgCorrispettivi.RowCount
            strGiorni = dgCorrispettivi("col_Giorni", stri).Value.ToString()
            ' An unset cell holds Nothing, which CType turns into 0.
            TotCorrGiorn = CType(dgCorrispettivi("col_TotCorrispGiornalieri", stri).Value, Decimal)
            Operazione = dgCorrispettivi("Col_Operazione", stri).Value.ToString()
            DataOperazione = CType(dgCorrispettivi("col_Data", stri).Value, Date)
            ' The date is passed as short-date text in the current culture.
            datfinemese = DataOperazione.ToShortDateString

            Dim NewRow As DataRow
            NewRow = Tabella.NewRow
            NewRow("giorni") = strGiorni

            ' --- ciclo le colonne delle aliquote
            For aaa As Integer = 1 To rcIva - 1

                ' Row 0 of rate column aaa gives the code, which names the import column to read
                ' in this row.
                strNomeColCodIva = dgAliquote(aaa, 0).Value

                ' --- Dal codice iva ricavo il nome della colonna importo
                If Not IsDBNull(dgCorrispettivi("Col_Importo_" & strNomeColCodIva, stri).Value) Then
                    valImportoColCodIva = CType(dgCorrispettivi("Col_Importo_" & strNomeColCodIva, stri).Value, Decimal)
                Else
                    ' A DBNull cell counts as zero in the report.
                    valImportoColCodIva = CType(Decimal.Zero, Decimal)
                End If
                NewRow("importo" & aaa) = valImportoColCodIva
            Next

            NewRow("TotCorrGiornalieri") = CType(TotCorrGiorn, Decimal)
            NewRow("Operazione") = CType(Operazione, String)

            ' --- Aggiunto il 06GEN2024
            NewRow("Data") = CType(datfinemese, String)

            ' Rows are added in grid order, which is day order.
            Tabella.Rows.Add(NewRow)

            stri += 1
        End While


        ' --- aggiungo alla tabella
        _DSStampaCorrispettivi.Tables.Add(Tabella)

    End Function

    ''' <summary>
    ''' Copies the three totals rows of dgTotali into a table with the same slot layout as the day
    ''' table. The cells hold the text written by CalcoloTotali and are converted back to Decimal
    ''' here.
    ''' </summary>
    Public Function _DSStampaTotaliCorrispettivi() As DataSet

        _DSStampaTotaliCorrispettivi = New DataSet
        Dim Tabella As New DataTable


        ' --- Dichiaro le variabili utilizzate

        Dim stri As Integer
        Dim NomerigaTotale As String
        Dim strNomeDgTotali As String
        Dim TotMensili As Decimal
        Dim TotImponibileMens As Decimal

        ' --- Numero delle colonne aliquote
        Dim rcIva As Integer = dgAliquote.ColumnCount


        ' --- Genera le colonne della tabella
        Tabella.Columns.Add(New DataColumn("Totali", GetType(String)))
        Tabella.Columns.Add(New DataColumn("Totimporto1", GetType(Decimal)))
        Tabella.Columns.Add(New DataColumn("Totimporto2", GetType(Decimal)))
        Tabella.Columns.Add(New DataColumn("Totimporto3", GetType(Decimal)))
        Tabella.Columns.Add(New DataColumn("Totimporto4", GetType(Decimal)))
        Tabella.Columns.Add(New DataColumn("Totimporto5", GetType(Decimal)))
        Tabella.Columns.Add(New DataColumn("Totimporto6", GetType(Decimal)))
        Tabella.Columns.Add(New DataColumn("TotMensili", GetType(Decimal)))

        stri = 0
        ' Exactly three rows, matching the fixed rows 0 to 2 of dgTotali.
        While stri <> 3
            NomerigaTotale = dgTotali("col_InfoTotali", stri).Value
            ' Monthly values were stored as formatted text; CType reads them back under the
            ' current culture.
            TotMensili = CType(dgTotali("col_ImpTotMensile", stri).Value, Decimal)

            Dim Valorecella2 As Decimal
            Dim NewRow As DataRow
            NewRow = Tabella.NewRow
            NewRow("Totali") = NomerigaTotale

            ' --- ciclo le colonne delle aliquote
            For aaa As Integer = 1 To rcIva - 1
                strNomeDgTotali = dgAliquote(aaa, 0).Value

                If Not IsDBNull(dgTotali("col_TotImporto_" & strNomeDgTotali, stri).Value) Then
                    Valorecella2 = CType(dgTotali("col_TotImporto_" & strNomeDgTotali, stri).Value, Decimal)
                Else
                    Valorecella2 = CType(Decimal.Zero, Decimal)
                End If
                ' Slot K again corresponds to the K-th rate column, as in the day table.
                NewRow("Totimporto" & aaa) = Valorecella2
            Next
            NewRow("TotMensili") = CType(TotMensili, Decimal)

            Tabella.Rows.Add(NewRow)

            stri += 1
        End While


        ' --- aggiungo alla tabella
        _DSStampaTotaliCorrispettivi.Tables.Add(Tabella)


    End Function

    ''' <summary>
    ''' After an amount is typed into an import cell, opens frmDettCorrisp, not modally, to record
    ''' it. This happens only if the journal holds no entry for that day, code and receipts account.
    ''' A zero, empty or lone-comma amount does nothing.
    ''' </summary>
    Private Sub dgCorrispettivi_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgCorrispettivi.CellEndEdit
        Try
            ' === 1. Verifica indici riga e colonna
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return

            Dim rowIndex As Integer = e.RowIndex
            Dim colIndex As Integer = e.ColumnIndex

            Dim colName As String = dgCorrispettivi.Columns(colIndex).Name
            ' Only import columns are editable, and their display index equals their rate column,
            ' so this gives the cell's VAT code.
            Dim colDisplayIndex As Integer = dgCorrispettivi.Columns(colName).DisplayIndex

            ' === 2. Recupera il codice IVA corrispondente
            Dim codIva As String = Convert.ToString(dgAliquote(colDisplayIndex, 0).Value)
            ' An empty code means no rate was found for this column, so there is nothing to
            ' record.
            If Len2(codIva) = 0 Then Return

            Dim idxColImporto As Integer = FnumCol(dgCorrispettivi, "Col_Importo_" & codIva)
            ' Stops unless the edited column is the import column of the code just found.
            If colIndex <> idxColImporto Then Return

            ' === 3. Legge e valida l’importo
            Dim valoreImporto As Decimal = 0
            Dim raw = dgCorrispettivi(idxColImporto, rowIndex).Value

            If raw IsNot Nothing AndAlso raw IsNot DBNull.Value Then
                Dim val As String = Convert.ToString(raw).Trim()
                ' A lone comma left by the key filter counts as empty. Other text goes through
                ' Convert.ToDecimal with the current culture, so "12,5" reads as twelve and a half
                ' under a comma-decimal culture.
                If val <> "" AndAlso val <> "," Then
                    valoreImporto = Convert.ToDecimal(val)

                End If
            End If

            ' Zero is taken as nothing entered, so clearing a cell never opens the detail form.
            If valoreImporto = 0 Then Return
            ' === 4. Data riga selezionata
            Dim dataVal = ToNullableDate(dgCorrispettivi("col_Data", rowIndex).Value)
            If Not dataVal.HasValue Then
                MessageBox.Show("Data di riferimento non valida.", "Errore data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' === 5. Verifica se esiste già una registrazione
            ' Recupero l'ID del codice IVA
            Dim idCodiceIva As Int32 = VariabiliGlobali.cl._sqlScalar_int("SELECT IDCodiceIva FROM TabellaCodiciIva WHERE CodiceIva = '" & Apici(codIva) & "'", Nothing)

            ' Costruisco la query di verifica esistenza registrazione
            Dim existsSql As String = "SELECT IDPrimaNotaContabile FROM TabPrimaNotaContabile WHERE 1 = 1 " & FiltroDataGiorno("Data", dataVal.Value) & "AND IDCodiceIva = " & idCodiceIva & " AND IDTipoConto = " & IDContoCorrispettivi
            ' Any ID other than 0 means the day already has a saved row for this code. In that
            ' case the typed amount stays only in the grid.
            Dim registrato As Integer = VariabiliGlobali.cl._sqlScalar_int(existsSql, Nothing)
            If registrato = 0 Then
                ' === 6. Apre la maschera per inserimento dettaglio
                Dim frm As New frmDettCorrisp
                ' The detail form gets this form as its owner.
                frm.Owner = Me  ' Imposta esplicitamente la proprietà Owner
                frm.intIDCodIva = idCodiceIva
                ' The date is handed over as dd/MM/yyyy text, and the amount is formatted with
                ' SQL_intNumDecPrz decimals.
                frm.strData = dataVal.Value.ToString("dd/MM/yyyy")
                frm.txtImporto.Text = FormatNumber(valoreImporto, SQL_intNumDecPrz())
                ' Show, not ShowDialog: this handler returns at once, and the grid is not reloaded
                ' here.
                frm.Show()
            End If

        Catch ex As Exception
            MessageBox.Show("Errore in dgCorrispettivi_CellEndEdit:" & vbCrLf & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ' --- CARICAMENTO DEI DATI NEL GRID LEGGENDO DAL DB IN BASE AL MESE E ALL'ANNO DELLA DATA RIFERIMENTO
    Public Sub PopolaDatagrid_Dati_InTab()
        ' Columns are built only from the VAT codes found in the month's journal rows of the
        ' receipts account, excluding code 0. When there are none, the default single-rate layout
        ' is used instead. One row per day is then filled from the journal and the totals are
        ' recomputed. On error, the message shows only the first query, which is the only SQL kept
        ' in strSql.
        Dim strSql As String = ""

        Try
            ' --- Leggi mese e anno dalla data di riferimento
            Dim dteDataCorr As Date = dteDataRifCorr.Value.Date
            Dim iMese As Integer = dteDataCorr.Month
            Dim iAnno As Integer = dteDataCorr.Year

            '----------------------------------------------------------------------
            ' QUERY INIZIALE AGGREGATA: ottiene gli ID IVA presenti nel mese/anno
            '----------------------------------------------------------------------
            strSql = "SELECT IDCodiceIva FROM TabPrimaNotaContabile " &
             "WHERE IDTipoConto = " & IDContoCorrispettivi & " " &
             FiltroDataMese("TabPrimaNotaContabile.Data", iAnno, iMese) &
             "AND IDCodiceIva <> 0 " &
             "GROUP BY IDCodiceIva"

            ' --- DataSet di prima nota contabile che contiene i codici iva utilizzati nel mese/anno selezionato
            Dim dsRes As DataSet = VariabiliGlobali.cl._DataSet(strSql, "TabPrimaNotaContabile")

            ' --- Nessun movimento nel mese: griglia standard con l'aliquota predefinita
            If dsRes.Tables(0).Rows.Count = 0 Then
                ' The fallback builds its own columns, rows and totals, so nothing else in this
                ' method runs.
                Imp_BaseDatagrid_NoDati_InTab()
                Exit Sub
            End If

            ' --- Prima colonna fissa delle griglie
            dgAliquote.Columns.Clear()
            ' Label columns are created first in all three grids, so rate columns start at index 1
            ' everywhere.
            AggiungiColonnaIndgAliquote("col_InfoAliq", "", 150, Color.Navy, Color.LightYellow, Nothing, True, "Codice IVA")

            dgCorrispettivi.Columns.Clear()
            ' ReadOnly True and display index 0 keep the day label fixed as the first column.
            AggiungiColonnaIndgCorrispettivi("col_Giorni", "Giorni", 150, Color.Navy, Color.LightYellow, Nothing, True, CStr(0), "string", 0, True)

            dgTotali.Columns.Clear()
            AggiungiColonnaIndgTotali("col_InfoTotali", "Totali", 150, Color.Navy, Color.LightYellow, Nothing, True, Nothing, "string", 0)

            Dim CodIvaPredef As String

            ' --- Inizializzazione dell'aliquota comune utilizzata
            Dim strAliquotaIvaVar As String

            '----------------------------------------------------------------------
            ' FOR : Per ogni ID trova il codice IVA e crea colonne dinamiche
            '----------------------------------------------------------------------

            ' Indica l'indice dell'ultima colonna aliquote creata
            Dim intMaxColDgAliquote As Integer = 0

            Dim strNomeColAliq As String
            Dim strTitoloColonna As String
            Dim strIntestColonna As String = Nothing


            ' --- Colonne dinamiche nella griglia delle aliquote
            For cntCol = 0 To dsRes.Tables(0).Rows.Count - 1
                ' --- prendo l'id dal record della query base
                Dim intIDIva As Int32 = Convert.ToInt32(dsRes.Tables(0).Rows(cntCol)("IDCodiceIva"))
                ' The code is looked up for each ID. Rows arrive in whatever order GROUP BY
                ' returns, which sets the left-to-right order of the rate columns.
                Dim CodIva As String = VariabiliGlobali.cl.sqlScalar_str("SELECT CodiceIva FROM TabellaCodiciIva WHERE IDCodiceIva = " & intIDIva)
                ' --- Ricavo la percentuale dell'aliquota
                strAliquotaIvaVar = FormatNumber(VariabiliGlobali.cl._sqlScalar_dec("SELECT AliquotaIva FROM TabellaCodiciIva WHERE IDCodiceIva = " & intIDIva), 0) & "%"

                strNomeColAliq = CodIva

                ' --- Assegno la var che poi mi costruisce l'intestazione
                strTitoloColonna = "Aliq. Iva:" & strAliquotaIvaVar

                CodIvaPredef = CodIva

                ' --- Creo la colonna della datagrid Aliquote
                AggiungiColonnaIndgAliquote(strNomeColAliq,
                                            strTitoloColonna,
                                            130,
                                            Color.Navy,
                                            Color.LightYellow,
                                            strIntestColonna,
                                            True,
                                            CodIvaPredef)
                ' --- Indice dell'ultima iva inserita
                intMaxColDgAliquote = dgAliquote.ColumnCount - 1

                ' --- Creo la colonna nella datagrid Corrispettivi
                AggiungiColonnaIndgCorrispettivi("Col_Importo_" & CodIva,
                                                 "Importo",
                                                 130,
                                                 Color.Navy,
                                                 Color.White,
                                                 Nothing,
                                                 True,
                                                 CStr(0),
                                                 "decimal", intMaxColDgAliquote, False)

                ' --- Creo la colonna nella datagrid totali
                AggiungiColonnaIndgTotali("col_TotImporto_" & CodIva,
                                          "",
                                          130,
                                          Color.Navy,
                                          Color.LightYellow,
                                          Nothing,
                                          True,
                                          CStr(0),
                                          "decimal",
                                          intMaxColDgAliquote)

            Next
            ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

            ' --- IDTipoConto
            ' --- Totale giornaliero
            ' --- Operazione
            ' --- Data
            AggiungiColonnaIndgCorrispettivi("col_IDTipoConto",
                                                     "ID TipoConto",
                                                     100,
                                                     Color.Navy,
                                                     Color.LightYellow,
                                                     Nothing,
                                                     False,
                                                     CStr(0),
                                                     "string",
                                                     intMaxColDgAliquote + 1,
                                                     True)

            ' The fixed columns follow the last rate column. With three rates they take display
            ' indexes 4 to 7: ID TipoConto, daily total, Operazione, Data.
            AggiungiColonnaIndgCorrispettivi("col_TotCorrispGiornalieri",
                                             "Tot. Corrispettivi Giornalieri",
                                             130,
                                             Color.Navy,
                                             Color.LightYellow,
                                             Nothing,
                                             True,
                                             CStr(0),
                                             "decimal",
                                             intMaxColDgAliquote + 2,
                                             True)

            ' Read-only, so the description written per row cannot be edited.
            AggiungiColonnaIndgCorrispettivi("Col_Operazione",
                                             "Operazione",
                                             250,
                                             Color.Navy,
                                             Color.LightYellow,
                                             Nothing,
                                             True,
                                             CStr(0),
                                             "string",
                                             intMaxColDgAliquote + 3,
                                             True)

            ' Hidden; it holds the Date that the cell handlers read back.
            AggiungiColonnaIndgCorrispettivi("col_Data",
                                             "Data",
                                             100,
                                             Color.Navy,
                                             Color.LightYellow,
                                             Nothing,
                                             False,
                                             CStr(0),
                                             "date",
                                             intMaxColDgAliquote + 4,
                                             True)

            ' --- Colonne dinamiche primanotacontabile
            For cntCol = 0 To dsRes.Tables(0).Rows.Count - 1

                ' --- prendo l'id dal record della query base
                Dim intIDIva As Int32 = Convert.ToInt32(dsRes.Tables(0).Rows(cntCol)("IDCodiceIva"))
                ' The hidden ID columns come last, one per rate in the same order, at display
                ' indexes intMaxColDgAliquote + 5 onward.
                Dim CodIva As String = VariabiliGlobali.cl.sqlScalar_str("SELECT CodiceIva FROM TabellaCodiciIva WHERE IDCodiceIva = " & intIDIva)


                ' --- Colonna nascosta con l'ID della prima nota
                AggiungiColonnaIndgCorrispettivi("Col_IDPrimaNotaC_" & CodIva,
                                                 "IDPrimaNotaC" & CodIva,
                                                 100,
                                                 Color.Navy,
                                                 Color.White,
                                                 Nothing,
                                                 False,
                                                 CStr(0),
                                                 "string",
                                                 intMaxColDgAliquote + 5 + cntCol,
                                                 True)

            Next

            ' -----------------------------------------------------------------------------------------------------
            ' Righe dei giorni del mese
            '-------------------

            Dim data As Date
            ' A local variable that hides the field of the same name within this method.
            Dim intMeseRif As Int32
            Dim strDescrizione As String
            Dim intnumNuovaRow As Int32

            ' --- Imposto la data dal primo giorno del mese di riferimento
            data = New DateTime(dteDataCorr.Year, dteDataCorr.Month, 1)
            ' The loop ends when AddDays moves the date into the next month.
            intMeseRif = data.Month
            strDescrizione = ""
            ' Reassigned for each new row from the row count before the add.
            intnumNuovaRow = 0

            ' --- Continua a scorrere l'elenco finché il numero del mese non è diverso da quello inserito

            While data.Month = intMeseRif
                Dim idWeek As DayOfWeek = data.DayOfWeek

                ' --- Nome del giorno della settimana
                Select Case idWeek
                    Case DayOfWeek.Sunday
                        strDescrizione = "Domenica "
                    Case DayOfWeek.Monday
                        strDescrizione = "Lunedì "
                    Case DayOfWeek.Tuesday
                        strDescrizione = "Martedì "
                    Case DayOfWeek.Wednesday
                        strDescrizione = "Mercoledì "
                    Case DayOfWeek.Thursday
                        strDescrizione = "Giovedì "
                    Case DayOfWeek.Friday
                        strDescrizione = "Venerdì "
                    Case DayOfWeek.Saturday
                        strDescrizione = "Sabato "
                End Select

                ' --- Salvo il num. di registrazioni correnti
                intnumNuovaRow = Convert.ToInt32(dgCorrispettivi.RowCount)

                ' --- Creo la riga del giorno
                dgCorrispettivi.Rows.Add()

                ' Same two-space label format as in the fallback layout.
                dgCorrispettivi("col_Giorni", intnumNuovaRow).Value = strDescrizione & " " & data.Day.ToString

                ' --- Scrive descrizione nella cella
                dgCorrispettivi("Col_Operazione", intnumNuovaRow).Value = strDescrizioneConto.ToString & " " & "del" & " " & data.ToString("dd/MM/yyyy")
                ' Only the date part is stored, so the day filters match whole days.
                dgCorrispettivi("col_Data", intnumNuovaRow).Value = data.Date
                ' Tags the row with the receipts account ID.
                dgCorrispettivi("col_IDTipoConto", intnumNuovaRow).Value = IDContoCorrispettivi

                ' --- Totale giornaliero iniziale = 0
                Dim decTotGiorn As Decimal = Decimal.Zero

                ' --- SCORRO LE COLONNE IMPORTO / COD IVA
                For cntCol = 0 To dsRes.Tables(0).Rows.Count - 1

                    ' --- prendo l'id dal record della query base
                    Dim intIDIva As Int32 = Convert.ToInt32(dsRes.Tables(0).Rows(cntCol)("IDCodiceIva"))
                    ' Each day and rate issues one code lookup and up to four aggregate queries. A
                    ' 31-day month with three rates can therefore run several hundred queries.
                    Dim CodIva As String = VariabiliGlobali.cl.sqlScalar_str("SELECT CodiceIva FROM TabellaCodiciIva WHERE IDCodiceIva = " & intIDIva)

                    Dim _DataFiltro As String = FiltroDataGiorno("Data", data)
                    Dim sSql As String
                    ' ISNULL makes a day with no rows return 0 instead of NULL.
                    sSql = "SELECT ISNULL(SUM(ImportoDoc), 0) FROM TabPrimaNotaContabile WHERE IDTipoConto = " & IDContoCorrispettivi & " AND IDCodiceIva = " & intIDIva & " " & _DataFiltro

                    ' The gross sum of ImportoDoc decides whether the cell counts as already
                    ' registered.
                    Dim valIMportoIvato = VariabiliGlobali.cl._sqlScalar_dec(sSql)

                    Dim sSqlIDPrimaNotaC As String
                    sSqlIDPrimaNotaC = "SELECT ISNULL(MAX(IDPrimaNotaContabile), 0) FROM TabPrimaNotaContabile WHERE IDTipoConto = " & IDContoCorrispettivi & " AND IDCodiceIva = " & intIDIva & " " & _DataFiltro
                    ' MAX picks the highest journal ID when a day has several rows for this code,
                    ' and gives 0 when there are none.
                    Dim valIDPrimaNotaC = VariabiliGlobali.cl._sqlScalar_int(sSqlIDPrimaNotaC, Nothing)
                    ' Example: a day with entries of 120 and exits of 20 for this code has an
                    ' ImportoDoc sum above zero. The cell shows 100, is locked in red with the
                    ' icon, and 100 is added to the day total. A sum of zero or below leaves the
                    ' cell editable with ID 0.
                    If valIMportoIvato > Decimal.Zero Then

                        ' --- Importo compensato: totale delle entrate meno totale delle uscite

                        ' --- SOMMO LE ENTRATE
                        Dim sSqlEntr As String
                        sSqlEntr = "SELECT ISNULL(SUM(Entrate), 0) FROM TabPrimaNotaContabile WHERE IDTipoConto = " & IDContoCorrispettivi & " AND IDCodiceIva = " & intIDIva & " " & _DataFiltro
                        Dim decEntrate As Decimal = VariabiliGlobali.cl._sqlScalar_dec(sSqlEntr)

                        ' --- SOMMO LE USCITE
                        Dim sSqlUsci As String
                        sSqlUsci = "SELECT ISNULL(SUM(Uscite), 0) FROM TabPrimaNotaContabile WHERE IDTipoConto = " & IDContoCorrispettivi & " AND IDCodiceIva = " & intIDIva & " " & _DataFiltro
                        Dim decUscite As Decimal = VariabiliGlobali.cl._sqlScalar_dec(sSqlUsci)
                        ' Net of entries and exits, which is what the cell and the daily total
                        ' show.
                        Dim decEntrateAlLordo As Decimal = (decEntrate - decUscite)
                        dgCorrispettivi("Col_Importo_" & CodIva, intnumNuovaRow).Value = decEntrateAlLordo
                        dgCorrispettivi("Col_IDPrimaNotaC_" & CodIva, intnumNuovaRow).Value = valIDPrimaNotaC
                        decTotGiorn += decEntrateAlLordo
                        ' --- la cella già registrata è bloccata
                        dgCorrispettivi("Col_Importo_" & CodIva, intnumNuovaRow).ReadOnly = True
                        dgCorrispettivi("Col_Importo_" & CodIva, intnumNuovaRow).Style.ForeColor = Color.Red

                        dgCorrispettivi("Col_Importo_" & CodIva, intnumNuovaRow).Style.BackColor = Color.WhiteSmoke

                        ' --- Immagine nella cella importo
                        Dim cellIncella As TextAndImageCell = dgCorrispettivi("Col_Importo_" & CodIva, intnumNuovaRow)
                        cellIncella.Image = My.Resources.img_AddIncella20x20

                    Else
                        dgCorrispettivi("Col_Importo_" & CodIva, intnumNuovaRow).Style.BackColor = Color.White
                        ' A zero ID marks the cell as having no saved entry.
                        dgCorrispettivi("Col_IDPrimaNotaC_" & CodIva, intnumNuovaRow).Value = 0
                        dgCorrispettivi("Col_Importo_" & CodIva, intnumNuovaRow).ReadOnly = False
                        dgCorrispettivi("Col_Importo_" & CodIva, intnumNuovaRow).Style.ForeColor = Color.Black

                    End If


                Next

                '--- VISUALIZZO I TOTALI GIORNALIERI
                dgCorrispettivi("col_TotCorrispGiornalieri", intnumNuovaRow).Value = decTotGiorn
                ' Only days with a positive total are styled; the others keep the column style.
                If decTotGiorn > Decimal.Zero Then
                    dgCorrispettivi("col_TotCorrispGiornalieri", intnumNuovaRow).Style.ForeColor = Color.DarkBlue
                    dgCorrispettivi("col_TotCorrispGiornalieri", intnumNuovaRow).Style.Font = New Font("Tahoma", 8, FontStyle.Bold)

                End If

                ' --- Incremento il giorno
                data = data.AddDays(1)

            End While

            ' --- Colonna del totale mensile
            AggiungiColonnaIndgTotali("col_ImpTotMensile",
                                      "Tot. Mensili",
                                      130,
                                      Color.Navy,
                                      Color.LightYellow,
                                      Nothing,
                                      True,
                                      CStr(0),
                                      "decimal",
                                      intMaxColDgAliquote + 1)
            ' --- Righe dei totali
            dgTotali.Rows.Add()
            ' The three totals rows are created only after all columns exist, so every cell is
            ' there when CalcoloTotali writes.
            dgTotali("col_InfoTotali", 0).Value = "Tot. Corrispettivi"

            dgTotali.Rows.Add()
            dgTotali("col_InfoTotali", 1).Value = "Tot. Imponibile"

            dgTotali.Rows.Add()

            ' The row order here must match the fixed indexes used by CalcoloTotali and the
            ' printing code.
            dgTotali("col_InfoTotali", 2).Value = "Tot. Imposta"

            ' --- Calcolo dei totali generale

            CalcoloTotali()

        Catch ex As Exception
            ' Shows the first, aggregate query whatever step failed.
            MessageBox.Show("Errore in PopolaDatagrid_Dati_InTab:" & vbCrLf & ex.Message & vbCrLf & vbCrLf & "SQL:" & vbCrLf & strSql,
                            "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking an import cell opens frmDettCorrisp modally, for a day that already has a
    ''' saved entry for that code. An unsaved cell does nothing here, since new amounts go through
    ''' CellEndEdit.
    ''' </summary>
    Private Sub dgCorrispettivi_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgCorrispettivi.CellDoubleClick
        Try
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub

            Dim rowIndex As Integer = e.RowIndex
            Dim colIndex As Integer = e.ColumnIndex
            Dim colName As String = dgCorrispettivi.Columns(colIndex).Name
            Dim colDisplayIndex As Integer = dgCorrispettivi.Columns(colName).DisplayIndex

            ' The same display-index mapping as in CellEndEdit. The name check that follows
            ' rejects columns whose mapped code does not belong to them.
            Dim codIva As String = Convert.ToString(dgAliquote(colDisplayIndex, 0).Value)
            If Len2(codIva) = 0 Then Exit Sub

            Dim idxColImporto As Integer = FnumCol(dgCorrispettivi, "Col_Importo_" & codIva)
            If colIndex <> idxColImporto Then Exit Sub

            Dim dataVal = ToNullableDate(dgCorrispettivi("col_Data", rowIndex).Value)
            If Not dataVal.HasValue Then
                MessageBox.Show("Data di riferimento non valida.", "Errore data", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' === Controlla se c'è già una riga inserita in TabPrimaNotaContabile

            Dim idCodiceIva As Integer = VariabiliGlobali.cl._sqlScalar_int("SELECT IDCodiceIva FROM TabellaCodiciIva WHERE CodiceIva = '" & Apici(codIva) & "'", Nothing)
            ' The same existence query as in CellEndEdit, so the two handlers agree on what counts
            ' as registered.
            Dim existsSql As String = "SELECT IDPrimaNotaContabile FROM TabPrimaNotaContabile WHERE 1 = 1 " & FiltroDataGiorno("Data", dataVal.Value) & "AND IDCodiceIva = " & idCodiceIva & " AND IDTipoConto = " & IDContoCorrispettivi
            Dim gia_registrato As Integer = VariabiliGlobali.cl._sqlScalar_int(existsSql, Nothing)

            If gia_registrato <> 0 Then
                ' === Apre il dettaglio della registrazione esistente ===
                Dim frm As New frmDettCorrisp
                frm.Owner = Me  ' Imposta esplicitamente la proprietà Owner
                frm.intIDCodIva = idCodiceIva
                frm.strData = dataVal.Value.ToString("dd/MM/yyyy")
                ' Modal; the grid is not reloaded after the form closes.
                frm.ShowDialog()
                frm.Dispose()

                Exit Sub
            End If

        Catch ex As Exception
            MessageBox.Show("Errore in dgCorrispettivi_CellDoubleClick:" & vbCrLf & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Writes one journal row for a receipts amount through SQL_RegistraPrimaNOtaContabile. The
    ''' gross amount goes in together with the net base from scorporoIVA and the tax computed on
    ''' that base.
    ''' </summary>
    Public Sub INSERISCI_MOVIMENTI(valIMportoIvato As Decimal, intIDCOdIva As Integer, strDataDoc As String, strAccreditoIn As String,
                                 intIDBancaAzienda As Integer, strCodContoCorr As String, strTipologiaE_U As String)
        ' --- Definisce le variabili interne
        Dim strCausale, strNomeBanca, strAccreditoDa, strIDArchivio, strN_Registraz, strDesc_Agg As String
        Dim idAnno, IdMastro As Int32
        Dim dataDocumento
        Dim intStessoAnno As Boolean


        Dim dateI As DateTime
        Dim StrPrimaNotaC1 As String
        Dim intIDconto As Integer
        Dim strOpera As String

        ' --- Definisce le variabili interne
        dataDocumento = strDataDoc
        ' strDataDoc must be date text that CDate can read in the current culture. Its year sets
        ' idAnno.
        dateI = CDate(strDataDoc)
        idAnno = dateI.Year
        strAccreditoDa = ""
        strDesc_Agg = "Non definito"
        strN_Registraz = ""
        strIDArchivio = ""

        ' --- Causale
        strCausale = "Corrispettivi del " & strDataDoc

        ' --- Determina il nome della Banca in base all'ID selezionato
        If intIDBancaAzienda = 0 Then
            strNomeBanca = ""
        Else
            ' Bank ID 0 means no bank, and an empty name is passed on.
            strNomeBanca = Trim(cl.sqlScalar_str("SELECT NomeBanca FROM TabBanche where IDBanca = '" & intIDBancaAzienda & "'").ToString)
        End If
        ' The account ID is looked up from the counterpart code given by the caller.
        intIDconto = VariabiliGlobali.cl._sqlScalar_int("SELECT IDTipoConto FROM Tab_TipoConto WHERE CodContropartita = '" & strCodContoCorr & "'", Nothing)

        ' --- Tipo di movimento in base alla tipologia del conto
        strOpera = strTipologiaE_U
        ' Only Costo, Passività, Ricavo and Attività set the movement type. Any other value leaves
        ' StrPrimaNotaC1 as Nothing when it is passed on.
        Select Case strOpera
            Case "Costo", "Passività"
                StrPrimaNotaC1 = "Uscita"

            Case "Ricavo", "Attività"
                StrPrimaNotaC1 = "Entrata"
        End Select

        Dim idMastr1 As Integer = 0
        Dim _strCodCliente As Integer
        Dim strTipoConto As String

        ' --- Calcolo valore importo iva
        Dim _valIVa, decIvaRiga As Decimal

        ' The net base is computed first, and CalcImpostaRiga then derives the tax from it.
        ' Example: a base of 100 at a rate of 10 gives a tax of 10.
        Dim _valImpniImpRid As Decimal = scorporoIVA(valIMportoIvato, intIDCOdIva)

        ' ------------------------------------------------------------------------------
        '       MODIFICA EFFETTUATA IL 21 FEB 2017 !!
        ' ------------------------------------------------------------------------------
        ' L'imposta è calcolata sull'imponibile scorporato
        ' ------------------------------------------------------------------------------
        decIvaRiga = CalcImpostaRiga(intIDCOdIva, _valImpniImpRid)

        _strCodCliente = 0


        ' valIMportoIvato is passed in two argument positions, beside the tax decIvaRiga and the
        ' net base _valImpniImpRid.
        SQL_RegistraPrimaNOtaContabile(StrPrimaNotaC1, dateI, strCausale, valIMportoIvato, strN_Registraz, intIDUtenteConnesso,
                                       intIDBancaAzienda, strNomeBanca, idAnno, idMastr1, strAccreditoIn, 0, _strCodCliente,
                                       intIDCliente, strIDArchivio, intIDconto, valIMportoIvato, strDesc_Agg, strAccreditoDa, intIDCOdIva, decIvaRiga, _valImpniImpRid, 0, Decimal.Zero)
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        PopolaDatagrid_Dati_InTab()
    End Sub


End Class
