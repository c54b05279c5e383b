Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports GalsaNor.ModSQL_AggDocumenti
Imports GalsaNor.ModSQL_TabDocumentoDettaglio

Partial Public Class Form_Documenti
    Inherits Form
    ' Dichiarazioni variabili globali

    Dim intTipoDocumento As Integer   'Tipo documento del form corrente: può essere una Fattura, una Fattura Reverse Charge, un Ordine, un Documento di trasporto, ecc..
    Public Registra As Boolean



    Private Sub OrdiniAlFornitoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuIncludiOrdineAlFornitore.Click
        AperturaForm.ApriElencoDocDaIncludere(Me, txtIDAnagrafica.Text, intTipoDocumento, eTipoDoc.OrdineAlFornitore)
    End Sub

    Public Sub FiltraDocInclusi(ByVal intIDDoc As Integer, intTipoDoc As Integer)
        'Riempio la datagridview con i documenti inclusi nel documento (es Bolle in fattura)
        Dim ID, intIDDocIncluso As Integer
        Dim intIDTipoDocIncluso As Integer
        Dim strTipoDocumento, strRagSociale As String
        Dim strNumerazione, strDataDocumento As String
        Dim IDAnagrafica As Integer
        Dim decNettoAPagare As Decimal
        Dim dsDocInclusi As DataSet
        dgDocInclusi.Rows.Clear()

        dsDocInclusi = DSTabDocGenerati(intIDDoc, intTipoDoc)

        For intScorrimento As Integer = 0 To dsDocInclusi.Tables(0).Rows.Count - 1
            ID = 0
            strTipoDocumento = dsDocInclusi.Tables(0).Rows(intScorrimento)("DescrizioneDoc")
            strNumerazione = dsDocInclusi.Tables(0).Rows(intScorrimento)("Numerazione")
            strDataDocumento = dsDocInclusi.Tables(0).Rows(intScorrimento)("DataDocumento")
            intIDDocIncluso = dsDocInclusi.Tables(0).Rows(intScorrimento)("IDDocIncluso")
            intIDTipoDocIncluso = dsDocInclusi.Tables(0).Rows(intScorrimento)("IDTipoDocIncluso")
            strRagSociale = dsDocInclusi.Tables(0).Rows(intScorrimento)("RagSociale_Nominativo")
            IDAnagrafica = dsDocInclusi.Tables(0).Rows(intScorrimento)("IDAnagrafica")
            decNettoAPagare = dsDocInclusi.Tables(0).Rows(intScorrimento)("NettoAPagare")
            Dim i1 As Integer = 0
            i1 = dgDocInclusi.RowCount

            dgDocInclusi.Rows.Add()

            dgDocInclusi.Item(0, i1).Value = ID
            dgDocInclusi.Item(1, i1).Value = intIDDocIncluso
            dgDocInclusi.Item(2, i1).Value = intIDTipoDocIncluso
            dgDocInclusi.Item(3, i1).Value = strRagSociale
            dgDocInclusi.Item(4, i1).Value = strTipoDocumento
            dgDocInclusi.Item(5, i1).Value = strNumerazione
            dgDocInclusi.Item(6, i1).Value = strDataDocumento
            dgDocInclusi.Item(7, i1).Value = IDAnagrafica
            dgDocInclusi.Item(8, i1).Value = intIDDoc
            dgDocInclusi.Item(9, i1).Value = intTipoDoc
            dgDocInclusi.Item(10, i1).Value = decNettoAPagare
            i1 += 1
        Next intScorrimento
    End Sub

    Public Sub ScriviRifDocIncluso(ByVal intIDDoc As Integer, intIDTipoDoc As Integer)

        Try
            Dim intIDDocumento As Integer = intIDDoc
            Dim intTipoDocumento As Integer = intIDTipoDoc


            If dgDocInclusi Is Nothing Then Exit Sub
            If dgDocInclusi.RowCount = 0 Then Exit Sub 'Nessun documento incluso



            Dim SafeInt As Func(Of Object, Integer) =
        Function(valore As Object) As Integer
            If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0
            Try
                Return Convert.ToInt32(valore)
            Catch
                Return 0
            End Try
        End Function

            Dim SafeSng As Func(Of Object, Single) =
        Function(valore As Object) As Single
            If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0.0!
            Try
                Return Convert.ToSingle(valore, Globalization.CultureInfo.CurrentCulture)
            Catch
                Return 0.0!
            End Try
        End Function

            Dim SafeStr As Func(Of Object, String) =
        Function(valore As Object) As String
            If valore Is Nothing OrElse valore Is DBNull.Value Then Return ""
            Return Convert.ToString(valore).Trim()
        End Function

            Dim SafeDate As Func(Of Object, Date?) =
        Function(valore As Object) As Date?

            If valore Is Nothing OrElse valore Is DBNull.Value Then Return Nothing

            If TypeOf valore Is Date Then
                Dim d As Date = CDate(valore)
                If d.Year < 1753 Then Return Nothing
                Return d.Date
            End If

            Dim s As String = Convert.ToString(valore).Trim()

            If s = "" OrElse s = "  /  /" OrElse s = "/  /" Then Return Nothing

            Dim dtIta As Date
            If Date.TryParseExact(
            s,
            {"dd/MM/yyyy", "d/M/yyyy", "dd-MM-yyyy", "d-M-yyyy", "yyyy-MM-dd", "yyyyMMdd"},
            Globalization.CultureInfo.GetCultureInfo("it-IT"),
            Globalization.DateTimeStyles.None,
            dtIta) Then

                If dtIta.Year < 1753 Then Return Nothing
                Return dtIta.Date

            End If

            Dim dt As Date
            If Date.TryParse(s, dt) Then
                If dt.Year < 1753 Then Return Nothing
                Return dt.Date
            End If

            Return Nothing

        End Function

            Dim SafeIntGriglia As Func(Of Object, Integer) =
            Function(valore As Object) As Integer
                If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0
                Try
                    Return Convert.ToInt32(valore)
                Catch
                    Return 0
                End Try
            End Function

            Dim ds As DataSet = ModSQL_TabDocumentoDettaglio.SQL_DSTabDocumentoDettaglio(
            " WHERE IDDocumento = " & CStr(intIDDoc) &
            " AND IDArticolo <> 0 " &
            " AND IDDocIncluso <> 0", Nothing)

            If ds Is Nothing OrElse ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then Exit Sub

            Dim intIDArt As Integer
            Dim intIDDocIncluso As Integer
            Dim intIDTipoDocIncluso As Integer
            Dim valQtaInFattura As Single
            Dim strIDTipologia As String
            Dim strTaglia As String
            Dim strColore As String
            Dim strSerialeLotto As String
            Dim DataScadenzaLotto As Date?
            Dim DataProduzioneLotto As Date?
            Dim strIDFornitoreDiRiferimento As String

            intIDArt = 0
            intIDDocIncluso = 0
            intIDTipoDocIncluso = 0
            valQtaInFattura = 0.0
            strIDTipologia = ""
            strTaglia = ""
            strColore = ""
            strSerialeLotto = ""
            DataScadenzaLotto = Nothing
            DataProduzioneLotto = Nothing
            strIDFornitoreDiRiferimento = ""

            For intScorrimento As Integer = 0 To ds.Tables(0).Rows.Count - 1

                intIDDocIncluso = SafeInt(ds.Tables(0).Rows(intScorrimento)("IDDocIncluso"))

                intIDArt = SafeInt(ds.Tables(0).Rows(intScorrimento)("IDArticolo"))
                valQtaInFattura = SafeSng(ds.Tables(0).Rows(intScorrimento)("Quantità"))
                intIDTipoDocIncluso = SafeInt(ds.Tables(0).Rows(intScorrimento)("IDTipoDocIncluso"))

                strIDTipologia = SafeStr(ds.Tables(0).Rows(intScorrimento)("IDTipologiaArticolo"))
                strTaglia = SafeStr(ds.Tables(0).Rows(intScorrimento)("Taglia"))
                strColore = SafeStr(ds.Tables(0).Rows(intScorrimento)("Colore"))
                strSerialeLotto = SafeStr(ds.Tables(0).Rows(intScorrimento)("SerialeLotto"))

                DataScadenzaLotto = SafeDate(ds.Tables(0).Rows(intScorrimento)("Scadenza"))
                DataProduzioneLotto = SafeDate(ds.Tables(0).Rows(intScorrimento)("DataProduzioneLotto"))

                strIDFornitoreDiRiferimento = SafeStr(ds.Tables(0).Rows(intScorrimento)("IdFornitoreRiferimento"))

                If intIDTipoDocIncluso = eTipoDoc.OrdineAlFornitore OrElse intIDTipoDocIncluso = eTipoDoc.OrdiniCliente Then

                    AggiornaDettagliQtaInDocInclusi(
                    intIDDocIncluso,
                    intIDArt,
                    valQtaInFattura,
                    strIDTipologia,
                    strTaglia,
                    strColore,
                    strSerialeLotto,
                    DataScadenzaLotto,
                    DataProduzioneLotto,
                    strIDFornitoreDiRiferimento
                )

                    AggiornaQTAImpegnataPerIDArt(intIDArt)

                End If

            Next

            Dim intIDDocInclusoGrid As Integer
            Dim intIDTipoDocInclusoGrid As Integer

            For i As Integer = 0 To dgDocInclusi.RowCount - 1
                If dgDocInclusi.Rows(i).IsNewRow = False Then
                    intIDDocInclusoGrid = SafeIntGriglia(dgDocInclusi.Item(1, i).Value)
                    intIDTipoDocInclusoGrid = SafeIntGriglia(dgDocInclusi.Item(2, i).Value)

                    If intIDDocInclusoGrid <> 0 Then
                        Dim strStatoDocIncluso As String
                        strStatoDocIncluso = ScriviStatoDocINcluso(intIDDocInclusoGrid, intIDTipoDocInclusoGrid)

                        'Aggiorna lo stato del DDT (rimuove il simbolositenecessitasaldo)
                        ModSQL_AggDocumenti.SQL_ReimpostaStatoEmissioneFattura(
                        intIDDocInclusoGrid,
                        intIDTipoDocInclusoGrid,
                        strStatoDocIncluso,
                        intIDDocumento,
                        intIDTipoDoc
                    )

                        ' Qui eventuale solo ordini che chiudono
                        If intIDTipoDocInclusoGrid = eTipoDoc.OrdineAlFornitore OrElse intIDTipoDocInclusoGrid = eTipoDoc.OrdiniCliente Then

                            If ModuloFunzioniVarie2.SQL_SommaQtaDaConsegnare(intIDDocInclusoGrid) <= 0 Then
                                Using cn As New SqlConnection(DB_connessione.GetConnectionString())
                                    cn.Open()

                                    Dim upd As String = "UPDATE TabDocumenti SET [Evaso] = @Evaso WHERE IDDocumento = @IDDocumento"

                                    Using cmd As New SqlCommand(upd, cn)
                                        cmd.Parameters.Add("@Evaso", SqlDbType.Bit).Value = True
                                        cmd.Parameters.Add("@IDDocumento", SqlDbType.Int).Value = intIDDocInclusoGrid
                                        cmd.ExecuteNonQuery()
                                    End Using
                                End Using
                            End If

                        End If

                    End If
                End If
            Next

        Catch ex As Exception
            MessageBox.Show("Errore durante la scrittura dei riferimenti dei documenti inclusi." &
                    vbCrLf & ex.Message,
                    "Documenti inclusi",
                    MessageBoxButtons.OK,
                    MessageBoxIcon.Error)
        End Try
    End Sub

    Public Function ScriviStatoDocINcluso(ByVal intIDDocIncluso As Integer, intIDTipoDocIncluso As Integer) As String
        Dim strStatoDocIncluso As String
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        Dim strSql As String
        strSql = "SELECT IDDocumento, IDTipoDocumento, IDDocIncluso, IDTipoDocIncluso FROM  " &
        "TabDocumenti_Dettaglio GROUP BY IDDocumento, IDTipoDocumento, IDDocIncluso, IDTipoDocIncluso HAVING (IDDocIncluso = " & intIDDocIncluso & ") AND (IDTipoDocIncluso = " & intIDTipoDocIncluso & ")"
        da = New SqlDataAdapter(strSql, cn)

        ds = New DataSet

        cn.Open()
        Try
            da.Fill(ds, "TabDocumenti_Dettaglio")
        Finally
            cn.Close()
        End Try

        If ds.Tables("TabDocumenti_Dettaglio").Rows.Count > 1 Then
            strStatoDocIncluso = "più Documenti"
        Else
            strStatoDocIncluso = Me.strDescrizioneDocumento
        End If

        Return strStatoDocIncluso
    End Function

    Public Sub AggiornaDettagliQtaInDocInclusi(ByVal intIDDocIncluso As Integer,
                                               ByVal intIDArt As Integer,
                                               ByVal valQtaInFattura As Single,
                                               ByVal strIDTipologia As String,
                                               ByVal strTaglia As String,
                                               ByVal strColore As String,
                                               ByVal strSerialeLotto As String,
                                               ByVal DataScadenzaLotto As Date?,
                                               ByVal DataProduzioneLotto As Date?,
                                               ByVal strIDFornitoreDiRiferimento As String)

        Try
            If intIDDocIncluso <= 0 Then Exit Sub
            If intIDArt <= 0 Then Exit Sub
            If valQtaInFattura = 0.0F Then Exit Sub

            strIDTipologia = If(strIDTipologia Is Nothing, "", strIDTipologia.Trim())
            strTaglia = If(strTaglia Is Nothing, "", strTaglia.Trim())
            strColore = If(strColore Is Nothing, "", strColore.Trim())
            strSerialeLotto = If(strSerialeLotto Is Nothing, "", strSerialeLotto.Trim())
            strIDFornitoreDiRiferimento = If(strIDFornitoreDiRiferimento Is Nothing, "", strIDFornitoreDiRiferimento.Trim())

            Dim strWhere As New StringBuilder()

            strWhere.Append(" WHERE IDDocumento = @IDDocumento ")
            strWhere.Append(" AND IDArticolo = @IDArticolo ")

            Using cn As New SqlConnection(DB_connessione.GetConnectionString())
                Using cmd As New SqlCommand()
                    cmd.Connection = cn

                    cmd.Parameters.Add("@IDDocumento", SqlDbType.Int).Value = intIDDocIncluso
                    cmd.Parameters.Add("@IDArticolo", SqlDbType.Int).Value = intIDArt
                    cmd.Parameters.Add("@QtaInFattura", SqlDbType.Real).Value = valQtaInFattura

                    ' ==============================
                    ' DETTAGLI LOTTI: Seriale / Scadenza / Produzione / fornitore
                    ' ==============================

                    If strIDTipologia = "2" Then

                        If Len2(strSerialeLotto) <> 0 Then
                            strWhere.Append(" AND SerialeLotto = @SerialeLotto ")
                            cmd.Parameters.Add("@SerialeLotto", SqlDbType.NVarChar, 255).Value = strSerialeLotto
                        End If

                        If DataScadenzaLotto.HasValue Then
                            strWhere.Append(" AND Scadenza = @Scadenza ")
                            cmd.Parameters.Add("@Scadenza", SqlDbType.DateTime).Value = DataScadenzaLotto.Value.Date
                        End If

                        If DataProduzioneLotto.HasValue Then
                            strWhere.Append(" AND DataProduzioneLotto = @DataProduzioneLotto ")
                            cmd.Parameters.Add("@DataProduzioneLotto", SqlDbType.DateTime).Value = DataProduzioneLotto.Value.Date
                        End If

                        If Len2(strIDFornitoreDiRiferimento) <> 0 Then

                            Dim intIdFornitoreRiferimento As Integer = 0

                            If Integer.TryParse(strIDFornitoreDiRiferimento, intIdFornitoreRiferimento) = False Then
                                MessageBox.Show("ID fornitore di riferimento non valido.",
                                    "Aggiorna quantità documento incluso",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Warning)
                                Exit Sub
                            End If

                            strWhere.Append(" AND IdFornitoreRiferimento = @IdFornitoreRiferimento ")
                            cmd.Parameters.Add("@IdFornitoreRiferimento", SqlDbType.Int).Value = intIdFornitoreRiferimento

                        End If

                    ElseIf strIDTipologia = "4" Then

                        If Len2(strTaglia) <> 0 Then
                            strWhere.Append(" AND Taglia = @Taglia ")
                            cmd.Parameters.Add("@Taglia", SqlDbType.NVarChar, 100).Value = strTaglia
                        End If

                        If Len2(strColore) <> 0 Then
                            strWhere.Append(" AND Colore = @Colore ")
                            cmd.Parameters.Add("@Colore", SqlDbType.NVarChar, 100).Value = strColore
                        End If

                    End If

                    cmd.CommandText = _
                    "UPDATE TabDocumenti_Dettaglio SET " &
                    "QtaConsegnata = ISNULL(QtaConsegnata, 0) + @QtaInFattura, " &
                    "    QtaDaConsegnare = ISNULL([Quantità], 0) - (ISNULL(QtaConsegnata, 0) + @QtaInFattura) " &
                    strWhere.ToString()

                    cn.Open()

                    Dim righeAggiornate As Integer = cmd.ExecuteNonQuery()

                    If righeAggiornate = 0 Then
                        MessageBox.Show(
                            "Nessuna riga del documento incluso è stata aggiornata." & vbCrLf &
                            "Verificare lotto, scadenza, produzione, taglia/colore o fornitore di riferimento.",
                            "Aggiorna quantità documento incluso",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
                    End If

                End Using
            End Using

        Catch ex As Exception
            MessageBox.Show("Errore durante l'aggiornamento delle quantità nel documento incluso." & vbCrLf & ex.Message,
                "Aggiorna quantità documento incluso",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub txtNumDoc_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtNumDoc.KeyPress
        If Not IsNumeric(e.KeyChar) And Not Asc(e.KeyChar) = 8 Then e.Handled = True
    End Sub


    Private Sub btnNumerazione_Click(sender As Object, e As EventArgs) Handles btnNumerazione.Click
        Dim strTesto As String

        Try
            ' reset per sicurezza
            VariabiliGlobali.intElementoSel = 0

            ' salva il valore attuale prima di aprire la numerazione
            strTesto = Trim(cmbNr2.Text)

            visNumSec()

            ' Se non ha selezionato nulla ripristina il valore precedente
            ' Solo se il campo aveva già una numerazione precedente
            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = 0 Then

                ' Lascio perdere /xxxx perche automaticamente viene rimesso l'anno

                If Len2(strTesto) = 0 Then
                    ' (NON C'ERA NUMERAZIONE PREVISTA PRI STORICAMENTE)
                    cmbNr2.Text = Nothing
                Else
                    cmbNr2.Text = strTesto
                End If

            Else

                cmbNr2.Text = Trim(VariabiliGlobali.cl.sqlScalar_str("select Descrizione from TabNumerazioneSec where IDNumSec = " & VariabiliGlobali.intElementoSel & "").ToString)

                Dim DataDocumento As Date = DataDoc.Value.Date
                intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)

                ' Qui scateno il numeratore automatico in caso sia una nuova registrazione 
                If Registra = True Then

                    Dim strNr2 As String

                    If Len2(cmbNr2.Text) = 0 Then
                        strNr2 = ""
                    Else
                        strNr2 = Trim(cmbNr2.Text)
                    End If

                    txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, strNr2, intTipoDocumento)
                    txtNumerazAnno.Text = "/" & Convert.ToString(intAnnoDocumento)

                End If

            End If

        Catch ex As Exception
            MessageBox.Show("Errore durante il calcolo del numero documento." & vbCrLf & ex.Message,
                    "Numerazione documento",
                    MessageBoxButtons.OK,
                    MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub cmbNr2_Validating(sender As Object, e As CancelEventArgs) Handles cmbNr2.Validating
        Dim DataDocumento As Date
        Dim strNr2 As String

        Try
            ' Qui scateno il numeratore automatico in caso sia una nuova registrazione 
            If Registra = False Then Exit Sub

            DataDocumento = DataDoc.Value.Date
            intAnnoDocumento = DataDocumento.Year
            strNr2 = ""

            If String.IsNullOrWhiteSpace(cmbNr2.Text) = False Then strNr2 = cmbNr2.Text.Trim()

            txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, strNr2, intTipoDocumento)
            txtNumerazAnno.Text = "/" & intAnnoDocumento.ToString()

        Catch ex As Exception
            e.Cancel = True
            MessageBox.Show("Errore durante il calcolo del nuovo numero documento." & vbCrLf & ex.Message,
                "Numerazione documento",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub cmbNr2_Validating()
        Dim DataDocumento As Date
        Dim strNr2 As String

        Try
            ' Qui scateno il numeratore automatico in caso sia una nuova registrazione 
            If Registra = False Then Exit Sub

            DataDocumento = DataDoc.Value.Date

            intAnnoDocumento = DataDocumento.Year
            strNr2 = ""

            If Len2(cmbNr2.Text) <> 0 Then strNr2 = Trim(cmbNr2.Text)

            txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, strNr2, intTipoDocumento)
            txtNumerazAnno.Text = "/" & intAnnoDocumento.ToString()

        Catch ex As Exception
            MessageBox.Show("Errore durante il calcolo del numero documento." & vbCrLf & ex.Message,
                    "Numerazione documento",
                    MessageBoxButtons.OK,
                    MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function TryLeggiDataSaldoDocumento(ByRef dataSaldoDoc As Date?) As Boolean
        Try
            dataSaldoDoc = Nothing

            Dim strDataSaldoDoc As String = SafeText(txtDataSaldoDoc.Text).Trim()

            If System.Text.RegularExpressions.Regex.Replace(strDataSaldoDoc, "[^0-9]", "") = "" Then
                Return True
            End If

            If Not txtDataSaldoDoc.MaskCompleted Then
                MessageBox.Show("La data saldo documento è incompleta.",
                "Data saldo documento",
                MessageBoxButtons.OK,
                MessageBoxIcon.Warning)
                txtDataSaldoDoc.Focus()
                Return False
            End If

            dataSaldoDoc = ToNullableDate(strDataSaldoDoc)

            If dataSaldoDoc Is Nothing Then
                MessageBox.Show("La data saldo documento non è valida.",
                "Data saldo documento",
                MessageBoxButtons.OK,
                MessageBoxIcon.Warning)
                txtDataSaldoDoc.Focus()
                Return False
            End If

            Return True

        Catch ex As Exception
            MessageBox.Show("Errore durante la verifica della data saldo documento." & vbCrLf & ex.Message,
            "Data saldo documento",
            MessageBoxButtons.OK,
            MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Function TryLeggiDataDocumentoDatabase(ByVal intIDDoc As Integer, ByRef dataDocumentoDatabase As Date) As Boolean
        Try
            If intIDDoc <= 0 Then
                MessageBox.Show("L'ID del documento da modificare non è valido.",
                "Modifica documento",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error)
                Return False
            End If

            Dim dataDocumentoDatabaseNullable As Date?

            dataDocumentoDatabaseNullable = ToNullableDate(
            VariabiliGlobali.cl.sqlScalar_date("SELECT DataDocumento FROM TabDocumenti WHERE IDDocumento = " & CStr(intIDDoc))
        )

            If dataDocumentoDatabaseNullable Is Nothing Then
                MessageBox.Show("Non è stato possibile leggere la data originale del documento.",
                    "Modifica documento",
                    MessageBoxButtons.OK,
                    MessageBoxIcon.Error)
                Return False
            End If

            Me._DataDocumentoOriginale = dataDocumentoDatabaseNullable.Value.Date
            dataDocumentoDatabase = Me._DataDocumentoOriginale.Value.Date

            Return True

        Catch ex As Exception
            MessageBox.Show("Errore durante la lettura della data originale del documento." & vbCrLf & ex.Message,
        "Modifica documento",
        MessageBoxButtons.OK,
        MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Function GestisciCambioAnnoDocumento(ByVal dataDocumentoDatabase As Date, ByVal nuovaDataDocumento As Date) As Boolean

        Try
            Dim anno As Integer = nuovaDataDocumento.Year

            If dataDocumentoDatabase.Year <> anno Then

                ' === Cambio anno: chiedo se vuole azzerare il numero ===
                Dim risposta As DialogResult =
        MessageBox.Show(
        "Attenzione: è stato cambiato l'anno del documento." & vbCrLf &
        "Vuoi continuare dall'ultimo numero del " & anno & "?" & vbCrLf & vbCrLf &
        "Sì = assegna il prossimo numero disponibile del nuovo anno" & vbCrLf &
        "No = conserva il numero corrente" & vbCrLf &
        "Annulla = non salvare le modifiche",
        My.Application.Info.Title,
        MessageBoxButtons.YesNoCancel,
        MessageBoxIcon.Question)


                If risposta = DialogResult.Cancel Then
                    Return False
                End If

                If risposta = DialogResult.Yes Then
                    Dim nr2 As String = SafeText(cmbNr2.Text).Trim()
                    txtNumDoc.Text = SQL_NuovoNumeroDoc(anno, nr2, intTipoDocumento).ToString()
                End If

            End If

            intAnnoDocumento = anno
            txtNumerazAnno.Text = "/" & anno.ToString()

            Return True

        Catch ex As Exception
            MessageBox.Show("Errore durante la gestione del cambio anno del documento." & vbCrLf & ex.Message,
                            "Modifica documento",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            Return False
        End Try

    End Function


End Class
