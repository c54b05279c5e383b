Imports Microsoft.Reporting.WinForms
Imports System.Data.SqlClient
Imports System.Text

Partial Public Class FrmStatisticheArticoli
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches the grid and the sort list between grouped and detailed mode. In grouped mode the
    ''' sort list offers only description and item code, because the grouped query groups by neither
    ''' the account name nor the reference supplier nor the operation date. An ORDER BY on any of
    ''' those columns would make SQL Server reject the query.
    ''' </summary>
    Sub RaggruppaDati()

        If opzRaggruppaDati.Checked = True Then


            cmbOrdinaPer.Items.Clear()

            cmbOrdinaPer.Items.Insert(0, "Descrizione")
            cmbOrdinaPer.Items.Insert(1, "Codice Articolo")

            ' The lot/serial column is only hidden here when lot management is on. Grouped rows
            ' carry no SerialeLotto value to show.
            If Mod_CreaFileConfig._GestLottiSeriali() = True Then
                dgStatistiche.Columns("colLottoSeriale").Visible = False
            End If

            ' Size, colour and Causale are not in the grouped SELECT, so these columns are always
            ' hidden in grouped mode, whatever the modules allow.
            dgStatistiche.Columns("col_Taglia").Visible = False
            dgStatistiche.Columns("col_Colore").Visible = False
            dgStatistiche.Columns("colCausale").Visible = False


            ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so resetting
            ' the sort to Descrizione here starts no Filtrarecord by itself.
            cmbOrdinaPer.SelectedIndex = 0
        Else

            cmbOrdinaPer.Items.Clear()

            ' In detailed mode all five sort keys are offered; their texts must match the Case
            ' labels that map strOrdinamento to an ORDER BY clause.
            cmbOrdinaPer.Items.Insert(0, "Descrizione")
            cmbOrdinaPer.Items.Insert(1, "Codice Articolo")
            cmbOrdinaPer.Items.Insert(2, "Rag.Sociale")
            cmbOrdinaPer.Items.Insert(3, "Fornitore di riferimento")
            cmbOrdinaPer.Items.Insert(4, "Data Operazione")
            cmbOrdinaPer.SelectedIndex = 0

            ' The lot/serial column follows the _GestLottiSeriali setting in both directions, so
            ' switching back from grouped mode shows it again when lots are managed.
            If Mod_CreaFileConfig._GestLottiSeriali() = False Then
                dgStatistiche.Columns("colLottoSeriale").Visible = False
            Else
                dgStatistiche.Columns("colLottoSeriale").Visible = True
            End If

            ' Size and colour columns appear only when ModuloTaglieEColori is non-zero.
            If ModuloTaglieEColori = 0 Then
                dgStatistiche.Columns("col_Taglia").Visible = False
                dgStatistiche.Columns("col_Colore").Visible = False
            Else
                dgStatistiche.Columns("col_Taglia").Visible = True
                dgStatistiche.Columns("col_Colore").Visible = True
            End If


            ' Causale is a grouped-by column in the detailed query, so it always has a value to
            ' show in this mode.
            dgStatistiche.Columns("colCausale").Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Lets the user pick a supplier from a list window, then restores or sets the combo and
    ''' refreshes the statistics.
    ''' </summary>
    Private Sub btnFornitore_Click(sender As Object, e As EventArgs) Handles btnFornitore.Click
        ' intElementoSel is cleared before the call, so a value still at 0 afterwards means no
        ' entry was picked.
        intElementoSel = 0

        visElencoNominativiPerDoc(Me, 0, 2)
        Dim str As String

        'memorizzo str in modo da mantenere in cmbfornitore l'inserimento parziale effettuato nella casella
        str = Trim(cmbFornitore.Text)
        ' PopolaFornitore reloads the combo's items, which can wipe what was typed; the text was
        ' read into str just before for that reason.
        PopolaFornitore()
        cmbFornitore.Text = Nothing
        ' With nothing picked, a partial text typed earlier is put back so the prefix filter on
        ' the supplier name still applies. Otherwise the picked ID selects the matching item by
        ' its value.
        If intElementoSel = 0 Or intElementoSel = (0) Then
            If Len2(str) = 0 Then
                cmbFornitore.Text = Nothing
            Else
                cmbFornitore.Text = str
            End If

        Else
            cmbFornitore.SelectedValue = intElementoSel
        End If
        ' Always re-runs the filter, whichever branch was taken, so the grid matches the combo's
        ' final state.
        Filtrarecord()

    End Sub

    Private Sub cmbFornitore_GotFocus(sender As Object, e As EventArgs) Handles cmbFornitore.GotFocus
        YellowColor(cmbFornitore)
    End Sub

    Private Sub cmbFornitore_LostFocus(sender As Object, e As EventArgs) Handles cmbFornitore.LostFocus
        WhiteColor(cmbFornitore)
    End Sub

    Private Sub cmbCliente_GotFocus(sender As Object, e As EventArgs) Handles cmbCliente.GotFocus
        YellowColor(cmbCliente)
    End Sub

    Private Sub cmbCliente_LostFocus(sender As Object, e As EventArgs) Handles cmbCliente.LostFocus
        WhiteColor(cmbCliente)
    End Sub

    ''' <summary>
    ''' Works like the supplier button but for the customer combo. It calls the same list window
    ''' with the same arguments and then reloads the list with PopolaCmbCliente.
    ''' </summary>
    Private Sub btnCliente_Click(sender As Object, e As EventArgs) Handles btnCliente.Click
        intElementoSel = 0

        visElencoNominativiPerDoc(Me, 0, 2)
        Dim str As String

        'memorizzo str in modo da mantenere in cmbCliente l'inserimento parziale effettuato nella casella
        str = Trim(cmbCliente.Text)
        PopolaCmbCliente()
        cmbCliente.Text = Nothing
        If intElementoSel = 0 Or intElementoSel = (0) Then
            If Len2(str) = 0 Then
                cmbCliente.Text = Nothing
            Else
                cmbCliente.Text = str
            End If

        Else
            cmbCliente.SelectedValue = intElementoSel
        End If
        Filtrarecord()
    End Sub

    ''' <summary>
    ''' Re-filters only on a user-committed choice, and only while bitAvviaFiltro is True.
    ''' </summary>
    Private Sub cmbOrdinaPer_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbOrdinaPer.SelectionChangeCommitted
        If bitAvviaFiltro = True Then
            Filtrarecord()
        End If
    End Sub

    Private Sub cmbFornitore_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFornitore.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            Filtrarecord()
        End If
    End Sub

    ''' <summary>
    ''' Typing in the combo does not re-query on every keystroke. Only emptying the text runs
    ''' Filtrarecord, so clearing the box drops the supplier filter at once.
    ''' </summary>
    Private Sub cmbFornitore_TextChanged(sender As Object, e As EventArgs) Handles cmbFornitore.TextChanged
        If bitAvviaFiltro = True Then
            If Len2(cmbFornitore.Text) = 0 Then
                Filtrarecord()
            End If
        End If

    End Sub

    Private Sub cmbCliente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCliente.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            Filtrarecord()
        End If
    End Sub

    ''' <summary>
    ''' Same rule as for the supplier combo: only an empty customer text triggers a refresh from
    ''' typing.
    ''' </summary>
    Private Sub cmbCliente_TextChanged(sender As Object, e As EventArgs) Handles cmbCliente.TextChanged
        If bitAvviaFiltro = True Then
            If Len2(cmbCliente.Text) = 0 Then
                Filtrarecord()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Choosing "starts with" or "contains" moves focus to the description box so the user can type
    ''' the search text right away.
    ''' </summary>
    Private Sub opzCheiniziaPerDescr_Click(sender As Object, e As EventArgs) Handles opzCheiniziaPerDescr.Click
        txtDescrizione.Focus()

    End Sub

    Private Sub opzCheContieneDescr_Click(sender As Object, e As EventArgs) Handles opzCheContieneDescr.Click

        txtDescrizione.Focus()
    End Sub

    ''' <summary>
    ''' Each input pairs YellowColor on GotFocus with WhiteColor on LostFocus on the same control.
    ''' </summary>
    Private Sub txtNumArt_GotFocus(sender As Object, e As EventArgs) Handles txtNumArt.GotFocus
        YellowColor(txtNumArt)
    End Sub

    Private Sub txtNumArt_LostFocus(sender As Object, e As EventArgs) Handles txtNumArt.LostFocus
        WhiteColor(txtNumArt)
    End Sub

    ''' <summary>
    ''' Filters keystrokes so the box holds digits with at most one decimal comma. A rejected key is
    ''' replaced by Chr(0), and a dot is turned into a comma.
    ''' </summary>
    Private Sub txtNumArt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumArt.KeyPress
        Dim intKey As Int16
        Dim i As Integer
        intKey = Asc(e.KeyChar)
        ' Codes below 48 are rejected unless they are 24, 8, a dot or a comma. Codes above 57 are
        ' rejected too, which leaves the digits 0–9 (48–57) plus those exceptions.
        If intKey < 48 And intKey <> 24 And intKey <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            intKey = 0
        ElseIf intKey > 57 Then
            intKey = 0
        End If
        ' Dot and comma both end up as code 44, so either key types a comma. For example, typing
        ' "." after "12" gives "12,".
        If e.KeyChar = "." Then intKey = 44
        'non consento di scrivere la virgola se la casella è vuota
        If txtNumArt.TextLength = 0 And intKey = 44 Then
            intKey = 0
        End If
        'non consento di scrivere una virgola se c'è già
        i = txtNumArt.Text.IndexOf(",")
        ' A second separator is blocked when a comma already exists. The comma can never sit at
        ' index 0, because the empty-box check above stops it, so i > 0 is enough. Typing "." into
        ' "12,5" finds i = 2 and yields Chr(0).
        If intKey = 44 And i > 0 Then
            intKey = 0
        End If

        ' Writing back into e.KeyChar is what makes the change or rejection take effect, since the
        ' control inserts whatever character the handler leaves.
        e.KeyChar = Chr(intKey)
    End Sub

    ''' <summary>
    ''' Every edit of the quantity box refreshes the statistics while bitAvviaFiltro is True.
    ''' </summary>
    Private Sub txtNumArt_TextChanged(sender As Object, e As EventArgs) Handles txtNumArt.TextChanged
        If bitAvviaFiltro = True Then
            Filtrarecord()
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Builds one SQL statement from the filters and the checked document-type boxes, runs it and
    ''' returns a new DataSet whose single table is named "ARTICOLI". Text filters go in as
    ''' SqlParameters with LIKE patterns, while numeric IDs are converted to Integer and written
    ''' into the SQL text.
    ''' </summary>
    Private Function backup_DTStatisticheVendita(ByVal StrPeriodo As String,
                                                 ByVal strCLiente As String,
                                                 ByVal strDescrizionaArt As String,
                                                 ByVal strIDCategoria As String,
                                                 ByVal strData As String,
                                                 ByVal Data_Inizio As Date,
                                                 ByVal Data_fine As Date, ByVal strTopNumRec As String,
                                                 ByVal cercaArtPerPrimaLettera As Boolean,
                                                 ByVal bitRaggruppaDati As Boolean,
                                                 ByVal strCodArt As String,
                                                 ByVal cercaArtPerPrimaLetteraCodArt As Boolean, ByVal intIDMag As Integer, ByVal strOrdinamento As String, ByVal strFornitoreRiferimento As String, ByVal strTipoMovimento As String, ByVal strLottoSeriale As String, ByVal strTaglia As String, ByVal strColore As String, ByVal cercaLottoSerialeCheIniziaPer As Boolean, ByVal strCodArtSost As String, strIDTipoCOnto As String, ByVal strIDAgente As String) As DataSet

        Dim strListaWhere As New System.Text.StringBuilder 'lista delle condizioni relative ad articoli e data operazione
        Dim parametri As New List(Of SqlParameter)
        Dim strGruppoBy As New System.Text.StringBuilder
        Dim strCondizioni As String
        Dim strSQL As String
        Dim strTopRecord As String 'lista delle condizioni relative ai tipi documento
        Dim strSelectDoc As String
        Dim INNER_JOIN As String
        Dim j, m, aa As Integer
        Dim DDT_vend As String
        Dim fatt_Acc As String
        Dim scarco_nonFisc As String
        Dim resoFornit As String
        Dim NotaCred As String
        Dim VenditaBanco As String
        Dim DDT_Acq As String
        Dim fatt_Vend As String
        Dim carico_nonFisc As String
        Dim resoCliente As String
        ' Today's day, month and year come from DataNow. They feed the current-day and
        ' current-month period filters below.
        j = CInt(DataNow.Day)
        m = CInt(DataNow.Month)
        aa = CInt(DataNow.Year)
        strData = Convert.ToString(aa & "/" & m & "/" & j)
        strData = Convert.ToDateTime(strData)

        ' Se cerco gli articoli di un  magazzino specifico aggiungo la sua condizione
        If intIDMag <> 0 Then
            ' The warehouse filter is added only for a non-zero ID, so 0 means all warehouses.
            strListaWhere.Append(String.Format(" AND (MovimentazioneArticoli.IDMagazzino = {0})", intIDMag))
        End If
        Dim IDAgente As Integer
        ' With no agent ID, INNER_JOIN stays Nothing and concatenates as an empty string.
        ' Otherwise TabDocumenti is joined so its IDAgente can be tested. Convert.ToInt32 throws
        ' on non-numeric text, so only an integer's digits reach the SQL.
        If strIDAgente = Nothing Then

        Else
            IDAgente = Convert.ToInt32(strIDAgente)
            strListaWhere.Append(" AND (TabDocumenti.IDAgente = '" & IDAgente & "')")
            INNER_JOIN = " INNER JOIN TabDocumenti ON MovimentazioneArticoli.IDDocumento  = TabDocumenti.IDDocumento "
            strGruppoBy.Append(" , TabDocumenti.IDAgente ")
        End If

        ' Picks the date condition. Every other condition in strListaWhere also starts with "
        ' AND", so they can be appended in any order.
        Select Case StrPeriodo

            Case "GiornoCorr"
                ' Matches day, month and year separately with DATEPART, which keeps all times
                ' within the current day. For j = 5, m = 3 the row must have DATEPART(DAY) = 5,
                ' DATEPART(month) = 3 and the current year.
                strListaWhere.Append(" AND (DATEPART(DAY, MovimentazioneArticoli.DataOperazione) = '" & j & "') AND (DATEPART(month, MovimentazioneArticoli.DataOperazione) = '" & m & "') AND (DATEPART(YEAR, MovimentazioneArticoli.DataOperazione) = '" & aa & "')")
                strGruppoBy.Append(" , MovimentazioneArticoli.DataOperazione ")
            Case "MeseCorr"
                strListaWhere.Append(" AND (DATEPART(month, MovimentazioneArticoli.DataOperazione) = '" & m & "') AND (DATEPART(YEAR, MovimentazioneArticoli.DataOperazione) = '" & aa & "')")
                strGruppoBy.Append(" , MovimentazioneArticoli.DataOperazione ")
            ' "PerAnno" adds no date condition, so every operation date passes.
            Case "PerAnno"


            Case "PerDate"
                ' Both bounds are inclusive and are written as ISO text from Data_Inizio and
                ' Data_fine. This string has no leading space; it relies on the text before it
                ' ending in a space or parenthesis.
                strListaWhere.Append("AND (MovimentazioneArticoli.DataOperazione >= '" & FormattaDataISO(Data_Inizio) & "') AND (MovimentazioneArticoli.DataOperazione <= '" & FormattaDataISO(Data_fine) & "')")
                strGruppoBy.Append(" , MovimentazioneArticoli.DataOperazione ")
        End Select


        'Se si cerca per taglia
        If Trim(strTaglia) <> Nothing Then
            ' Size, colour and lot filters use trimmed values, and blank input adds no filter. "
            ' XL " becomes the pattern "XL%", a prefix match.
            strListaWhere.Append(" AND (MovimentazioneArticoli.Taglia LIKE @Taglia)")
            parametri.Add(New SqlParameter("@Taglia", Trim(strTaglia) & "%"))
            strGruppoBy.Append(" , MovimentazioneArticoli.Taglia ")
        End If

        'Se si cerca per colore
        If Trim(strColore) <> Nothing Then
            strListaWhere.Append(" AND (MovimentazioneArticoli.Colore LIKE @Colore)")
            parametri.Add(New SqlParameter("@Colore", Trim(strColore) & "%"))
            strGruppoBy.Append(" , MovimentazioneArticoli.Colore ")
        End If


        'Se si cerca per lotto/seriale
        If Trim(strLottoSeriale) <> Nothing Then
            ' The lot/serial filter is either a prefix LIKE or an exact equality on the trimmed
            ' text, depending on cercaLottoSerialeCheIniziaPer.
            If cercaLottoSerialeCheIniziaPer = True Then
                strListaWhere.Append(" AND (MovimentazioneArticoli.SerialeLotto LIKE @SerialeLotto)")
                parametri.Add(New SqlParameter("@SerialeLotto", Trim(strLottoSeriale) & "%"))
                strGruppoBy.Append(" , MovimentazioneArticoli.SerialeLotto ")
            Else
                strListaWhere.Append(" AND (MovimentazioneArticoli.SerialeLotto = @SerialeLotto)")
                parametri.Add(New SqlParameter("@SerialeLotto", Trim(strLottoSeriale)))
                strGruppoBy.Append(" , MovimentazioneArticoli.SerialeLotto ")
            End If

        End If

        ' Se cerco un articolo o una categoria specifici aggiungo la loro condizione
        'Se si cerca per Codice articolo
        If Trim(strCodArt) <> Nothing Then
            ' Both branches use LIKE and differ only in the pattern. "AB" becomes "AB%" (starts
            ' with) when cercaArtPerPrimaLetteraCodArt is True and "%AB%" (contains) otherwise.
            If cercaArtPerPrimaLetteraCodArt = True Then
                strListaWhere.Append(" AND (ARTICOLI.CodiceArticolo LIKE @CodiceArticolo)")
                parametri.Add(New SqlParameter("@CodiceArticolo", Trim(strCodArt) & "%"))
                strGruppoBy.Append(" , ARTICOLI.CodiceArticolo ")
            Else
                strListaWhere.Append(" AND (ARTICOLI.CodiceArticolo LIKE @CodiceArticolo)")
                parametri.Add(New SqlParameter("@CodiceArticolo", "%" & Trim(strCodArt) & "%"))
                strGruppoBy.Append(" , ARTICOLI.CodiceArticolo ")
            End If
        End If

        'Se si cerca per Codice articolo sostituito
        If Trim(strCodArtSost) <> Nothing Then
            ' The replaced-code filter reuses the same prefix/contains flag as the item code, so
            ' both codes always share one match mode.
            If cercaArtPerPrimaLetteraCodArt = True Then
                strListaWhere.Append(" AND (ARTICOLI.CodiceArtSostituito LIKE @CodiceArtSostituito)")
                parametri.Add(New SqlParameter("@CodiceArtSostituito", Trim(strCodArtSost) & "%"))
                strGruppoBy.Append(" , ARTICOLI.CodiceArtSostituito ")
            Else
                strListaWhere.Append(" AND (ARTICOLI.CodiceArtSostituito LIKE @CodiceArtSostituito)")
                parametri.Add(New SqlParameter("@CodiceArtSostituito", "%" & Trim(strCodArtSost) & "%"))
                strGruppoBy.Append(" , ARTICOLI.CodiceArtSostituito ")
            End If
        End If

        'Se si cerca per Descrizione articolo
        If Trim(strDescrizionaArt) <> Nothing Then
            ' The description uses its own flag, cercaArtPerPrimaLettera, to choose between a
            ' prefix and a contains pattern.
            If cercaArtPerPrimaLettera = True Then
                strListaWhere.Append(" AND (ARTICOLI.Descrizione LIKE @Descrizione)")
                parametri.Add(New SqlParameter("@Descrizione", Trim(strDescrizionaArt) & "%"))
            Else
                strListaWhere.Append(" AND (ARTICOLI.Descrizione LIKE @Descrizione)")
                parametri.Add(New SqlParameter("@Descrizione", "%" & Trim(strDescrizionaArt) & "%"))
            End If
        End If

        ' Se si cerca per categoria di articolo
        If strIDCategoria <> Nothing Then
            ' Category, and account type below, are compared as integers turned to text. A
            ' non-numeric ID makes Convert.ToInt32 throw before any query runs.
            Dim intIDcatego As Integer
            intIDcatego = Convert.ToInt32(strIDCategoria)
            strListaWhere.Append(" AND (ARTICOLI.IDcategorie = '" & intIDcatego & "')")
            strGruppoBy.Append(" , ARTICOLI.IDcategorie ")
        End If


        ' Se si cerca per tipo di conto
        If strIDTipoCOnto <> Nothing Then
            Dim intIdTipoCOnto As Integer
            intIdTipoCOnto = Convert.ToInt32(strIDTipoCOnto)
            strListaWhere.Append(" AND (MovimentazioneArticoli.IDTipoConto = '" & intIdTipoCOnto & "')")
            strGruppoBy.Append(" , MovimentazioneArticoli.IDTipoConto ")
        End If

        ' Se cerco un cliente  aggiungo la sua condizione
        If strCLiente <> Nothing Then
            ' Customer and reference-supplier filters are always prefix matches on the trimmed
            ' name; they are tested against Nothing before trimming.
            strListaWhere.Append(" AND (MovimentazioneArticoli.RagSociale_DescNominativo LIKE @RagSociale)")
            parametri.Add(New SqlParameter("@RagSociale", Trim(strCLiente) & "%"))
            strGruppoBy.Append(" , MovimentazioneArticoli.RagSociale_DescNominativo ")
        End If

        ' Se cerco il fornitore di riferimento aggiungo la sua condizione
        If strFornitoreRiferimento <> Nothing Then
            strListaWhere.Append(" AND (MovimentazioneArticoli.NomeFornitoreRiferimento LIKE @FornitoreRiferimento)")
            parametri.Add(New SqlParameter("@FornitoreRiferimento", Trim(strFornitoreRiferimento) & "%"))
            strGruppoBy.Append(" , MovimentazioneArticoli.NomeFornitoreRiferimento ")
        End If


        If bitRaggruppaDati = True Then

            Select Case strTipoMovimento
        'Articoli Venduti

                Case "Venduto"
                Case "Acquistato"
                Case "VendutoAcquistato"

            End Select
        Else
            Select Case strTipoMovimento

                Case "Venduto"
                Case "Acquistato"
                Case "VendutoAcquistato"
            End Select

        End If

        ' Builds the WHERE text from the checked document-type boxes. SQL gives AND a higher
        ' precedence than OR, so each " OR (IDTipoDoc = n)" branch repeats the whole strListaWhere
        ' to make every filter apply to every document type. With warehouse 3 and only chkDDT
        ' checked the result is "(IDTipoDoc = 100) AND (IDMagazzino = 3) OR (IDTipoDoc = 1) AND
        ' (IDMagazzino = 3)".
        Select Case strTipoMovimento

            Case "Venduto"

                If chkDDT.Checked = True Then
                    ' Substring(0) returns the whole builder text, so each branch gets a full copy
                    ' of the filters. Unchecked boxes leave their string Nothing, which adds
                    ' nothing to the concatenation.
                    DDT_vend = " OR (MovimentazioneArticoli.IDTipoDoc = 1) " & strListaWhere.ToString.Substring(0)
                End If

                If chkFattVendita.Checked = True Then
                    fatt_Acc = " OR (MovimentazioneArticoli.IDTipoDoc = 2) " & strListaWhere.ToString.Substring(0)

                End If

                If chkScaricoNonfiscale.Checked = True Then
                    ' This box adds two branches: rows with IDTipoDoc 21, and rows with IDTipoDoc
                    ' 0 whose TipoMovimento is 'SCARICO'. Each branch carries the filters, and the
                    ' extra test is joined by AND to the second one only.
                    scarco_nonFisc = " OR (MovimentazioneArticoli.IDTipoDoc = 21) " & strListaWhere.ToString.Substring(0) & " OR MovimentazioneArticoli.IDTipoDoc = 0 " & strListaWhere.ToString.Substring(0) & " AND MovimentazioneArticoli.TipoMovimento = N'SCARICO' "

                End If

                If chkResoAlFornitore.Checked = True Then
                    resoFornit = " OR (MovimentazioneArticoli.IDTipoDoc = 14) " & strListaWhere.ToString.Substring(0)

                End If

                If chkNotaDiCredito.Checked = True Then
                    NotaCred = " OR (MovimentazioneArticoli.IDTipoDoc = 12) " & strListaWhere.ToString.Substring(0)

                End If

                If chkVenditaBanco.Checked = True Then
                    VenditaBanco = " OR (MovimentazioneArticoli.IDTipoDoc = 8) " & strListaWhere.ToString.Substring(0)
                End If

                ' The IDTipoDoc = 100 term starts the WHERE with the shared filters, so every
                ' optional branch can begin with " OR". strTopRecord builds the same conditions
                ' behind HAVING.
                strCondizioni = " WHERE (MovimentazioneArticoli.IDTipoDoc = 100) " & strListaWhere.ToString.Substring(0) & DDT_vend & fatt_Acc & scarco_nonFisc & resoFornit & NotaCred & VenditaBanco
                strTopRecord = " HAVING (MovimentazioneArticoli.IDTipoDoc = 100) " & strListaWhere.ToString.Substring(0) & DDT_vend & fatt_Acc & scarco_nonFisc & resoFornit & NotaCred & VenditaBanco

            Case "Acquistato"

                If chkDDTAcquisto.Checked = True Then
                    DDT_Acq = " OR (MovimentazioneArticoli.IDTipoDoc = 11) " & strListaWhere.ToString.Substring(0)

                End If

                If chkFattCarico.Checked = True Then
                    fatt_Vend = " OR (MovimentazioneArticoli.IDTipoDoc = 10) " & strListaWhere.ToString.Substring(0)
                End If

                If chkCaricoNonFiscale.Checked = True Then
                    ' Mirrors the unload case for loads: IDTipoDoc 15 rows, plus IDTipoDoc 0 rows
                    ' whose TipoMovimento is 'CARICO'.
                    carico_nonFisc = " OR (MovimentazioneArticoli.IDTipoDoc = 15) " & strListaWhere.ToString.Substring(0) & " OR MovimentazioneArticoli.IDTipoDoc = 0 " & strListaWhere.ToString.Substring(0) & " AND MovimentazioneArticoli.TipoMovimento = N'CARICO' "
                End If

                If chkresoDaCliente.Checked = True Then
                    resoCliente = " OR (MovimentazioneArticoli.IDTipoDoc = 16) " & strListaWhere.ToString.Substring(0)
                End If

                strCondizioni = " WHERE (MovimentazioneArticoli.IDTipoDoc = 100) " & strListaWhere.ToString.Substring(0) & DDT_Acq & fatt_Vend & carico_nonFisc & resoCliente
                strTopRecord = " HAVING (MovimentazioneArticoli.IDTipoDoc = 100) " & strListaWhere.ToString.Substring(0) & DDT_Acq & fatt_Vend & carico_nonFisc & resoCliente


            Case "VendutoAcquistato"

                If chkDDT.Checked = True Then
                    DDT_vend = " OR (MovimentazioneArticoli.IDTipoDoc = 1) " & strListaWhere.ToString.Substring(0)

                End If

                If chkFattVendita.Checked = True Then
                    fatt_Acc = " OR (MovimentazioneArticoli.IDTipoDoc = 2) " & strListaWhere.ToString.Substring(0)

                End If

                If chkScaricoNonfiscale.Checked = True Then
                    scarco_nonFisc = " OR (MovimentazioneArticoli.IDTipoDoc = 21) " & strListaWhere.ToString.Substring(0) & " OR (MovimentazioneArticoli.IDTipoDoc = 0) " & strListaWhere.ToString.Substring(0) & " AND (MovimentazioneArticoli.TipoMovimento = N'SCARICO') "
                End If

                If chkResoAlFornitore.Checked = True Then
                    resoFornit = " OR (MovimentazioneArticoli.IDTipoDoc = 14) " & strListaWhere.ToString.Substring(0)

                End If

                If chkNotaDiCredito.Checked = True Then
                    NotaCred = " OR (MovimentazioneArticoli.IDTipoDoc = 12) " & strListaWhere.ToString.Substring(0)

                End If

                If chkVenditaBanco.Checked = True Then
                    VenditaBanco = " OR (MovimentazioneArticoli.IDTipoDoc = 8) " & strListaWhere.ToString.Substring(0)
                End If

                If chkDDTAcquisto.Checked = True Then
                    DDT_Acq = " OR (MovimentazioneArticoli.IDTipoDoc = 11) " & strListaWhere.ToString.Substring(0)

                End If

                If chkFattCarico.Checked = True Then
                    fatt_Vend = " OR (MovimentazioneArticoli.IDTipoDoc = 10) " & strListaWhere.ToString.Substring(0)

                End If

                If chkCaricoNonFiscale.Checked = True Then
                    carico_nonFisc = " OR (MovimentazioneArticoli.IDTipoDoc = 15) " & strListaWhere.ToString.Substring(0) & " OR (MovimentazioneArticoli.IDTipoDoc = 0) " & strListaWhere.ToString.Substring(0) & " AND (MovimentazioneArticoli.TipoMovimento = N'CARICO') "
                End If

                If chkresoDaCliente.Checked = True Then
                    resoCliente = " OR (MovimentazioneArticoli.IDTipoDoc = 16) " & strListaWhere.ToString.Substring(0)
                End If

                ' "VendutoAcquistato" joins every sales and purchase branch whose box is checked
                ' into one OR chain.
                strCondizioni = " WHERE (MovimentazioneArticoli.IDTipoDoc = 100) " & strListaWhere.ToString.Substring(0) & DDT_vend & fatt_Acc & scarco_nonFisc & resoFornit & NotaCred & VenditaBanco & DDT_Acq & fatt_Vend & carico_nonFisc & resoCliente
                strTopRecord = " HAVING (MovimentazioneArticoli.IDTipoDoc = 100) " & strListaWhere.ToString.Substring(0) & DDT_vend & fatt_Acc & scarco_nonFisc & resoFornit & NotaCred & VenditaBanco & DDT_Acq & fatt_Vend & carico_nonFisc & resoCliente


        End Select

        ' strCondizioni is only empty when strTipoMovimento matched none of the three cases. Then
        ' IDMovArticoli > 0 acts as the base term, so the filters apply with no document-type
        ' limit.
        If Len2(strCondizioni) = 0 Then
            strCondizioni = " WHERE (MovimentazioneArticoli.IDMovArticoli > 0) " & strListaWhere.ToString.Substring(0)
        End If

        ' Turns the sort label from cmbOrdinaPer into an ORDER BY clause. Any other value is
        ' appended to the SQL as it stands.
        Select Case strOrdinamento

            Case "Descrizione"
                strOrdinamento = " ORDER BY ARTICOLI.Descrizione"
            Case "Codice Articolo"
                strOrdinamento = " ORDER BY ARTICOLI.CodiceArticolo"
            Case "Data Operazione"
                ' In grouped mode DataOperazione is neither grouped nor aggregated, so ordering by
                ' it would be rejected. The sort is dropped instead, and the grouped rows come
                ' back in no set order.
                If bitRaggruppaDati = False Then
                    strOrdinamento = " ORDER BY MAX(MovimentazioneArticoli.DataOperazione)"
                Else
                    strOrdinamento = Nothing
                End If
            Case "Fornitore di riferimento"
                strOrdinamento = " ORDER BY MAX(MovimentazioneArticoli.NomeFornitoreRiferimento)"
            Case "Rag.Sociale"
                strOrdinamento = " ORDER BY MAX(MovimentazioneArticoli.RagSociale_DescNominativo)"

        End Select

        ' MAX(DISTINCT ...) gives one account-type description per group, so TipoConto can be
        ' selected without adding it to GROUP BY.
        strSelectDoc = ", MAX(DISTINCT Tab_TipoConto.Descrizione) AS TipoConto "


        If bitRaggruppaDati = True Then

            ' Grouped mode gives one row per item and warehouse name, with quantities and amounts
            ' summed and prices averaged. Rows with Caricato 10/Scaricato 0 and Caricato
            ' 0/Scaricato 4 give Caricato 10, Scaricato 4, Giacenza 6 and Qta 14. The text from
            ' Apici(strTopNumRec) goes straight after SELECT.
            strSQL = " SELECT " & Apici(strTopNumRec) & "
                    MovimentazioneArticoli.IDArticolo,
                    ARTICOLI.Barcode,
                    ARTICOLI.CodiceArticolo,
                    ARTICOLI.Descrizione,
                    ARTICOLI.UM,
                    ARTICOLI.IDcategorie,
                    ARTICOLI.IDTipologiaArticolo,

                    MovimentazioneArticoli.Magazzino,
                    SUM(MovimentazioneArticoli.Caricato) AS Caricato,
                    SUM(MovimentazioneArticoli.Scaricato) AS Scaricato,
                    SUM(MovimentazioneArticoli.Caricato - MovimentazioneArticoli.Scaricato) AS Giacenza,
                    SUM(MovimentazioneArticoli.Caricato + MovimentazioneArticoli.Scaricato) AS Qta,
                    SUM(MovimentazioneArticoli.ImportoTotale) AS ImportoTotale,
                    SUM(MovimentazioneArticoli.ImportoTotIvato) AS ImportoTotIvato,
                    AVG(MovimentazioneArticoli.PrezzoUnitario) AS PrezzoMedio,
                    AVG(MovimentazioneArticoli.PrzUnitarioIvato) AS PrezzoMedioIvato,
                    SUM(MovimentazioneArticoli.TotImponibileRicavo) AS TotImponibileRicavo,
                    AVG(MovimentazioneArticoli.PrezzoUnitario) AS PrezzoUnitario,
                    AVG(MovimentazioneArticoli.PrzUnitarioIvato) AS PrzUnitarioIvato,
                    MAX(Tab_TipoConto.CodContropartita) AS CodContropartita
                    " & strSelectDoc & "

                 FROM MovimentazioneArticoli
                 INNER JOIN ARTICOLI 
                    ON MovimentazioneArticoli.IDArticolo = ARTICOLI.IDArticolo
                 INNER JOIN Tab_TipoConto 
                    ON MovimentazioneArticoli.IDTipoConto = Tab_TipoConto.IDTipoConto
                 " & INNER_JOIN & "
                 " & strCondizioni & "

                 GROUP BY
                    MovimentazioneArticoli.IDArticolo,
                    ARTICOLI.Barcode,
                    ARTICOLI.CodiceArticolo,
                    ARTICOLI.Descrizione,
                    ARTICOLI.UM,
                    ARTICOLI.IDcategorie,
                    ARTICOLI.IDTipologiaArticolo,
                    MovimentazioneArticoli.Magazzino
                    
                 " & strOrdinamento


        Else
            ' Detailed mode groups by every non-aggregated column, including IDDocumento, unit
            ' prices and the per-row Caricato + Scaricato. Only movements equal in all of these
            ' columns are summed together, so lines from different documents stay separate. Here
            ' the agent join comes before Tab_TipoConto.
            strSQL = "SELECT " & Apici(strTopNumRec) & " ARTICOLI.IDArticolo, ARTICOLI.Barcode, ARTICOLI.CodiceArticolo, ARTICOLI.Descrizione, ARTICOLI.UM, ARTICOLI.IDTipologiaArticolo,  SUM(MovimentazioneArticoli.Caricato) AS Caricato, SUM(MovimentazioneArticoli.Scaricato) AS Scaricato, ARTICOLI.IDcategorie,  MovimentazioneArticoli.IDMagazzino, MovimentazioneArticoli.Taglia, MovimentazioneArticoli.Colore, MovimentazioneArticoli.SerialeLotto, MovimentazioneArticoli.Causale, MovimentazioneArticoli.IDTipoDoc,  SUM(MovimentazioneArticoli.ImportoTotale) AS ImportoTotale, SUM(MovimentazioneArticoli.ImportoTotIvato) AS ImportoTotIvato, MovimentazioneArticoli.IdFornitoreRiferimento, MovimentazioneArticoli.NomeFornitoreRiferimento, MovimentazioneArticoli.Magazzino, MovimentazioneArticoli.RagSociale_DescNominativo, MovimentazioneArticoli.IDTipoConto, MovimentazioneArticoli.TipologiaConto ,MovimentazioneArticoli.TipoMovimento, Tab_TipoConto.CodContropartita, MovimentazioneArticoli.PrezzoUnitario, MovimentazioneArticoli.PrzUnitarioIvato, MovimentazioneArticoli.TotImponibileRicavo, MovimentazioneArticoli.Caricato + MovimentazioneArticoli.Scaricato AS Qta, MovimentazioneArticoli.IDDocumento " & strSelectDoc & "FROM ARTICOLI INNER JOIN MovimentazioneArticoli ON ARTICOLI.IDArticolo = MovimentazioneArticoli.IDArticolo " & INNER_JOIN & " INNER JOIN Tab_TipoConto ON MovimentazioneArticoli.IDTipoConto = Tab_TipoConto.IDTipoConto " & strCondizioni & " GROUP BY ARTICOLI.IDArticolo, ARTICOLI.CodiceArticolo, ARTICOLI.Descrizione, ARTICOLI.UM, ARTICOLI.IDTipologiaArticolo,ARTICOLI.Barcode,  ARTICOLI.IDcategorie, MovimentazioneArticoli.IDMagazzino, MovimentazioneArticoli.Taglia, MovimentazioneArticoli.Colore, MovimentazioneArticoli.SerialeLotto, MovimentazioneArticoli.Causale, MovimentazioneArticoli.IDTipoDoc, MovimentazioneArticoli.IdFornitoreRiferimento, MovimentazioneArticoli.NomeFornitoreRiferimento, MovimentazioneArticoli.Magazzino, MovimentazioneArticoli.PrzUnitarioIvato, MovimentazioneArticoli.TotImponibileRicavo, MovimentazioneArticoli.PrezzoUnitario, MovimentazioneArticoli.RagSociale_DescNominativo, MovimentazioneArticoli.IDTipoConto, MovimentazioneArticoli.TipologiaConto, MovimentazioneArticoli.TipoMovimento, Tab_TipoConto.CodContropartita, MovimentazioneArticoli.Caricato + MovimentazioneArticoli.Scaricato,  MovimentazioneArticoli.IDDocumento " & strOrdinamento

        End If


        ' The connection is opened explicitly around Fill and closed right after. The parameters
        ' gathered for the LIKE filters are attached to the adapter's select command first, since
        ' the SQL text refers to them by name.
        Dim dr As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString)
        Dim da As New SqlDataAdapter(strSQL, dr)
        da.SelectCommand.Parameters.AddRange(parametri.ToArray())
        Dim ds As New DataSet
        dr.Open()
        Try
            da.Fill(ds, "ARTICOLI")
        Finally
            dr.Close()
        End Try
        backup_DTStatisticheVendita = ds

    End Function

End Class
