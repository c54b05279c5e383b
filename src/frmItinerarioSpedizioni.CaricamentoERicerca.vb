Partial Public Class frmItinerarioSpedizioni
    Inherits System.Windows.Forms.Form

#Region " CARICAMENTO FORM E CLOSE"

    ''' <summary>
    ''' SelectedIndex is set before the first ReadRecord so that cmbOrdinaPer already holds a sort
    ''' choice when the ORDER BY is chosen; the suggestion lists are filled before the first query.
    ''' </summary>
    Private Sub frmItinerarioSpedizioni_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cmbOrdinaPer.SelectedIndex = 0
        Icon = IconaProgramma()
        PopolaTxtLuogoDestinazione()
        PopolaTxtTarga()
        PopolaTxtCognome()
        PopolaTxtNome()
        PopolaTxtVettore()

        ' The flag is lowered around the initial ReadRecord and raised afterwards, so it is True
        ' only once loading has finished.
        bitAvviaFiltro = False
        ReadRecord()
        bitAvviaFiltro = True
    End Sub

    ''' <summary>
    ''' Suggestions come only from ANAGRAFICA rows with TipoContatto '4' and a non-empty
    ''' DescrizioneNominativo; DISTINCT and ORDER BY give a sorted list without repeats.
    ''' </summary>
    Sub PopolaTxtVettore()
        Dim SQ As String = "SELECT DISTINCT DescrizioneNominativo FROM ANAGRAFICA WHERE (LEN(DescrizioneNominativo) <> 0 AND TipoContatto ='4') ORDER BY DescrizioneNominativo"
        Dim DsVettore As DataSet = cl._DataSet(SQ, "ANAGRAFICA")
        Dim nomi As New AutoCompleteStringCollection
        ' When the query returns no rows the collection stays empty and the box offers no
        ' suggestions.
        For i = 0 To DsVettore.Tables(0).Rows.Count - 1
            nomi.Add(DsVettore.Tables(0).Rows(i)("DescrizioneNominativo").ToString)
        Next
        ' The source must be CustomSource for the collection to be used; SuggestAppend both drops
        ' a list and completes the text inline.
        txtVettore.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtVettore.AutoCompleteCustomSource = nomi
        txtVettore.AutoCompleteMode = AutoCompleteMode.SuggestAppend
    End Sub
    ''' <summary>
    ''' Destinations are drawn from existing trips, so only places already recorded are suggested.
    ''' </summary>
    Sub PopolaTxtLuogoDestinazione()

        Dim SQ As String = "SELECT DISTINCT Destinazione FROM TabViaggiSpedizioni WHERE (LEN(Destinazione) <> 0) ORDER BY Destinazione"
        Dim DsDestinazione As DataSet = cl._DataSet(SQ, "TabViaggiSpedizioni")
        Dim nomi As New AutoCompleteStringCollection
        For i = 0 To DsDestinazione.Tables(0).Rows.Count - 1
            nomi.Add(DsDestinazione.Tables(0).Rows(i)("Destinazione").ToString)
        Next
        txtDestinazione.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtDestinazione.AutoCompleteCustomSource = nomi
        txtDestinazione.AutoCompleteMode = AutoCompleteMode.SuggestAppend

    End Sub
    ''' <summary>
    ''' Plates come from every row of TabVeicoli, not only from vehicles that appear in trips;
    ''' txtTargaRimorchio receives no list here, although it searches the same table.
    ''' </summary>
    Sub PopolaTxtTarga()

        Dim SQ As String = "SELECT DISTINCT Targa FROM TabVeicoli WHERE (LEN(Targa) <> 0) ORDER BY Targa"
        Dim DsVeicoli As DataSet = cl._DataSet(SQ, "TabVeicoli")
        Dim nomi As New AutoCompleteStringCollection
        For i = 0 To DsVeicoli.Tables(0).Rows.Count - 1
            nomi.Add(DsVeicoli.Tables(0).Rows(i)("Targa").ToString)
        Next
        txtTarga.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtTarga.AutoCompleteCustomSource = nomi
        txtTarga.AutoCompleteMode = AutoCompleteMode.SuggestAppend

    End Sub

    ''' <summary>
    ''' Surnames and first names are loaded by separate DISTINCT queries, so the two lists are
    ''' independent and a suggestion in one box does not narrow the other.
    ''' </summary>
    Sub PopolaTxtCognome()

        Dim SQ As String = "SELECT DISTINCT Cognome FROM TabAutisti WHERE (LEN(Cognome) <> 0) ORDER BY Cognome"
        Dim DsCognome As DataSet = cl._DataSet(SQ, "TabAutisti")
        Dim nomi As New AutoCompleteStringCollection
        For i = 0 To DsCognome.Tables(0).Rows.Count - 1
            nomi.Add(DsCognome.Tables(0).Rows(i)("Cognome").ToString)
        Next
        txtcognome.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtcognome.AutoCompleteCustomSource = nomi
        txtcognome.AutoCompleteMode = AutoCompleteMode.SuggestAppend

    End Sub

    Sub PopolaTxtNome()

        Dim SQ As String = "SELECT DISTINCT Nome FROM TabAutisti WHERE (LEN(Nome) <> 0) ORDER BY Nome"
        Dim DsNome As DataSet = cl._DataSet(SQ, "TabAutisti")
        Dim nomi As New AutoCompleteStringCollection
        For i = 0 To DsNome.Tables(0).Rows.Count - 1
            nomi.Add(DsNome.Tables(0).Rows(i)("Nome").ToString)
        Next
        txtNome.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtNome.AutoCompleteCustomSource = nomi
        txtNome.AutoCompleteMode = AutoCompleteMode.SuggestAppend

    End Sub
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

#End Region

#Region "READ RECORD"

#Region " RICERCA DATE"

    ''' <summary>
    ''' Each period handler follows the same pattern: it colours its own button blue with white
    ''' text, resets the others to transparent and black, and sets panPeriodo to height 90, which
    ''' keeps the date pickers out of sight. Only opzAnno enables cmbAnno1. ReadRecord then rebuilds
    ''' the query from whichever option is Checked.
    ''' </summary>
    Private Sub opzGiornoCorr_Click(sender As Object, e As EventArgs) Handles opzGiornoCorr.Click

        panPeriodo.Size = New Size(278, 90)
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black

        opzGiornoCorr.BackColor = Color.FromArgb(44, 149, 207)
        opzGiornoCorr.ForeColor = Color.White

        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black

        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Visible = False

        ReadRecord()
    End Sub

    Private Sub opzMeseCorrente_Click(sender As Object, e As EventArgs) Handles opzMeseCorrente.Click

        panPeriodo.Size = New Size(278, 90)
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black

        opzMeseCorrente.BackColor = Color.FromArgb(44, 149, 207)
        opzMeseCorrente.ForeColor = Color.White

        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Visible = False

        ReadRecord()
    End Sub

    Private Sub opzAdOggi_Click(sender As Object, e As EventArgs) Handles opzAdOggi.Click

        panPeriodo.Size = New Size(278, 90)
        opzAdOggi.BackColor = Color.FromArgb(44, 149, 207)
        opzAdOggi.ForeColor = Color.White
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Visible = False

        ReadRecord()
    End Sub

    Private Sub opzAnno_Click(sender As Object, e As EventArgs) Handles opzAnno.Click

        panPeriodo.Size = New Size(278, 90)
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.FromArgb(44, 149, 207)
        opzAnno.ForeColor = Color.White
        cmbAnno1.Enabled = True
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Visible = False

        ReadRecord()
    End Sub

    Private Sub opzDate_Click(sender As Object, e As EventArgs) Handles opzDate.Click
        ' Height 150 instead of 90 makes room for panDateRicerca, which only this option makes
        ' visible.
        panPeriodo.Size = New Size(278, 150)
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False
        opzDate.BackColor = Color.FromArgb(44, 149, 207)
        opzDate.ForeColor = Color.White
        panDateRicerca.Visible = True

        ReadRecord()
    End Sub
    ''' <summary>
    ''' A blank year is refilled with DataNow.Year; the assignment raises TextChanged once more, but
    ''' the text is then non-empty, so the refill stops. A year typed here is not applied until the
    ''' next ReadRecord call.
    ''' </summary>
    Private Sub cmbAnno1_TextChanged(sender As Object, e As EventArgs) Handles cmbAnno1.TextChanged
        If Len2(cmbAnno1.Text) = 0 Then
            cmbAnno1.Text = DataNow.Year
        End If
    End Sub

    Private Sub cmbAnno1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbAnno1.KeyPress
        ' Only digit keys and Asc 8 (Backspace) reach the box; every other keystroke is swallowed
        ' by setting Handled.
        If Not IsNumeric(e.KeyChar) And Not (Asc(e.KeyChar) = 8) Then
            e.Handled = True
        End If
    End Sub

    Private Sub dteDataInizio_ValueChanged(sender As Object, e As EventArgs) Handles dteDataInizio.ValueChanged
        SelezionaRicercaDate()
    End Sub


    Private Sub dteDataFine_ValueChanged(sender As Object, e As EventArgs) Handles dteDataFine.ValueChanged
        SelezionaRicercaDate()
    End Sub

    ''' <summary>
    ''' This runs on any change to either picker, even when opzDate is not checked; ReadRecord then
    ''' applies whichever period option is actually selected. The picker text is assigned to
    ''' DataInizio and DataFine, which ReadRecord reads for the range clause.
    ''' </summary>
    Sub SelezionaRicercaDate()
        DataInizio = dteDataInizio.Text
        DataFine = dteDataFine.Text

        ' Both values equal to the default Date means nothing usable has been set yet, so no query
        ' runs.
        If DataInizio = #12:00:00 AM# And DataFine = #12:00:00 AM# Then Exit Sub
        ' With a start on day 10 and an end on day 5 of the same month, the message appears and
        ' ReadRecord is skipped, so the grid keeps its previous rows.
        If DataInizio > DataFine Then
            MessageBox.Show("La data Inizio non può essere maggiore della data Fine ricerca!", "Errore criterio ricerca", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ReadRecord()

    End Sub
    ''' <summary>
    ''' Every filter appends its own " AND ..." condition after the fixed "WHERE A.Id &gt; '0'", so
    ''' any mix of filters combines, and an empty fragment returns all trips.
    ''' </summary>
    Sub ReadRecord()

        Dim SQLparametro As New Text.StringBuilder
        Dim SQ As String
        Dim AnnoScelto As Integer, GiornoAttuale As Integer, AnnoAttuale As Integer, MeseAttuale As Integer

        GiornoAttuale = Convert.ToInt32(DataNow.Day)
        MeseAttuale = DataNow.Month
        AnnoAttuale = DataNow.Year

        Convert.ToDateTime(Convert.ToString(AnnoAttuale & "/" & MeseAttuale & "/" & GiornoAttuale))

        ' A blank year gives AnnoScelto 0, which the year clause would then compare against.
        Integer.TryParse(cmbAnno1.Text, AnnoScelto)

        ' The period options are radio buttons, so at most one date clause is added; opzAdOggi
        ' adds no date condition, so with it checked trips of every date are listed.
        If opzGiornoCorr.Checked = True Then
            ' For day 7 of month 3 this produces DATEPART(DAY...) = '7' AND DATEPART(month...) =
            ' '3' plus the current year, all compared with quoted numbers.
            SQLparametro.Append(" AND DATEPART(DAY, A.DataPartenza) = '" & GiornoAttuale & "' AND DATEPART(month, A.DataPartenza) = '" & MeseAttuale & "' AND DATEPART(YEAR, A.DataPartenza) = '" & AnnoAttuale & "'")
        End If
        If opzMeseCorrente.Checked = True Then
            SQLparametro.Append(" AND DATEPART(month, A.DataPartenza) = '" & MeseAttuale & "' AND DATEPART(YEAR, A.DataPartenza) = '" & AnnoAttuale & "'")
        End If
        If opzAnno.Checked = True Then
            SQLparametro.Append(" AND DATEPART(YEAR, A.DataPartenza) = '" & AnnoScelto & "'")
        End If
        If opzDate.Checked = True Then
            ' Both bounds are inclusive and use the values last stored by SelezionaRicercaDate,
            ' formatted by FormattaDataISO.
            SQLparametro.Append(" AND A.DataPartenza >= '" & FormattaDataISO(DataInizio) & "' AND A.DataPartenza <= '" & FormattaDataISO(DataFine) & "'")
        End If
        '-------- PER TXT DESTINAZIONE --------
        If Len2(txtDestinazione.Text) <> 0 Then
            ' Text filters pass the input through Apici and Trim and wrap it in % wildcards, so
            ' "Mil" matches any destination that contains those letters anywhere.
            SQLparametro.Append(" AND A.Destinazione LIKE '%" & Trim(Apici(txtDestinazione.Text)) & "%'")
        End If
        '-------- PER TXT TARGA --------
        If Len2(txtTarga.Text) <> 0 Then
            ' B is the tractor vehicle joined on A.IDVeicolo; the trailer filters below use alias
            ' E of the same table.
            SQLparametro.Append(" AND B.Targa LIKE '%" & Trim(Apici(txtTarga.Text)) & "%'")
        End If
        '-------- PER TXT TIPO VEICOLO --------
        If Len2(txtTipoVeicolo.Text) <> 0 Then
            SQLparametro.Append(" AND B.TipoVeicolo LIKE '%" & Trim(Apici(txtTipoVeicolo.Text)) & "%'")
        End If


        '-------- PER TARGA RIMORCHIO--------
        If Len2(txtTargaRimorchio.Text) <> 0 Then
            ' E is TabVeicoli joined on A.IDRimorchio, so this matches the trailer's plate rather
            ' than the vehicle's.
            SQLparametro.Append(" AND E.Targa LIKE '%" & Trim(Apici(txtTargaRimorchio.Text)) & "%'")
        End If
        '-------- PER TIPO RIMORCHIO--------
        If Len2(txtTipoRimorchio.Text) <> 0 Then
            SQLparametro.Append(" AND E.TipoVeicolo LIKE '%" & Trim(Apici(txtTipoRimorchio.Text)) & "%'")
        End If


        '-------- PER TXT COGNOME --------
        If Len2(txtcognome.Text) <> 0 Then
            SQLparametro.Append(" AND C.Cognome LIKE '%" & Trim(Apici(txtcognome.Text)) & "%'")
        End If
        '-------- PER TXT NOME --------
        If Len2(txtNome.Text) <> 0 Then
            SQLparametro.Append(" AND C.Nome LIKE '%" & Trim(Apici(txtNome.Text)) & "%'")
        End If
        '-------- PER SALDATO o DA SALDARE----
        If opzSaldato.Checked = True Then
            SQLparametro.Append(" AND A.Pagato = 1 ")
        ElseIf opzDaSaldare.Checked = True Then
            SQLparametro.Append(" AND A.Pagato = 0 ")
        End If

        '-------- PER SALDATO AUTISTA o DA SALDARE----
        If opzCompensiSaldati.Checked = True Then
            SQLparametro.Append(" AND A.SaldatoAutista = 1 ")
        ElseIf opzCompDaSaldare.Checked = True Then
            SQLparametro.Append(" AND A.SaldatoAutista = 0 ")
        End If

        '-------- PER TXT VETTORE --------
        If Len2(txtVettore.Text) <> 0 Then
            ' D is ANAGRAFICA joined on A.IDVettore, the same table that supplies the carrier
            ' suggestions.
            SQLparametro.Append(" AND D.DescrizioneNominativo LIKE '%" & Trim(Apici(txtVettore.Text)) & "%'")
        End If

        ' The sort is chosen by the combo's displayed text; any text other than the two listed
        ' leaves Ordinamento empty, so the query has no ORDER BY.
        Dim bsScelta As String = cmbOrdinaPer.Text
        Dim Ordinamento As String = ""
        Select Case bsScelta
            Case "Numero viaggio"
                Ordinamento = "ORDER BY A.numeroViaggio "
            Case "Data Partenza"
                Ordinamento = "ORDER BY A.DataPartenza "
        End Select

        ' LEFT OUTER JOINs keep trips that lack a vehicle, driver, carrier or trailer, but any
        ' LIKE filter on B, C, D or E drops those trips, because a NULL column never satisfies
        ' LIKE. E's columns are aliased TargaRimorchio and TipoRimorchio so they stay distinct
        ' from B.Targa and B.TipoVeicolo.
        SQ = " SELECT A.Id, A.numeroViaggio, A.DataPartenza, A.DataArrivo, A.LuogoPartenza, A.Note, A.Destinazione, A.TariffaApplicata, A.Acconto, A.Padroncino, A.Pagato, A.IDVeicolo, A.IDRimorchio, A.CompensoAutista, A.AccontoAutista, A.SaldatoAutista, A.IDAutista, A.IDVettore, B.Targa, B.TipoVeicolo, C.Cognome, C.Nome, D.DescrizioneNominativo, E.Targa AS TargaRimorchio, E.TipoVeicolo AS TipoRimorchio" &
             " FROM TabViaggiSpedizioni AS A LEFT OUTER JOIN" &
                      " TabVeicoli AS B ON A.IDVeicolo = B.IDVeicolo LEFT OUTER JOIN" &
                      " TabAutisti AS C ON A.IDAutista = C.IDAutista LEFT OUTER JOIN" &
                      " ANAGRAFICA AS D ON A.IDVettore = D.IDAnagrafica LEFT OUTER JOIN" &
                      " TabVeicoli AS E ON A.IDRimorchio = E.IDVeicolo " &
                      " WHERE A.Id > '0' " & SQLparametro.ToString().Substring(0) & Ordinamento

        ' dt is replaced on every call, and rebinding DataSource refreshes the grid with the new
        ' rows.
        dt = cl._DataTable(SQ, GetConnectionString)
        dt.TableName = "TabViaggiSpedizioni"

        dgViaggiSpedizioni.AutoGenerateColumns = False
        dgViaggiSpedizioni.DataSource = dt
        Dim ds As New DataSet
        ' A new DataSet wraps the fresh table each time, and _DsViaggiSpedizioni is pointed at it.
        ds.Tables.Add(dt)

        _DsViaggiSpedizioni = ds

        ' SommaTotali receives the dataset just bound and the same WHERE fragment without the
        ' ORDER BY clause; Substring(0) passes the whole string.
        SommaTotali(_DsViaggiSpedizioni, SQLparametro.ToString.Substring(0))

    End Sub

#End Region


#End Region


End Class
