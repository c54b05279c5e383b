Imports System.Data.SqlClient
Imports System.Globalization

Partial Public Class Form_RegFatture
    Inherits System.Windows.Forms.Form

#Region "Pagamenti Fornitore"

        ''' <summary>
    ''' Carica nella dgRatePagamenti tutte le rate associate al documento passivo (fatture) corrente, leggendo da TabPagamenti.
    ''' La sorgente dati è la tabella TabPagamenti tramite ModSQL_TabPagamenti.SQL_DSTabPagamenti.
    ''' 
    ''' LOGICA:
    ''' - svuota la griglia prima di ricaricare;
    ''' - trasforma ogni record della tabella in una riga della dgRatePagamenti;
    ''' - converte in sicurezza campi che possono essere DBNull (date Nullable, importi, booleani);
    ''' - usa valori di default (Nothing / "" / 0 / False / 0.00D) quando il campo è DBNull o in errore;
    ''' - mantiene la coerenza con la logica di scrittura in scriviNeiPagamenti().
    ''' 
    ''' PARAMETRI:
    ''' - intIDDoc    : ID del documento (IDDocumento nei pagamenti)
    ''' - intTipoDoc  : tipo documento passivo
    ''' </summary>
    Public Sub FiltraPagamentiFornitore(intIDDoc As Integer, intTipoDoc As Integer)
        Try
            ' Svuota la griglia prima di caricare i pagamenti specifici del documento passivo
            dgRatePagamenti.Rows.Clear()

            ' Se non c'è un documento valido, non c'è nulla da caricare
            If intIDDoc <= 0 Then
                Exit Sub
            End If

            ' Lettura dei pagamenti per il documento corrente:
            ' la query è centralizzata in ModSQL_TabPagamenti, così il form
            ' non deve conoscere i dettagli del DataSet / tabella.
            Dim ds As DataSet =
                ModSQL_TabPagamenti.SQL_DSTabPagamenti(
                    "AND IDDocumento = " & intIDDoc &
                    " AND TipoDocumento = " & intTipoDoc, Nothing
                )

            ' Se non ci sono record, ritorna senza fare altro
            If ds Is Nothing OrElse ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then
                Exit Sub
            End If

            Dim dt As DataTable = ds.Tables(0)

            ' Check facoltativo: prima di usare certe colonne le verifichiamo.
            ' Questo protegge il codice in caso future modifiche / alias.
            Dim ColumnExists As Func(Of DataTable, String, Boolean) =
                Function(tbl As DataTable, nomeColonna As String) As Boolean
                    Return tbl IsNot Nothing AndAlso tbl.Columns.Contains(nomeColonna)
                End Function

            ' Helper per leggere un testo in modo sicuro da un campo che può essere DBNull
            Dim LeggiTestoSicuro As Func(Of Object, String) =
                Function(valore As Object) As String
                    If valore Is Nothing OrElse valore Is DBNull.Value Then
                        Return ""
                    Else
                        Return Convert.ToString(valore).Trim()
                    End If
                End Function

            ' Helper per leggere un intero in modo sicuro
            Dim LeggiIntSicuro As Func(Of Object, Integer) =
                Function(valore As Object) As Integer
                    If valore Is Nothing OrElse valore Is DBNull.Value Then
                        Return 0
                    Else
                        Try
                            Return Convert.ToInt32(valore)
                        Catch
                            Return 0
                        End Try
                    End If
                End Function

            ' Helper per leggere un Decimal in modo sicuro
            Dim LeggiDecimalSicuro As Func(Of Object, Decimal) =
                Function(valore As Object) As Decimal
                    If valore Is Nothing OrElse valore Is DBNull.Value Then
                        Return 0D
                    Else
                        Try
                            Return Convert.ToDecimal(valore, System.Globalization.CultureInfo.CurrentCulture)
                        Catch
                            Return 0D
                        End Try
                    End If
                End Function

            ' Helper per leggere un Boolean in modo sicuro
            Dim LeggiBoolSicuro As Func(Of Object, Boolean) =
                Function(valore As Object) As Boolean
                    If valore Is Nothing OrElse valore Is DBNull.Value Then
                        Return False
                    Else
                        Try
                            Return Convert.ToBoolean(valore)
                        Catch
                            Return False
                        End Try
                    End If
                End Function

            ' Helper per convertire in sicurezza un'eventuale data SQL in DateTime? (Nullable)
            Dim ConvertiDataNullableSicura As Func(Of Object, Date?) =
                Function(valore As Object) As Date?
                    ' 1) Valore nullo o DBNull → nessuna data
                    If valore Is Nothing OrElse valore Is DBNull.Value Then
                        Return Nothing
                    End If

                    ' 2) Se è già un DateTime, usalo direttamente (scartando gli anni < 1753)
                    If TypeOf valore Is Date Then
                        Dim d As Date = CDate(valore)
                        If d.Year < 1753 Then
                            Return Nothing
                        Else
                            Return d.Date
                        End If
                        ' 3) Se è testo, proviamo un parsing "stretto" su formati NON ambigui,
                        '    poi, se serve, un parsing generico, sempre in modo robusto.
                    Else
                        Dim s As String = Convert.ToString(valore).Trim()

                        ' Stringhe vuote o placeholder della MaskedTextBox
                        If s = "" OrElse s = "  /  /" OrElse s = "/  /" Then
                            Return Nothing
                        Else
                            ' Formati tipici della tua app: gg/mm/aaaa / gg-mm-aaaa / yyyy-mm-dd
                            Dim formatiTestoSicuro As String() = {
                            "dd/MM/yyyy", "d/M/yyyy",
                            "dd-MM-yyyy", "d-M-yyyy",
                            "yyyy-MM-dd", "yyyyMMdd"
                        }

                            Dim dStrict As Date
                            If Date.TryParseExact(
                                s,
                                formatiTestoSicuro,
                                System.Globalization.CultureInfo.GetCultureInfo("it-IT"),
                                System.Globalization.DateTimeStyles.None,
                                dStrict) Then

                                If dStrict.Year < 1753 Then
                                    Return Nothing
                                Else
                                    Return dStrict.Date
                                End If
                            Else
                                ' Fallback generico, ma comunque con protezione anni < 1753
                                Dim dLoose As Date
                                If Date.TryParse(s, dLoose) Then
                                    If dLoose.Year < 1753 Then
                                        Return Nothing
                                    Else
                                        Return dLoose.Date
                                    End If
                                Else
                                    Return Nothing
                                End If
                            End If
                        End If
                    End If
                End Function

            ' Helper per impostare in modo robusto un campo data sulla cella della dgRatePagamenti
            Dim ImpostaDataSuCella As Action(Of String, Integer, Date?) =
                Sub(nomeColonna As String, numeroRiga As Integer, dataValore As Date?)
                    If dataValore.HasValue Then
                        ' Usiamo solo la parte "data" senza ora
                        dgRatePagamenti(nomeColonna, numeroRiga).Value = dataValore.Value.Date
                    Else
                        dgRatePagamenti(nomeColonna, numeroRiga).Value = Nothing
                    End If
                End Sub

            ' Loop su tutte le rate del documento passivo
            For i As Integer = 0 To dt.Rows.Count - 1

                Dim objRow As DataRow = dt.Rows(i)

                ' Lettura robusta dei campi dal DataRow
                Dim intIDPagamento As Integer = LeggiIntSicuro(objRow("IDPagamento"))
                Dim intIDModPagamento As Integer = LeggiIntSicuro(objRow("IDModPagamento"))

                Dim dtDataScadenzaRata As Date? = ConvertiDataNullableSicura(objRow("DataScadenzaRata"))
                Dim dtDataPagamento As Date? = ConvertiDataNullableSicura(objRow("DataPagamento"))
                Dim dtDataFattura As Date? = ConvertiDataNullableSicura(objRow("DataFattura"))
                Dim dtDataVersamentoAssegno As Date? = ConvertiDataNullableSicura(objRow("DataVersamentoAssegno"))

                Dim dcImportoRata As Decimal = LeggiDecimalSicuro(objRow("ImportoRata"))

                Dim strDescrPagamento As String = LeggiTestoSicuro(objRow("DescrizionePagamento"))

                Dim bSaldato As Boolean = LeggiBoolSicuro(objRow("Saldato"))
                Dim bEntrata As Boolean = LeggiBoolSicuro(objRow("Entrata"))
                Dim bUscita As Boolean = LeggiBoolSicuro(objRow("Uscita"))
                Dim bAcconto As Boolean = LeggiBoolSicuro(objRow("Acconto"))

                ' Descrizione e numero documento
                Dim strDescrDoc As String = LeggiTestoSicuro(objRow("DescrizioneDoc"))
                Dim strNumDoc As String = LeggiTestoSicuro(objRow("NumeroDocumento"))
                Dim decImportoDoc As Decimal = LeggiDecimalSicuro(objRow("ImportoDocumento"))

                Dim intIDAnagrafica As Integer = LeggiIntSicuro(objRow("IDAnagrafica"))

                ' Se il campo IDFornitore non esiste, facciamo fallback su IDAnagrafica
                Dim intIDFornitore As Integer
                If ColumnExists(dt, "IDFornitore") Then
                    intIDFornitore = LeggiIntSicuro(objRow("IDFornitore"))
                Else
                    intIDFornitore = intIDAnagrafica
                End If

                Dim strRagioneSociale As String = LeggiTestoSicuro(objRow("RagSociale_Nominativo"))

                ' Se AccreditoIn fosse DBNull, il campo resta una stringa vuota
                Dim strNaccreditoInConto As String = LeggiTestoSicuro(objRow("AccreditoIn"))

                ' Tipo conto
                Dim intTipoConto As Integer = LeggiIntSicuro(objRow("IDTipoConto"))

                Dim bBloccato As Boolean = LeggiBoolSicuro(objRow("Bloccato"))

                Dim decImportoSaldato As Decimal = LeggiDecimalSicuro(objRow("ImportoSaldato"))
                Dim decImportoResiduo As Decimal = LeggiDecimalSicuro(objRow("ImportoResiduo"))

                Dim intIDBancaNominativo As Integer = LeggiIntSicuro(objRow("IDBancaNominativo"))
                Dim intIDBancaAzienda As Integer = LeggiIntSicuro(objRow("IDBancaAzienda"))

                Dim strDescrBancaAzienda As String = LeggiTestoSicuro(objRow("DescrBancaAzienda"))
                Dim strDescrbancaNominativo As String = LeggiTestoSicuro(objRow("DescrbancaNominativo"))

                Dim strNote As String = LeggiTestoSicuro(objRow("Note"))
                Dim strTipoPagamento As String = LeggiTestoSicuro(objRow("TipoPagamento"))

                ' Assegno incassato / versato
                Dim bAssegnoIncassato As Boolean = LeggiBoolSicuro(objRow("AssegnoIncassato"))

                ' -------------------- AGGIUNTA RIGA IN dg_RatePagamenti --------------------

                ' ============================================================
                '  AGGIORNAMENTO CAMPI STANDARD (da FiltraPagamentiFornitore)
                ' ============================================================
                Dim rigaNuovaNelloStorico As Integer = dgRatePagamenti.RowCount
                dgRatePagamenti.Rows.Add()

                dgRatePagamenti("dgIDPagamento", rigaNuovaNelloStorico).Value = intIDPagamento

                dgRatePagamenti("dgIDDocumento", rigaNuovaNelloStorico).Value = intIDDoc

                dgRatePagamenti("dgIDModPagamento", rigaNuovaNelloStorico).Value = intIDModPagamento

                ImpostaDataSuCella("dgDataRata", rigaNuovaNelloStorico, dtDataScadenzaRata)

                dgRatePagamenti("dgImportoRata", rigaNuovaNelloStorico).Value = dcImportoRata

                dgRatePagamenti("dgDescrizionePagamento", rigaNuovaNelloStorico).Value = strDescrPagamento

                dgRatePagamenti("dgSaldato", rigaNuovaNelloStorico).Value = bSaldato
                dgRatePagamenti("dgEntrata", rigaNuovaNelloStorico).Value = bEntrata
                dgRatePagamenti("dgUscita", rigaNuovaNelloStorico).Value = bUscita
                dgRatePagamenti("dgAcconto", rigaNuovaNelloStorico).Value = bAcconto

                dgRatePagamenti("dgTipoDocumento", rigaNuovaNelloStorico).Value = intTipoDoc
                dgRatePagamenti("dgDescrizioneDoc", rigaNuovaNelloStorico).Value = strDescrDoc
                dgRatePagamenti("dgNumeroDocumento", rigaNuovaNelloStorico).Value = strNumDoc
                dgRatePagamenti("dgImportoDocumento", rigaNuovaNelloStorico).Value = decImportoDoc

                dgRatePagamenti("dgIDAnagrafica", rigaNuovaNelloStorico).Value = intIDAnagrafica
                dgRatePagamenti("dgIDFornitore", rigaNuovaNelloStorico).Value = intIDFornitore

                ' Popolo la ragione sociale del fornitore, letta da
                ' TabPagamenti.RagSociale_Nominativo, nella cella dgRagSociale.
                dgRatePagamenti("dgRagSociale", rigaNuovaNelloStorico).Value = strRagioneSociale

                ImpostaDataSuCella("dgDataFattura", rigaNuovaNelloStorico, dtDataFattura)

                dgRatePagamenti("dgAccreditoInConto", rigaNuovaNelloStorico).Value = strNaccreditoInConto

                ImpostaDataSuCella("dgDataPagamento", rigaNuovaNelloStorico, dtDataPagamento)

                dgRatePagamenti("dgTipoConto", rigaNuovaNelloStorico).Value = intTipoConto
                dgRatePagamenti("dgBloccato", rigaNuovaNelloStorico).Value = bBloccato

                dgRatePagamenti("dgImportoSaldato", rigaNuovaNelloStorico).Value = decImportoSaldato
                dgRatePagamenti("dgImportoResiduo", rigaNuovaNelloStorico).Value = decImportoResiduo

                dgRatePagamenti("dgIDBancaNominativo", rigaNuovaNelloStorico).Value = intIDBancaNominativo

                dgRatePagamenti("dgIDBancaAzienda", rigaNuovaNelloStorico).Value = intIDBancaAzienda

                dgRatePagamenti("dgDescrBancaAzienda", rigaNuovaNelloStorico).Value = strDescrBancaAzienda
                dgRatePagamenti("dgDescrbancaNominativo", rigaNuovaNelloStorico).Value = strDescrbancaNominativo

                dgRatePagamenti("dgNote", rigaNuovaNelloStorico).Value = strNote
                dgRatePagamenti("dgTipoPagamento", rigaNuovaNelloStorico).Value = strTipoPagamento

                ' ============================================================
                '  AGGIORNAMENTO CAMPI EXTRA (da FiltraPagamentiRata)
                ' ============================================================
                dgRatePagamenti("ColAssegnoIncassato", rigaNuovaNelloStorico).Value = bAssegnoIncassato

                ' Data deposito effettivo assegno: NULL → nessuna data
                ImpostaDataSuCella("ColDataVersAssegni", rigaNuovaNelloStorico, dtDataVersamentoAssegno)

            Next

        Catch ex As Exception

            MessageBox.Show(
                "Errore durante il caricamento dei pagamenti del fornitore." & vbCrLf &
                ex.Message,
                "Pagamenti fornitore",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub txtAcconto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAcconto.GotFocus
        YellowColor(txtAcconto)
    End Sub

    Private Sub txtAcconto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAcconto.LostFocus
        Dim decImportoAcconto As Decimal

        WhiteColor(txtAcconto)

        If Len2(txtAcconto.Text) = 0 Then
            decImportoAcconto = 0
            txtAcconto.Text = Nothing

        Else
            decImportoAcconto = Convert.ToDecimal(txtAcconto.Text)
            txtAcconto.Text = String.Format("{0:N}", CDec(decImportoAcconto))
        End If

        RicalcolaSaldoPagamenti()

    End Sub

    Private Sub txtAcconto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAcconto.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If
        If e.KeyChar = "." Then KeyAscii = 44
        If txtAcconto.TextLength = 0 And KeyAscii = 44 Then KeyAscii = 0
        If KeyAscii = 44 And txtAcconto.Text.IndexOf(",") > 0 Then KeyAscii = 0

        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub btnPagamento_Click(sender As Object, e As EventArgs) Handles btnPagamento.Click

        Try

            ' --- Apre il Form di Inserimento modalità di pagamenti... --- '
            intElementoSel = 0
            Dim strPagam As String = cmbPagamento.Text

            AperturaForm.visModPagamento(Me)

            ' --- Ripopolo i Dataset per il Riferimento dei Datagrid dopo l'inserimento --- '
            Me.PopolaModPagamenti()

            If intElementoSel = 0 Or intElementoSel = 0 Then
                If (Len2(strPagam)) = 0 Then
                    cmbPagamento.Text = Nothing
                Else
                    cmbPagamento.Text = strPagam
                End If
            Else
                cmbPagamento.SelectedValue = intElementoSel
            End If

        Catch ex As Exception

            MessageBox.Show(
                "Errore durante l'aggiornamento delle modalità di pagamento." & vbCrLf &
                ex.Message,
                "Modalità di pagamento",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error)

        End Try

    End Sub

    Public Sub ScriviNeiPagamenti(intIDDoc As Integer, strDescrDoc As String)

        Dim strDescrPagamento As String
        Dim dtDataRata As Nullable(Of Date)

        Dim dcImportoRata As Decimal
        Dim bSaldato As Boolean

        Dim bEntrata As Boolean
        Dim bUscita As Boolean

        Dim strNaccreditoInConto As String
        Dim intTipoConto As Integer

        Dim bBloccato As Boolean

        Dim decImportoSaldato As Decimal
        Dim decImportoResiduo As Decimal

        Dim intIDBancaAzienda As Integer
        Dim intIDBancaNominativo As Integer

        Dim strDescrBancaAzienda As String
        Dim strDescrbancaNominativo As String
        Dim intModPagamento As Integer

        Dim dtDataFattura As New Date?(CDate(dteDataFattura.Value.Date))

        Dim strNumDoc = Trim(txtNumDoc.Text)
        Dim dcImportoDoc As Decimal = Convert.ToDecimal(txtTotImportoPagamento.Text)

        Dim bAcconto As Boolean

        Dim strNote As String
        Dim strTipoPagamento As String

        Dim dtDataPagamento As Nullable(Of Date)
        Dim dtDataVersAssegno As Nullable(Of Date)

        Dim bAssegnoIncassato As Boolean

        Dim intIDFornitore As Integer = Convert.ToInt32(txtIDFornitore.Text)
        Dim strNum_Doc_Fornitore = Trim(txtNumFatt.Text)

        Dim intTipoContatto As Integer = SQL_RicavaTipoContatto(intIDFornitore)

        Dim rigaDocNelloStorico As Integer

        Dim intIDpagatFornit As Integer

        For rigaDocNelloStorico = 0 To dgRatePagamenti.RowCount - 1
            If Not IsDBNull(dgRatePagamenti("dgIDPagamento", rigaDocNelloStorico).Value) Then
                intIDpagatFornit = dgRatePagamenti("dgIDPagamento", rigaDocNelloStorico).Value
            Else
                intIDpagatFornit = 0
            End If

            intModPagamento = Convert.ToInt32(dgRatePagamenti("dgIDModPagamento", rigaDocNelloStorico).Value)
            dcImportoRata = dgRatePagamenti("dgImportoRata", rigaDocNelloStorico).Value
            strDescrPagamento = Convert.ToString(dgRatePagamenti("dgDescrizionePagamento", rigaDocNelloStorico).Value)
            bSaldato = dgRatePagamenti("dgSaldato", rigaDocNelloStorico).Value

            bEntrata = dgRatePagamenti("dgEntrata", rigaDocNelloStorico).Value
            bUscita = dgRatePagamenti("dgUscita", rigaDocNelloStorico).Value
            intTipoDocumento = dgRatePagamenti("dgTipoDocumento", rigaDocNelloStorico).Value

            strNaccreditoInConto = dgRatePagamenti("dgAccreditoInConto", rigaDocNelloStorico).Value
            intTipoConto = dgRatePagamenti("dgTipoConto", rigaDocNelloStorico).Value

            bBloccato = dgRatePagamenti("dgBloccato", rigaDocNelloStorico).Value

            decImportoSaldato = dgRatePagamenti("dgImportoSaldato", rigaDocNelloStorico).Value
            decImportoResiduo = dgRatePagamenti("dgImportoResiduo", rigaDocNelloStorico).Value

            intIDBancaNominativo = dgRatePagamenti("dgIDBancaNominativo", rigaDocNelloStorico).Value
            intIDBancaAzienda = dgRatePagamenti("dgIDBancaAzienda", rigaDocNelloStorico).Value

            If Not IsDBNull(dgRatePagamenti("dgDescrBancaAzienda", rigaDocNelloStorico).Value) Then
                strDescrBancaAzienda = dgRatePagamenti("dgDescrBancaAzienda", rigaDocNelloStorico).Value

            Else
                strDescrBancaAzienda = ""
            End If

            If Not IsDBNull(dgRatePagamenti("dgDescrbancaNominativo", rigaDocNelloStorico).Value) Then
                strDescrbancaNominativo = dgRatePagamenti("dgDescrbancaNominativo", rigaDocNelloStorico).Value

            Else
                strDescrbancaNominativo = ""
            End If

            decImportoResiduo = dcImportoRata - decImportoSaldato

            dtDataPagamento = ToNullableDate(dgRatePagamenti("dgDataPagamento", rigaDocNelloStorico).Value)
            dtDataRata = ToNullableDate(dgRatePagamenti("dgDataRata", rigaDocNelloStorico).Value)
            dtDataVersAssegno = ToNullableDate(dgRatePagamenti("ColDataVersAssegni", rigaDocNelloStorico).Value)

            bAcconto = dgRatePagamenti("dgAcconto", rigaDocNelloStorico).Value

            Dim strAcconto As String
            If bAcconto = True Then
                strAcconto = "Acconto "
            Else
                strAcconto = Nothing
            End If

            If dgRatePagamenti("dgNote", rigaDocNelloStorico).Value <> Nothing Then
                strNote = dgRatePagamenti("dgNote", rigaDocNelloStorico).Value
            Else
                strNote = ""
            End If

            If Not IsDBNull(dgRatePagamenti("dgTipoPagamento", rigaDocNelloStorico).Value) = True Then
                strTipoPagamento = dgRatePagamenti("dgTipoPagamento", rigaDocNelloStorico).Value
            Else
                strTipoPagamento = "Non definito"
            End If

            If Not IsDBNull(dgRatePagamenti("ColAssegnoIncassato", rigaDocNelloStorico).Value) = True Then
                bAssegnoIncassato = CBool(dgRatePagamenti("ColAssegnoIncassato", rigaDocNelloStorico).Value)
            Else
                bAssegnoIncassato = False
            End If

            SQL_RegistraPagamenti(intModPagamento, strDescrPagamento, dtDataRata, dcImportoRata,
                                  bSaldato, bEntrata, bUscita, intTipoDocumento, strDescrDoc, intIDDoc,
                                  strNum_Doc_Fornitore, dtDataFattura, dcImportoDoc, intIDFornitore, Trim(txtNomInModifica.Text), strNaccreditoInConto,
                                  dtDataPagamento, decImportoResiduo, decImportoSaldato, intTipoConto, bBloccato, intIDBancaAzienda, intIDBancaNominativo,
                                  strDescrBancaAzienda, strDescrbancaNominativo, intTipoContatto, bAcconto, strNote, strTipoPagamento, dtDataVersAssegno, bAssegnoIncassato,
                                   False, intIDpagatFornit)

            Dim intIDPagamRegistr As Integer = SQL_UltimoIDPagamRegistrato(intTipoDocumento, intIDDoc)

            If bSaldato = True Then

                ' --- Procedo con il pagamento --- '
                ' --- Scrivo in primanota i movimenti --- '
                Dim intIDFilDoc As Integer = 0
                Dim decQtaCarica As Decimal = 0
                Dim decQtaScarica As Decimal = 0

                ' --- Converto la data di registrazione della fattura, in modo da --- '
                ' --- Ricavare la descrizione della data della fattura stessa --- '
                Dim dataFattura As Date = CDate(Me.dteDataFattura.Value.Date)
                Dim strdataFattura = DataPerDescrizione(dataFattura)

                If bUscita = True Then
                    ' --- Il movimento in primanota è in USCITA... --- '
                    SQL_RegistraPrimaNOtaContabile("Uscita", dtDataPagamento.GetValueOrDefault(Date.Today), "Pagamento - " & strAcconto &
                                                   strDescrizioneDoc & " N° " & strNum_Doc_Fornitore & " del " & strdataFattura,
                                                   Convert.ToDecimal(txtTotImportoPagamento.Text), strDescrPagamento, intIDUtenteConnesso, intIDBancaAzienda,
                                                   strDescrBancaAzienda, intAnnoDocumento, intIDDoc, strNaccreditoInConto, intIDPagamRegistr,
                                                   intTipoDocumento, intIDFornitore, Trim(txtNomInModifica.Text), intTipoConto, decImportoSaldato, strTipoPagamento, strNote,
                                                   intIDFilDoc, decQtaCarica, decQtaScarica, 0, 0D)
                Else
                    ' --- Il movimento è in ENTRATA... --- '
                    ' --- Scrivo il movimento in Primanota --- '
                    SQL_RegistraPrimaNOtaContabile("Entrata", dtDataPagamento.GetValueOrDefault(Date.Today), "Incasso - " & strAcconto &
                                                   strDescrizioneDoc & " N° " & strNum_Doc_Fornitore & " del " & strdataFattura,
                                                   Convert.ToDecimal(txtTotImportoPagamento.Text), strDescrPagamento, intIDUtenteConnesso, intIDBancaAzienda,
                                                   strDescrBancaAzienda, intAnnoDocumento, intIDDoc, strNaccreditoInConto, intIDPagamRegistr,
                                                   intTipoDocumento, intIDFornitore, Trim(txtNomInModifica.Text), intTipoConto, decImportoSaldato, strTipoPagamento, strNote,
                                                   intIDFilDoc, decQtaCarica, decQtaScarica, 0, 0D)
                End If
            End If

        Next rigaDocNelloStorico

        Call AggiornaIDPagamentiInDg(intIDDoc)

    End Sub

    Public Sub AggiornaIDPagamentiInDg(intIDDoc As Integer)

        Dim intIDPagamento As Integer
        Dim intRiga As Integer
        Dim strSQL As String = "SELECT IDPagamento FROM TabPagamenti WHERE IDDocumento = " & intIDDoc &
            " AND TipoDocumento = " & intTipoDocumento & " ORDER BY IDPagamento"
        Dim cmds = cl._command_for_SqlDataReader(strSQL, Nothing, Nothing, 0)
        Dim rsDoc = cmds.ExecuteReader(CommandBehavior.CloseConnection)

        Try
            While rsDoc.Read AndAlso intRiga < dgRatePagamenti.RowCount
                intIDPagamento = rsDoc("IDPagamento")
                dgRatePagamenti("dgIDPagamento", intRiga).Value = intIDPagamento
                intRiga += 1
            End While
        Finally
            rsDoc.Close()
        End Try

    End Sub

    Public Sub InserisciPagamentiPredefinitiAutom()

        If Registra = True Then
            If Len2(cmbPagamento.Text) = 0 Then
                Exit Sub
            Else
                If dgDettagli.RowCount = 0 Then
                    Exit Sub
                Else
                    InserisciRateInCollection()
                    ' --- Richiamo il riferimento del ricalcolo del saldo residuo dei pagamenti... --- '
                    RicalcolaSaldoPagamenti()

                End If
            End If
        End If

    End Sub

    Private Sub txtPercRitAcconto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPercRitAcconto.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            KeyAscii = 0
        ElseIf KeyAscii > 57 Then
            KeyAscii = 0
        End If
        If e.KeyChar = "." Then KeyAscii = 44
        If txtPercRitAcconto.TextLength = 0 And KeyAscii = 44 Then KeyAscii = 0
        If KeyAscii = 44 And txtPercRitAcconto.Text.IndexOf(",") > 0 Then KeyAscii = 0

        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub btnRegistra_Click(sender As Object, e As EventArgs) Handles btnRegistra.Click

        Dim intIDDoc As Integer

        ' --- Verifico se è stato correttamente selezionato un fornitore in fase di registrazione del documento... --- '
        If Len2(txtIDFornitore.Text) = 0 Then
            MessageBox.Show("Inserire un Fornitore dall'elenco!", "Campo Obbligatorio", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtNomInModifica.Focus()
            Exit Sub
        End If

        If TipologiaPagamenti_Inserita() = True Then

            If Len2(txtNumFatt.Text) = 0 Then
                MessageBox.Show("Inserire il numero della Fattura da registrare!", "Campo Obbligatorio", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtNumFatt.Focus()
                Exit Sub
            End If

            ' --- Converto la data di registrazione del documento nell'anno --- '
            DataDocumento = CDate(dteDataRegDoc.Value.Date)
            intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)

            Dim intnumDocu As Integer = Convert.ToInt32(txtNumDoc.Text)

            ' --- Verifico se ho selezionato un documento esistente --- '
            If Len2(txtIDFattura.Text) = 0 Then
                intIDDoc = 0
            Else
                intIDDoc = Convert.ToInt32(txtIDFattura.Text)
            End If

            If Registra = True Then
                ' --- Se sono in fase di nuova registrazione, prima di procedere a tutto --- '
                ' --- vado a verificare se per caso è stato immesso un numero di documento --- '
                ' --- già presente nel database, per lo stesso anno fiscale di riferimento --- '
                If VerificaEsistNumDoc() = True Then
                    Exit Sub
                End If
            End If

            ' --- Verifico l'eventuale esistenza di una fattura con gli stessi estremi di numero doc, --- '
            ' --- numero fattura fornitore e data doc fornitore tra quelle già registrate --- '
            ' --- in caso positivo non dovrà essere riregistrata --- '
            If SQL_VerifEsistFatturaFornitore(True) = True Then Exit Sub

            ' --- In base al valore di registra stabilisco se procedere o meno ad una nuova registrazione --- '
            ' --- Oppure modifico le registrazioni precedentemente effettuate.. --- '
            If Registra = True Then
                RegistraNuovoDoc()
            Else
                ' --- Richiamo il riferimento della modifica del documento... --- '
                ModificaDocumento(intIDDoc)
            End If

        End If

    End Sub

#End Region

End Class
