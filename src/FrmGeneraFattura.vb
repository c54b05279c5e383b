' Lists stored documents filtered by type, contact, number and period, and builds a new document
' in Form_Documenti from the documents and detail lines the user picks. Checked documents are kept
' in CollectionDocSelezionati. Checked detail lines are kept as IDRiga/IDDocumento pairs in DTSel,
' which lives inside DSSel. FiltraRecord rebuilds the upper grid dgDoc, and entering a row rebinds
' the lower grid dgDettegli to that document's lines. Callers must run TipoDocContenitore after
' Load: FiltraRecord does nothing until that method sets bitAvviaFiltro. GeneraFattura reads both
' selection stores and hands headers and lines to Form_Documenti.
Imports System.Data.SqlClient
Imports System.Drawing.Color
Imports System.Text


Public Class FrmGeneraFattura

    Dim intModPag As Integer
    ''' <summary>
    ''' Checked document IDs from dgDoc, each stored with its ID as a string key. The key lets
    ''' dgDoc_CellContentClick remove an entry; adding the same key twice raises an error.
    ''' </summary>
    Dim CollectionDocSelezionati As Collection = New Collection
    Dim intIDTipoDocumentoContenitore As Integer
    ''' <summary>
    ''' Type ID of the documents being listed, read from cmbTipoDoc. SelezionaTipoDoc, FiltraRecord
    ''' and GeneraFattura each branch on it.
    ''' </summary>
    Dim intIDTipoDocElencoDaIncludere As Integer
    ''' <summary>
    ''' DSSel holds only DTSel. DTSel gets no name, so the DataSet names it "Table1". That is why
    ''' code reaches the same table both as Tables(0) and as Tables("Table1").
    ''' </summary>
    Dim DSSel As DataSet = New DataSet
    Dim DTSel As DataTable = New DataTable
    ''' <summary>
    ''' While False, FiltraRecord returns at once. This stops combo events raised during setup from
    ''' running queries with half-set filters.
    ''' </summary>
    Dim bitAvviaFiltro As Boolean = False


    Private Sub FrmGeneraFattura_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        ' Builds the DTSel columns once, before any handler adds selection rows.
        _DSDettagli()
    End Sub

    ''' <summary>
    ''' Entry point that opens the list with a preset document type and an optional contact (0 means
    ''' none). Pass 0 for the type to leave the type combo blank.
    ''' </summary>
    Public Sub TipoDocContenitore(intIDTipoDoc_Contenitore As Integer, intIDTipoDoc_Elenco As Integer,
                                  intID_Anagrafica As Integer)

        ' Turns the filter off while the combos are rebound, because binding them raises
        ' SelectedIndexChanged and TextChanged.
        bitAvviaFiltro = False
        PopolacmbTipoDocumenti()
        PopolaRagSociale()

        intIDTipoDocumentoContenitore = intIDTipoDoc_Contenitore
        intIDTipoDocElencoDaIncludere = intIDTipoDoc_Elenco

        If intIDTipoDoc_Elenco = 0 Then
            cmbTipoDoc.Text = vbNullString
        Else
            cmbTipoDoc.SelectedValue = intIDTipoDoc_Elenco
        End If

        If intID_Anagrafica = 0 Then
            txtIDAnagrafica.Text = vbNullString
            cmbNominativo.Text = vbNullString
        Else
            txtIDAnagrafica.Text = intID_Anagrafica
            ' The value goes through txtIDAnagrafica and back to an Integer, so SelectedValue
            ' receives an Int32 that matches the IDAnagrafica column.
            cmbNominativo.SelectedValue = Convert.ToInt32(txtIDAnagrafica.Text)
        End If

        txtNumDoc.Text = vbNullString
        cmbAnno1.Text = DataNow.Year

        ' Setting Checked in code does not raise opzMeseCorrente_Click. The highlight that handler
        ' would apply is therefore repeated in the lines below.
        opzMeseCorrente.Checked = True

        opzAdOggi.BackColor = Transparent
        opzAdOggi.ForeColor = Black

        opzMeseCorrente.BackColor = Color.FromArgb(44, 149, 207)
        opzMeseCorrente.ForeColor = White

        opzAnno.BackColor = Transparent
        opzAnno.ForeColor = Black
        cmbAnno1.Visible = False

        opzDate.BackColor = Transparent
        opzDate.ForeColor = Black
        panDateRicerca.Visible = False

        ' SelezionaTipoDoc runs before the gate opens so columns and options match the type. A
        ' single FiltraRecord then loads the grid.
        SelezionaTipoDoc()
        bitAvviaFiltro = True
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' A new type makes earlier document choices meaningless, so they are dropped before the
    ''' refresh.
    ''' </summary>
    Private Sub cmbTipoDoc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTipoDoc.SelectedIndexChanged
        SelezionaTipoDoc()
        CollectionDocSelezionati.Clear()
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' Shows or hides grid columns and options for the chosen list type. Types 4 and 5 do not
    ''' change the Scegli column or the row-header colour, so they keep whatever the last case set.
    ''' </summary>
    Public Sub SelezionaTipoDoc()
        intIDTipoDocElencoDaIncludere = Convert.ToInt32(cmbTipoDoc.SelectedValue)

        Select Case intIDTipoDocElencoDaIncludere
            Case 1
                opzVisDocGenerati.Visible = True
                opzFiltraOrdiniNonEvasi.Visible = False
                dgDettegli.Columns("Scegli").Visible = False
                dgDettegli.Columns("QtaConsegnata").Visible = False
                dgDettegli.Columns("QtaDaConsegnare").Visible = False
                dgDettegli.RowHeadersDefaultCellStyle.BackColor = Lavender

            ' Types 4 and 5 show delivered and to-deliver quantities and force
            ' opzFiltraOrdiniNonEvasi on. FiltraRecord then passes "VisOrdiniNonEvasi".
            Case 4
                opzVisDocGenerati.Visible = False
                opzFiltraOrdiniNonEvasi.Visible = True
                opzFiltraOrdiniNonEvasi.Checked = True
                dgDettegli.Columns("QtaConsegnata").Visible = True
                dgDettegli.Columns("QtaDaConsegnare").Visible = True

            Case 5
                opzVisDocGenerati.Visible = False
                opzFiltraOrdiniNonEvasi.Visible = True
                opzFiltraOrdiniNonEvasi.Checked = True
                dgDettegli.Columns("QtaConsegnata").Visible = True
                dgDettegli.Columns("QtaDaConsegnare").Visible = True


            Case Else
                opzVisDocGenerati.Visible = True
                opzFiltraOrdiniNonEvasi.Visible = False
                dgDettegli.Columns("Scegli").Visible = True
                dgDettegli.Columns("QtaConsegnata").Visible = False
                dgDettegli.Columns("QtaDaConsegnare").Visible = False
                dgDettegli.RowHeadersDefaultCellStyle.BackColor = WhiteSmoke
        End Select
    End Sub

    ''' <summary>
    ''' Fills cmbTipoDoc with the enabled rows of TipoDocumento. The combo's value is
    ''' IDTipoDocumento.
    ''' </summary>
    Public Sub PopolacmbTipoDocumenti()
        Dim conn = New SqlConnection(DB_connessione.GetConnectionString())
        Dim strQuery As String = ("SELECT * FROM TipoDocumento " &
                                        "WHERE Abilitato = 'True' ")
        Dim cmd As New SqlCommand(strQuery, conn)
        Dim da = New SqlDataAdapter(cmd)
        Dim ds = New DataSet
        da.Fill(ds, "TipoDocumento")

        ' Display and value members are set before DataSource, so the first SelectedIndexChanged
        ' after binding already sees SelectedValue as an IDTipoDocumento.
        cmbTipoDoc.DisplayMember = "Descrizione"
        cmbTipoDoc.ValueMember = "IDTipoDocumento"
        cmbTipoDoc.DataSource = ds.Tables("TipoDocumento")
    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Close()
    End Sub

    ''' <summary>
    ''' Fills cmbNominativo with contacts that are not disabled and whose TipoContatto is neither 3
    ''' nor 4, sorted by name. The combo's value is IDAnagrafica.
    ''' </summary>
    Public Sub PopolaRagSociale()
        Dim RagioneSoc = cl._DataSet("Select DescrizioneNominativo, IDAnagrafica from ANAGRAFICA " &
                                   "where bitDisabilita = 'false' AND TipoContatto <> '3' AND TipoContatto <> '4' Order by DescrizioneNominativo", "ANAGRAFICA")

        cmbNominativo.DataSource = RagioneSoc.Tables("ANAGRAFICA")
        cmbNominativo.DisplayMember = "DescrizioneNominativo"
        cmbNominativo.ValueMember = "IDAnagrafica"

    End Sub
    ''' <summary>
    ''' Opens the contact picker through visElencoNominativiInElencoDocDaIncludere, then reads the
    ''' choice from intElementoSel.
    ''' </summary>
    Private Sub btnSelNominativo_Click(sender As Object, e As EventArgs) Handles btnSelNominativo.Click
        Dim strDescAnagrafica As String
        intElementoSel = 0

        visElencoNominativiInElencoDocDaIncludere(Me, intIDTipoDocumentoContenitore, 0)

        ' The typed text is saved first because PopolaRagSociale rebinds the combo and resets its
        ' text.
        strDescAnagrafica = Trim(cmbNominativo.Text)

        PopolaRagSociale()
        cmbNominativo.Text = vbNullString
        ' When nothing was picked, the saved text is put back. Otherwise the combo is moved to the
        ' picked ID.
        If intElementoSel = 0 Or intElementoSel = vbNullString Then
            If Len2(strDescAnagrafica) = 0 Then
                cmbNominativo.Text = vbNullString
            Else
                cmbNominativo.Text = strDescAnagrafica
            End If
        Else
            cmbNominativo.SelectedValue = intElementoSel
        End If
        ' txtIDAnagrafica is set from intIDCliente here, whichever branch ran above.
        txtIDAnagrafica.Text = intIDCliente


        FiltraRecord()
    End Sub
    Private Sub cmbNominativo_GotFocus(sender As Object, e As EventArgs) Handles cmbNominativo.GotFocus
        YellowColor(cmbNominativo)
    End Sub

    Private Sub cmbNominativo_LostFocus(sender As Object, e As EventArgs) Handles cmbNominativo.LostFocus
        WhiteColor(cmbNominativo)
    End Sub

    ''' <summary>
    ''' Keeps txtIDAnagrafica in step with the combo, clears document choices and refilters. Empty
    ''' text clears the ID, so FiltraRecord gets no contact filter.
    ''' </summary>
    Private Sub cmbNominativo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNominativo.SelectedIndexChanged
        Try
            Dim intIDAnagrafica As Integer
            If Len2(cmbNominativo.Text) = 0 Then
                intIDAnagrafica = 0
                txtIDAnagrafica.Text = vbNullString
            Else
                ' If SelectedValue does not convert to an integer, Convert.ToInt32 throws. The
                ' empty Catch then skips the clear and the refilter.
                intIDAnagrafica = Convert.ToInt32(cmbNominativo.SelectedValue)
                txtIDAnagrafica.Text = intIDAnagrafica
            End If

            CollectionDocSelezionati.Clear()
            FiltraRecord()
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Does the same as the SelectedIndexChanged handler, so typing a name also updates the ID and
    ''' the list.
    ''' </summary>
    Private Sub cmbNominativo_TextChanged(sender As Object, e As EventArgs) Handles cmbNominativo.TextChanged
        Try
            Dim intIDAnagrafica As Integer

            If Len2(cmbNominativo.Text) = 0 Then
                intIDAnagrafica = 0
                txtIDAnagrafica.Text = vbNullString
            Else
                intIDAnagrafica = Convert.ToInt32(cmbNominativo.SelectedValue)
                txtIDAnagrafica.Text = intIDAnagrafica
            End If

            CollectionDocSelezionati.Clear()
            FiltraRecord()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmbAnno1_GotFocus(sender As Object, e As EventArgs) Handles cmbAnno1.GotFocus
        YellowColor(cmbAnno1)
    End Sub

    Private Sub cmbAnno1_LostFocus(sender As Object, e As EventArgs) Handles cmbAnno1.LostFocus
        WhiteColor(cmbAnno1)
    End Sub

    ''' <summary>
    ''' An empty year is replaced by the current one. The Integer.TryParse in FiltraRecord therefore
    ''' does not see an empty string from this combo.
    ''' </summary>
    Private Sub cmbAnno1_TextChanged(sender As Object, e As EventArgs) Handles cmbAnno1.TextChanged
        If Len2(cmbAnno1.Text) = 0 Then
            cmbAnno1.Text = DataNow.Year
        End If

    End Sub

    ''' <summary>
    ''' Enter refilters with the typed year. Picking from the list refilters through
    ''' SelectedIndexChanged.
    ''' </summary>
    Private Sub cmbAnno1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbAnno1.KeyDown
        If e.KeyCode = Keys.Enter Then
            FiltraRecord()
        End If

    End Sub

    Private Sub cmbAnno1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAnno1.SelectedIndexChanged
        FiltraRecord()

    End Sub

    Private Sub txtNumDoc_GotFocus(sender As Object, e As EventArgs) Handles txtNumDoc.GotFocus
        YellowColor(txtNumDoc)
    End Sub

    Private Sub txtNumDoc_LostFocus(sender As Object, e As EventArgs) Handles txtNumDoc.LostFocus
        WhiteColor(txtNumDoc)
    End Sub
    ''' <summary>
    ''' Refilters on every keystroke. The Enter handler below runs the same filter again.
    ''' </summary>
    Private Sub txtNumDoc_TextChanged(sender As Object, e As EventArgs) Handles txtNumDoc.TextChanged
        FiltraRecord()

    End Sub

    Private Sub txtNumDoc_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumDoc.KeyDown
        If e.KeyCode = Keys.Enter Then
            FiltraRecord()
        End If

    End Sub

    ''' <summary>
    ''' Only sets both pickers to now. Each ValueChanged then runs SelezionaRicercaDate.
    ''' </summary>
    Private Sub lnkOggi1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkOggi1.LinkClicked
        dteDataInizio.Value = DateTime.Now()
        dteDataFine.Value = DateTime.Now()
    End Sub

    Public Sub TotIMporto()

        Dim itot As Decimal
        Dim intSelIDRiga As Integer


        intSelIDRiga = 0
        Dim cCIcd As DataGridViewCell = dgDettegli.CurrentCell

        Dim objSel As DataGridViewCheckBoxCell

        While intSelIDRiga <> dgDettegli.RowCount
            itot = itot + dgDettegli.Item(13, intSelIDRiga).Value
            Dim intIDRiga = CInt(dgDettegli.Item(0, intSelIDRiga).Value)

            intSelIDRiga = intSelIDRiga + 1
        End While

    End Sub
    ''' <summary>
    ''' Returns the index of the last dgDettegli row whose IDRiga equals intIDRiga, or 0 when no row
    ''' matches. For rows with IDRiga 7, 9, 7, asking for 7 returns 2.
    ''' </summary>
    Public Function NumerRiga(intIDRiga As Integer) As Integer
        Dim r As Integer
        Dim intPosRiga As Integer
        While r <> dgDettegli.RowCount
            If dgDettegli.Rows(r).Cells("IDRiga").Value = intIDRiga Then
                intPosRiga = r
            End If
            r = r + 1
        End While

        Return intPosRiga

    End Function
    Private Sub opzDDTNoFattEmessa_CheckedChanged(sender As Object, e As EventArgs)
        FiltraRecord()

    End Sub

    ''' <summary>
    ''' Reads every filter control, queries DSArchivioDocumenti and binds dgDoc to its
    ''' "TabDocumenti" table. It then refreshes the totals labels and clears dgDettegli when no
    ''' documents remain.
    ''' </summary>
    Public Sub FiltraRecord()
        Dim intAnno As Integer
        Dim strSQL_DataInizio As String
        Dim strDescDoc As String
        Dim strFiltra As String
        Dim strTipoPeriodoRicerca As String
        Dim strNumDocumento As String
        Dim strRagSociale As String
        Dim dsArchivioDoc As DataSet
        Dim DsDocGenerati As DataSet
        Dim IDAnagrafica As String
        Dim strMesePeriodoCorrente As String
        Dim intMeseNum As Integer
        Dim strVisDocGenerati As String
        Dim intInserimentoDocCompl As Integer
        Dim strFiltraOrdiniNonEvasi As String
        Dim intIDMagazzino As Integer
        Dim intLivello As Integer


        ' Skipped until TipoDocContenitore opens the gate.
        If bitAvviaFiltro = False Then Exit Sub

        ' Every refresh drops all detail-line selections. Checked lines therefore do not survive a
        ' filter change.
        DTSel.Rows.Clear()

        ' filtri
        Dim str As New StringBuilder()

        Dim intOggi As Integer = Convert.ToInt32(DataNow.Day)
        Dim intMese As Integer = DataNow.Month
        Dim intAnnoAttuale As Integer = DataNow.Year

        ' Builds today's date as "year/month/day" text. For example, day 5 of month 3 becomes
        ' "yyyy/3/5". The text goes through DateTime and back to a String before it is passed on
        ' as the start-date argument.
        strSQL_DataInizio = Convert.ToString(intAnnoAttuale & "/" & intMese & "/" & intOggi)
        strSQL_DataInizio = Convert.ToDateTime(strSQL_DataInizio)

        ' DataInizio and DataFine are only refreshed when the date panel is shown. Otherwise the
        ' last values set are passed unchanged.
        If panDateRicerca.Visible = True Then
            DataInizio = dteDataInizio.Text
            DataFine = dteDataFine.Text
        End If


        intIDTipoDocElencoDaIncludere = Convert.ToInt32(cmbTipoDoc.SelectedValue)
        strDescDoc = DSFiltraDescrDocumento(intIDTipoDocElencoDaIncludere)
        ' The caption always shows the current year, even when another year is being filtered.
        Me.Text = "Archivio Documenti " & strDescDoc & " - Anno:" & Convert.ToInt32(DataNow.Year)

        ' Maps the highlighted period option to the code passed to the query: "MeseCorr",
        ' "PerAnno", "PerDate", or an empty string for opzAdOggi. If two were checked, the later
        ' test wins.
        If opzMeseCorrente.Checked = True Then
            strTipoPeriodoRicerca = "MeseCorr"
        End If
        If opzAnno.Checked = True Then
            strTipoPeriodoRicerca = "PerAnno"
        End If
        If opzDate.Checked = True Then
            strTipoPeriodoRicerca = "PerDate"
        End If
        If opzAdOggi.Checked = True Then
            strTipoPeriodoRicerca = vbNullString
        End If

        intMeseNum = Nothing
        strMesePeriodoCorrente = Nothing

        If Len2(txtIDAnagrafica.Text) = 0 Then
            IDAnagrafica = vbNullString
        Else
            IDAnagrafica = txtIDAnagrafica.Text
        End If

        If Len2(txtNumDoc.Text) <> 0 Then
            strNumDocumento = Trim(txtNumDoc.Text)
        Else
            strNumDocumento = Nothing
        End If


        ' If the text does not parse, intAnno stays 0.
        Integer.TryParse(cmbAnno1.Text, intAnno)


        ' A checked opzVisDocGenerati passes Nothing. An unchecked one passes "True".
        If opzVisDocGenerati.Checked = True Then
            strVisDocGenerati = Nothing
        Else
            strVisDocGenerati = "True"
        End If

        If opzFiltraOrdiniNonEvasi.Checked = True Then
            strFiltraOrdiniNonEvasi = "VisOrdiniNonEvasi"
        Else
            strFiltraOrdiniNonEvasi = "VisOrdiniEvasiENon"
        End If

        ' Looks up the connected user's warehouse only when MagazzinoAssociatoUtente is nonzero.
        ' Otherwise it passes 0.
        If MagazzinoAssociatoUtente() <> 0 Then
            intIDMagazzino = cl._sqlScalar_int(
                    "SELECT IDMagazzino FROM UTENTI WHERE IDUtente = '" & intIDUtenteConnesso & "'", Nothing)
        Else
            intIDMagazzino = 0
        End If

        intLivello = 1
        ' Arguments are matched by position. The Nothing, "" and 0 values fill parameters this
        ' form does not use.
        dsArchivioDoc = DSArchivioDocumenti(intIDTipoDocElencoDaIncludere, strTipoPeriodoRicerca, strRagSociale,
                                            strNumDocumento, strSQL_DataInizio, DataInizio, DataFine, intAnno,
                                            intMeseNum, strVisDocGenerati, IDAnagrafica, Nothing, Nothing, Nothing,
                                            strFiltraOrdiniNonEvasi, Nothing, Nothing, intIDMagazzino, False, Nothing,
                                            "", 0, Nothing, 0, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                                            intLivello, Nothing, "")

        dgDoc.AutoGenerateColumns = False
        dgDoc.DataSource = dsArchivioDoc
        dgDoc.DataMember = "TabDocumenti"

        CalcoloTotali(dsArchivioDoc)
        TotIMporto()

        ' With no documents, RowEnter never fires, so the lower grid would keep the previous
        ' document's lines unless it is unbound here.
        If dgDoc.RowCount = 0 Then
            dgDettegli.DataSource = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Sums TotaleImponibile and TotaleIVA over every row of the first table and writes the labels.
    ''' For example, rows (100, 22) and (50, 11) give 150.00, 33.00 and 183.00. "{0:N}" uses two
    ''' decimals and the current culture's separators.
    ''' </summary>
    Public Sub CalcoloTotali(DSArchivioDoc As DataSet)
        Dim i As Integer

        Dim decImponibile As Decimal
        Dim decIVA As Decimal
        Dim decTotIvato As Decimal

        For i = 0 To DSArchivioDoc.Tables(0).Rows.Count - 1
            decImponibile += DSArchivioDoc.Tables(0).Rows(i).Item("TotaleImponibile")
            decIVA += DSArchivioDoc.Tables(0).Rows(i).Item("TotaleIVA")
        Next

        decTotIvato = decImponibile + decIVA

        lblTotImponibile.Text = String.Format("{0:N}", decImponibile)
        lblTotIVA.Text = String.Format("{0:N}", decIVA)
        lblTotaleFatt.Text = String.Format("{0:N}", decTotIvato)

    End Sub


    ''' <summary>
    ''' The four period handlers set the same pattern. The clicked option gets the blue background
    ''' with white text, and the others go transparent with black text. Only opzAnno shows the year
    ''' combo, and only opzDate shows the date panel. Each handler then refilters.
    ''' </summary>
    Private Sub opzMeseCorrente_Click(sender As Object, e As EventArgs) Handles opzMeseCorrente.Click
        opzAdOggi.BackColor = Transparent
        opzAdOggi.ForeColor = Black

        opzMeseCorrente.BackColor = Color.FromArgb(44, 149, 207)
        opzMeseCorrente.ForeColor = White

        opzAnno.BackColor = Transparent
        opzAnno.ForeColor = Black
        cmbAnno1.Visible = False

        opzDate.BackColor = Transparent
        opzDate.ForeColor = Black
        panDateRicerca.Visible = False

        FiltraRecord()
    End Sub

    Private Sub opzAdOggi_Click(sender As Object, e As EventArgs) Handles opzAdOggi.Click
        opzAdOggi.BackColor = Color.FromArgb(44, 149, 207)
        opzAdOggi.ForeColor = White

        opzMeseCorrente.BackColor = Transparent
        opzMeseCorrente.ForeColor = Black

        opzAnno.BackColor = Transparent
        opzAnno.ForeColor = Black
        cmbAnno1.Visible = False

        opzDate.BackColor = Transparent
        opzDate.ForeColor = Black
        panDateRicerca.Visible = False

        FiltraRecord()

    End Sub

    Private Sub opzAnno_Click(sender As Object, e As EventArgs) Handles opzAnno.Click

        opzAdOggi.BackColor = Transparent
        opzAdOggi.ForeColor = Black

        opzMeseCorrente.BackColor = Transparent
        opzMeseCorrente.ForeColor = Black

        opzAnno.BackColor = Color.FromArgb(44, 149, 207)
        opzAnno.ForeColor = White
        cmbAnno1.Visible = True

        opzDate.BackColor = Transparent
        opzDate.ForeColor = Black
        panDateRicerca.Visible = False

        FiltraRecord()

    End Sub

    Private Sub opzDate_Click(sender As Object, e As EventArgs) Handles opzDate.Click
        opzAdOggi.BackColor = Transparent
        opzAdOggi.ForeColor = Black

        opzMeseCorrente.BackColor = Transparent
        opzMeseCorrente.ForeColor = Black

        opzAnno.BackColor = Transparent
        opzAnno.ForeColor = Black
        cmbAnno1.Visible = False

        opzDate.BackColor = Color.FromArgb(44, 149, 207)
        opzDate.ForeColor = White
        panDateRicerca.Visible = True

        FiltraRecord()

    End Sub

    Private Sub dteDataInizio_ValueChanged(sender As Object, e As EventArgs) Handles dteDataInizio.ValueChanged
        SelezionaRicercaDate()
    End Sub

    Private Sub dteDataFine_ValueChanged(sender As Object, e As EventArgs) Handles dteDataFine.ValueChanged
        SelezionaRicercaDate()
    End Sub

    ''' <summary>
    ''' Copies the picker texts into DataInizio and DataFine and refilters. It stops early only when
    ''' both values compare equal to Nothing.
    ''' </summary>
    Public Sub SelezionaRicercaDate()
        DataInizio = dteDataInizio.Text
        DataFine = dteDataFine.Text

        If (DataInizio = Nothing) And (DataFine = Nothing) Then Exit Sub
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' Both buttons pass a type code to GeneraFattura and then refresh the list, so documents that
    ''' were just included can show their new state.
    ''' </summary>
    Private Sub btnGeneraFatt_Click(sender As Object, e As EventArgs) Handles btnGeneraFatt.Click
        GeneraFattura("FIMM")
        FiltraRecord()
    End Sub

    Private Sub btnGenFattAcc_Click(sender As Object, e As EventArgs) Handles btnGenFattAcc.Click
        GeneraFattura("FACC")
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' Checks the selection, opens a new document of type 2 with the given code in Form_Documenti,
    ''' and adds each checked document to it. For each one it adds a reference, a heading line and
    ''' its detail lines, then shows the form as a dialog. Any failed check shows a message and
    ''' returns.
    ''' </summary>
    Public Sub GeneraFattura(strTipoFatt As String)

        Dim intIDtipoDoc As Integer
        Dim strRagSociale As String
        Dim strTipoDocFatturare As String
        Dim strNumerazione As String
        Dim strDataDoc As String
        Dim intIDAnagrafica As Integer
        Dim decTotIvato As Decimal
        Dim decImportoAcconto As Decimal
        Dim intRow As Integer = 0

        ' controllo selezione documenti con nominativi diversi
        Dim y As Integer = 0
        Dim z As Integer
        Dim intIDAnagraficaSel1 As Integer
        Dim intIDAnagraficaSel2 As Integer

        ' Compares checked rows' IDAnagrafica values. y is not reset, so the inner scan runs once,
        ' for the first checked row, and compares it with every checked row. The first mismatch
        ' aborts.
        While intRow <> dgDoc.RowCount
            If dgDoc.Item("ScegliDoc", intRow).Value = True Then
                intIDAnagraficaSel1 = CInt(dgDoc.Item("col_IDAnagrafica", intRow).Value)

                While y <> dgDoc.RowCount
                    If dgDoc.Item("ScegliDoc", y).Value = True Then
                        If Not intIDAnagraficaSel1 = dgDoc.Item("col_IDAnagrafica", y).Value Then
                            MessageBox.Show("Non è possibile generare un unico documento con nominativi diversi" &
                                            vbNewLine & "Selezionare documenti relativi a un singolo Cliente",
                                    "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If
                    End If
                    y = y + 1
                End While
            End If
            intRow = intRow + 1
        End While

        ' Every checked row has the same contact by this point, so this ID opens the new document
        ' for that contact.
        intIDAnagrafica = intIDAnagraficaSel1

        If CollectionDocSelezionati.Count = 0 Then
            MessageBox.Show("Selezionare un documento!", "Nessun Documento selezionato", MessageBoxButtons.OK,
                            MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Every type except 1 copies only chosen lines, so at least one line must be in DTSel.
        ' Type 1 copies every line of each document.
        If Not intIDTipoDocElencoDaIncludere = 1 Then
            If Not DSSel.Tables(0).Rows.Count > 0 Then
                MessageBox.Show("Selezionare un articolo dal documento!", "Nessun Articolo selezionato",
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If

        ' nuovo documento in cui includere i documenti selezionati
        Dim dlgFrmDocumenti As New Form_Documenti
        dlgFrmDocumenti.Owner = Me

        ' Call order matters: set the type, clear the fields, start a new record, then load the
        ' contact.
        dlgFrmDocumenti.SelezionaTipoDoc(2, strTipoFatt)
        dlgFrmDocumenti.PulisciCampi()
        dlgFrmDocumenti.NuovoDocumento()
        dlgFrmDocumenti.FiltraDatiCliente(intIDAnagrafica)


        Dim intIDDocHeader As Integer
        Dim strTestoRefDoc As String
        Dim strDescTipoDocumento As String
        ' Nothing makes each of these empty or 0. decImportoAcconto is reset again for each
        ' document.
        strTipoDocFatturare = Nothing
        strRagSociale = Nothing
        strDataDoc = Nothing
        strNumerazione = Nothing
        intIDAnagrafica = Nothing
        decImportoAcconto = Nothing

        ' Iterates in the order the documents were checked. The loop variable reuses
        ' intIDDocHeader, so each item must be an Integer ID.
        For Each intIDDocHeader In CollectionDocSelezionati
            If intIDTipoDocElencoDaIncludere = 5 Then
                ' A type 5 document that already produced another document is refused only when
                ' nothing is left to deliver. That lets partly delivered orders be included again.
                ' Any other type is refused once it has produced a document.
                If SQL_RicavaIDDocGenerato(intIDDocHeader) <> 0 And SQL_SommaQtaDaConsegnare(intIDDocHeader) = 0 Then
                    MessageBox.Show(
                            "Il documento selezionato è già stato convertito nel documento: " & vbNewLine &
                            SQL_RicavaTipoDocGenerato(intIDDocHeader), "Operazione non consentita",
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            Else
                If SQL_RicavaIDDocGenerato(intIDDocHeader) <> 0 Then
                    MessageBox.Show(
                            "Il documento selezionato è già stato convertito nel documento: " & vbNewLine &
                            SQL_RicavaTipoDocGenerato(intIDDocHeader), "Operazione non consentita",
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If

            Dim dsDocHeader As DataSet = DSTabDocumenti(intIDDocHeader)
            Dim RigaHeader As Integer
            decImportoAcconto = Nothing
            ' If the header query returns several rows, the last row's values are kept, except for
            ' Acconto.
            For RigaHeader = 0 To dsDocHeader.Tables(0).Rows.Count - 1
                intIDtipoDoc = dsDocHeader.Tables(0).Rows(RigaHeader)("TipoDocumento")
                strRagSociale = dsDocHeader.Tables(0).Rows(RigaHeader)("RagSociale_Nominativo")
                ' Header type 10 takes its number and date from the NumFattFornitore and
                ' DataFattFornitore fields. Type 11 uses NumDDT and DataDDT, and every other type
                ' uses Numerazione and DataDocumento.
                If intIDtipoDoc = 10 Then
                    strNumerazione = Convert.ToString(dsDocHeader.Tables(0).Rows(RigaHeader)("NumFattFornitore"))
                    strDataDoc = Convert.ToString(dsDocHeader.Tables(0).Rows(RigaHeader)("DataFattFornitore"))
                Else
                    If intIDtipoDoc = 11 Then
                        strNumerazione = Convert.ToString(dsDocHeader.Tables(0).Rows(RigaHeader)("NumDDT"))
                        strDataDoc = Convert.ToString(dsDocHeader.Tables(0).Rows(RigaHeader)("DataDDT"))
                    Else
                        strNumerazione = Convert.ToString(dsDocHeader.Tables(0).Rows(RigaHeader)("Numerazione"))
                        strDataDoc = Convert.ToString(dsDocHeader.Tables(0).Rows(RigaHeader)("DataDocumento"))
                    End If
                End If
                intIDAnagrafica = Convert.ToInt32(dsDocHeader.Tables(0).Rows(RigaHeader)("IDAnagrafica"))
                decTotIvato = dsDocHeader.Tables(0).Rows(RigaHeader)("TotaleIvato")
                ' Non-null advances are summed. A null resets the sum to 0: advances 50 then 30
                ' give 80, while 50 then null gives 0.
                If Not dsDocHeader.Tables(0).Rows(RigaHeader)("Acconto") Is DBNull.Value Then
                    decImportoAcconto += dsDocHeader.Tables(0).Rows(RigaHeader)("Acconto")
                Else
                    decImportoAcconto = Nothing
                End If

            Next
            strDescTipoDocumento = DSFiltraDescrDocumento(intIDtipoDoc)

            ' Adds the reference record to the new document before any of this document's lines
            ' are inserted.
            dlgFrmDocumenti.InserisciRifDocIncluso(0, intIDDocHeader, intIDtipoDoc, strRagSociale, strDescTipoDocumento,
                                                   strNumerazione, strDataDoc, intIDAnagrafica, decTotIvato,
                                                   decImportoAcconto)
            Dim dsDattagliDoc As DataSet

            ' intIDTipoDoc is the same variable as intIDtipoDoc, because VB names are
            ' case-insensitive. It holds the header's own type. A type 5 header loads only its
            ' undelivered lines; other types load all lines by IDDocumento.
            If intIDTipoDoc = 5 Then
                dsDattagliDoc = DS_DettagliOrdiniNonEvasi(intIDDocHeader, False)
            Else
                dsDattagliDoc =
                    SQL_DSTabDocumentoDettaglio("WHERE IDDocumento = '" & intIDDocHeader & "'", "IDRiga")
            End If

            ' The same reference text heads the document's lines and is attached to each inserted
            ' line.
            strTestoRefDoc = "Rif. - " & strDescTipoDocumento & " N° " & strNumerazione & " del " & strDataDoc
            dlgFrmDocumenti.InsIntestazInDettagli(intIDDocHeader, intIDtipoDoc, strTestoRefDoc)
            'inserimento dei soli DDT
            Select Case intIDTipoDocElencoDaIncludere
                ' List type 1 inserts every loaded line of the document in one call.
                Case 1
                    dlgFrmDocumenti.SQL_InsDettagliDocIncluso(dsDattagliDoc, intIDDocHeader, intIDtipoDoc, strTestoRefDoc,
                                                              False)

                Case Else
                    Dim foundRows() As DataRow
                    Dim intIDRiga As Integer = 0


                    ' Other types insert only lines checked in DTSel for this document. Each line
                    ' is reloaded by IDRiga and inserted one at a time, in DTSel order.
                    foundRows = DSSel.Tables("Table1").Select("IDDocumento  = '" & intIDDocHeader & "'")
                    Dim r As Integer = 0
                    Dim intNumRiga = foundRows.Count - 1

                    While r <= intNumRiga


                        intIDRiga = CInt(foundRows(r)("IDRiga").ToString)

                        Dim dsDett As DataSet = SQL_DSTabDocumentoDettaglio("WHERE IDRiga = '" & intIDRiga & "'", "IDRiga")
                        dlgFrmDocumenti.SQL_InsDettagliDocIncluso(dsDett, intIDDocHeader, intIDtipoDoc, strTestoRefDoc,
                                                                 False)
                        r += 1
                    End While


            End Select

        Next
        ' Modal, so the document choices are cleared only after the dialog closes.
        dlgFrmDocumenti.ShowDialog()
        CollectionDocSelezionati.Clear()
    End Sub

    Private Sub opzFiltraOrdiniNonEvasi_Click(sender As Object, e As EventArgs) Handles opzFiltraOrdiniNonEvasi.Click
        FiltraRecord()
    End Sub

    Private Sub opzVisDocGenerati_Click(sender As Object, e As EventArgs) Handles opzVisDocGenerati.Click
        FiltraRecord()
    End Sub

    ''' <summary>
    ''' When a row becomes current, dgDettegli is bound to the lines of the document whose ID is in
    ''' column 0. Errors are swallowed, so an unbindable row leaves the grid unchanged.
    ''' </summary>
    Private Sub dgDoc_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgDoc.RowEnter
        Try
            If dgDoc.RowCount = 0 Then Exit Sub
            Dim intRowPos As Integer = dgDoc(0, e.RowIndex).Value

            dgDettegli.AutoGenerateColumns = False
            dgDettegli.DataSource = DSDettaglioDoc(intRowPos)
            dgDettegli.DataMember = "TabDocumenti_Dettaglio"

            TotIMporto()

            ' Rebinding clears the Scegli cells, so lines already in DTSel are ticked again. This
            ' keeps line choices when the user moves between documents.
            AggiornaCheckInDgDettagli()

            ' Setting Checked in code does not raise chkSelDettagli_Click, so the lines selection
            ' is not changed here.
            chkSelDettagli.Checked = StatoCheckSelezionaTutto()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Column 1 is the ScegliDoc check column. The cell is toggled by hand, and the document is
    ''' added to or removed from CollectionDocSelezionati.
    ''' </summary>
    Private Sub dgDoc_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDoc.CellContentClick
        Try
            If dgDoc.RowCount = 0 Then Exit Sub
            Dim cCIcd As DataGridViewCell = dgDoc.CurrentCell
            Dim intColIndex As Integer = cCIcd.ColumnIndex
            Dim intRowIndex As Integer = cCIcd.RowIndex
            Dim intSelIDRiga As Integer
            If cCIcd.ColumnIndex = 1 Then
                If dgDoc.Rows(intRowIndex).Cells("ScegliDoc").Value = True Then
                    dgDoc.Rows(intRowIndex).Cells("ScegliDoc").Value = False
                    intSelIDRiga = CInt(dgDoc.Item(0, intRowIndex).Value)
                    Dim strSelIDRiga As String = Convert.ToString(intSelIDRiga)
                    ' Unchecking a document also clears its lines from DTSel: Checked is set
                    ' False, then CheckDettagli unticks every row shown in dgDettegli.
                    CollectionDocSelezionati.Remove(strSelIDRiga)
                    dgDoc.Rows(intRowIndex).DefaultCellStyle.BackColor = White
                    chkSelDettagli.Checked = False
                    CheckDettagli()
                Else
                    intSelIDRiga = CInt(dgDoc.Item(0, intRowIndex).Value)

                    Dim strSelIDRiga As String = Convert.ToString(intSelIDRiga)
                    ' Adding an ID already in the collection raises a duplicate-key error. The
                    ' Catch below shows that error's message.
                    CollectionDocSelezionati.Add(intSelIDRiga, strSelIDRiga)
                    dgDoc.Rows(intRowIndex).Cells("ScegliDoc").Value = True
                    dgDoc.Rows(intRowIndex).DefaultCellStyle.BackColor = Lavender
                    ' Checking a document selects all its lines shown in dgDettegli: Checked is
                    ' set True, then CheckDettagli adds each row to DTSel.
                    chkSelDettagli.Checked = True
                    CheckDettagli()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Column 2 is the Scegli cell. A click toggles it, colours the row yellow or transparent, and
    ''' adds or removes the line in DTSel. It then updates the select-all box.
    ''' </summary>
    Private Sub dgDettegli_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDettegli.CellClick
        If dgDettegli.RowCount = 0 Then Exit Sub

        Dim cCIcd As DataGridViewCell = dgDettegli.CurrentCell
        Dim intColIndex As Integer = cCIcd.ColumnIndex
        Dim intRowIndex As Integer = cCIcd.RowIndex
        Dim row As DataGridViewRow = dgDettegli.Rows(intRowIndex)
        Dim intIDRiga As Integer = dgDettegli.Item("IDRiga", intRowIndex).Value
        Dim intIDDocumento_Dett As Integer = CInt(dgDettegli.Item("IDDocumento_Dett", intRowIndex).Value)

        If intColIndex = 2 Then
            If dgDettegli.Item("Scegli", intRowIndex).Value = False Then
                dgDettegli.Item("Scegli", intRowIndex).Value = True
                row.DefaultCellStyle.BackColor = Yellow
                _AddRowsIn_DSSel(intIDRiga, intIDDocumento_Dett)

            Else
                dgDettegli.Item("Scegli", intRowIndex).Value = False
                row.DefaultCellStyle.BackColor = Transparent
                _RemoveRowsIn_DSSel(intIDRiga, intIDDocumento_Dett)
            End If
        End If
        chkSelDettagli.Checked = StatoCheckSelezionaTutto()
        TotIMporto()
    End Sub

    ''' <summary>
    ''' Any line with QtaDaConsegnare equal to 0 is painted OrangeRed with white text. Nothing here
    ''' restores the normal colours.
    ''' </summary>
    Private Sub dgDettegli_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) _
        Handles dgDettegli.CellFormatting
        Dim rowIndex = e.RowIndex
        Dim intProgressivo As New Integer
        If rowIndex >= 0 Then
            Dim row As DataGridViewRow = dgDettegli.Rows(rowIndex)
            If CDec(dgDettegli.Item("QtaDaConsegnare", rowIndex).Value) = 0 Then
                dgDettegli.Rows(rowIndex).DefaultCellStyle.BackColor = OrangeRed
                dgDettegli.Rows(rowIndex).DefaultCellStyle.ForeColor = White
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ticks every shown line whose IDRiga is in DTSel by comparing each row with each selection.
    ''' It never unticks a row.
    ''' </summary>
    Public Sub AggiornaCheckInDgDettagli()
        Dim x = 0
        Dim y As Integer


        While x <> dgDettegli.RowCount
            y = dgDettegli.Item("IDRiga", x).Value
            Dim i As Integer = 0
            While i < DSSel.Tables(0).Rows.Count
                If y = DSSel.Tables(0).Rows(i)("IDRiga") Then
                    dgDettegli.Rows(x).Cells("Scegli").Value = True
                End If
                i += 1
            End While
            x += 1
        End While

    End Sub
    ''' <summary>
    ''' Must run only once: adding the same column names again raises an error.
    ''' </summary>
    Public Sub _DSDettagli()

        DTSel.Columns.Add("IDRiga", Type.GetType("System.Int32"))
        DTSel.Columns.Add("IDDocumento", Type.GetType("System.Int32"))
        DSSel.Tables.Add(DTSel)

    End Sub

    ''' <summary>
    ''' Appends a selection without checking for duplicates. CheckDettagli prevents duplicates by
    ''' removing before it adds.
    ''' </summary>
    Public Sub _AddRowsIn_DSSel(intIDriga As Integer, intIDDOc As Integer)
        Dim row2 As DataRow = DTSel.NewRow()
        row2("IDRiga") = intIDriga
        row2("IDDocumento") = intIDDOc

        DTSel.Rows.Add(row2)
        ' AcceptChanges commits the new row. Later Select and Delete calls then see every
        ' selection in the same state.
        DSSel.AcceptChanges()

    End Sub
    ''' <summary>
    ''' Deletes the first DTSel row with this IDRiga. intIDDOc is not used in the match.
    ''' </summary>
    Public Sub _RemoveRowsIn_DSSel(intIDRiga As Integer, intIDDOc As Integer)

        Dim strFind As String
        strFind = "IDRiga  = '" & intIDRiga & "'"

        Dim foundRows() As DataRow
        foundRows = DTSel.Select(strFind)
        If foundRows.Count > 0 Then
            foundRows(0).Delete()

        End If
        ' AcceptChanges physically removes the deleted row. Otherwise it would stay in Rows.Count,
        ' and reading its fields in AggiornaCheckInDgDettagli or GeneraFattura would fail.
        DSSel.AcceptChanges()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim x As Integer = DSSel.Tables(0).Rows.Count
        Dim y As Integer
        Dim i As Integer = 0
        While i < DSSel.Tables("Table1").Rows.Count
            y = DSSel.Tables(0).Rows(i)("IDRiga")
            MessageBox.Show(x & " num riga " & y)
            i += 1
        End While

        AggiornaCheckInDgDettagli()

    End Sub

    ''' <summary>
    ''' Click fires only on user action, so code that sets Checked elsewhere does not reach
    ''' CheckDettagli through this handler.
    ''' </summary>
    Private Sub chkSelDettagli_Click(sender As Object, e As EventArgs) Handles chkSelDettagli.Click
        CheckDettagli()
    End Sub
    ''' <summary>
    ''' Syncs every shown line with chkSelDettagli. It first removes each line from DTSel and
    ''' unticks it, then re-adds them all if the box is checked. For example, with 3 lines and 1
    ''' already chosen, the first pass leaves 0 and the second adds 3, so there are no duplicates.
    ''' </summary>
    Public Sub CheckDettagli()
        If dgDettegli.RowCount = 0 Then Exit Sub

        Dim x As Integer = 0
        Dim y As Integer = 0
        Dim intIDRiga As Integer
        Dim intIDDocumento As Integer


        While x <> dgDettegli.RowCount
            intIDRiga = CInt(dgDettegli.Item("IDRiga", x).Value)
            _RemoveRowsIn_DSSel(intIDRiga, Nothing)
            dgDettegli.Rows(x).Cells("Scegli").Value = False

            dgDettegli.Rows(x).DefaultCellStyle.BackColor = White

            x += 1
        End While

        If chkSelDettagli.Checked = True Then
            While y <> dgDettegli.RowCount
                intIDRiga = CInt(dgDettegli.Item("IDRiga", y).Value)
                intIDDocumento = CInt(dgDettegli.Item("IDDocumento_Dett", y).Value)
                _AddRowsIn_DSSel(intIDRiga, intIDDocumento)
                dgDettegli.Rows(y).Cells("Scegli").Value = True
                dgDettegli.Rows(y).DefaultCellStyle.BackColor = Yellow
                y += 1
            End While
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when every shown line is ticked. An empty grid gives True, and a Scegli
    ''' value of Nothing counts as unticked.
    ''' </summary>
    Public Function StatoCheckSelezionaTutto() As Boolean
        Dim intSelIDRiga As Integer
        While intSelIDRiga <> dgDettegli.RowCount
            If CBool(dgDettegli.Rows(intSelIDRiga).Cells("Scegli").Value) = False Then
                StatoCheckSelezionaTutto = False
                Exit Function
            End If
            intSelIDRiga = intSelIDRiga + 1
        End While

        StatoCheckSelezionaTutto = True
    End Function
    ''' <summary>
    ''' Inverts each shown line's tick and colour, then calls TotIMporto. DTSel is left unchanged.
    ''' </summary>
    Public Sub SelezionaTutto()

        Dim cCIcd As DataGridViewCell = dgDettegli.CurrentCell


        Dim intSelIDRiga As Integer = 0
        While intSelIDRiga <> dgDettegli.RowCount
            If dgDettegli.Rows(intSelIDRiga).Cells("Scegli").Value = False Then
                dgDettegli.Rows(intSelIDRiga).Cells("Scegli").Value = True
                Dim intIDRiga = CInt(dgDettegli.Item(0, intSelIDRiga).Value)
                Dim strSelIDRiga As String = Convert.ToString(intIDRiga)

                dgDettegli.Rows(intSelIDRiga).DefaultCellStyle.BackColor = Yellow
            Else
                dgDettegli.Rows(intSelIDRiga).Cells("Scegli").Value = False
                Dim intIDRiga = CInt(dgDettegli.Item(0, intSelIDRiga).Value)
                Dim strSelIDRiga As String = Convert.ToString(intIDRiga)

                dgDettegli.Rows(intSelIDRiga).DefaultCellStyle.BackColor = White

            End If
            intSelIDRiga = intSelIDRiga + 1
        End While
        TotIMporto()
    End Sub

End Class
