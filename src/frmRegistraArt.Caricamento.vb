Imports System.Xml

Partial Public Class frmRegistraArt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets up the form from the invoice file in a fixed order. The combos are filled first so that
    ''' SelectedValue can match their ValueMember. The document type is then mapped into _intTipoDoc
    ''' before popolaArticoli, which reads it. Last, the grids are filled and the saved checkbox
    ''' states are restored.
    ''' </summary>
    Private Sub frmRegistraArt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' utilizzo l'istruzione seguente per modificare l'icona del form 
        Me.Icon = IconaProgramma()

        ' Binding the combos comes before any SelectedValue assignment; otherwise the IDs set
        ' below would have no items to match.
        PopolaCmbMagazzino()
        PopolaModPagamenti()

        Dim strModPAgamento As String

        ' Takes the payment-method code from the invoice. It is then turned into a local payment
        ' method in two lookups: invoice code to TabCodificaFattPA description, then description
        ' to TabModalitaPagamento.TipoPagamento.
        strModPAgamento = _RicavaValoreTag_(_sNOmeFIle, "ModalitaPagamento", _
                                    "FatturaElettronicaBody/DatiPagamento/DettaglioPagamento")


        ' Single quotes are doubled so that a code containing an apostrophe still yields a valid
        ' string literal.
        Dim strTipoPagamento As String = cl.sqlScalar_str("SELECT descrizione FROM TabCodificaFattPA WHERE Codifica = '" & Replace(strModPAgamento, "'", "''") & "'")

        ' ora devo fare un ciclo che mi scorre tutte le Modalità di Pagamento fino a che non ne trovo una 
        ' con TipoPagamento=strTipoPagamento
        ' A quel punto uso la sua descrizione che mi permette di estrarre l'ID modalità di pagamento


        Dim lngIDModPagamento As Integer = cl._sqlScalar_int("SELECT IDModPagamento " & _
                                    "FROM TabModalitaPagamento WHERE " & _
                                    "TipoPagamento = '" & Replace(strTipoPagamento, "'", "''") & "'", Nothing)


        Dim strDescrModPagamento As String = cl.sqlScalar_str("SELECT descrizione FROM TabModalitaPagamento " & _
                                   "WHERE TipoPagamento = '" & Replace(strTipoPagamento, "'", "''") & "'")


        ' A result of 0 means no local payment method has that TipoPagamento, so the combo falls
        ' back to the default payment method.
        If lngIDModPagamento <> 0 Then
            cmbPagamento.SelectedValue = lngIDModPagamento
        Else
            cmbPagamento.SelectedValue = SQL_Predefinto_InTabModalitaPagamento()
        End If


        ' utilizzo l'Id dell'Utente loggato per sapere se è associato ad un'azienda
        ' la variabile intIDUtenteConnesso è stata inizializzata all'avvio del programma

        Dim lngIDUtenteAzConnesso As Integer
        ' A non-zero value ties the logged-in user to a warehouse. The combo is then locked to
        ' that warehouse; otherwise the parameter default is used, or ID 1 when no default is set.
        lngIDUtenteAzConnesso = MagazzinoAssociatoUtente
        ' Se è associato ad un'azienda 
        If lngIDUtenteAzConnesso <> 0 Then
            ' imposto la combo come non editabile dall'utente perchè associata ad un utente/magazzino
            Me.cmbMagazzino.Enabled = False
            ' memorizzo nella varibile l'ID del magazzino associato all'utente
            Dim lngID_UtenteConnessoMagazzino = cl._sqlScalar_int( _
     "SELECT IDMagazzino FROM UTENTI WHERE IDUtente = '" & _
     CStr(intIDUtenteConnesso) & "'", Nothing)

            ' imposto la combo in modo predefinito sull'ID recuperato dal database per l'utente connesso
            Me.cmbMagazzino.SelectedValue = lngID_UtenteConnessoMagazzino
        Else
            ' Se NON è associato ad un'azienda 
            ' reperisco l'ID del magazzino predefinito

            Dim lngIDMagazzPred As Integer = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)

            If lngIDMagazzPred <> 0 Then
                ' se l'ID magazzino predefinito è stato trovato seleziono
                ' il magazzino predefinito nella combo
                cmbMagazzino.SelectedValue = lngIDMagazzPred
            Else
                ' se l'ID magazzino predefinito non è stato trovato seleziono
                ' il magazzino predefinito nella combo
                cmbMagazzino.SelectedValue = 1
            End If

            ' abilito comunque la combo magazzino anche se è settato su uno
        End If

        chkSeleziona.Checked = True

        Dim strTipoDoc As String
        strTipoDoc = _RicavaValoreTag_(_sNOmeFIle, "TipoDocumento", _
                                   "FatturaElettronicaBody/DatiGenerali/DatiGeneraliDocumento")

        ' Deferred invoices TD24 and TD25 share code 10 with TD01. Any other TipoDocumento leaves
        ' _intTipoDoc unchanged.
        Select Case strTipoDoc
            Case "TD01" ' fattura
                _intTipoDoc = 10

            Case "TD04" ' nota di credito
                _intTipoDoc = 13
            Case "TD05" ' nota di debito
                _intTipoDoc = 3
            Case "TD24" ' fattura differita
                _intTipoDoc = 10
            Case "TD25" ' fattura differita
                _intTipoDoc = 10
        End Select

        ' The articles grid and the payment-schedule grid are filled independently; each one
        ' reloads the XML file on its own.
        popolaArticoli()
        popolaScadenze()

        ' Each checkbox state is read back by control name and form Name, so renaming a control or
        ' the form changes which saved state is loaded.
        opzMovimentaMagazzino.Checked = _VisStatoCheckBox("opzMovimentaMagazzino", Name) ' visualizza stato del campo
        opzAggPrzForn.Checked = _VisStatoCheckBox("opzAggPrzForn", Name) ' visualizza stato del campo
        chkAggListini.Checked = _VisStatoCheckBox("chkAggListini", Name) ' visualizza stato del campo
        chkAggCodiceProdotto.Checked = _VisStatoCheckBox("chkAggCodiceProdotto", Name) ' visualizza stato del campo
        chkAggDescrizProdotto.Checked = _VisStatoCheckBox("chkAggDescrizProdotto", Name) ' visualizza stato del campo

    End Sub

    ''' <summary>
    ''' Click fires after the checkbox has already toggled. Unchecked re-derives the method from the
    ''' invoice, through the same two lookups as Load. Checked forces the default payment method.
    ''' </summary>
    Private Sub chkModPagamentoPredef_Click(sender As Object, e As EventArgs) Handles chkModPagamentoPredef.Click
        If chkModPagamentoPredef.Checked = False Then
            Dim strModPAgamento As String

            strModPAgamento = _RicavaValoreTag_(_sNOmeFIle, "ModalitaPagamento", _
                                        "FatturaElettronicaBody/DatiPagamento/DettaglioPagamento")

            Dim strTipoPagamento As String = cl.sqlScalar_str("SELECT descrizione FROM TabCodificaFattPA WHERE Codifica = '" & Replace(strModPAgamento, "'", "''") & "'")

            ' ora devo fare un ciclo che mi scorre tutte le Modalità di Pagamento fino a che non ne trovo una 
            ' con TipoPagamento=strTipoPagamento
            ' A quel punto uso la sua descrizione che mi permette di estrarre l'ID modalità di pagamento


            Dim lngIDModPagamento As Integer = cl._sqlScalar_int("SELECT IDModPagamento " & _
                                        "FROM TabModalitaPagamento WHERE " & _
                                        "TipoPagamento = '" & Replace(strTipoPagamento, "'", "''") & "'", Nothing)


            Dim strDescrModPagamento As String = cl.sqlScalar_str("SELECT descrizione FROM TabModalitaPagamento " & _
                                       "WHERE TipoPagamento = '" & Replace(strTipoPagamento, "'", "''") & "'")


            ' As in Load, a missing mapping (ID 0) also falls back to the default.
            If lngIDModPagamento <> 0 Then
                cmbPagamento.SelectedValue = lngIDModPagamento
            Else
                cmbPagamento.SelectedValue = SQL_Predefinto_InTabModalitaPagamento()
            End If
        Else
            cmbPagamento.SelectedValue = SQL_Predefinto_InTabModalitaPagamento()
        End If
    End Sub


    ''' <summary>
    ''' Binds the warehouse combo to TabMagazzini, showing Magazzino and keeping IDMagazzino as the
    ''' value that Load selects.
    ''' </summary>
    Public Sub PopolaCmbMagazzino()
        Dim cn As SqlClient.SqlConnection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Dim strSQL As String
        Dim ds As DataSet
        Dim dt As DataTable

        strSQL = "SELECT * FROM TabMagazzini ORDER BY IDMagazzino"
        '-----------------------
        ds = New DataSet
        ds = cl._DataSet(strSQL, "TabMagazzini")
        dt = ds.Tables("TabMagazzini")

        cmbMagazzino.DataSource = dt

        ' associo alla tendina il campo Magazzino della tabella TabMagazzini
        cmbMagazzino.DisplayMember = "Magazzino"

        ' associo alla tendina il campo IDMagazzino della tabella TabMagazzini
        cmbMagazzino.ValueMember = "IDMagazzino"

    End Sub

    ''' <summary>
    ''' Binds the payment combo, sorted by description, with IDModPagamento as the value used by
    ''' both Load and the Click handler.
    ''' </summary>
    Sub PopolaModPagamenti()

        Dim strSQL As String
        Dim ds As DataSet
        Dim dt As DataTable
        strSQL = "SELECT Descrizione, IDModPagamento " & _
                 "FROM TabModalitaPagamento " & _
                 "ORDER BY Descrizione"
        '-----------------------
        ds = New DataSet
        ds = cl._DataSet(strSQL, "TabModalitaPagamento")
        dt = ds.Tables("TabModalitaPagamento")
        cmbPagamento.DataSource = dt
        ' dt.TableName contiene TabModalitaPagamento
        cmbPagamento.DisplayMember = "Descrizione"
        cmbPagamento.ValueMember = "IDModPagamento"

    End Sub

    ''' <summary>
    ''' Fills dgArticoli in two passes. First comes at most one pension-fund contribution row per
    ''' DatiGeneraliDocumento, then one row per DettaglioLinee. Rows are added by taking RowCount as
    ''' the new index before Rows.Add, so the grid must not contain a new-row placeholder that
    ''' shifts the count.
    ''' </summary>
    Sub popolaArticoli()

        Dim xmldoc As New XmlDocument()
        Dim xmlnodeList As XmlNodeList
        xmldoc.Load(_sNOmeFIle)
        ' Invoice lines across all bodies of the file are listed here and processed in the second
        ' loop.
        xmlnodeList = xmldoc.DocumentElement.SelectNodes("FatturaElettronicaBody/DatiBeniServizi/DettaglioLinee")

        Dim lngQta As String = ""

        Dim strAliquotaIva As String = ""
        Dim strRitenuta As String = ""

        Dim strDescrizione As String = ""

        Dim decImponibile As Decimal
        Dim decQuantita As Decimal
        Dim strAliquotaRit As String = ""
        Dim strImportoRit As String = ""
        Dim strCausalePagamentoRit As String = ""
        Dim strTipoRitenutaRit As String = ""

        Dim strImportoCassaPrev As String = ""
        Dim strAliquotaIVACassaPrev As String = ""
        Dim strRitenutaCassaPrev As String = ""

        ' rende inattiva la casella che consente poi di disinibire
        ' la registrazione sul magazzino degli articoli selezionati
        If _intTipoDoc = 13 Then
            ' A credit note starts with the select-all checkbox cleared, matching the per-row rule
            ' further down where credit-note lines are never preselected.
            chkSeleziona.Checked = False
        End If

        Dim xmldoc2 As New XmlDocument()
        Dim xmlnode2 As XmlNodeList
        xmldoc2.Load(_sNOmeFIle)

        ' Withholding and pension-fund data sit in the general document section. They are read
        ' once per body rather than per line.
        xmlnode2 = xmldoc2.DocumentElement.SelectNodes("FatturaElettronicaBody/DatiGenerali/DatiGeneraliDocumento")

        ' Each missing withholding tag becomes an empty string, so the textboxes show blank
        ' instead of a stale value.
        For Each nodo As XmlNode In xmlnode2
            If nodo.SelectSingleNode("DatiRitenuta/AliquotaRitenuta") IsNot Nothing Then
                strAliquotaRit = nodo.SelectSingleNode("DatiRitenuta/AliquotaRitenuta").InnerText
            Else
                strAliquotaRit = ""
            End If
            If nodo.SelectSingleNode("DatiRitenuta/ImportoRitenuta") IsNot Nothing Then
                strImportoRit = nodo.SelectSingleNode("DatiRitenuta/ImportoRitenuta").InnerText
            Else
                strImportoRit = ""
            End If


            If nodo.SelectSingleNode("DatiRitenuta/CausalePagamento") IsNot Nothing Then
                strCausalePagamentoRit = nodo.SelectSingleNode("DatiRitenuta/CausalePagamento").InnerText
            Else
                strCausalePagamentoRit = ""
            End If
            If nodo.SelectSingleNode("DatiRitenuta/TipoRitenuta") IsNot Nothing Then
                strTipoRitenutaRit = nodo.SelectSingleNode("DatiRitenuta/TipoRitenuta").InnerText
            Else
                strTipoRitenutaRit = ""
            End If
            ' Visualizzazione della ritenuta valide per tutte le linee
            ' come nella versione di GARSAVIA
            txtAliquotaRitenuta.Text = strAliquotaRit
            txtImportoRitenuta.Text = strImportoRit
            txtCodiceRit.Text = strCausalePagamentoRit
            txtTipoRItenuta.Text = strTipoRitenutaRit

            ' contributo previdenziale

            If nodo.SelectSingleNode("DatiCassaPrevidenziale/ImportoContributoCassa") IsNot Nothing Then
                strImportoCassaPrev = nodo.SelectSingleNode("DatiCassaPrevidenziale/ImportoContributoCassa").InnerText
                ' The XML decimal point is swapped for a comma, so the parse expects a culture
                ' whose decimal separator is a comma. For example, 35.20 becomes 35,20 and parses
                ' as 35.2. decImponibile is reused here to carry the contribution amount into the
                ' row below.
                decImponibile = Convert.ToDecimal(strImportoCassaPrev.Replace(".", ","))
            Else
                strImportoCassaPrev = "0"
            End If

            If nodo.SelectSingleNode("DatiCassaPrevidenziale/AliquotaIVA") IsNot Nothing Then
                strAliquotaIVACassaPrev = nodo.SelectSingleNode("DatiCassaPrevidenziale/AliquotaIVA").InnerText
            Else
                strAliquotaIVACassaPrev = "0"
            End If
            If nodo.SelectSingleNode("DatiCassaPrevidenziale/Ritenuta") IsNot Nothing Then
                strRitenutaCassaPrev = nodo.SelectSingleNode("DatiCassaPrevidenziale/Ritenuta").InnerText
            End If

            ' The contribution becomes a pseudo-line. It has line number -1 to set it apart from
            ' real NumeroLinea values, article ID 0, quantity 1 and the contribution amount as
            ' price, and it is left unselected.
            If strImportoCassaPrev <> "0" Then
                Dim intR As Integer
                ' Aggiungi contributo    
                intR = dgArticoli.RowCount
                dgArticoli.Rows.Add()

                dgArticoli.Rows.Item(intR).Cells("seleziona").Value = False
                dgArticoli.Rows.Item(intR).Cells("colNumLinea").Value = -1
                dgArticoli.Rows.Item(intR).Cells("colCodArticolo").Value = ""
                dgArticoli.Rows.Item(intR).Cells("ColCodArticoloForn").Value = ""
                dgArticoli.Rows.Item(intR).Cells("colDescrizione").Value = "Contributo previdenziale"
                dgArticoli.Rows.Item(intR).Cells("colPrezzo").Value = decImponibile
                dgArticoli.Rows.Item(intR).Cells("colQuantità").Value = FormatNumber(1, 1)
                dgArticoli.Rows.Item(intR).Cells("colNote").Value = ""
                dgArticoli.Rows.Item(intR).Cells("colAliquotaIva").Value = strAliquotaIVACassaPrev
                dgArticoli.Rows.Item(intR).Cells("colIDarticolo").Value = 0

                ' Only the literal "SI" marks the contribution as subject to withholding; any
                ' other text, or an absent tag, leaves it unmarked.
                If strRitenutaCassaPrev = "SI" Then
                    dgArticoli.Rows.Item(intR).Cells("Col_CalcRitAcconto").Value = True
                Else
                    dgArticoli.Rows.Item(intR).Cells("Col_CalcRitAcconto").Value = False
                End If

            End If

        Next

        ' ora agiungo tutte le altre linee articolo 
        For Each nodo As XmlNode In xmlnodeList

            Dim strCodiceArticoloFornitore As String
            Dim lngID_Articolo As Integer

            Dim strCodiceArticolo As String
            Dim strNumeroLinea As String = ""
            Dim strInsert As String

            Dim CBbox As Boolean

            Dim intR2 As Integer
            ' The row is added before its values are read, so every DettaglioLinee produces
            ' exactly one grid row.
            intR2 = dgArticoli.RowCount
            dgArticoli.Rows.Add()

            If nodo.SelectSingleNode("CodiceArticolo/CodiceValore") IsNot Nothing Then
                strCodiceArticoloFornitore = nodo.SelectSingleNode("CodiceArticolo/CodiceValore").InnerText
            Else
                strCodiceArticoloFornitore = ""
            End If
            ' NumeroLinea, Descrizione and PrezzoUnitario are read without a presence check. A
            ' line missing any of them throws and stops the loading.
            strNumeroLinea = nodo.SelectSingleNode("NumeroLinea").InnerText
            ' carica le informazioni che permettono di creare un articolo
            strDescrizione = nodo.SelectSingleNode("Descrizione").InnerText

            ' Same comma-decimal conversion as for the contribution. For example, PrezzoUnitario
            ' 12.50 gives 12.5.
            decImponibile = Convert.ToDecimal(nodo.SelectSingleNode("PrezzoUnitario").InnerText.Replace(".", ","))

            ' A missing quantity is treated as 0, a missing VAT rate as "0", and a missing
            ' Ritenuta as "NO".
            If nodo.SelectSingleNode("Quantita") IsNot Nothing Then
                lngQta = nodo.SelectSingleNode("Quantita").InnerText
            Else
                lngQta = "0"
            End If

            decQuantita = Convert.ToDecimal(lngQta.Replace(".", ","))

            If nodo.SelectSingleNode("AliquotaIVA") IsNot Nothing Then
                strAliquotaIva = nodo.SelectSingleNode("AliquotaIVA").InnerText
            Else
                strAliquotaIva = "0"
            End If


            If nodo.SelectSingleNode("Ritenuta") IsNot Nothing Then
                strRitenuta = nodo.SelectSingleNode("Ritenuta").InnerText
            Else
                strRitenuta = "NO"
            End If


            ' The article is matched only by the supplier's code against ARTICOLI.CodiceFornitore.
            ' ID and internal code come from two separate queries with the same filter. Without a
            ' supplier code, the line stays unmatched with ID 0.
            If Len2(strCodiceArticoloFornitore) <> 0 Then
                strInsert = "SELECT IDArticolo FROM ARTICOLI WHERE " & _
                            " CodiceFornitore = '" & Replace(strCodiceArticoloFornitore, "'", "''") & "'"
                lngID_Articolo = cl._sqlScalar_int(strInsert, Nothing)

                strCodiceArticolo = cl.sqlScalar_str("SELECT CodiceArticolo FROM ARTICOLI WHERE " & _
                                                              " CodiceFornitore = '" & Replace(strCodiceArticoloFornitore, "'", "''") & "'")
            Else
                lngID_Articolo = 0
                strCodiceArticolo = ""
            End If


            Dim strNote As String
            ' Notes rule. An unmatched line with a non-zero price is NON PRESENTE, and any matched
            ' line is PRESENTE. An unmatched zero-price line, for example a descriptive text line,
            ' gets no note.
            If decImponibile <> 0 And lngID_Articolo = 0 Then
                strNote = "NON PRESENTE"
            ElseIf lngID_Articolo <> 0 Then
                strNote = "PRESENTE"
            Else
                strNote = ""
            End If


            ' Preselection rule. Credit-note lines are never selected; otherwise a line is
            ' selected only when its unit price is above zero. A 0 or negative price stays
            ' unselected.
            If _intTipoDoc = 13 Then
                CBbox = False
            Else
                If decImponibile > 0 Then
                    CBbox = True
                Else
                    CBbox = False
                End If
            End If

            ' Codice che estrae gli sconti a partire dal nodo ScontiMaggiorazione

            Dim arrSconto As New ArrayList

            Dim xmlnod As XmlNodeList

            ' The discounts are read from this line's own node, so only its own
            ' ScontoMaggiorazione entries are found.
            xmlnod = nodo.SelectNodes("ScontoMaggiorazione")

            For Each nodo3 As XmlNode In xmlnod
                ' A ScontoMaggiorazione without Percentuale throws on InnerText. The empty Catch
                ' skips it, so only percentage entries are kept, in document order.
                Try
                    arrSconto.Add(nodo3.SelectSingleNode("Percentuale").InnerText)
                Catch ex As Exception
                End Try

            Next

            Dim i2 As Integer = 0
            ' The first five percentages fill colSconto1 to colSconto5 in order, and any further
            ' ones are dropped. For example, 10.00 and 5.00 give colSconto1 = 10 and colSconto2 =
            ' 5, with the rest left empty.
            For Each Icc In arrSconto
                i2 += 1
                ' Icc is untyped, so Replace and the assignment are resolved at run time, string
                ' first, then Decimal.
                Icc = Convert.ToDecimal(Icc.Replace(".", ","))
                If i2 = 1 Then
                    dgArticoli.Rows(intR2).Cells("colSconto1").Value = Icc
                End If
                If i2 = 2 Then
                    dgArticoli.Rows(intR2).Cells("colSconto2").Value = Icc
                End If
                If i2 = 3 Then
                    dgArticoli.Rows(intR2).Cells("colSconto3").Value = Icc
                End If
                If i2 = 4 Then
                    dgArticoli.Rows(intR2).Cells("colSconto4").Value = Icc
                End If
                If i2 = 5 Then
                    dgArticoli.Rows(intR2).Cells("colSconto5").Value = Icc
                End If

            Next

            ' Fine codice che estrare gli sconti a partire dal nodo ScontiMaggiorazione

            dgArticoli.Rows.Item(intR2).Cells("seleziona").Value = CBbox
            dgArticoli.Rows.Item(intR2).Cells("colNumLinea").Value = strNumeroLinea

            dgArticoli.Rows.Item(intR2).Cells("colCodArticolo").Value = strCodiceArticolo
            dgArticoli.Rows.Item(intR2).Cells("ColCodArticoloForn").Value = strCodiceArticoloFornitore
            dgArticoli.Rows.Item(intR2).Cells("colDescrizione").Value = strDescrizione
            dgArticoli.Rows.Item(intR2).Cells("colPrezzo").Value = decImponibile
            ' The quantity is stored as text formatted with one decimal. For example, 2.50 shows
            ' as 2,5 under a comma-decimal culture, and 3 as 3,0.
            dgArticoli.Rows.Item(intR2).Cells("colQuantità").Value = FormatNumber(decQuantita, 1)
            dgArticoli.Rows.Item(intR2).Cells("colNote").Value = strNote
            dgArticoli.Rows.Item(intR2).Cells("colAliquotaIva").Value = strAliquotaIva
            dgArticoli.Rows.Item(intR2).Cells("colIDarticolo").Value = lngID_Articolo
            ' As with the contribution row, only "SI" enables withholding for the line.
            If strRitenuta = "SI" Then
                dgArticoli.Rows.Item(intR2).Cells("Col_CalcRitAcconto").Value = True
            Else
                dgArticoli.Rows.Item(intR2).Cells("Col_CalcRitAcconto").Value = False
            End If


        Next


    End Sub

    ' ricavare le rate --> andare nella tab Scadenze

    Sub popolaScadenze()

        ' Adds one row to dgRatePagamenti per DettaglioPagamento. Each field is read inside its
        ' own Try, so a missing or bad value blanks that cell instead of stopping the schedule.
        Dim xmldoc2 As New XmlDocument()
        Dim xmlnode2 As XmlNodeList
        xmldoc2.Load(_sNOmeFIle)

        xmlnode2 = xmldoc2.DocumentElement.SelectNodes("FatturaElettronicaBody/DatiPagamento/DettaglioPagamento")

        Dim strModPagamento As String = ""
        Dim strDataRata As String = ""
        Dim strIban As String = ""
        Dim strBanca As String = ""
        Dim strImportoRata As String = ""

        For Each nodo As XmlNode In xmlnode2

            ' RowCount is taken before Rows.Add, so r is the index of the row just added.
            Dim r As Integer = dgRatePagamenti.RowCount
            dgRatePagamenti.Rows.Add()

            Try
                If VerificaEsistenzaNodo(nodo, "ModalitaPagamento") = True Then
                    ' questo codice serve al momento in cui si deve modificare la condizione di pagamento
                    ' in sede di registrazione degli articoli
                    strModPagamento = nodo.SelectSingleNode("ModalitaPagamento").InnerText
                Else
                    strModPagamento = ""
                End If
            Catch ex As Exception
                strModPagamento = ""
            End Try

            Try
                ' The due date is parsed by CDate and shown as a short date. A missing tag, or
                ' text that cannot be parsed, gives an empty cell.
                strDataRata = CDate(nodo.SelectSingleNode("DataScadenzaPagamento").InnerText).ToShortDateString
            Catch ex As Exception
                strDataRata = ""
            End Try


            Try
                If VerificaEsistenzaNodo(nodo, "ImportoPagamento") = True Then
                    ' The amount is stored as the raw XML text, keeping its decimal point, and is
                    ' not converted to Decimal.
                    strImportoRata = nodo.SelectSingleNode("ImportoPagamento").InnerText
                Else
                    strImportoRata = ""
                End If
            Catch ex As Exception
                strImportoRata = ""
            End Try

            Try
                If VerificaEsistenzaNodo(nodo, "IstitutoFinanziario") Then
                    strBanca = nodo.SelectSingleNode("IstitutoFinanziario").InnerText
                End If
            Catch ex As Exception
            End Try

            Try

                If VerificaEsistenzaNodo(nodo, "IBAN") Then
                    strIban = nodo.SelectSingleNode("IBAN").InnerText
                End If

            Catch ex As Exception
            End Try

            ' The instalment's own payment code is translated to a description, which is trimmed
            ' for display and then used to find the local IDModPagamento.
            Dim strTipoPagamento As String = cl.sqlScalar_str("SELECT descrizione FROM TabCodificaFattPA WHERE Codifica = '" & Replace(strModPagamento, "'", "''") & "'")


            dgRatePagamenti.Item("dgDataRata", r).Value = strDataRata
            dgRatePagamenti.Item("dgDataPagamento", r).Value = ""
            dgRatePagamenti.Item("dgImportoRata", r).Value = strImportoRata
            dgRatePagamenti.Item("dgTipoPagamento", r).Value = Trim(strTipoPagamento)

            Dim lngIDModPagamento As Integer = 0

            ' The ID lookup runs only when a description was found; otherwise the row keeps ID 0.
            If Len2(strTipoPagamento) <> 0 Then
                lngIDModPagamento = cl._sqlScalar_int("SELECT IDModPagamento " & _
                                                      "FROM TabModalitaPagamento WHERE " & _
                                                      "TipoPagamento = '" & Replace(strTipoPagamento, "'", "''") & "'", Nothing)
            End If

            dgRatePagamenti.Item("dgIDModPagamento", r).Value = lngIDModPagamento

            ' AccreditoIn is looked up by the resolved ID, so a row left at ID 0 gets whatever the
            ' query returns for 0.
            dgRatePagamenti.Item("dgAccreditoInConto", r).Value = cl.sqlScalar_str("SELECT AccreditoIn FROM TabModalitaPagamento WHERE IDModPagamento = '" & lngIDModPagamento & "'")

        Next

    End Sub

End Class
