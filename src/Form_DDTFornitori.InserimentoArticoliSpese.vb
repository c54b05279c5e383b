Imports System.Data.SqlClient
Imports GalsaNor.ModSQL_TabParametri
Imports Microsoft.SqlServer
Imports Microsoft.SqlServer.Server
Imports System.Resources
Imports System.Globalization
Imports System.Runtime.InteropServices


Partial Public Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form

    ' INIZIO - PARTE DI CODICE CHE SI DEVE COPIARE TUTTE LE VOLTE

    '******************************************************************************************************
    '*** VARIABILI DI SOTTOMASCHERA ***********************************************************************
    '******************************************************************************************************
    Private intIDArticolo As Integer
    Private intIDCliente As Integer


    Private nCol_Descrizione As Integer
    Private valPrzManualeIvato As Decimal

    Friend WithEvents SerialeLotto As System.Windows.Forms.DataGridViewTextBoxColumn

    '******************************************************************************************************
    '*** VALORIZZA PREZZO DA COMPILARE MANUALMENTE ********************************************************
    '******************************************************************************************************
    Public Sub ValorizzaVariabiliPrzManuali()

        '*** Prezzo **********************************************************************************************************
        Dim ValPrezzo As Decimal
        Dim intIDArticolo As Integer
        Dim intIDListino As Integer
        Dim IntIdEsenzione As Integer

        Dim bitIvaPredefinita As Boolean

        '======================================================================================================
        'ARTICOLO SELEZIONATO **********************************
        If Len2(txtIDArticolo.Text) = 0 Then
            intIDArticolo = 0
        Else
            intIDArticolo = CInt(txtIDArticolo.Text)
        End If

        '======================================================================================================
        'LISTINO SELEZIONATO ***********************************
        intIDListino = Convert.ToInt32(cmbListino.SelectedValue)

        '======================================================================================================
        'SQL IVA PREDEFINITA ***********************************
        bitIvaPredefinita = cl.sqlScalar_bit("SELECT SelezionataIVA FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDCliente & "'")
        If bitIvaPredefinita = True Then
            IntIdEsenzione = SQL_IvaPredefinitaCliente(intIDCliente)

        Else
            'Avvio routine di valorizzazione dell'id codice esenzione al corrente articolo
            Dim x As New ClassUltimoPrezzo
            x.IntTipoDocumento = intTipoDocumento
            x.IntIDCliente = Convert.ToInt32(txtIDFornitore.Text)
            x.IntIDFornitore = Convert.ToInt32(txtIDFornitore.Text)
            x.IntIDArticolo = intIDArticolo
            x.BitIVAPredefinita = bitIvaPredefinita
            x.IntIDListino = intIDListino
            x.RecuperaValoreIdCodIvaDaOpzDocumenti(intTipoDocumento)
            '----------------------------------------------------------------------------
            IntIdEsenzione = x.IntIDCIva
        End If

        If opzInsPrzIvato.Checked Then

            If Len2(txtPrezzoIvato.Text) = 0 Then
                ValPrezzo = 0
            Else
                ValPrezzo = Convert.ToDecimal(txtPrezzoIvato.Text)
            End If
            txtPrz4Dec.Text = scorporoIVA(ValPrezzo, IntIdEsenzione)
            txtPrezzo.Text = FormatNumber(txtPrz4Dec.Text, SQL_intNumDecPrz)

        Else
            If Len2(txtPrezzo.Text) = 0 Then
                ValPrezzo = 0
            Else
                ValPrezzo = CDec(txtPrezzo.Text)
            End If
            txtPrz4Dec.Text = ValPrezzo
            txtPrezzoIvato.Text = FormatNumber(CalcoloIVA(CDec(txtPrz4Dec.Text), IntIdEsenzione), SQL_intNumDecPrz)

        End If

        '*** Assegnazione ad una variabile non di maschera ********************************************************************** 
        If Len2(txtPrz4Dec.Text) = 0 Then
            valPrz4decManuale_textBox = 0
        Else
            valPrz4decManuale_textBox = Convert.ToDecimal(txtPrz4Dec.Text)
        End If

        If Len2(txtPrezzoIvato.Text) = 0 Then
            valPrzManualeIvato = 0
        Else
            valPrzManualeIvato = Convert.ToDecimal(txtPrezzoIvato.Text)
        End If
        '======================================================================================================
        '======================================================================================================

    End Sub

    '****************************************
    '*** PER PULSANTE IN INSERIMENTO RAPIDO *
    '****************************************
    Public Sub AggiungiDaPannelloInsRapido()

        If VerificaInserimentoFornitore() = True Then

            Dim QuantitaInRiga As Single
            Dim intIDMag As Integer

            'Attivo ad 1 la variabile che verrà disattivata dalla routine
            insPrzManuale = True

            '*** Controllo immissione Descrizione articolo **********************************************************************
            If Len2(txtDescrArticolo.Text) = 0 Then
                MessageBoxAutoClose.Show("Inserire la descrizione!", "Attenzione")
                txtDescrArticolo.Focus()
                insPrzManuale = False
                Exit Sub
            End If

            '*** Controllo immissione articolo *********************************************************************************
            If Len2(txtIDArticolo.Text) = 0 Then
                MessageBoxAutoClose.Show("Articolo non caricato correttamente, Provare a selezionarlo dall'elenco a discesa!", "Attenzione")
                txtDescrArticolo.Focus()
                insPrzManuale = False
                Exit Sub
            End If

            '*** Identificazione magazzino inserito ****************************************************************************
            intIDMag = cmbMagazzino.SelectedValue

            '*** Conversione variabile QUANTITA *********************************************************************************
            If Len2(txtQta.Text) = 0 Then
                QuantitaInRiga = 0
            ElseIf Not Single.TryParse(txtQta.Text, QuantitaInRiga) Then
                MessageBoxAutoClose.Show("Inserire una quantità valida!", "Attenzione")
                txtQta.Focus()
                insPrzManuale = False
                Exit Sub
            End If

            '**********************************************************************************************************************
            intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)
            VerificaTipologiaArt(intIDArticolo, intIDMag, QuantitaInRiga)

            '**********************************************************************************************************************
            txtCodArticolo.Text = Nothing
            bitAvviaFiltro = False
            txtDescrArticolo.Text = Nothing 'in questo modo si dovrebbe resettare l'elenco articoli
            txtIDArticolo.Text = Nothing
            txtPrz4Dec.Text = 0
            txtPrezzo.Text = FormatNumber(0, SQL_intNumDecPrz)
            txtPrezzoIvato.Text = FormatNumber(0, SQL_intNumDecPrz)
            txtQta.Text = 1

            txtDescrArticolo.Focus()

            '**********************************************************************************************************************
            insPrzManuale = False

            bitAvviaFiltro = True

            '*** Filtro al magazzino predefinito mantenendo questo valore *******************************************************
            Dim IDMagazzinoPredef As Integer
            IDMagazzinoPredef = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
            If IDMagazzinoPredef <> 0 Then
                cmbMagazzino.SelectedValue = IDMagazzinoPredef
            Else
                cmbMagazzino.SelectedValue = 1
            End If
        End If


    End Sub

    '******************************************************************************************************
    '*** FUNZIONE PER SELEZIONARE LA RIGA DOPO AVER ESPORTATO UN ARTICOLO ED ESSERLI TORNATI SULLA MASCHERA 
    '******************************************************************************************************
    Public Sub SelezionaRigaInserita(ByVal intIDIndice As Integer)
        dgDettagli(nCol_Descrizione, intIDIndice).Selected = True
        dgDettagli.Rows(intIDIndice).Selected = True
    End Sub

    '****************************************
    '*** PER PULSANTE ELENCO ARTICOLI      **
    '**************************************** 
    Private Sub btnArticoli_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnArticoli.Click

        InserisciArticoli()

    End Sub

    '******************************************************************************************************
    '*** INSERIZIONE AUTOMATICA DA ELENCO ARTICOLI ********************************************************
    '******************************************************************************************************
    Public Sub InserisciArticoli()

        If VerificaInserimentoFornitore() = True Then

            Dim intListino As Integer

            If intTipoDocumento = TDocumento.DDT_VENDITA Then
                intListino = Convert.ToInt32(cmbListino.SelectedValue)
            Else
                intListino = 0
            End If

            CollectionArtInDoc.Clear()

            AperturaForm.visArtInSelArt(Me, intTipoDocumento, opzInsPrzIvato.Checked, intListino, Nothing, Nothing, 0)

            btnArticoli.Focus()

        End If 'VerificaFornitore  

    End Sub

    '*****************************************************************************
    '*** Veifica inserimento articolo con scelta da "Selezione articoli inseriti"
    '*****************************************************************************
    Public Sub InsArticoloSelezionato(ByVal QtaInsArticolo As Single, _
                                      ByVal intIDMag As Integer, _
                                      ByVal intIDArt As Integer)

        intIDArticolo = intIDArt
        If Not (intIDArticolo = 0 Or intIDArticolo = 0) Then
            VerificaTipologiaArt(intIDArticolo, intIDMag, QtaInsArticolo)
        End If

    End Sub

    '*****************************************************************************
    '*** Aggiorna datagrid dopo una importazione
    '*****************************************************************************
    Public Sub AggiornaDataGrid(ByVal QtaInsArticolo As Single, _
                                ByVal intIDMag As Integer, _
                                ByVal intIDArt As Integer)

        intIDArticolo = intIDArt
        If Not (intIDArticolo = 0 Or intIDArticolo = 0) Then

            'Se è vuota la collection allora richiamo solo la verifica on idart passato
            If CollectionArtInDoc.Count = 0 Then
                VerificaTipologiaArt(intIDArticolo, intIDMag, QtaInsArticolo)
            Else
                For Each item In CollectionArtInDoc
                    intIDArticolo = item
                    VerificaTipologiaArt(intIDArticolo, intIDMag, QtaInsArticolo)
                Next
            End If

        End If

    End Sub

    '****************************************
    '*** PER PULSANTE ELIMINA              **
    '**************************************** 
    Private Sub btnElimina_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnElimina.Click
        EliminaRiga()
    End Sub

    Public Sub EliminaRiga()

        Try
            Dim RigaDaEliminare As Integer

            If dgDettagli.RowCount = 0 Then Exit Sub

            If dgDettagli.CurrentCell Is Nothing Then
                MessageBoxAutoClose.Show("Riga non selezionata", "Attenzione")
                Exit Sub
            End If

            RigaDaEliminare = dgDettagli.CurrentCell.RowIndex
            dgDettagli(nCol_Descrizione, RigaDaEliminare).Selected = True
            dgDettagli.CurrentRow.Selected = True

            '*****************************************
            If dgDettagli.CurrentCell Is Nothing Then
                MessageBoxAutoClose.Show("Riga non selezionata", "Attenzione")
                Exit Sub
            End If
            If dgDettagli.CurrentRow.Selected = False Then
                MessageBoxAutoClose.Show("Riga non selezionata", "Attenzione")
                Exit Sub
            End If
            '******************************************
            If MessageBox.Show("Vuoi eliminare la riga selezionata?", My.Application.Info.Title, MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Question) = DialogResult.Yes Then

                '*** Svuota row del datagrid ************************************************************
                dgDettagli.Rows.RemoveAt(RigaDaEliminare)
                CalcoloTotali()

            End If

        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try

    End Sub

    '************************************************************
    '*** LINK ANNULLA****************************** LOSTFOCUS ***
    '************************************************************
    Private Sub LinkAnnulla_LinkClicked(ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

        Try
            '*** Variabili Generali *********************************************************************************************
            intIDFornitore = 0

            '*** Variabili di sottomaschera *************************************************************************************
            PulisciCampiFornitore()

        Catch ex As Exception

        End Try

    End Sub


    Public Sub PulisciCampiFornitore()

        txtIDFornitore.Text = Nothing

    End Sub


    '************************************************************
    '*** INSERIMENTO SERVIZI ********************************** 
    '************************************************************
    Private Sub btnInsServizi_Click(ByVal sender As Object, ByVal e As EventArgs)

        If VerificaInserimentoFornitore() = True Then

            Dim intIDDoc As Integer

            '*** Conversione variabile IDBolla **********************************************************************************
            If Len2(txtIDBolla.Text) = 0 Then
                intIDDoc = 0
            Else
                intIDDoc = Convert.ToInt32(txtIDBolla.Text)
            End If

            AperturaForm.visElencoServizi(Me, intIDDoc, intTipoDocumento, "Costo", Me.Name, DataDocumento)

        End If 'VerificaFornitore

    End Sub

    Private Sub btnSpeseC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSpeseC.Click

        If VerificaInserimentoFornitore() = True Then

            Dim intIDDoc As Integer

            '*** Conversione variabile IDBolla **********************************************************************************
            If Len2(txtIDBolla.Text) = 0 Then
                intIDDoc = 0
            Else
                intIDDoc = Convert.ToInt32(txtIDBolla.Text)
            End If

            Dim f As New Form_SpeseCalcolate

            'assegnazione del suo proprietario
            f.Owner = Me

            'visualizzo il pulsante per poter reinserire le spese
            f.btnAggiungiInDoc.Visible = True

            'Valorizzo con l'id doc e id tipo doc, poi lancio la boscca di caricamento 
            f.DocAttivo(intIDDoc, intTipoDocumento)

            'Richiamo il metodo in maniera modale
            f.ShowDialog()
            f.Dispose()

        End If 'VerificaFornitore 

    End Sub

    '*****************************************************
    ' *** SOLO NUMERI TXT REGOLA A CALCOLO
    '******************************************************
    Private Sub txtScontoTot_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtScontoTot.KeyPress

        Dim numeri As Short = Asc(e.KeyChar)

        'l''accettazione del valore 8 permette di cancellare i caratteri con il tasto backspace
        'Con chr(24) accetto anche il carattere di controllo 24
        If numeri < 48 And numeri <> 24 And numeri <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            numeri = 0
        ElseIf numeri > 57 Then
            numeri = 0
        End If

        '**********************************************************************
        'Con chr(44) forzo la virgola al posto del punto
        If e.KeyChar = "." Then numeri = 44

        'Se il numero puntato è il primo carattere lo invalido
        If txtScontoTot.TextLength = 0 And numeri = 44 Then numeri = 0

        'Invalido il tasto punto se è già presente un'altro punto nel testo
        If numeri = 44 And txtScontoTot.Text.IndexOf(",") > 0 Then numeri = 0
        '**********************************************************************

        e.KeyChar = Chr(numeri)

    End Sub
    Private Sub txtScontoTot_GotFocus(sender As Object, e As EventArgs) Handles txtScontoTot.GotFocus
        YellowColor(txtScontoTot)
    End Sub

    Private Sub txtScontoTot_LostFocus(sender As Object, e As EventArgs) Handles txtScontoTot.LostFocus
        WhiteColor(txtScontoTot)
        Dim valuta As Decimal
        If Len2(txtScontoTot.Text) = 0 Then
            valuta = 0
        Else
            valuta = Convert.ToDecimal(txtScontoTot.Text)
        End If
        '*** Assegna il valore alla maschera e formatto il numero dei decimali **********************************************************
        txtScontoTot.Text = FormatNumber(valuta, SQL_intNumDecTotDoc)
    End Sub

    Private Sub btnSpese_Click(sender As Object, e As EventArgs) Handles btnSpese.Click
        '*** Variabili **********************************
        Dim SpeseD_Imp As Decimal, SpeseD_Aliq As Decimal, SpeseD_Imposta As Decimal
        Dim SpeseD_Des As String
        Dim idSpesa As Integer

        '*** Azzero la variabile globale ****************
        intElementoSel = 0

        '*** Assegnazione Valori variabili **************
        SpeseD_Des = Trim(txtSpesa.Text)
        SpeseD_Imp = txtImportoSpese.Text
        SpeseD_Aliq = txtAliqIvaSpesa.Text
        SpeseD_Imposta = txtImpostaSpesa.Text

        '*** Apertura form elenco listini ***************
        AperturaForm.VisSpese(Me, intTipoDocumento, "Costo")

        '*** Variabile intElementoSel Passata dall'altro form 
        If intElementoSel = 0 Or intElementoSel = 0 Then
            txtSpesa.Text = SpeseD_Des
            txtImportoSpese.Text = FormatNumber(SpeseD_Imp, SQL_intNumDecTotDoc)
            txtAliqIvaSpesa.Text = FormatNumber(SpeseD_Aliq, 2)
            txtImpostaSpesa.Text = FormatNumber(SpeseD_Imposta, SQL_intNumDecTotDoc)
            Exit Sub
        Else

            txtIdSpesa.Text = intElementoSel

            'Azzero il valore reagale della variabile
            idSpesa = 0
            idSpesa = intElementoSel

            CalcInserisciSpesa(idSpesa)

            '*** Calcolo totale dopo l'inserimento delle spese ******
            CalcoloTotali()

        End If

    End Sub
    '*****************************************************************
    '*****************************************************************
    Private Sub CalcInserisciSpesa(ByVal intIDSpeseDoc As Integer)

        '*** Variabili **********************************
        Dim Sql As String
        Dim Ris As SqlDataReader
        Dim Comm As SqlCommand

        Dim SpeseD_Aliquota As Decimal, SpeseD_Prezzo As Decimal
        Dim SpeseD_Imposta As Decimal

        '****************************
        Sql = "SELECT Descrizione, AliquotaIVA, Prezzo " _
        & "FROM SpeseDocumento " _
        & "WHERE IDSpesaDoc = '" & intIDSpeseDoc & "' ORDER BY Descrizione"

        Comm = cl._command_for_SqlDataReader(Sql, Nothing, Nothing, 0)

        'Controllo lettura valore
        Ris = Comm.ExecuteReader(CommandBehavior.CloseConnection)
        Do While Ris.Read()

            txtSpesa.Text = Trim(Ris("Descrizione"))

            If Ris("AliquotaIVA") Is DBNull.Value Then
                SpeseD_Aliquota = 0
            Else
                SpeseD_Aliquota = CDec(Ris("AliquotaIVA"))
            End If

            If Ris("Prezzo") Is DBNull.Value Then
                SpeseD_Prezzo = 0
            Else
                SpeseD_Prezzo = CDec(Ris("Prezzo"))
            End If

        Loop
        Ris.Close()

        '*** Calcolo IVA
        SpeseD_Imposta = ((SpeseD_Prezzo * SpeseD_Aliquota) / 100)

        '*** Assegnazione Valori variabili **************
        txtAliqIvaSpesa.Text = String.Format("{0:N2}", SpeseD_Aliquota)
        txtImportoSpese.Text = FormatNumber(SpeseD_Prezzo, SQL_intNumDecTotDoc)
        txtImpostaSpesa.Text = FormatNumber(SpeseD_Imposta, SQL_intNumDecTotDoc)

        CalcoloTotali()

    End Sub

    Private Sub lmk_AnnullaSpesaAggintiva_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lmk_AnnullaSpesaAggintiva.LinkClicked
        txtIdSpesa.Text = Nothing
        txtSpesa.Text = Nothing
        txtAliqIvaSpesa.Text = FormatNumber(0, 2)
        txtImportoSpese.Text = FormatNumber(0, SQL_intNumDecTotDoc)
        txtImpostaSpesa.Text = FormatNumber(0, SQL_intNumDecTotDoc)

        CalcoloTotali()

    End Sub

    Private Sub txtBarcode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBarcode.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then

                e.SuppressKeyPress = True

                If VerificaInserimentoFornitore() = False Then Exit Sub

                If Len2(txtBarcode.Text) = 0 Then Exit Sub

                Dim strBarcode As String
                strBarcode = Trim(txtBarcode.Text)

                Dim ToInt32Safe As Func(Of Object, Integer) =
                    Function(valore As Object) As Integer
                        If valore Is Nothing OrElse
                           valore Is DBNull.Value Then Return 0
                        Try
                            Return Convert.ToInt32(valore)
                        Catch
                            Return 0
                        End Try
                    End Function

                Dim ToStringSafe As Func(Of Object, String) =
                    Function(valore As Object) As String
                        If valore Is Nothing OrElse
                           valore Is DBNull.Value Then Return ""
                        Return Convert.ToString(valore).Trim()
                    End Function

                Dim TryParseTextToSingle As Func(Of String, Single, Single) =
                    Function(testo As String, valoreDefault As Single) As Single
                        If Len2(testo) = 0 Then Return valoreDefault

                        Dim valoreLetto As Single = valoreDefault

                        If Single.TryParse(
                                testo.Trim(),
                                Globalization.NumberStyles.Number,
                                Globalization.CultureInfo.CurrentCulture,
                                valoreLetto) Then

                            Return valoreLetto
                        Else
                            Return valoreDefault
                        End If
                    End Function

                Dim SubSelezionaTutto As Action = Sub()
                                                      lblMsgBarcode.Visible = True
                                                      txtBarcode.SelectionStart = 0
                                                      txtBarcode.SelectionLength = txtBarcode.Text.Length
                                                  End Sub
                Dim SubPuliziaBarcode As Action = Sub()
                                                      Mod_Documenti.PuliziaBarcode(txtBarcode)
                                                  End Sub

                Dim TryParseCodiceDataGS1 As Func(Of String, Date?) = Function(codice As String) As Date?

                                                                          If Len2(codice) <> 6 Then Return Nothing

                                                                          Dim anno As Integer
                                                                          Dim mese As Integer
                                                                          Dim giorno As Integer

                                                                          Dim appoggio As String

                                                                          appoggio = codice.Substring(0, 2)
                                                                          anno = 2000 + CInt(appoggio)

                                                                          appoggio = codice.Substring(2, 2)
                                                                          mese = CInt(appoggio)

                                                                          appoggio = codice.Substring(4, 2)
                                                                          giorno = CInt(appoggio)
                                                                          If giorno = 0 Then giorno = Date.DaysInMonth(anno, mese)

                                                                          Return New Date(anno, mese, giorno)

                                                                      End Function

                Dim IDColore As Integer = 0
                Dim IDTaglia As Integer = 0
                Dim IDArticolo As Integer = 0
                Dim strColore As String = ""
                Dim strTaglia As String = ""

                Dim DsArt As DataSet = DsQueryUnioneBarcode(strBarcode, Nothing)

                If (Not DsArt Is Nothing) AndAlso DsArt.Tables.Count > 0 Then
                    For r As Integer = 0 To DsArt.Tables(0).Rows.Count - 1

                        IDArticolo = ToInt32Safe(DsArt.Tables(0).Rows(r)("IDArticolo"))
                        IDColore = ToInt32Safe(DsArt.Tables(0).Rows(r)("IDColore"))
                        IDTaglia = ToInt32Safe(DsArt.Tables(0).Rows(r)("IDTaglia"))

                        strColore = ToStringSafe(DsArt.Tables(0).Rows(r)("Colore"))
                        strTaglia = ToStringSafe(DsArt.Tables(0).Rows(r)("Taglia"))

                    Next
                End If

                Dim IDMagazzino As Integer = 0
                Dim SingleQta As Single = TryParseTextToSingle(txtQta.Text, 1)

                If IDArticolo <> 0 Then

                    If _InsRapidoBarcodeInDoc() = True Then

                        lblMsgBarcode.Visible = False

                        If cmbMagazzino.SelectedValue Is Nothing OrElse cmbMagazzino.SelectedValue Is DBNull.Value Then
                            IDMagazzino = 0
                        Else
                            IDMagazzino = Convert.ToInt32(cmbMagazzino.SelectedValue)
                        End If

                        Dim dataScadenza As Date? = Nothing
                        Dim dataCreazione As Date? = Nothing

                        If IDColore <> 0 Then
                            InserisciArticoloInRiga(
                                SingleQta,
                                IDMagazzino,
                                IDArticolo,
                                Nothing,
                                dataScadenza,
                                IDTaglia,
                                IDColore,
                                strColore,
                                strTaglia,
                                0,
                                "",
                                dataCreazione)
                        Else
                            VerificaTipologiaArt(IDArticolo, IDMagazzino, SingleQta)
                        End If

                        SubPuliziaBarcode()

                    Else
                        txtDescrArticolo.Text = cl.sqlScalar_str("SELECT Descrizione FROM ARTICOLI WHERE IDArticolo = " & IDArticolo).ToString()

                        txtInserimentorapido(IDArticolo)

                        txtQta.Focus()

                        txtFocusSu.Text = "txtBarcode"
                    End If

                Else

                    If _CaricoScaricoRapidoArtSeriale() = False Then
                        SubSelezionaTutto()
                    Else

                        If strBarcode.Contains("(21)") = False OrElse strBarcode.Contains("(17)") = False Then
                            SubSelezionaTutto()
                        Else

                            lblMsgBarcode.Visible = False

                            Dim posSerialeLotto As Integer = strBarcode.IndexOf("(21)")
                            Dim posDataScad As Integer = strBarcode.IndexOf("(17)")

                            Dim fineSerialeLotto As Integer = If(posDataScad > posSerialeLotto, posDataScad, strBarcode.Length)
                            If posSerialeLotto < 0 OrElse posDataScad < 0 OrElse fineSerialeLotto <= (posSerialeLotto + 4) Then
                                SubSelezionaTutto()
                            Else

                                Dim lunSerialeLotto As Integer = fineSerialeLotto - (posSerialeLotto + 4)

                                If lunSerialeLotto <= 0 Then
                                    SubSelezionaTutto()
                                Else

                                    Dim strSerialeLotto As String = strBarcode.Substring(posSerialeLotto + 4, lunSerialeLotto).Trim()

                                    If strBarcode.Length < (posDataScad + 4 + 6) Then
                                        SubSelezionaTutto()
                                    Else

                                        Dim strDataScad As String = strBarcode.Substring(posDataScad + 4, 6)
                                        Dim dataScadenza As Date? = TryParseCodiceDataGS1(strDataScad)

                                        Dim dataCreazione As Date? = Nothing

                                        If dataScadenza.HasValue = False Then
                                            MessageBoxAutoClose.Show("Data scadenza barcode non valida.", "Attenzione")
                                            SubSelezionaTutto()
                                        Else

                                            Dim QtaLotti As Integer = 0

                                            If intTipoDocumento = TDocumento.DDT_VENDITA Then
                                                If cl._sqlScalar_int("SELECT COUNT(*) AS Conta FROM MovimentazioneArticoli WHERE " &
                                                                     "Reso = 1 AND " &
                                                                     "SerialeLotto = '" & Mod_FunzioniSQL.Apici(strSerialeLotto) & "'", Nothing) = 0 Then

                                                    QtaLotti = 1

                                                Else
                                                    MessageBoxAutoClose.Show("Il numero seriale corrisponde ad un articolo già reso", "Attenzione")
                                                    SubPuliziaBarcode()
                                                    Exit Sub
                                                End If

                                            ElseIf intTipoDocumento = TDocumento.DDT_ACQUISTO Then
                                                QtaLotti = ContaNumLottiSeriali(strSerialeLotto, 3, 0, dataScadenza.Value, intIDBollaAcq)
                                            End If

                                            If QtaLotti <= 0 Then
                                                SubSelezionaTutto()
                                            Else

                                                Dim IDArticoloLotto As Integer = 0
                                                Dim IDFornitoreLotto As Integer = 0
                                                Dim NomeFornitoreLotto As String = ""

                                                Dim dsDatiLotto As New DataSet()
                                                Dim sqlLottoSeriale As String = "SELECT MAX(IDArticolo) AS PrimoID, IdFornitoreRiferimento, NomeFornitoreRiferimento, IDArticolo FROM MovimentazioneArticoli WHERE SerialeLotto = '" & Trim(Mod_FunzioniSQL.Apici(strSerialeLotto)) & "' GROUP BY IdFornitoreRiferimento, NomeFornitoreRiferimento, IDArticolo"

                                                dsDatiLotto = cl._DataSet(sqlLottoSeriale, "MovimentazioneArticoli")

                                                If (Not dsDatiLotto Is Nothing AndAlso dsDatiLotto.Tables.Count > 0) Then
                                                    For r As Integer = 0 To dsDatiLotto.Tables(0).Rows.Count - 1
                                                        '*** Valorizzo le variabili da reinserire nella funzione *****
                                                        IDArticoloLotto = ToInt32Safe(dsDatiLotto.Tables(0).Rows(r)("IDArticolo"))
                                                        IDFornitoreLotto = ToInt32Safe(dsDatiLotto.Tables(0).Rows(r)("IdFornitoreRiferimento"))
                                                        NomeFornitoreLotto = ToStringSafe(dsDatiLotto.Tables(0).Rows(r)("NomeFornitoreRiferimento"))
                                                    Next
                                                End If

                                                If IDArticoloLotto <> 0 Then

                                                    If cmbMagazzino.SelectedValue Is Nothing OrElse cmbMagazzino.SelectedValue Is DBNull.Value Then
                                                        IDMagazzino = 0
                                                    Else
                                                        IDMagazzino = Convert.ToInt32(cmbMagazzino.SelectedValue)
                                                    End If

                                                    If dgDettagli.RowCount = 0 Then
                                                        InserisciArticoloInRiga(
                                                            SingleQta,
                                                            IDMagazzino,
                                                            IDArticoloLotto,
                                                            strSerialeLotto,
                                                            dataScadenza,
                                                            IDTaglia,
                                                            IDColore,
                                                            strColore,
                                                            strTaglia,
                                                            IDFornitoreLotto,
                                                            NomeFornitoreLotto,
                                                            dataCreazione)
                                                    Else
                                                        VerificaArticoloSerialeLottoInDatagrid(IDArticoloLotto,
                                                                                           SingleQta,
                                                                                           IDMagazzino,
                                                                                           strSerialeLotto,
                                                                                           dataScadenza,
                                                                                           3,
                                                                                           intTipoDocumento,
                                                                                           dataCreazione)
                                                    End If

                                                    SubPuliziaBarcode()

                                                Else
                                                    SubSelezionaTutto()
                                                End If

                                            End If

                                        End If

                                    End If

                                End If

                            End If


                        End If

                    End If

                End If

            End If

        Catch ex As Exception
            MessageBox.Show("Errore durante la lettura del barcode." & vbCrLf & ex.Message, "Barcode", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub txtBarcode_KeyUp(sender As Object, e As KeyEventArgs) Handles txtBarcode.KeyUp
        If Len2(txtBarcode.Text) = 0 Then
            lblMsgBarcode.Visible = False
        End If
    End Sub


End Class
