Imports System.IO
Imports System.Text

''' <summary>
''' Lists payment instalments of type RIBA from documents of type 2 and 8, filtered by document or
''' due date, issued flag, paid flag, company bank and customer, and sorted by the chosen column.
''' Filtra builds the WHERE clause from the current controls, keeps the result in DSPagamentiRiba
''' and binds it to dgRiba; nearly every option click, combo change and link calls it again. Emetti
''' RIBA first runs ConsentiEmissioneRIBA, which stops if any loaded row lacks ABI or CAB.
''' ScritturaFIleRIba then resolves the saved folder, and GeneraInvio writes the header, seven
''' records per instalment and the closing record, flagging each instalment as issued. The export
''' always covers every row of the last filter result, not the rows selected in the grid, and grid
''' cells open the linked document or customer or toggle the issued flag.
''' </summary>
Public Class FrmEsportaRIBA
    ''' <summary>
    ''' Gates cmbNsBanca_SelectedIndexChanged. It stays False while Load binds the bank combo, so
    ''' the DataSource assignment cannot start Filtra before the other controls are set; it is True
    ''' from the end of Load onward.
    ''' </summary>
    Dim bitAvviaFiltro As Boolean
    ''' <summary>
    ''' File name prefix. GeneraInvio appends the dteDataCreazione text with "/" turned into "-", so
    ''' two exports with the same creation date target the same file name.
    ''' </summary>
    Dim strNomeFileRibaTXT As String = "riba_"
    ''' <summary>
    ''' Set from _PathFileRiba() just before VerificaEsistCartellaFileRIBA and GeneraInvio, or
    ''' before the folder is opened; both of those read it and must not run before it is assigned.
    ''' </summary>
    Dim strPathCartellaSpecifica As String
    ''' <summary>
    ''' Replaced on every successful Filtra and read by ConsentiEmissioneRIBA and GeneraInvio
    ''' through Tables(0). If Filtra fails, it keeps the previous result.
    ''' </summary>
    Dim DSPagamentiRiba As DataSet
    Private Sub FrmEsportaRIBA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = VariabiliGlobali.IconaProgramma
        ' This must be False before PopolaCmbBancheNsAzienda, because binding the combo raises
        ' SelectedIndexChanged.
        bitAvviaFiltro = False
        PopolaCmbBancheNsAzienda()
        ' Clears the first bank that binding selects automatically. Filtra adds a bank clause only
        ' when this text is non-empty, so the form opens with no bank filter.
        cmbNsBanca.Text = Nothing
        txtCercaXNominativo.Text = Nothing
        ' Index 0 of each of the three combos is the "0 = accordi bilaterali" choice, which
        ' GeneraInvio maps to code 0.
        cmbTipoDocPerDebitore.SelectedIndex = 0
        cmbRichiestaEsito.SelectedIndex = 0
        cmbStampaAvviso.SelectedIndex = 0

        ' A single initial load. The filter is enabled only afterwards, so later bank changes
        ' refresh the list themselves.
        Filtra()
        bitAvviaFiltro = True
        ' Shows the progressive number stored under the key RibaNumRicevuta, which GeneraInvio
        ' updates after each export.
        txtProgressivoRicevuta.Text = _IndicePredefinito("RibaNumRicevuta")

    End Sub

    ''' <summary>
    ''' Filtra is not called here. The list refreshes only through cmbNsBanca_SelectedIndexChanged,
    ''' and only if clearing the text changes the selection.
    ''' </summary>
    Private Sub lnkAnnullaBanca_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAnnullaBanca.LinkClicked
        cmbNsBanca.Text = Nothing
    End Sub

    ''' <summary>
    ''' No date option is checked after this click, so Filtra adds no date clause. Filtra still
    ''' compares the shared DataInizio and DataFine, and it stops if the start date is after the end
    ''' date.
    ''' </summary>
    Private Sub opzAdOggi_Click(sender As Object, e As EventArgs) Handles opzAdOggi.Click
        opzAdOggi.BackColor = Color.FromArgb(44, 149, 207)
        opzAdOggi.ForeColor = Color.White
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        opzDateScadenza.BackColor = Color.Transparent
        opzDateScadenza.ForeColor = Color.Black
        lblDate.Visible = False

        Filtra()
    End Sub

    Private Sub opzDate_Click(sender As Object, e As EventArgs) Handles opzDate.Click
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzDateScadenza.BackColor = Color.Transparent
        opzDateScadenza.ForeColor = Color.Black
        opzDate.BackColor = Color.FromArgb(44, 149, 207)
        opzDate.ForeColor = Color.White
        ' The dialog is modal, so the shared DataInizio and DataFine are read only after it
        ' closes.
        FiltraIntervalloDate.ShowDialog()
        lblDate.Visible = True
        lblDate.Text = "dal " & DataInizio & " al " & DataFine

        ' When both dates still hold the default Date value, the grid is not refreshed. The label
        ' nevertheless shows the range, and the radio stays checked for the next Filtra call.
        If DataInizio = Nothing And DataFine = Nothing Then
        Else
            Filtra()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as opzDate_Click, but Filtra then applies the range to P.DataScadenzaRata instead
    ''' of P.DataFattura.
    ''' </summary>
    Private Sub opzDateScadenza_Click(sender As Object, e As EventArgs) Handles opzDateScadenza.Click
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        opzDateScadenza.BackColor = Color.FromArgb(44, 149, 207)
        opzDateScadenza.ForeColor = Color.White

        FiltraIntervalloDate.ShowDialog()
        lblDate.Visible = True
        lblDate.Text = "dal " & DataInizio & " al " & DataFine

        If DataInizio = Nothing And DataFine = Nothing Then
        Else
            Filtra()
        End If
    End Sub

    ''' <summary>
    ''' Resets the shared intElementoSel, lets the user manage banks in DlgBanche, rebuilds the
    ''' combo, and then selects either the returned bank or the previous text.
    ''' </summary>
    Private Sub btnBanca_Click(sender As Object, e As EventArgs) Handles btnBanca.Click
        Dim strBanca As String
        intElementoSel = Nothing
        ' Saved before the dialog, because rebuilding the combo's DataSource at 1498 replaces the
        ' current selection.
        strBanca = cmbNsBanca.Text

        Dim dlgB_Banche As New DlgBanche
        With dlgB_Banche
            .Owner = Me
            .Text = My.Application.Info.Title & " - Elenco Banche "
            .FiltraBanche(Me, Nothing)
            .ShowDialog()
        End With


        ' The bank list is rebuilt because it may have changed in the dialog.
        PopolaCmbBancheNsAzienda()

        If intElementoSel = Nothing Or 0 Then
            If Len2(strBanca) = 0 Then
                cmbNsBanca.Text = Nothing
            Else
                cmbNsBanca.Text = strBanca
            End If
        Else
            ' Selects the bank by its IDBanca, the ValueMember that PopolaCmbBancheNsAzienda sets.
            cmbNsBanca.SelectedValue = intElementoSel
        End If
    End Sub

    ''' <summary>
    ''' Loads the TabBanche rows with IDAnagrafica = 0, the same owner value GeneraInvio uses for
    ''' the company's own bank, ordered by NomeBanca. It replaces the designer's DisplayMember and
    ''' ValueMember so that SelectedValue is the IDBanca that Filtra compares with P.IDBancaAzienda.
    ''' </summary>
    Sub PopolaCmbBancheNsAzienda()
        Dim StrSQLBanca As String
        Dim DSTabelle As New DataSet

        Dim intCodice As Integer = 0
        StrSQLBanca = String.Format("SELECT * FROM TabBanche WHERE IDAnagrafica = {0} Order by NomeBanca", intCodice)
        DSTabelle = cl._DataSet(StrSQLBanca, "TabBanche")

        cmbNsBanca.DataSource = DSTabelle.Tables("TabBanche")
        cmbNsBanca.DisplayMember = "NomeBanca"
        cmbNsBanca.ValueMember = "IDBanca"

    End Sub

    ''' <summary>
    ''' When Click fires, the radio is already checked, so Filtra sees the new choice. Only the
    ''' highlight colours are swapped here.
    ''' </summary>
    Private Sub opzDaDepositare_Click(sender As Object, e As EventArgs) Handles opzDaDepositare.Click
        opzDepositate.BackColor = Color.Transparent
        opzDepositate.ForeColor = Color.Black
        opzDaDepositare.BackColor = Color.FromArgb(44, 149, 207)
        opzDaDepositare.ForeColor = Color.White
        Filtra()
    End Sub

    ''' <summary>
    ''' Filtra adds " AND P.RibaEmessa = 1", so only instalments already marked as issued are
    ''' listed.
    ''' </summary>
    Private Sub opzDepositate_Click(sender As Object, e As EventArgs) Handles opzDepositate.Click
        opzDepositate.BackColor = Color.FromArgb(44, 149, 207)
        opzDepositate.ForeColor = Color.White
        opzDaDepositare.BackColor = Color.Transparent
        opzDaDepositare.ForeColor = Color.Black
        Filtra()
    End Sub

    ''' <summary>
    ''' With "Tutte" checked, neither paid-status radio is checked, so Filtra adds no P.Saldato
    ''' clause at all.
    ''' </summary>
    Private Sub opzSaldateENonSaldate_Click(sender As Object, e As EventArgs) Handles opzSaldateENonSaldate.Click
        opzSaldateENonSaldate.BackColor = Color.FromArgb(44, 149, 207)
        opzSaldateENonSaldate.ForeColor = Color.White
        opzSaldate.BackColor = Color.Transparent
        opzSaldate.ForeColor = Color.Black
        opzDaSaldare.BackColor = Color.Transparent
        opzDaSaldare.ForeColor = Color.Black
        Filtra()
    End Sub

    ''' <summary>
    ''' Filtra adds " AND P.Saldato = 1".
    ''' </summary>
    Private Sub opzSaldate_Click(sender As Object, e As EventArgs) Handles opzSaldate.Click
        opzSaldateENonSaldate.BackColor = Color.Transparent
        opzSaldateENonSaldate.ForeColor = Color.Black

        opzSaldate.BackColor = Color.FromArgb(44, 149, 207)
        opzSaldate.ForeColor = Color.White

        opzDaSaldare.BackColor = Color.Transparent
        opzDaSaldare.ForeColor = Color.Black

        Filtra()
    End Sub

    ''' <summary>
    ''' This is the designer default. Filtra adds " AND P.Saldato = 0".
    ''' </summary>
    Private Sub opzDaSaldare_Click(sender As Object, e As EventArgs) Handles opzDaSaldare.Click

        opzSaldateENonSaldate.BackColor = Color.Transparent
        opzSaldateENonSaldate.ForeColor = Color.Black
        opzSaldate.BackColor = Color.Transparent
        opzSaldate.ForeColor = Color.Black
        opzDaSaldare.BackColor = Color.FromArgb(44, 149, 207)
        opzDaSaldare.ForeColor = Color.White

        Filtra()
    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The empty check reads the grid, but the export itself reads DSPagamentiRiba, which is what
    ''' the grid was last bound to.
    ''' </summary>
    Private Sub btnEmettiRiba_Click(sender As Object, e As EventArgs) Handles btnEmettiRiba.Click
        If dgRiba.RowCount = 0 Then
            MessageBox.Show("Nessuna riba visualizzata", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            ' A single row without bank coordinates blocks the whole export, and no file is
            ' created.
            If ConsentiEmissioneRIBA() Then
                ScritturaFIleRIba()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Scans every loaded instalment and collects the customers whose ABI or CAB is DBNull, empty
    ''' or zero. It shows the names in a list dialog and returns False; it returns True only when
    ''' every row has both values.
    ''' </summary>
    Function ConsentiEmissioneRIBA() As Boolean
        Dim ColNoninativi As New Collection
        Dim strNoninativo As String
        Dim intID As Integer
        Dim intABI As Integer
        Dim intCAB As Integer
        ColNoninativi.Clear()

        For intI As Integer = 0 To DSPagamentiRiba.Tables(0).Rows.Count - 1
            intID = DSPagamentiRiba.Tables(0).Rows(intI).Item("IDAnagrafica")
            strNoninativo = DSPagamentiRiba.Tables(0).Rows(intI).Item("DescrizioneNominativo")
            ' DBNull and empty strings both count as 0, so they are reported the same way as a
            ' stored zero.
            If DSPagamentiRiba.Tables(0).Rows(intI).Item("ABI") Is System.DBNull.Value OrElse Len2(DSPagamentiRiba.Tables(0).Rows(intI).Item("ABI")) = 0 Then
                intABI = 0
            Else
                intABI = DSPagamentiRiba.Tables(0).Rows(intI).Item("ABI")
            End If

            If DSPagamentiRiba.Tables(0).Rows(intI).Item("CAB") Is System.DBNull.Value OrElse Len2(DSPagamentiRiba.Tables(0).Rows(intI).Item("CAB")) = 0 Then
                intCAB = 0
            Else
                intCAB = DSPagamentiRiba.Tables(0).Rows(intI).Item("CAB")
            End If
            If intABI = 0 Or intCAB = 0 Then
                ' The collection key is the IDAnagrafica, so a customer with several incomplete
                ' instalments is listed once. For example, three rows of customer 57 with a blank
                ' CAB produce one name.
                If Not ColNoninativi.Contains(intID) Then
                    ColNoninativi.Add(strNoninativo, intID)
                End If
            End If

        Next

        ' The dialog hides its OK button and only informs the user. The False result keeps
        ' ScritturaFIleRIba from running.
        If ColNoninativi.Count > 0 Then
            Dim lstnomiarticoli As New frmMsgListaArticoli
            With lstnomiarticoli
                .Owner = Me
                .Text = "Elenco Noninativi "
                ._nomeFormPadre = Me.Name
                .strTipoLista.Text = "Nei seguenti nominativi mancano le coordinate ABi / CAB :"
                ._collectionElementi = ColNoninativi
                .btnOK.Visible = False
                .ShowDialog()
            End With
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Stores the chosen folder with "\CartellaRIBA" appended, so the files go into that subfolder.
    ''' </summary>
    Public Sub ImpostaPercorsoCartella()
        Dim SelezionePath As New FolderBrowserDialog
        SelezionePath.Description = "Cartella in cui salvare il file 'Riba_xxxx.txt' : "
        If SelezionePath.ShowDialog() = DialogResult.OK Then
            _AggiornaPathFileRiba(SelezionePath.SelectedPath & "\CartellaRIBA")
        End If
    End Sub

    ''' <summary>
    ''' Reads strPathCartellaSpecifica, so it must run after that field has been set.
    ''' CreateDirectory also builds any missing parent folders.
    ''' </summary>
    Public Sub VerificaEsistCartellaFileRIBA()
        If Directory.Exists(strPathCartellaSpecifica) = False Then
            Directory.CreateDirectory(strPathCartellaSpecifica)
        End If
    End Sub

    ''' <summary>
    ''' Checks the fixed name made of the prefix plus ".txt" inside the given folder. The date part
    ''' that GeneraInvio adds is not included.
    ''' </summary>
    Public Function VerificaEsistenzaFileTXT(strPathCartella As String) As Boolean
        If File.Exists(strPathCartella & "\" & strNomeFileRibaTXT & ".txt") Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Opens the path dialog for the CartellaRIBA folder; the button is labelled "Salva file" on
    ''' the form.
    ''' </summary>
    Private Sub btnImpostazioni_Click(sender As Object, e As EventArgs) Handles btnImpostazioni.Click
        Dim FRomAgg As New FormAggPath
        With FRomAgg
            .Owner = Me
            .Text = "Impostazione percorso salvataggio file RIBA"
            .NomeCartella = "CartellaRIBA"
            .ShowDialog()
        End With

    End Sub

    ''' <summary>
    ''' Without a saved path, the user is told, the path dialog is shown and nothing is written, so
    ''' Emetti RIBA must be pressed again. With a path, the folder is created if needed and the file
    ''' is generated.
    ''' </summary>
    Public Sub ScritturaFIleRIba()

        If _PathFileRiba() Is Nothing Or Len2(_PathFileRiba()) = 0 Then
            MessageBox.Show("Impostare il percorso di salvataggio dei file Riba nella cartella specifica CartellaRIBA")

            Dim FRomAgg As New FormAggPath
            With FRomAgg
                .Owner = Me
                .Text = "Impostazione percorso salvataggio file RIBA"
                .NomeCartella = "CartellaRIBA"
                .ShowDialog()
            End With
        Else

            strPathCartellaSpecifica = _PathFileRiba()

            VerificaEsistCartellaFileRIBA()
            GeneraInvio()
        End If

    End Sub

    Private Sub GeneraInvio()
        Dim strDataCreazione As String = dteDataCreazione.Text
        ' "/" cannot appear in a Windows file name, so the date separators are replaced before the
        ' text becomes part of the name.
        strDataCreazione = strDataCreazione.Replace("/", "-")
        Dim DSTabelle As New DataSet
        Dim strSQLBanca As String
        Dim strAbi As String
        Dim strCab As String
        Dim strCodiceSia As String
        Dim strNumeroConto As String
        Dim strNomeAzienda As String
        Dim strCodiceFiscale As String

        ' False overwrites any file that already has this name. Code page 1252 writes one byte per
        ' character, so accented letters such as "à" each take a single byte in the fixed-width
        ' records.
        Using invio = New StreamWriter(strPathCartellaSpecifica & "\" & strNomeFileRibaTXT & strDataCreazione & ".txt", False, Encoding.GetEncoding(1252))

            'Verifica dati Azienda
            Dim datIB As DateTime = CDate(dteDataCreazione.Text)

            ' Company coordinates come from the bank marked as default among the rows with
            ' IDAnagrafica = 0.
            strSQLBanca = "select * from TabBanche WHERE IDAnagrafica = 0 AND Predefinito = 'True' "
            DSTabelle = cl._DataSet(strSQLBanca, "TabBanche")

            ' If several default banks match, the loop keeps the values of the last row read.
            For intI As Integer = 0 To DSTabelle.Tables(0).Rows.Count - 1

                ' A missing ABI or CAB is written as the text "0" rather than left empty.
                If DSTabelle.Tables(0).Rows(intI).Item("ABI") Is System.DBNull.Value OrElse Len2(DSTabelle.Tables(0).Rows(intI).Item("ABI")) = 0 Then
                    strAbi = 0
                Else
                    strAbi = DSTabelle.Tables(0).Rows(intI).Item("ABI")
                End If

                If DSTabelle.Tables(0).Rows(intI).Item("CAB") Is System.DBNull.Value OrElse Len2(DSTabelle.Tables(0).Rows(intI).Item("CAB")) = 0 Then
                    strCab = 0
                Else
                    strCab = DSTabelle.Tables(0).Rows(intI).Item("CAB")
                End If

                If DSTabelle.Tables(0).Rows(intI).Item("CodiceSIA") Is System.DBNull.Value Then
                    strCodiceSia = ""
                Else
                    strCodiceSia = Trim(DSTabelle.Tables(0).Rows(intI).Item("CodiceSIA"))
                End If

                If DSTabelle.Tables(0).Rows(intI).Item("CCNum") Is System.DBNull.Value Then
                    strNumeroConto = ""
                Else
                    strNumeroConto = Trim(DSTabelle.Tables(0).Rows(intI).Item("CCNum"))
                End If
            Next

            ' The same Denominazione fills both DescrizioneAzienda and RagioneSociale below, and
            ' PartitaIVA is used as CodificaFiscale.
            strNomeAzienda = cl.sqlScalar_str("SELECT Denominazione FROM AZIENDA WHERE IDAzienda = '" & intIDAziendaCorrente & "'")
            strCodiceFiscale = cl.sqlScalar_str("SELECT PartitaIVA FROM AZIENDA WHERE IDAzienda = '" & intIDAziendaCorrente & "'")

            ' A single DatiCbiRiba instance carries the header fields and is reused for every
            ' instalment. The loop overwrites only the debtor fields, so the company values set
            ' here stay in effect for all records.
            Dim DatiCbiRiba As New DatiCbiRiba
            DatiCbiRiba.AbiAzienda = strAbi
            DatiCbiRiba.CabAzienda = strCab
            DatiCbiRiba.CodiceSia = strCodiceSia
            DatiCbiRiba.CodificaFiscale = strCodiceFiscale
            DatiCbiRiba.ContoAzienda = strNumeroConto
            DatiCbiRiba.DataAutorizzazione = datIB
            DatiCbiRiba.DataCreazione = datIB
            DatiCbiRiba.DescrizioneAzienda = strNomeAzienda
            DatiCbiRiba.NomeSupporto = ""
            DatiCbiRiba.NumeroAutorizzazione = ""
            DatiCbiRiba.ProvinciaFinanza = ""
            DatiCbiRiba.RagioneSociale = strNomeAzienda


            ' The IB header must come before any instalment record.
            invio.WriteLine(DatiCbiRiba.RecordIB())
            'FINE verifica e scrittura record IB

            'Verifica impostazioni modulo RIBA

            Dim TipoDocumentoPerDebitoreIBAN As Integer
            Dim StampaAvvisoBenefKey As Integer
            Dim RichiestaEsitoBenefKey As Integer

            ' For this combo and for cmbRichiestaEsito, the selected index equals the code written
            ' to the file.
            If cmbTipoDocPerDebitore.SelectedIndex = 0 Then
                TipoDocumentoPerDebitoreIBAN = 0 'Accordo bilaterale Predefinito
            ElseIf cmbTipoDocPerDebitore.SelectedIndex = 1 Then
                TipoDocumentoPerDebitoreIBAN = 1 'Ricevuta bancaria
            ElseIf cmbTipoDocPerDebitore.SelectedIndex = 2 Then
                TipoDocumentoPerDebitoreIBAN = 2 'Conferma d'ordine di bonifico
            End If

            ' The index does not equal the code here: index 1 maps to 4, matching the item text "4
            ' = a cura della Banca Domiciliataria".
            If cmbStampaAvviso.SelectedIndex = 0 Then
                StampaAvvisoBenefKey = 0
            ElseIf cmbStampaAvviso.SelectedIndex = 1 Then
                StampaAvvisoBenefKey = 4
            End If

            If cmbRichiestaEsito.SelectedIndex = 0 Then
                RichiestaEsitoBenefKey = 0
            ElseIf cmbRichiestaEsito.SelectedIndex = 1 Then
                RichiestaEsitoBenefKey = 1
            ElseIf cmbRichiestaEsito.SelectedIndex = 2 Then
                RichiestaEsitoBenefKey = 2
            End If

            'FINE verifica impostazioni modulo RIBA

            Dim intIDPagamentoRiba As Integer

            ' Every row of the current filter is exported. With "Solo depositate" selected,
            ' instalments already issued are written again.
            For intR As Integer = 0 To DSPagamentiRiba.Tables(0).Rows.Count - 1
                intIDPagamentoRiba = DSPagamentiRiba.Tables(0).Rows(intR).Item("IDPagamento")
                ' DataFattura is used only in the RiferimentoDebito text.
                Dim BeneficiariDataFattura As Date = DSPagamentiRiba.Tables(0).Rows(intR).Item("DataFattura")

                ' strAbi and strCab are reused for the customer. The company values were already
                ' copied into DatiCbiRiba at 1744, so overwriting them here does not affect the
                ' header fields.
                If DSPagamentiRiba.Tables(0).Rows(intR).Item("ABI") Is System.DBNull.Value OrElse Len2(DSPagamentiRiba.Tables(0).Rows(intR).Item("ABI")) = 0 Then
                    strAbi = 0
                Else
                    strAbi = DSPagamentiRiba.Tables(0).Rows(intR).Item("ABI")
                End If

                If DSPagamentiRiba.Tables(0).Rows(intR).Item("CAB") Is System.DBNull.Value OrElse Len2(DSPagamentiRiba.Tables(0).Rows(intR).Item("CAB")) = 0 Then
                    strCab = 0
                Else
                    strCab = DSPagamentiRiba.Tables(0).Rows(intR).Item("CAB")
                End If

                Dim BeneficiariCAP As String
                ' Cap and Piva turn DBNull into ""; the fields below use ToString, which also
                ' gives "" for DBNull.
                If DSPagamentiRiba.Tables(0).Rows(intR).Item("Cap") Is System.DBNull.Value Then
                    BeneficiariCAP = "" 'OK
                Else
                    BeneficiariCAP = Trim(DSPagamentiRiba.Tables(0).Rows(intR).Item("Cap")) 'OK
                End If

                Dim BeneficiariCF As String
                ' The customer's Piva column is what goes into CodiceFiscaleDebitore.
                If DSPagamentiRiba.Tables(0).Rows(intR).Item("Piva") Is System.DBNull.Value Then
                    BeneficiariCF = "" 'OK
                Else
                    BeneficiariCF = Trim(DSPagamentiRiba.Tables(0).Rows(intR).Item("Piva")) 'OK
                End If

                Dim BeneficiariDataScadenza As Date = DSPagamentiRiba.Tables(0).Rows(intR).Item("DataScadenzaRata") 'OK

                Dim BeneficiariDescrizione As String = Trim(DSPagamentiRiba.Tables(0).Rows(intR).Item("DescrizioneNominativo").ToString) 'OK
                Dim BeneficiariIndirizzo As String = Trim(DSPagamentiRiba.Tables(0).Rows(intR).Item("Indirizzo").ToString) 'OK
                Dim BeneficiariLocalita As String = Trim(DSPagamentiRiba.Tables(0).Rows(intR).Item("Città").ToString) 'OK
                Dim BeneficiariProvincia As String = Trim(DSPagamentiRiba.Tables(0).Rows(intR).Item("Provincia").ToString) 'OK
                Dim BeneficiariImportoDovuto As Decimal = DSPagamentiRiba.Tables(0).Rows(intR).Item("ImportoRata") 'OK
                Dim BeneficiariNumeroDocumento As String = Trim(DSPagamentiRiba.Tables(0).Rows(intR).Item("NumeroDocumento").ToString) 'OK

                DatiCbiRiba.AbiCliente = strAbi
                DatiCbiRiba.CabCliente = strCab
                DatiCbiRiba.CapDebitore = BeneficiariCAP 'OK
                DatiCbiRiba.ChiaveControllo = "" 'OK
                DatiCbiRiba.CodiceDebitore = ""
                DatiCbiRiba.CodiceFiscaleDebitore = BeneficiariCF
                DatiCbiRiba.DataScadenza = BeneficiariDataScadenza
                DatiCbiRiba.DescrizioneDebitore = BeneficiariDescrizione
                DatiCbiRiba.Importo = BeneficiariImportoDovuto
                DatiCbiRiba.IndirizzoDebitore = BeneficiariIndirizzo

                DatiCbiRiba.LocalitaDebitore = BeneficiariLocalita
                DatiCbiRiba.ProvinciaDebitore = BeneficiariProvincia
                DatiCbiRiba.NumeroRicevuta = DatiCbiRiba.NumeroRicevuta

                DatiCbiRiba.RichiestaEsito = RichiestaEsitoBenefKey
                ' For example, NumeroDocumento "125" gives "Fattura 125 Del " followed by
                ' DataFattura in the current culture's short date format.
                DatiCbiRiba.RiferimentoDebito = String.Format("Fattura {0} Del {1}", BeneficiariNumeroDocumento, BeneficiariDataFattura.ToShortDateString)
                DatiCbiRiba.SportelloDebitore = String.Empty
                DatiCbiRiba.StampaAvviso = StampaAvvisoBenefKey
                DatiCbiRiba.TipoCodice = 4
                DatiCbiRiba.TipoDocDebitore = TipoDocumentoPerDebitoreIBAN

                ' Each instalment is written as the group 14, 20, 30, 40, 50, 51, 70, always in
                ' that order.
                invio.WriteLine(DatiCbiRiba.Record14())
                invio.WriteLine(DatiCbiRiba.Record20())
                invio.WriteLine(DatiCbiRiba.Record30())
                invio.WriteLine(DatiCbiRiba.Record40())
                invio.WriteLine(DatiCbiRiba.Record50())
                invio.WriteLine(DatiCbiRiba.Record51())
                invio.WriteLine(DatiCbiRiba.Record70())

                ' The flag is set as soon as this instalment's records are written, before the
                ' closing record. If a later row throws, the earlier rows stay marked as issued.
                cl._sql_comando("UPDATE TabPagamenti SET RibaEmessa = 'True' WHERE IDPagamento ='" & intIDPagamentoRiba & "'", "")

            Next
            ' Saves under RibaNumRicevuta the value that DatiCbiRiba.NumeroRicevuta holds after
            ' the last instalment, and shows it again.
            _AggIndicePredefinito("RibaNumRicevuta", DatiCbiRiba.NumeroRicevuta)
            txtProgressivoRicevuta.Text = _IndicePredefinito("RibaNumRicevuta")
            ' Refreshes the grid while the file is still open. With "Solo da depositare" checked,
            ' the instalments just exported drop out of the list.
            Filtra()

            ' The EF closing record is written last, after all instalment groups.
            invio.WriteLine(DatiCbiRiba.RecordEF())
            invio.Close()
        End Using
        Dim dlgRisposta
        dlgRisposta = MessageBox.Show("Generazione file Riba eseguito." & vbNewLine & vbNewLine & "Aprire la cartella di salvataggio? ", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Process.Start on a folder path opens that folder in Explorer.
        If dlgRisposta = DialogResult.Yes Then Process.Start(_PathFileRiba)

    End Sub

    ''' <summary>
    ''' Builds one SQL query from the state of every filter control, fetches it into DSPagamentiRiba
    ''' and rebinds the grid. Any error shows the message with the SQL text and leaves the previous
    ''' data in place.
    ''' </summary>
    Public Sub Filtra()
        Dim cmd As String = ""
        Try
            ' The shared range is read with its time parts removed. The check below runs even when
            ' no date option is checked.
            Dim _dataInizio As Date = DataInizio.Date
            Dim _dataFine As Date = DataFine.Date

            If _dataInizio > _dataFine Then
                MessageBox.Show("La data Inizio non può essere maggiore della data Fine ricerca!", "Errore criterio ricerca", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim strfiltri As New StringBuilder

            ' The three period radios share Panel1, so at most one of the two date clauses is
            ' added.
            If opzDateScadenza.Checked = True Then
                strfiltri.Append(Mod_SqlDataHelper.FiltroDataDaA("P.DataScadenzaRata", _dataInizio, _dataFine))
            End If

            If opzDate.Checked = True Then
                strfiltri.Append(Mod_SqlDataHelper.FiltroDataDaA("P.DataFattura", _dataInizio, _dataFine))
            End If

            If opzDepositate.Checked = True Then
                strfiltri.Append(" AND P.RibaEmessa = 1 ")
            ElseIf opzDaDepositare.Checked = True Then
                strfiltri.Append(" AND P.RibaEmessa = 0 ")
            End If

            If opzSaldate.Checked = True Then
                strfiltri.Append(" AND P.Saldato = 1 ")
            ElseIf opzDaSaldare.Checked = True Then
                strfiltri.Append(" AND P.Saldato = 0 ")
            End If

            ' The bank clause needs both non-empty text and a non-zero SelectedValue, so the
            ' cleared combo after Load adds nothing.
            If Len2(cmbNsBanca.Text) <> 0 Then
                If cmbNsBanca.SelectedValue IsNot Nothing Then
                    Dim valoreBanca As Integer = Convert.ToInt32(cmbNsBanca.SelectedValue)
                    If valoreBanca <> 0 Then
                        strfiltri.Append(" AND P.IDBancaAzienda = " & valoreBanca)
                    End If
                End If
            End If

            ' The customer ID comes from the hidden txtIDAnagr box. Empty text means 0, which
            ' means no customer clause; non-numeric text throws and ends in the error message.
            Dim intIDAnagr As Integer = 0
            If Len2(txtIDAnagr.Text) <> 0 Then
                intIDAnagr = Convert.ToInt32(txtIDAnagr.Text)
            End If
            If intIDAnagr <> 0 Then
                strfiltri.Append(" AND A.IDAnagrafica = " & intIDAnagr)
            End If

            Dim strOrdinamento As String
            ' Nothing selects an order at startup, so SelectedIndex is -1 and Case Else sorts by
            ' due date.
            Select Case cmbOrdinaPer.SelectedIndex
                Case 0
                    strOrdinamento = " ORDER BY P.DataScadenzaRata"
                Case 1
                    strOrdinamento = " ORDER BY P.DataFattura"
                Case 2
                    strOrdinamento = " ORDER BY A.DescrizioneNominativo"

                Case Else
                    strOrdinamento = " ORDER BY P.DataScadenzaRata"
            End Select

            ' The base conditions always restrict rows to TipoPagamento 'RIBA' and document types
            ' 2 and 8. The LEFT OUTER JOIN keeps instalments without a matching ANAGRAFICA row,
            ' and their A columns come back NULL, which ConsentiEmissioneRIBA treats as missing
            ' ABI/CAB.
            cmd = "SELECT P.IDPagamento, P.TipoPagamento, P.DataScadenzaRata, P.ImportoRata, P.DescrizioneDoc, P.ImportoDocumento, P.DataFattura, P.TipoDocumento, P.IDDocumento, P.RibaEmessa, P.IDBancaAzienda, P.DescrBancaAzienda, P.NumeroDocumento, P.IDAnagrafica, A.ABI, A.CAB, A.DescrizioneNominativo, A.Piva, A.Indirizzo, A.Cap, A.Città, A.Provincia, A.CCNum FROM TabPagamenti P LEFT OUTER JOIN ANAGRAFICA A ON P.IDAnagrafica = A.IDAnagrafica WHERE P.TipoPagamento = N'RIBA' AND P.TipoDocumento IN (2, 8) " & strfiltri.ToString & strOrdinamento

            Dim dstRIBA As DataSet = cl._DataSet(cmd, "TabPagamenti")
            DSPagamentiRiba = dstRIBA
            ' Only the designer columns show, matched by DataPropertyName. Extra selected columns
            ' such as DataFattura and NumeroDocumento stay in DSPagamentiRiba for GeneraInvio.
            dgRiba.AutoGenerateColumns = False

            dgRiba.DataSource = dstRIBA
            dgRiba.DataMember = "TabPagamenti"
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbNewLine & vbNewLine & "SQL:" & vbNewLine & cmd, "Errore filtro RIBA", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same saved-path check as ScritturaFIleRIba, creates the folder if it is missing,
    ''' and opens it in Explorer.
    ''' </summary>
    Private Sub btnVIsPercorso_Click(sender As Object, e As EventArgs) Handles btnVIsPercorso.Click

        If _PathFileRiba() Is Nothing Or Len2(_PathFileRiba()) = 0 Then
            MessageBox.Show("Impostare il percorso di salvataggio dei file Riba nella cartella specifica CartellaRIBA")

            Dim FRomAgg As New FormAggPath
            With FRomAgg
                .Owner = Me
                .Text = "Impostazione percorso salvataggio file RIBA"
                .NomeCartella = "CartellaRIBA"
                .ShowDialog()
            End With
        Else

            strPathCartellaSpecifica = _PathFileRiba()
            VerificaEsistCartellaFileRIBA()
            System.Diagnostics.Process.Start(strPathCartellaSpecifica)
        End If

    End Sub

    Private Sub cmbNsBanca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNsBanca.SelectedIndexChanged
        ' Skipped during Load, so binding the bank list does not trigger a query before the other
        ' controls are set.
        If bitAvviaFiltro = True Then
            Filtra()
        End If
    End Sub

    ''' <summary>
    ''' Not gated, because Load never changes this combo; only a user choice fires it.
    ''' </summary>
    Private Sub cmbOrdinaPer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOrdinaPer.SelectedIndexChanged
        Filtra()
    End Sub

    ''' <summary>
    ''' The grid is ReadOnly, so the check box never toggles itself. This handler flips RibaEmessa
    ''' in TabPagamenti and then mirrors the new value in the cell.
    ''' </summary>
    Private Sub dgRiba_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgRiba.CellClick
        If dgRiba.RowCount = 0 Then Exit Sub
        Dim CellSel As DataGridViewCell = dgRiba.CurrentCell
        Dim intcolonna As Integer = CellSel.ColumnIndex
        Dim intRiga As Integer = CellSel.RowIndex
        Dim strValore As String = Convert.ToString(CellSel.Value)

        ' The cell position comes from CurrentCell, not from e, so it reflects the cell the click
        ' just made current.
        If intcolonna = dgRiba.Rows(intRiga).Cells("RibaEmessa").ColumnIndex Then
            Dim intIDPagamento As Integer = dgRiba.Item("IDPagamento", intRiga).Value
            If dgRiba.Item("RibaEmessa", intRiga).Value = False Then
                cl._sql_comando(String.Format("UPDATE TabPagamenti SET [RibaEmessa] = 'True' WHERE IDPagamento = '{0}'", intIDPagamento), "")
                dgRiba.Item("RibaEmessa", intRiga).Value = True
            Else
                cl._sql_comando(String.Format("UPDATE TabPagamenti SET [RibaEmessa] = 'False' WHERE IDPagamento = '{0}'", intIDPagamento), "")
                dgRiba.Item("RibaEmessa", intRiga).Value = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Acts on the double-clicked column. DescrizioneDoc opens the document, DescrizioneNominativo
    ''' opens the customer, and RibaEmessa toggles the issued flag as in CellClick. Any other column
    ''' does nothing.
    ''' </summary>
    Private Sub dgRiba_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgRiba.CellDoubleClick
        Try
            If dgRiba.RowCount = 0 Then Exit Sub
            Dim intCodice As Integer
            Dim intTipoDoc As Integer

            Dim CellSel As DataGridViewCell = dgRiba.CurrentCell
            Dim intcolonna As Integer = CellSel.ColumnIndex
            Dim intRiga As Integer = CellSel.RowIndex
            Dim strValore As String = CellSel.Value


            Dim intIDAnagrafica As Integer = dgRiba.Item("IDAnagrafica", intRiga).Value

            Dim intVisRow As Integer = dgRiba.CurrentRow.Index

            If intcolonna = dgRiba.Rows(intRiga).Cells("DescrizioneDoc").ColumnIndex Then

                Dim numDoc As String
                intCodice = dgRiba.Item("IDDocumento", intRiga).Value
                intTipoDoc = dgRiba.Item("TipoDocumento", intRiga).Value
                Dim intIDPagamenti As Integer = dgRiba.Item("IDPagamento", intRiga).Value
                ' Only the type-2 branch uses this code.
                numDoc = ModSQL_AggDocumenti.SQL_RicavaTipoFatt(intCodice)

                Cursor = Cursors.WaitCursor
                Attendere.Show()

                ' The query in Filtra returns only types 2 and 8, so the case 12 branch is never
                ' reached from this grid.
                Select Case intTipoDoc
                    Case 2
                        ApriDocumentoDiVendita(Me, intCodice, intTipoDoc, numDoc)
                    Case 8
                        ApriVenditaBanco(Me, intCodice, intTipoDoc)
                    Case 12
                        ApriDocumentoDiVendita(Me, intCodice, intTipoDoc, Nothing)
                End Select

                Cursor = Cursors.Default
                Attendere.Close()

                ' Document forms open with Show, not modally, so this refresh runs immediately
                ' rather than after the document is edited.
                Filtra()
                ' Rebinding selects row 0, so that row is deselected and the previous row index is
                ' selected again. If the refreshed list is shorter than that index, the indexer
                ' throws and the Catch resets the cursor and Attendere and shows the error.
                dgRiba.Rows(0).Selected = False
                dgRiba.Rows(intVisRow).Selected = True
            ElseIf intcolonna = dgRiba.Rows(intRiga).Cells("DescrizioneNominativo").ColumnIndex Then
                Cursor = Cursors.WaitCursor
                Attendere.Show()
                ' The customer form is modal, so Filtra runs after it closes and picks up any
                ' change to the customer data.
                ModificaClienteInDocumento(Me, intIDAnagrafica)
                Filtra()
                Cursor = Cursors.Default
                Attendere.Close()
                dgRiba.Rows(0).Selected = False
                dgRiba.Rows(intVisRow).Selected = True
            ElseIf intcolonna = dgRiba.Rows(intRiga).Cells("RibaEmessa").ColumnIndex Then

                Dim intIDPagamento As Integer = dgRiba.Item("IDPagamento", intRiga).Value
                If dgRiba.Item("RibaEmessa", intRiga).Value = False Then
                    cl._sql_comando(String.Format("UPDATE TabPagamenti SET [RibaEmessa] = 'True' WHERE IDPagamento = '{0}'", intIDPagamento), "")
                    dgRiba.Item("RibaEmessa", intRiga).Value = True
                Else
                    cl._sql_comando(String.Format("UPDATE TabPagamenti SET [RibaEmessa] = 'False' WHERE IDPagamento = '{0}'", intIDPagamento), "")
                    dgRiba.Item("RibaEmessa", intRiga).Value = False
                End If

            Else
                intCodice = 0
                intTipoDoc = 0
            End If

        Catch ex As Exception
            ' Every error is shown here after the wait cursor and Attendere are restored.
            Cursor = Cursors.Default
            Attendere.Close()
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the customer record modally in a restricted mode: the list button is hidden and new,
    ''' delete and copy are disabled. Nothing opens when the connected user lacks Anagrafiche
    ''' privileges.
    ''' </summary>
    Sub ModificaClienteInDocumento(frm As Form, intIDCl As Integer)
        Dim dlgclienti As FrmAnagrafiche = New FrmAnagrafiche(Nothing)
        If verificaPrivilegi(MODULI.Anagrafiche, intIDUtenteConnesso) = False Then Exit Sub
        dlgclienti.intIDTipoContatto = TipoContatto.Clienti
        dlgclienti.Text = "Anagrafica Clienti - " & My.Application.Info.Title
        dlgclienti.Owner = frm
        dlgclienti.frmNomeFormAttivo = frm.Name
        dlgclienti.btnApriElencoAnagrafica.Visible = False

        dlgclienti.btnNuovoCL.Enabled = False
        dlgclienti.btnEliminaCL.Enabled = False
        dlgclienti.btnCopiaInArchivi.Enabled = False

        dlgclienti.PopolaComboBox()
        dlgclienti.FIltraDatiAnagrafica(intIDCl)
        dlgclienti.ShowDialog()
    End Sub

    ''' <summary>
    ''' Checks the privilege for the document type, then loads the document read-only with Registra
    ''' = False. The calls run in the order type selection, field reset, load, and the form is shown
    ''' non-modally on tab 2.
    ''' </summary>
    Public Sub ApriDocumentoDiVendita(frm As Form, intIDDoc As Integer, intIDTipoDoc As Integer, strCodiceDoc As String)
        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = False Then Exit Sub

        Dim dlgDoc As New Form_Documenti With {
                .Owner = frm,
                .Registra = False
            }

        dlgDoc.SelezionaTipoDoc(intIDTipoDoc, strCodiceDoc)
        dlgDoc.PulisciCampi()
        dlgDoc.VIsualizzaDocumento(intIDDoc)
        dlgDoc.TabControl1.SelectedIndex = 2
        dlgDoc.btnNuovo.Visible = False
        dlgDoc.Show()
    End Sub

    ''' <summary>
    ''' Only one counter-sale form may be open. If one already exists, the user is told and no
    ''' second form is created.
    ''' </summary>
    Public Sub ApriVenditaBanco(frm As Form, intIDVenditaABanco As Integer, intIDTipoDoc As Integer)
        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = False Then Exit Sub

        If VerificaFormAperto(VBTouch_Screen.Name) Then
            MessageBox.Show("Form Reg. Vendita a Banco già aperto!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim dlgTouch As New VBTouch_Screen With {
                .Owner = frm,
                .Registra = False
            }


        ' ValorizzaNumCol runs before Inizializza and the loading calls below.
        dlgTouch.ValorizzaNumCol()


        dlgTouch.Inizializza(intIDTipoDoc)
        dlgTouch.PulisciCampi()
        dlgTouch.SQLVIsualizzaDocumento(intIDVenditaABanco)
        ' The title shows the current year from DataNow, not the year of the document.
        dlgTouch.Text = My.Application.Info.Title & " - Documento di Vendita al Banco - Anno:" & CInt(DataNow.Year)
        dlgTouch.TabConfigurazione.SelectedIndex = 2
        dlgTouch.btnNuovo.Visible = False
        dlgTouch.Show()
    End Sub

    ''' <summary>
    ''' Same pattern for registered invoices: privilege check, document type, combos, field reset,
    ''' read-only load, tab 1, shown non-modally.
    ''' </summary>
    Public Sub ApriFatturaFornitore(frm As Form, intIDRegFatt As Integer, intIDTipoDoc As Integer)
        Dim dlgregistra As New Form_RegFatture()
        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = False Then Exit Sub

        dlgregistra.Owner = frm
        dlgregistra.TipoDoc(intIDTipoDoc)
        dlgregistra.PopolaComboBox()
        dlgregistra.PulisciCampi()
        dlgregistra.SQLVIsualizzaDocumento(intIDRegFatt, False)
        dlgregistra.TabControl1.SelectedIndex = 1
        dlgregistra.btnNuovo.Visible = False
        dlgregistra.Show()
    End Sub

    ''' <summary>
    ''' Same pattern for stock-load invoices. Registra = False and intTipoDocumento must be set
    ''' before SelezionaTipoDoc reads them.
    ''' </summary>
    Public Sub ApriRegFattCarico(frm As Form, intIDFattura As Integer, intIDTipoDoc As Integer)
        Dim DlgFattR As New Form_FattCaricoMagazzino
        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) = False Then Exit Sub

        DlgFattR.Owner = frm
        DlgFattR.Registra = False ' ..questo per caricare il documento e visualizzarlo registrato
        DlgFattR.intTipoDocumento = intIDTipoDoc 'visualizza il documento di qusto tipo
        DlgFattR.SelezionaTipoDoc()
        DlgFattR.PulisciCampi()
        DlgFattR.SQLVIsualizzaDocumento(intIDFattura)
        DlgFattR.TabControl1.SelectedIndex = 3
        DlgFattR.btnNuovo.Visible = False
        DlgFattR.Show()
    End Sub

#Region "Ricercare Nominativo"

    ''' <summary>
    ''' The box is ReadOnly, so Backspace never edits it. Here Backspace clears both the shown name
    ''' and the hidden ID and re-queries without a customer filter.
    ''' </summary>
    Private Sub txtCercaXNominativo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCercaXNominativo.KeyDown
        Dim key As Keys
        key = e.KeyCode

        Select Case key
            Case Keys.Back
                txtCercaXNominativo.Text = Nothing
                txtIDAnagr.Text = Nothing
                Filtra()
        End Select
    End Sub

    Private Sub txtCercaXNominativo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCercaXNominativo.KeyPress
        If e.KeyChar <> Convert.ToChar(Keys.Back) AndAlso e.KeyChar <> Convert.ToChar(Keys.Space) Then 'basckspace = 8 e lo spazio 

            ' Any other character, passed as a String, opens the search dialog prefilled with it,
            ' so typing starts a search.
            ApriDLgRicerca(e.KeyChar)
        End If
    End Sub

    Private Sub txtCercaXNominativo_GotFocus(sender As Object, e As EventArgs) Handles txtCercaXNominativo.GotFocus
        YellowColor(txtCercaXNominativo)
    End Sub

    Private Sub txtCercaXNominativo_LostFocus(sender As Object, e As EventArgs) Handles txtCercaXNominativo.LostFocus
        WhiteColor(txtCercaXNominativo)
    End Sub

    Private Sub btnApriDlgAnagrafica_Click(sender As Object, e As EventArgs) Handles btnApriDlgAnagrafica.Click
        ApriDLgRicerca(Nothing)
    End Sub

    ''' <summary>
    ''' At most one dlgAnagrafica instance is allowed. The shared intElementoSel is reset before the
    ''' new search.
    ''' </summary>
    Sub ApriDLgRicerca(strCarattere As String)
        If VerificaFormAperto("dlgAnagrafica") Then Exit Sub
        intElementoSel = Nothing
        VisualizzaFormDlgAnagrafica(strCarattere)

    End Sub

    ''' <summary>
    ''' Places the search dialog at the coordinates of txtCercaXNominativo, as wide as the box and
    ''' 300 high, with the cursor after the prefilled character. It is shown non-modally, so this
    ''' method returns before any choice is made.
    ''' </summary>
    Public Sub VisualizzaFormDlgAnagrafica(strCarattere As String)
        Dim dlgA As New dlgAnagrafica

        dlgA.txtCercaXRagSociale.Text = strCarattere & ""
        dlgA.txtCercaXRagSociale.SelectionStart = dlgA.txtCercaXRagSociale.Text.Length
        Dim X As String = Recuperacoordinate_Oggetto(txtCercaXNominativo, "X")
        Dim Y As String = Recuperacoordinate_Oggetto(txtCercaXNominativo, "Y")
        Dim LArghezzaLabel As Integer = txtCercaXNominativo.Width
        dlgA.ClientSize = New Size(LArghezzaLabel, 300)
        dlgA.Owner = Me
        dlgA.Location = New Point(X, Y)
        dlgA.dgElencoNominativi.Visible = True
        dlgA.Visualizza(Me, 2, 1, "Rag Sociale")
        dlgA.Show()
    End Sub




    ''' <summary>
    ''' Opens the list of all contacts and then reads the shared intElementoSel. With a selection,
    ''' it stores the ID in the hidden box, fills in the name from ANAGRAFICA and re-queries. Any
    ''' error is shown in a message.
    ''' </summary>
    Private Sub btnClienti_Click(sender As Object, e As EventArgs) Handles btnClienti.Click
        Try
            intElementoSel = Nothing
            visElencoNominativiPerDoc(Me, TipoContatto.Tutti, TipoModuloListino.Tutti)
            Dim strNominativo As String = Trim(txtCercaXNominativo.Text)
            If intElementoSel = Nothing Or 0 Then
                If Len2(strNominativo) = 0 Then
                    txtCercaXNominativo.Text = Nothing
                Else
                    txtCercaXNominativo.Text = strNominativo
                End If
            Else
                txtIDAnagr.Text = intElementoSel
                strNominativo = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intElementoSel & "'")
                txtCercaXNominativo.Text = Trim(strNominativo)
                Filtra()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' The search dialog is positioned at fixed screen coordinates, so it is closed when the form
    ''' moves rather than left behind.
    ''' </summary>
    Private Sub FrmEsportaRIBA_Move(sender As Object, e As EventArgs) Handles Me.Move

        If VerificaFormAperto("dlgAnagrafica") Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Maximizes on show when the chkMaxGestPagamenti setting is on.
    ''' </summary>
    Private Sub FrmEsportaRIBA_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If _VisStatoCheckBox("chkMaxGestPagamenti", "") Then
            WindowState = FormWindowState.Maximized
        End If
    End Sub

    ''' <summary>
    ''' Only the customer filter is cleared; the period, status and bank choices stay as they are
    ''' when Filtra runs. Focus moves to the box, which triggers its yellow highlight.
    ''' </summary>
    Private Sub lnk_PulisciRicercaAnagrafica_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_PulisciRicercaAnagrafica.LinkClicked
        'Pulizia tutti i filtri
        txtCercaXNominativo.Text = Nothing
        txtCercaXNominativo.Focus()
        txtIDAnagr.Text = Nothing
        Filtra()
    End Sub

End Class
