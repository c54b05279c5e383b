Public Class RettificaMultipla

    ''' <summary>
    ''' Starts at 0 and is set by EseguiOperazione to the type of the last article row it read.
    ''' </summary>
    Dim intIDTipologiaArt As Integer
    Dim intIDArticolo As Integer

    ''' <summary>
    ''' Load reads its Count for the label, and btnConferma_Click walks it, passing each item
    ''' through CInt, so every item must convert to an integer article ID.
    ''' </summary>
    Public CollectionArtSelect As New Collection  'Collezione articoli selezionati

    ''' <summary>
    ''' Runs on every activation, not just the first, so the quantity box gets focus again each time
    ''' the dialog comes back to the front.
    ''' </summary>
    Private Sub RettificaMultipla_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        txtNuovaQta.Focus()
    End Sub
    Private Sub RettificaMultipla_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Icon = IconaProgramma()

        Me.ActiveControl = txtNuovaQta
        lblArtSelezionati.Text = "Articoli Selezionati: " & CollectionArtSelect.Count

    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click

        Close()

    End Sub

    Private Sub txtNuovaQta_GotFocus(sender As Object, e As EventArgs) Handles txtNuovaQta.GotFocus
        YellowColor(txtNuovaQta)
    End Sub
    Private Sub txtNuovaQta_LostFocus(sender As Object, e As EventArgs) Handles txtNuovaQta.LostFocus
        WhiteColor(txtNuovaQta)
    End Sub
    Private Sub txtNuovaQta_TextChanged(sender As Object, e As EventArgs) Handles txtNuovaQta.TextChanged
        txtNuovaQta.BackColor = Color.LightYellow
    End Sub
    ''' <summary>
    ''' EseguiOperazione reads the combo's SelectedValue and Text, so this must run before
    ''' confirming. With nothing selected, Convert.ToInt32 turns the missing value into warehouse 0.
    ''' </summary>
    Public Sub PopolaCmbMagazzino()

        Dim ds As DataSet = SQL_DSTabMagazzini(Nothing)
        cmbMagazzino.DataSource = ds.Tables("TabMagazzini")
        cmbMagazzino.DisplayMember = "Magazzino"
        cmbMagazzino.ValueMember = "IDMagazzino"

    End Sub
    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click

        ' Articles of type 5 are rejected here before anything is written.
        Dim blnServizio As Boolean = False
        For Each objIDSel As Object In CollectionArtSelect
            Dim prmTip As New Dictionary(Of String, Object) From {{"@IDArticolo", CInt(objIDSel)}}
            If cl._ScalarIntParam("SELECT COUNT(*) FROM ARTICOLI WHERE IDArticolo = @IDArticolo AND IDTipologiaArticolo = 5", prmTip) > 0 Then blnServizio = True : Exit For
        Next
        If blnServizio Then '5 = SERVIZI
            MessageBox.Show("Articolo / Servizio senza il supporto del magazzino " & vbCrLf & vbCrLf &
                                "non può essere movimentato!", "Operazione di rettifica Magazzino",
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If Len2(txtNuovaQta.Text) = 0 Then
            MessageBox.Show("Inserire la quantità!", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtNuovaQta.Focus()
            Exit Sub
        End If

        ' Answering No leaves the collection and the text box untouched, so the user can change
        ' the inputs and confirm again.
        If MessageBox.Show("Confermi l'operazione di rettifica per gli articoli selezionati?",
                        "Operazione di Rettifica",
                         MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' If an article throws, the loop stops, the cursor and the wait form are reset, and the
        ' error is shown. Articles already handled keep their movements, and the collection is
        ' not cleared.
        Try

            Cursor = Cursors.WaitCursor

            Attendere.Show()

            For Each objIDArticolo As Object In CollectionArtSelect
                EseguiOperazione(CInt(objIDArticolo))
            Next
            ' This runs only after every article succeeded, so a second confirmation finds nothing
            ' to process.
            CollectionArtSelect.Clear()

            Cursor = Cursors.Default
            Attendere.Close()

            'Messaggio conferma
            MessageBox.Show("Rettifica eseguita correttamente!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception

            Cursor = Cursors.Default
            Attendere.Close()
            MessageBox.Show(ex.Message, "Operazione di rettifica Magazzino", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub
    Public Sub EseguiOperazione(intIDArt As Integer)

        ' Going through the short date string and back to Date drops the picker's time of day, so
        ' only the calendar date is stored.
        Dim datDataMov As Date = dteDataOperazione.Value.ToShortDateString 'Legge Data Carico Magazzino

        Dim décSaldoIniziale As Decimal = 0 '0 perchè NON si tratta di magazzino iniziale
        Dim strDescrizioneCausale As String = "Rettifica quantità"
        Dim intAnno As Integer = Convert.ToInt32(datDataMov.Year)

        Dim intIDCategoria As Integer
        Dim sngCarico As Single
        Dim sngScarico As Single
        Dim sngPrezzoCarico As Single = 0
        Dim intIDCodIva As Integer
        Dim intIDPagamento As Integer = 0
        Dim décPercIVA As Decimal = 0
        Dim intIDFatturaAcquisto As Integer = 0
        Dim lngIDPagamPrevisti As Integer = 0
        Dim intVuoto As Integer = 0
        Dim intIDMagazzino As Integer = Convert.ToInt32(cmbMagazzino.SelectedValue)
        Dim intIDUtente As Integer = intIDUtenteConnesso
        Dim intIva As Integer
        Dim strTipoDoc As String
        Dim strDescrizioneMov As String

        Dim strCodArticolo As String = cl.sqlScalar_str("SELECT CodiceArticolo FROM ARTICOLI WHERE IDArticolo ='" & intIDArt & "'").ToString

        Dim TipoMovimento As String
        Dim DescMov As String

        ' This is the current stock in the chosen warehouse, and the movement below is the gap
        ' between it and the target.
        Dim sngQtaGiacResiduaAttualeMag As Single = SQL_RicavaGiacenzaArticolo(intIDArt, intIDMagazzino)   'Qtà disponibile sul magazzino selezionato
        ' The text is converted implicitly to Single. The KeyPress filter keeps it to digits and a
        ' single comma.
        Dim sngNuovaQtà As Single = txtNuovaQta.Text

        ' With stock 12 and target 8 this is an unload of 4. With stock 5 and target 8 it is a
        ' load of 3. Equal values fall to the load branch with a quantity of 0.
        If sngQtaGiacResiduaAttualeMag > sngNuovaQtà Then   'SCARICO
            TipoMovimento = "SCARICO"
            sngCarico = 0
            sngScarico = sngQtaGiacResiduaAttualeMag - sngNuovaQtà
        Else                                                'CARICO
            TipoMovimento = "CARICO"
            sngCarico = sngNuovaQtà - sngQtaGiacResiduaAttualeMag
            sngScarico = 0
        End If

        Dim dsArt As DataSet = SQL_DSArticoli("AND IDArticolo = '" & intIDArt & "' ", intIDArt)

        Dim strNomeMagazzino As String
        Dim lngIDDocumento As Integer
        Dim intRiga As Integer
        Dim intIDPrimanota As Integer
        Dim intIDPrimaNotaCosti As Integer
        Dim strModalitàPagamento As String
        Dim strIntervento As String
        Dim strCodiceCliente As String
        Dim intIDCliente As Integer

        With dsArt

            ' If the query returns several rows, the last one decides the type, category, document
            ' type, description and VAT rate.
            For x As Integer = 0 To .Tables(0).Rows.Count - 1

                intIDTipologiaArt = CInt(dsArt.Tables(0).Rows(x).Item("IDTipologiaArticolo"))

                intIDCategoria = CInt(dsArt.Tables(0).Rows(x).Item("IDcategorie"))
                strTipoDoc = SQL_RicavacategoriaXID(intIDCategoria)

                strDescrizioneMov = CStr(dsArt.Tables(0).Rows(x).Item("Descrizione"))
                intIDCodIva = CInt(dsArt.Tables(0).Rows(x).Item("IDCodiceIva"))
                décPercIVA = SQL_RicavaAliqIva(intIDCodIva)
            Next
        End With

        strNomeMagazzino = cmbMagazzino.Text

        ' The zeros and empty strings mean the movement is linked to no document, accounting
        ' entry, payment or customer.
        lngIDDocumento = 0
        intRiga = 0
        intIDPrimanota = 0
        intIDPrimaNotaCosti = 0
        strModalitàPagamento = ""
        strIntervento = ""
        strCodiceCliente = ""
        intIDCliente = 0
        intIva = 0

        DescMov = "Rettifica quantità"

        SQL_InserisciMovimentiInMagazzino(datDataMov, intIDCategoria, strTipoDoc, intIDArt, strCodArticolo,
                                          strDescrizioneMov, 0, "", sngCarico, sngScarico, décSaldoIniziale,
                                          strDescrizioneCausale, intAnno, sngPrezzoCarico, intIDPagamento,
                                          intIDFatturaAcquisto, lngIDPagamPrevisti, intVuoto, intIDMagazzino, intIDUtente, intIDCodIva,
                                          décPercIVA, intIva, TipoMovimento, "", Nothing, intIDTipologiaArt,
                                          0, 0, 0, 0, Nothing, Nothing, 0,
                                          strNomeMagazzino, lngIDDocumento, DescMov, intRiga, intIDPrimanota, intIDPrimaNotaCosti,
                                          strModalitàPagamento, strIntervento, 0, "", Nothing, False, strCodiceCliente, intIDCliente)

        ' This runs after the insert, so the refreshed stock includes the movement just written.
        SQL_AggiornaGiacenzaInTabArticoli(intIDArt)

    End Sub
    ''' <summary>
    ''' The filter lets through digits 48–57, codes 8 and 24, "." and ",". Any other key becomes
    ''' character 0, which the box does not insert.
    ''' </summary>
    Private Sub txtNuovaQta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNuovaQta.KeyPress

        Dim asciinumber As Short

        asciinumber = Asc(e.KeyChar)

        If asciinumber < 48 And asciinumber <> 24 And asciinumber <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            asciinumber = 0
        ElseIf asciinumber > 57 Then
            asciinumber = 0
        End If

        ' A dot is turned into a comma, so typing 3.5 gives "3,5".
        If e.KeyChar = "." Then asciinumber = 44

        ' A comma is dropped as the first character.
        If txtNuovaQta.TextLength = 0 And asciinumber = 44 Then asciinumber = 0
        ' A comma is also dropped when the text already holds a comma past its first position.
        If asciinumber = 44 And (txtNuovaQta.Text.IndexOf(",") > 0) Then asciinumber = 0

        e.KeyChar = Chr(asciinumber)

    End Sub
End Class
