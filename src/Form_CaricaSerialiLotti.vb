Imports System.Globalization

Public Class Form_CaricaSerialiLotti
    Public intID_TipologiaArt, intID_Art, intID_TipoDoc As Integer
    Private _intIDDoc As Integer
    Dim intID_Mag As Integer
    Dim strDescrizioneArt As String
    Dim idmovimento As Integer
    Dim idassemblato As Integer
    Dim numRigaDatagrid As Integer
    Dim bit_insSuRiga As Boolean
    Dim valQtaRigaDoc As Single

    Private Sub Form_CaricaSerialiLotti_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        txtGiacenzaLottoSeriale.Text = Nothing
    End Sub

    Dim bitVisTuttiIMOvimenti As Boolean = False
    Dim strUltimoFocus As String
    Private Sub Form_CaricaSerialiLotti_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Mod_CreaFileConfig._CaricoScaricoRapidoArtSeriale = True Then
            grp_barcodeLottiSeriali.Visible = True
        Else
            grp_barcodeLottiSeriali.Visible = False
        End If

        chkNonChiudereDopoIns.Checked = Mod_CreaFileConfig._VisStatoCheckBox("chkNonChiudereDopoIns", "Form_CaricaSerialiLotti")

        strUltimoFocus = Mod_CreaFileConfig._VisStatoCampoTesto("UltimoFocus", "Form_CaricaSerialiLotti")
        If strUltimoFocus = "txtBarcode" Then
            If Mod_CreaFileConfig._CaricoScaricoRapidoArtSeriale = True Then
                txtBarcode.Focus()
            Else
                txtLottoSeriale.Focus()
            End If
        ElseIf strUltimoFocus = "txtLottoSeriale" Then
            txtLottoSeriale.Focus()
        Else
            txtLottoSeriale.Focus()
        End If

    End Sub
    Private Sub Form_CaricaSerialiLotti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma
    End Sub

    Public Sub IdentificaRigaDatagrid(numRiga As Integer)
        numRigaDatagrid = numRiga
        bit_insSuRiga = True
    End Sub

    Public Sub InizializzaForm(intIDMag As Integer, qta As Single, frm As Form, intIDDoc As Integer)
        PopolaCmbMagazzino()
        Me.Owner = frm
        bit_insSuRiga = False
        intID_Mag = intIDMag
        _intIDDoc = intIDDoc
        cmbMagazzino.SelectedValue = intID_Mag
        txtQta.Text = qta
        valQtaRigaDoc = qta
        txtQtaOrigine.Text = valQtaRigaDoc

        txtIDFornitore.Text = Nothing
        txtFornitore.Text = Nothing

        txtIDFornitoreRif.Text = Nothing
        txtFornitoreRif.Text = Nothing

        Dim strDescrizione As String = SQL_RicavaDescrizArt(intID_Art)
        Dim strCodArt As String = VariabiliGlobali.cl.sqlScalar_str("SELECT CodiceArticolo FROM ARTICOLI WHERE IDArticolo ='" & intID_Art & "'")
        lblDescrArticolo.Text = Trim(strDescrizione)
        strDescrizioneArt = Trim(strDescrizione)
        txtCodArt.Text = Trim(strCodArt)

        If intID_TipoDoc <> 10 And intID_TipoDoc <> 11 And intID_TipoDoc <> 15 And intID_TipoDoc <> 16 And intID_TipoDoc <> 12 Then
            txtLottoSeriale.Enabled = False
            txtDataScadenza.Enabled = False
            txtDataProdLotto.Enabled = False
            dteDataScad.Enabled = False
            dteDataProd.Enabled = False
        Else
            txtLottoSeriale.Enabled = True
            txtDataScadenza.Enabled = True
            dteDataScad.Enabled = True
            dteDataProd.Enabled = True
            txtDataProdLotto.Enabled = True
        End If

        If intID_TipologiaArt = 2 Then
            lblNumSerLotto.Text = "Codice Lotto"
            lblDataScadenza.Text = "Data Scad. Lotto"
            lblDataProduzione.Text = "Data Prod. Lotto"
        ElseIf intID_TipologiaArt = 3 Then
            lblNumSerLotto.Text = "Numero Seriale"
            lblDataScadenza.Text = "Data Scadenza"
            lblDataProduzione.Text = "Data Produzione"
            txtDataScadenza.Enabled = True
            dteDataScad.Enabled = True
            dteDataProd.Enabled = True
            txtDataProdLotto.Enabled = True
        End If
    End Sub

    Private Sub dteDataProd_ValueChanged(sender As Object, e As EventArgs) Handles dteDataProd.ValueChanged, dteDataProd.CloseUp
        txtDataProdLotto.Text = dteDataProd.Text
    End Sub

    Private Sub txtDataProdLotto_GotFocus(sender As Object, e As EventArgs) Handles txtDataProdLotto.GotFocus
        YellowColor(txtDataProdLotto)
    End Sub

    Private Sub txtDataProdLotto_LostFocus(sender As Object, e As EventArgs) Handles txtDataProdLotto.LostFocus
        WhiteColor(txtDataProdLotto)
    End Sub

    Private Sub dteDataScad_ValueChanged(sender As Object, e As EventArgs) Handles dteDataScad.ValueChanged, dteDataScad.CloseUp
        txtDataScadenza.Text = dteDataScad.Text
    End Sub

    Private Sub txtDataScadenza_GotFocus(sender As Object, e As EventArgs) Handles txtDataScadenza.GotFocus
        YellowColor(txtDataScadenza)
    End Sub

    Private Sub txtDataScadenza_LostFocus(sender As Object, e As EventArgs) Handles txtDataScadenza.LostFocus
        WhiteColor(txtDataScadenza)
    End Sub

    Private Sub txtQta_GotFocus(sender As Object, e As EventArgs) Handles txtQta.GotFocus
        YellowColor(txtQta)
    End Sub

    Private Sub txtQta_LostFocus(sender As Object, e As EventArgs) Handles txtQta.LostFocus
        VariabiliGlobali.WhiteColor(txtQta)
        Try
            If VerificaLunghezzaNulla.Len2(txtQta.Text) = 0 Then
                txtQta.Text = FormatNumber(1)
            Else
                Dim valQta As Single = CSng(txtQta.Text)
                txtQta.Text = valQta
            End If
        Catch ex As Exception
            txtQta.Text = FormatNumber(1)
        End Try
    End Sub

    Private Sub txtLottoSeriale_GotFocus(sender As Object, e As EventArgs) Handles txtLottoSeriale.GotFocus
        VariabiliGlobali.YellowColor(txtLottoSeriale)
    End Sub

    Private Sub txtLottoSeriale_LostFocus(sender As Object, e As EventArgs) Handles txtLottoSeriale.LostFocus
        VariabiliGlobali.WhiteColor(txtLottoSeriale)
    End Sub

    Private Sub txtQta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQta.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then KeyAscii = 0
        If KeyAscii > 57 Then KeyAscii = 0 'lettere
        If e.KeyChar = "." Then KeyAscii = 44 'PUNTO
        If txtQta.TextLength = 0 And KeyAscii = 44 Then KeyAscii = 0 'PUNTO O VIRGOLA
        If KeyAscii = 44 And txtQta.Text.IndexOf(",") > 0 Then KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)
    End Sub

    Public Sub AggiungiAlDoc()
        Try
            If Me.Owner Is Nothing Then
                MessageBox.Show("La form non ha un proprietario valido.", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim bitDocNonCarico As Boolean = intID_TipoDoc <> 10 AndAlso intID_TipoDoc <> 11 AndAlso intID_TipoDoc <> 15 AndAlso intID_TipoDoc <> 16 AndAlso intID_TipoDoc <> 12

            If bitDocNonCarico Then
                If Len2(txtIDFornitore.Text) = 0 OrElse Len2(txtIDFornitoreRif.Text) = 0 Then
                    MessageBox.Show("Selezionare Lotto/Seriale Caricato.")
                    btnApriElencoSerialiLotti.PerformClick()
                    Exit Sub
                End If
            End If

            lblErrLotto.Visible = False
            lblErrScadenza.Visible = False
            lblErrLotto.Text = "Lotto Mancante"
            lblErrScadenza.Text = "Data Scadenza mancante"

            Dim strLotto As String = ""
            Dim valQtaAggiunta As Single = 0
            Dim valGiacenzaLotto As Single = 0
            Dim datScad As Date?
            datScad = Nothing
            Dim datProd As Date?
            datProd = Nothing

            Dim formatosData As String() = {"dd/MM/yyyy", "d/M/yyyy", "dd-MM-yyyy", "d-M-yyyy"}
            Dim nonInserita As Func(Of String, Boolean) = Function(testo As String)
                                                              Dim testoPulito As String = If(testo, "").Trim
                                                              Return testoPulito = "" OrElse testoPulito = "/  /" OrElse testoPulito = "  /  /" OrElse testoPulito.Replace("/", "").Trim = ""
                                                          End Function
            Dim PrendiData As Func(Of String, Date?) = Function(testo As String) As Date?
                                                           If nonInserita(testo) Then Return Nothing
                                                           Dim dataParsed As Date
                                                           If Date.TryParseExact(testo.Trim, formatosData, CultureInfo.GetCultureInfo("it-IT"), DateTimeStyles.None, dataParsed) Then
                                                               If dataParsed.Year < 1753 Then Return Nothing
                                                               Return dataParsed.Date
                                                           Else
                                                               Return Nothing
                                                           End If
                                                       End Function
            Dim converti_debole As Func(Of String, Single?) = Function(testo As String) As Single?
                                                                  If Len2(testo) = 0 Then Return Nothing
                                                                  Dim qta As Single
                                                                  If Single.TryParse(testo.Trim, NumberStyles.Number, CultureInfo.CurrentCulture, qta) Then
                                                                      Return qta
                                                                  Else
                                                                      Return Nothing
                                                                  End If
                                                              End Function

            Dim converti_int_qty As Func(Of String, Integer) = Function(testo As String) As Integer
                                                                   If Len2(testo) = 0 Then Return 0
                                                                   Dim qta As Integer
                                                                   If Integer.TryParse(testo.Trim, qta) Then Return qta
                                                                   Return 0
                                                               End Function

            Dim valGiacenzaValida = converti_debole(txtGiacenzaLottoSeriale.Text)
            If valGiacenzaValida.HasValue Then
                valGiacenzaLotto = valGiacenzaValida.Value
            Else
                valGiacenzaLotto = 0
            End If

            If cmbMagazzino.SelectedValue Is Nothing OrElse cmbMagazzino.SelectedValue Is DBNull.Value Then
                intID_Mag = 0
            Else
                intID_Mag = Convert.ToInt32(cmbMagazzino.SelectedValue)
            End If

            'VERIFICA QUANTITA'

            If Len2(txtQta.Text) = 0 Then
                MessageBox.Show("Inserire la Quantità!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtQta.Focus()
                Exit Sub
            Else
                Dim valQtaValido = converti_debole(txtQta.Text)
                If valQtaValido.HasValue = False Then
                    MessageBox.Show("Quantità non valida!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtQta.Focus()
                    Exit Sub
                Else
                    valQtaAggiunta = valQtaValido.Value
                End If
            End If
            If valQtaAggiunta = 0 Then
                MessageBox.Show("Inserire una Quantità superiore a zero!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtQta.Focus()
                Exit Sub
            End If

            If bitDocNonCarico Then
                If valQtaAggiunta > valGiacenzaLotto Then
                    If MessageBox.Show("Attenzione la quantità inserita è superiore alla giacenza, " & vbNewLine & "se si continua i filtri relativi a questo articolo protrebbero non essere corretti. " &
                                       vbNewLine & "Procedere comunque?", My.Application.Info.Title, MessageBoxButtons.YesNo,
                        MessageBoxIcon.Warning) = DialogResult.No Then Exit Sub
                End If
            End If

            '----------------------------------------------
            'Data produzione
            '----------------------------------------------

            If nonInserita(txtDataProdLotto.Text) Then
                datProd = Nothing
            ElseIf ver_InserimentoData.VerificaInserimentoData(txtDataProdLotto.Text) = True Then
                datProd = PrendiData(txtDataProdLotto.Text)
                If datProd Is Nothing Then
                    MessageBox.Show("Data di Produzione Lotto errata", "Errore di inserimento ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtDataProdLotto.Focus()
                    Exit Sub
                End If
            Else
                MessageBox.Show("Data di Produzione Lotto errata", "Errore di inserimento ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtDataProdLotto.Focus()
                Exit Sub
            End If

            '------------------------------------------------------------------
            'Se e' un serial lot,  il campo nome allora diventa obbligatorio
            '------------------------------------------------------------------
            If intID_TipologiaArt = 2 Then
                If Len2(txtLottoSeriale.Text) = 0 Then
                    If intID_TipoDoc = 0 Then
                        lblErrLotto.Visible = True
                    Else
                        MessageBox.Show("Lotto Mancante", "Errore di inserimento ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    txtLottoSeriale.Focus()
                    Exit Sub
                End If

                If nonInserita(txtDataScadenza.Text) Then
                    datScad = Nothing
                    If intID_TipoDoc = 0 Then
                        lblErrScadenza.Visible = True
                    Else
                        MessageBox.Show("Data Scadenza mancante", "Errore di inserimento ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    txtDataScadenza.Focus()
                    Exit Sub
                ElseIf ver_InserimentoData.VerificaInserimentoData(txtDataScadenza.Text) = True Then
                    datScad = PrendiData(txtDataScadenza.Text)
                    If datScad Is Nothing Then
                        If intID_TipoDoc = 0 Then
                            lblErrScadenza.Visible = True
                            lblErrScadenza.Text = "Data Scadenza errata"
                        Else
                            MessageBox.Show("Data Scadenza errata", "Errore di inserimento ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                        txtDataScadenza.Focus()
                        Exit Sub
                    End If
                Else
                    If intID_TipoDoc = 0 Then
                        lblErrScadenza.Visible = True
                        lblErrScadenza.Text = "Data Scadenza errata"
                    Else
                        MessageBox.Show("Data Scadenza errata", "Errore di inserimento ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    txtDataScadenza.Focus()
                    Exit Sub
                End If
            ElseIf intID_TipologiaArt = 3 Then
                If Len2(txtLottoSeriale.Text) = 0 Then
                    If intID_TipoDoc = 0 Then
                        lblErrLotto.Visible = True
                        lblErrLotto.Text = "Numero Seriale Mancante"
                    Else
                        MessageBox.Show("Numero Seriale Mancante", "Errore di inserimento ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    txtLottoSeriale.Focus()
                    Exit Sub
                Else
                    'Verifica se e' gia' stato caricato il seriale 
                    If VerificaEsistSerialePerArticolo(intID_Art, Trim(txtLottoSeriale.Text), _intIDDoc) = True Then
                        If intID_TipoDoc = 10 OrElse intID_TipoDoc = 11 Then
                            MessageBox.Show("Seriale già registrato per questo Articolo ", "Errore di inserimento ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            txtLottoSeriale.Focus()
                            Exit Sub
                        End If
                    Else
                        If valQtaAggiunta > 1 Then
                            MessageBox.Show("Seriali caricati più di una volta " & vbNewLine & "La qtà non può essere superiore a 1", "Errore di inserimento ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            txtQta.Focus()
                            Exit Sub
                        End If
                    End If

                    If nonInserita(txtDataScadenza.Text) Then
                        datScad = Nothing
                    ElseIf ver_InserimentoData.VerificaInserimentoData(txtDataScadenza.Text) = True Then
                        datScad = PrendiData(txtDataScadenza.Text)
                        If datScad Is Nothing Then
                            If intID_TipoDoc = 0 Then
                                lblErrScadenza.Visible = True
                                lblErrScadenza.Text = "Data Scadenza errata"
                            Else
                                MessageBox.Show("Data Scadenza errata", "Errore di inserimento ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                            txtDataScadenza.Focus()
                            Exit Sub
                        End If
                    Else
                        If intID_TipoDoc = 0 Then
                            lblErrScadenza.Visible = True
                            lblErrScadenza.Text = "Data Scadenza errata"
                        Else
                            MessageBox.Show("Data Scadenza errata", "Errore di inserimento ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                        txtDataScadenza.Focus()
                        Exit Sub
                    End If
                End If
            End If
            '------------------------------------------------------------------
            '------------------------------------------------------------------

            'fissa anche il valore del fornitore
            strLotto = Trim(txtLottoSeriale.Text)

            Dim valIDFornFatt As Integer = 0
            Dim valNomeFornFatt As String = ""

            Dim valCodProd As Integer = 0

            valIDFornFatt = converti_int_qty(txtIDFornitore.Text)

            If Len2(txtFornitore.Text) = 0 Then
                valNomeFornFatt = ""
            Else
                valNomeFornFatt = Trim(txtFornitore.Text)
            End If


            valCodProd = converti_int_qty(txtCodProduzione.Text)

            'fissa anche il valore del fornitore RIF
            Dim valIDFornRif As Integer = 0
            Dim NomeFornRif As String = ""

            If Len2(txtFornitoreRif.Text) = 0 Then
                NomeFornRif = valNomeFornFatt
                valIDFornRif = valIDFornFatt
            Else
                NomeFornRif = Trim(txtFornitoreRif.Text)
                valIDFornRif = converti_int_qty(txtIDFornitoreRif.Text)

                valNomeFornFatt = NomeFornRif
                valIDFornFatt = valIDFornRif
            End If


            If bit_insSuRiga = True Then
                Select Case intID_TipoDoc
                    Case 11, 16
                        CType(Me.Owner, Form_DDTFornitori).InserisciArticoloSerialeInRiga(valQtaAggiunta, intID_Mag, intID_Art, strLotto, datScad, valIDFornRif, NomeFornRif, datProd, numRigaDatagrid)
                        CType(Me.Owner, Form_DDTFornitori).txtCodArticolo.Focus()
                    Case 1, 2, 4, 5, 6, 7, 12, 14
                        CType(Me.Owner, Form_Documenti).InserisciArticoloSerialeInRiga(valQtaAggiunta, intID_Mag, intID_Art, strLotto, datScad, valIDFornRif, NomeFornRif, datProd, numRigaDatagrid, valCodProd)
                        CType(Me.Owner, Form_Documenti).txtCodArticolo.Focus()
                    Case 10, 21
                        CType(Me.Owner, Form_FattCaricoMagazzino).InserisciArticoloSerialeInRiga(valQtaAggiunta, intID_Mag, intID_Art, strLotto, datScad, valIDFornRif, NomeFornRif, datProd, numRigaDatagrid)
                        CType(Me.Owner, Form_FattCaricoMagazzino).txtCodArticolo.Focus()
                    Case 8
                        If Me.Owner.Name = "VBTouch_Screen" Then
                            CType(Me.Owner, VBTouch_Screen).InserisciArticoloSerialeInRiga(valQtaAggiunta, intID_Mag, intID_Art, strLotto, datScad, valIDFornRif, NomeFornRif, datProd, numRigaDatagrid, valCodProd)
                            CType(Me.Owner, VBTouch_Screen).txtBarcode.Focus()
                        Else
                            CType(Me.Owner, Form_Documenti).InserisciArticoloSerialeInRiga(valQtaAggiunta, intID_Mag, intID_Art, strLotto, datScad, valIDFornRif, NomeFornRif, datProd, numRigaDatagrid, valCodProd)
                            CType(Me.Owner, Form_Documenti).txtCodArticolo.Focus()
                        End If

                End Select
            Else
                Select Case intID_TipoDoc
                    Case 10, 15, 21
                        If CType(Me.Owner, Form_FattCaricoMagazzino).dgDettagli.RowCount = 0 Then
                            'ACCODAMENTO IN DATAGRID
                            CType(Me.Owner, Form_FattCaricoMagazzino).InserisciArticoloInRiga(valQtaAggiunta, intID_Mag, intID_Art, strLotto, datScad, 0, 0, Nothing, Nothing, valIDFornRif, NomeFornRif, datProd)
                        Else
                            CType(Me.Owner, Form_FattCaricoMagazzino).VerificaArticoloSerialeLottoInDatagrid(intID_Art, CDec(valQtaAggiunta), intID_Mag, strLotto, datScad, intID_TipologiaArt, intID_TipoDoc, valIDFornRif, NomeFornRif, datProd)
                        End If
                        CType(Me.Owner, Form_FattCaricoMagazzino).txtCodArticolo.Focus()

                    Case 11, 16
                        If CType(Me.Owner, Form_DDTFornitori).dgDettagli.RowCount = 0 Then
                            'ACCODAMENTO IN DATAGRID
                            CType(Me.Owner, Form_DDTFornitori).InserisciArticoloInRiga(valQtaAggiunta, intID_Mag, intID_Art, strLotto, datScad, 0, 0, Nothing, Nothing, valIDFornRif, NomeFornRif, datProd)
                        Else
                            CType(Me.Owner, Form_DDTFornitori).VerificaArticoloSerialeLottoInDatagrid(intID_Art, CDec(valQtaAggiunta), intID_Mag, strLotto, datScad, intID_TipologiaArt, intID_TipoDoc, datProd)
                        End If
                        CType(Me.Owner, Form_DDTFornitori).txtCodArticolo.Focus()
                    Case 1, 2, 4, 5, 6, 7, 12, 14
                        If CType(Me.Owner, Form_Documenti).dgDettagli.RowCount = 0 Then
                            'ACCODAMENTO IN DATAGRID
                            CType(Me.Owner, Form_Documenti).InserisciArticoloInRiga(valQtaAggiunta, intID_Mag, intID_Art, strLotto, datScad, 0, 0, Nothing, Nothing, valIDFornRif, NomeFornRif, datProd, valCodProd)
                        Else
                            CType(Me.Owner, Form_Documenti).VerificaArticoloSerialeLottoInDatagrid(intID_Art, CDec(valQtaAggiunta), intID_Mag, strLotto, datScad, intID_TipologiaArt, intID_TipoDoc, valIDFornRif, NomeFornRif, datProd, valCodProd)
                        End If
                        CType(Me.Owner, Form_Documenti).txtCodArticolo.Focus()
                    Case 8
                        If Me.Owner.Name = "VBTouch_Screen" Then
                            If CType(Me.Owner, VBTouch_Screen).dgDettagli.RowCount = 0 Then
                                'ACCODAMENTO IN DATAGRID
                                CType(Me.Owner, VBTouch_Screen).InserisciArticoloInRiga(valQtaAggiunta, intID_Mag, intID_Art, False, Nothing, strLotto, datScad, 0, 0, Nothing, Nothing, valIDFornRif, NomeFornRif, datProd, valCodProd)
                            Else
                                CType(Me.Owner, VBTouch_Screen).VerificaArticoloSerialeLottoInDatagrid(intID_Art, CDec(valQtaAggiunta), intID_Mag, strLotto, datScad, intID_TipologiaArt, intID_TipoDoc, valIDFornRif, NomeFornRif, datProd, valCodProd)
                            End If
                            CType(Me.Owner, VBTouch_Screen).txtBarcode.Focus()
                        Else
                            If CType(Me.Owner, Form_Documenti).dgDettagli.RowCount = 0 Then
                                'ACCODAMENTO IN DATAGRID
                                CType(Me.Owner, Form_Documenti).InserisciArticoloInRiga(valQtaAggiunta, intID_Mag, intID_Art, strLotto, datScad, 0, 0, Nothing, Nothing, valIDFornRif, NomeFornRif, datProd, valCodProd)
                            Else
                                CType(Me.Owner, Form_Documenti).VerificaArticoloSerialeLottoInDatagrid(intID_Art, CDec(valQtaAggiunta), intID_Mag, strLotto, datScad, intID_TipologiaArt, intID_TipoDoc, valIDFornRif, NomeFornRif, datProd, valCodProd)
                            End If
                            CType(Me.Owner, Form_Documenti).txtCodArticolo.Focus()
                        End If
                    Case 0
                        Dim valQtaOrigine As Single
                        Dim valOrigineValido = converti_debole(txtQtaOrigine.Text)
                        If valOrigineValido.HasValue = False Then
                            MessageBox.Show("Quantità origine non valida!", "Valore non corretto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            txtQta.Focus()
                            Exit Sub
                        Else
                            valQtaOrigine = valOrigineValido.Value
                        End If

                        If valQtaAggiunta > valQtaOrigine Then
                            MessageBox.Show("La quantità inserita è maggiore di quella richiesta!", "Valore non corretto", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            txtQta.Focus()
                            Exit Sub
                        ElseIf valQtaAggiunta < valQtaOrigine Then
                            'modifica il record selezionato e crea un'altro record con la qta restante
                            SQL_AggSeriale(idmovimento, strLotto, datScad, valQtaAggiunta, valNomeFornFatt, valIDFornFatt, NomeFornRif, valIDFornRif, datProd)
                            Dim qtaRestante As Single = valQtaOrigine - valQtaAggiunta
                            CreaNuovoMovimento(idmovimento, qtaRestante)
                        Else
                            SQL_AggSeriale(idmovimento, strLotto, datScad, valQtaAggiunta, valNomeFornFatt, valIDFornFatt, NomeFornRif, valIDFornRif, datProd)
                        End If

                        CType(Me.Owner, FormInsLottiSerialiArtAssembl).FiltraRecordDaForm()
                        txtLottoSeriale.Text = Nothing : txtQta.Text = "1" : txtDataScadenza.Text = "  /  /"
                        txtLottoSeriale.Focus()
                End Select
            End If

            If chkNonChiudereDopoIns.Checked = False Then
                Me.Close()
            Else
                txtBarcode.Text = Nothing
                txtLottoSeriale.Text = Nothing : txtDataScadenza.Text = "  /  /"
                strUltimoFocus = Mod_CreaFileConfig._VisStatoCampoTesto("UltimoFocus", "Form_CaricaSerialiLotti")
                If strUltimoFocus = "txtBarcode" Then
                    If Mod_CreaFileConfig._CaricoScaricoRapidoArtSeriale = True Then
                        txtBarcode.Focus()
                    Else
                        txtLottoSeriale.Focus()
                    End If
                ElseIf strUltimoFocus = "txtLottoSeriale" Then
                    txtLottoSeriale.Focus()
                Else
                    txtLottoSeriale.Focus()
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Errore durante l'aggiunta dell'articolo al documento." & vbNewLine & ex.Message, "Aggiungi al documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Public Sub CreaNuovoMovimento(intIDmovimento As Integer, qta As Single)
        Dim strSql As String
        Dim StrQta As String = Convert.ToString(qta)
        StrQta = StrQta.ToString.Replace(",", ".")
        Dim cn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Dim cmd As SqlClient.SqlCommand
        cn.Open()
        strSql = "INSERT INTO [MovimentazioneArticoli] ([DataOperazione],[IDcategorie],[categoria],[IDArticolo],[CodiceArticolo],[Descrizione],[IDAnagrafica],[RagSociale_DescNominativo],[Caricato] " &
                ",[Scaricato],[PrezzoUnitario],[IDRegistro],[Causale],[AnnoDocumento],[percRicarico],[IDListino],[IDDocumento],[IDTipoDoc],[IDMagazzino] " &
                ",[IDArtAssemblato],[IDUtente],[IDAliqIva],[AliqIva],[IDAzienda],[TipoContatto],[QtaInArrivo],[PrzUnitarioIvato],[ImportoTotale] " &
                ",[ImportoTotIvato],[EcoContributo],[Sconto1],[Sconto2],[Sconto3],[IDDettDoc],[Magazzino],[IDTipoConto],[TipologiaConto],[TipoMovimento] " &
                ",[SerialeLotto],[Scadenza],[IDTipologiaArticolo], [CodProduzione], [SerialeLottoPadre])  " &
                "SELECT [DataOperazione],[IDcategorie],[categoria],[IDArticolo],[CodiceArticolo],[Descrizione],0,NULL,[Caricato] " &
                ",@Qta,[PrezzoUnitario],[IDRegistro],[Causale],[AnnoDocumento],[percRicarico],[IDListino],[IDDocumento],[IDTipoDoc],[IDMagazzino] " &
                ",[IDArtAssemblato],[IDUtente],[IDAliqIva],[AliqIva],[IDAzienda],[TipoContatto],[QtaInArrivo],[PrzUnitarioIvato],[ImportoTotale] " &
                ",[ImportoTotIvato],[EcoContributo],[Sconto1],[Sconto2],[Sconto3],[IDDettDoc],[Magazzino],[IDTipoConto],[TipologiaConto],[TipoMovimento] " &
                ",NULL,NULL,[IDTipologiaArticolo], [CodProduzione], [SerialeLottoPadre] " &
                "FROM  MovimentazioneArticoli WHERE MovimentazioneArticoli.IDMovArticoli = @IDMovArticoli "
        cmd = New SqlClient.SqlCommand(strSql, cn)
        cmd.Parameters.AddWithValue("@Qta", StrQta)
        cmd.Parameters.AddWithValue("@IDMovArticoli", intIDmovimento)
        Try
            cmd.ExecuteReader()
        Finally
            cn.Close()
        End Try
    End Sub

    Public Function SQL_DSNuovoMovimento(intIDmov As Integer) As DataSet
        Dim strSql As String = "SELECT * FROM MovimentazioneArticoli WHERE IDAzienda = @IDAzienda AND " &
                "IDMovArticoli = @IDMovArticoli " &
                "ORDER BY RagSociale_DescNominativo"
        Dim cn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Dim da As New SqlClient.SqlDataAdapter(strSql, cn)
        da.SelectCommand.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)
        da.SelectCommand.Parameters.AddWithValue("@IDMovArticoli", intIDmov)
        Dim ds As New DataSet
        cn.Open()
        da.Fill(ds, "MovimentazioneArticoli")
        cn.Close()
        Return ds
    End Function

    Public Sub PopolaCmbMagazzino()
        Dim dsMag As DataSet
        dsMag = SQL_DSTabMagazzini(Nothing)
        cmbMagazzino.DataSource = dsMag.Tables("TabMagazzini")
        cmbMagazzino.DisplayMember = "Magazzino"
        cmbMagazzino.ValueMember = "IDMagazzino"
    End Sub

    Public Sub InizializzaFormPerSeriale(ByVal intIDart As Integer, ByVal intIDTipologiaArt As Integer, ByVal intIDTipoDoc As Integer,
                                         ByVal intIDMag As Integer, ByVal qta As Single,
                                         ByVal validmovimento As Integer, ByVal validassemblato As Integer, ByVal bitVisTuttiIMOv As Boolean,
                                         ByVal strLottoSeriale As String, ByVal strDataScad As String, ByVal strDataProdLotto As String)

        PopolaCmbMagazzino()
        intID_Art = intIDart
        intID_TipologiaArt = intIDTipologiaArt
        intID_TipoDoc = intIDTipoDoc
        intID_Mag = intIDMag
        bitVisTuttiIMOvimenti = bitVisTuttiIMOv
        idmovimento = validmovimento
        idassemblato = validassemblato

        cmbMagazzino.SelectedValue = intID_Mag
        txtQta.Text = qta
        txtQtaOrigine.Text = qta

        If strLottoSeriale = "(Inserire il Lotto\Data Scadenza)" Or strLottoSeriale = "(Inserire il Seriale)" Then
            txtLottoSeriale.Text = Nothing
        Else
            txtLottoSeriale.Text = strLottoSeriale
        End If

        txtDataScadenza.Text = strDataScad
        txtDataProdLotto.Text = strDataProdLotto

        Dim strDescrizione As String = SQL_RicavaDescrizArt(intIDart)
        lblDescrArticolo.Text = Trim(strDescrizione)
        strDescrizioneArt = Trim(strDescrizione)

        If intIDTipologiaArt = 2 Then
            lblNumSerLotto.Text = "Codice Lotto"
            txtQta.Enabled = True
        ElseIf intIDTipologiaArt = 3 Then
            lblNumSerLotto.Text = "Numero Seriale"
            txtDataScadenza.Enabled = False
            dteDataScad.Enabled = False
        End If

        txtLottoSeriale.Focus()

    End Sub

    Private Sub txtLottoSeriale_KeyDown(sender As Object, e As KeyEventArgs) Handles txtLottoSeriale.KeyDown

    End Sub

    Private Sub txtDataScadenza_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles txtDataScadenza.MaskInputRejected

    End Sub

    Public Sub VerificaLottoInFattura()
        Dim intNumRigheFattura As Integer
        Dim idArt, idArtSelez As Integer

        txtLottoSeriale.BackColor = Color.WhiteSmoke
        lblErrLotto.Visible = False

        'inserire in questa parte la verifica del lotto in fattura
        If Len2(txtLottoSeriale.Text) <> 0 Then
            Select Case intID_TipoDoc
                Case 1, 2, 4, 5, 6, 7, 12, 14
                    intNumRigheFattura = 0
                    Do While intNumRigheFattura <> CType(Me.Owner, Form_Documenti).dgDettagli.RowCount
                        idArt = CInt(CType(Me.Owner, Form_Documenti).dgDettagli.Item("IDarticolo", intNumRigheFattura).Value)
                        If CType(Me.Owner, Form_Documenti).dgDettagli.Item("SerialeLotto", intNumRigheFattura).Value = txtLottoSeriale.Text And idArt = intID_Art Then
                            txtLottoSeriale.BackColor = Color.OrangeRed
                            lblErrLotto.Visible = True
                            lblErrLotto.Text = "Seriale/Lotto già presente nel documento"
                        End If
                        intNumRigheFattura = intNumRigheFattura + 1
                    Loop
                Case 3, 9, 13, 15
                    'Se e' una nota di credito non va a verificare il lotto
                Case 8
                    If Me.Owner.Name = "VBTouch_Screen" Then
                        intNumRigheFattura = 0
                        Do While intNumRigheFattura <> CType(Me.Owner, VBTouch_Screen).dgDettagli.RowCount
                            idArtSelez = CInt(CType(Me.Owner, VBTouch_Screen).dgDettagli.Item("IDarticolo", intNumRigheFattura).Value)
                            If CType(Me.Owner, VBTouch_Screen).dgDettagli.Item("SerialeLotto", intNumRigheFattura).Value = txtLottoSeriale.Text And idArtSelez = intID_Art Then
                                txtLottoSeriale.BackColor = Color.OrangeRed
                                lblErrLotto.Visible = True
                                lblErrLotto.Text = "Seriale/Lotto già presente nel documento"
                            End If
                            intNumRigheFattura = intNumRigheFattura + 1
                        Loop
                    Else
                        intNumRigheFattura = 0
                        Do While intNumRigheFattura <> CType(Me.Owner, Form_Documenti).dgDettagli.RowCount
                            idArtSelez = CInt(CType(Me.Owner, Form_Documenti).dgDettagli.Item("IDarticolo", intNumRigheFattura).Value)
                            If CType(Me.Owner, Form_Documenti).dgDettagli.Item("SerialeLotto", intNumRigheFattura).Value = txtLottoSeriale.Text And idArtSelez = intID_Art Then
                                txtLottoSeriale.BackColor = Color.OrangeRed
                                lblErrLotto.Visible = True
                                lblErrLotto.Text = "Seriale/Lotto già presente nel documento"
                            End If
                            intNumRigheFattura = intNumRigheFattura + 1
                        Loop
                    End If
                Case 11, 16
                    intNumRigheFattura = 0
                    Do While intNumRigheFattura <> CType(Me.Owner, Form_DDTFornitori).dgDettagli.RowCount
                        idArtSelez = CInt(CType(Me.Owner, Form_DDTFornitori).dgDettagli.Item("IDarticolo", intNumRigheFattura).Value)
                        If CType(Me.Owner, Form_DDTFornitori).dgDettagli.Item("SerialeLotto", intNumRigheFattura).Value = txtLottoSeriale.Text And idArtSelez = intID_Art Then
                            txtLottoSeriale.BackColor = Color.OrangeRed
                            lblErrLotto.Visible = True
                            lblErrLotto.Text = "Seriale/Lotto già presente nel documento"
                        End If
                        intNumRigheFattura = intNumRigheFattura + 1
                    Loop
                Case 10
                    intNumRigheFattura = 0
                    Do While intNumRigheFattura <> CType(Me.Owner, Form_FattCaricoMagazzino).dgDettagli.RowCount
                        idArtSelez = CInt(CType(Me.Owner, Form_FattCaricoMagazzino).dgDettagli.Item("IDarticolo", intNumRigheFattura).Value)
                        If CType(Me.Owner, Form_FattCaricoMagazzino).dgDettagli.Item("SerialeLotto", intNumRigheFattura).Value = txtLottoSeriale.Text And idArtSelez = intID_Art Then
                            txtLottoSeriale.BackColor = Color.OrangeRed
                            lblErrLotto.Visible = True
                            lblErrLotto.Text = "Seriale/Lotto già presente nel documento"
                        End If
                        intNumRigheFattura = intNumRigheFattura + 1
                    Loop
            End Select
        End If
    End Sub
    Private Sub txtLottoSeriale_TextChanged(sender As Object, e As EventArgs) Handles txtLottoSeriale.TextChanged
        VerificaLottoInFattura()
    End Sub

    Private Sub txtBarcode_GotFocus(sender As Object, e As EventArgs) Handles txtBarcode.GotFocus
        VariabiliGlobali.YellowColor(txtBarcode)
    End Sub

    Private Sub txtBarcode_LostFocus(sender As Object, e As EventArgs) Handles txtBarcode.LostFocus
        VariabiliGlobali.WhiteColor(txtBarcode)
    End Sub

    Private Sub txtBarcode_Enter(sender As Object, e As EventArgs) Handles txtBarcode.Enter
        Mod_CreaFileConfig._Agg_StatoCampoTesto("UltimoFocus", "Form_CaricaSerialiLotti", "txtBarcode")
    End Sub

    Private Sub txtLottoSeriale_Enter(sender As Object, e As EventArgs) Handles txtLottoSeriale.Enter
        Mod_CreaFileConfig._Agg_StatoCampoTesto("UltimoFocus", "Form_CaricaSerialiLotti", "txtLottoSeriale")
    End Sub

    Public Function VerificaCaratteriInStringa(strStringa As String, stringaDaCercare As String) As Boolean
        If strStringa.Contains(stringaDaCercare) Then
            VerificaCaratteriInStringa = True
        Else
            VerificaCaratteriInStringa = False
        End If
    End Function
    Private Sub txtBarcode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBarcode.KeyDown
        If e.KeyData = Keys.Enter Then
            If Len2(txtBarcode.Text) <> 0 Then
                Dim strBarCodeProdotto As String = Trim(txtBarcode.Text)
                If Mod_CreaFileConfig._CaricoScaricoRapidoArtSeriale = True Then
                    If VerificaCaratteriInStringa(strBarCodeProdotto, "(21)") = True AndAlso strBarCodeProdotto.IndexOf("(17)") >= 0 Then
                        'Lotto
                        Dim lungApice21 As Integer = strBarCodeProdotto.IndexOf("(21)")
                        Dim lungApice17 As Integer = strBarCodeProdotto.IndexOf("(17)")
                        Dim valDiffCaratteri As Integer = If(lungApice17 > lungApice21, lungApice17, strBarCodeProdotto.Length) - (lungApice21 + 4)

                        Dim strCodiceLotto As String = strBarCodeProdotto.Substring(lungApice21 + 4, valDiffCaratteri)
                        Dim lungStringaDatiRimanente As Integer = strBarCodeProdotto.Length - (lungApice17 + 4)
                        Dim strDatiRimanente As String = strBarCodeProdotto.Substring(lungApice17 + 4, lungStringaDatiRimanente)

                        Dim strAnno As String = "20" & strDatiRimanente.Substring(0, 2)
                        Dim strMese As String = strDatiRimanente.Substring(2, 2)
                        Dim strGiorno As String = strDatiRimanente.Substring(4, 2)
                        Dim strDataScadCorretta As String = strGiorno & "/" & strMese & "/" & strAnno

                        txtLottoSeriale.Text = strCodiceLotto
                        txtDataScadenza.Text = strDataScadCorretta
                        btnAggiungiAlDoc.Focus()
                    End If

                End If
            End If
        End If
    End Sub

    Private Sub chkNonChiudereDopoIns_Click(sender As Object, e As EventArgs) Handles chkNonChiudereDopoIns.Click
        Dim valBit As Boolean
        If chkNonChiudereDopoIns.Checked = True Then
            valBit = True
        Else
            valBit = False
        End If
        Mod_CreaFileConfig._Agg_StatoCheckBox("chkNonChiudereDopoIns", "Form_CaricaSerialiLotti", valBit)
    End Sub

    Private Sub btnApriElencoSerialiLotti_Click(sender As Object, e As EventArgs) Handles btnApriElencoSerialiLotti.Click
        If intID_TipologiaArt = 2 Then
            AperturaForm.visElencoSerialiLotto(Me, intID_Art, intID_TipologiaArt, 0, strDescrizioneArt)
        ElseIf intID_TipologiaArt = 3 Then
            AperturaForm.visElencoSerialiLotto(Me, intID_Art, intID_TipologiaArt, 0, strDescrizioneArt)
        End If

        lblErrLotto.Visible = False
        lblErrScadenza.Visible = False

        Dim valGiacLotto As Single
        If Len2(txtGiacenzaLottoSeriale.Text) = 0 Then
            valGiacLotto = 0
        Else
            valGiacLotto = CType(txtGiacenzaLottoSeriale.Text, Single)
            If valGiacLotto < CDbl(txtQtaOrigine.Text) Then
                txtQta.Text = valGiacLotto
            Else
                txtQta.Text = txtQtaOrigine.Text
            End If

        End If

        If txtLottoSeriale.Text <> Nothing Then
            txtQta.Focus()
        Else
            btnApriElencoSerialiLotti.Focus()
        End If


        VerificaLottoInFattura()
    End Sub

    Private Sub btnAggiungiAlDoc_Click(sender As Object, e As EventArgs) Handles btnAggiungiAlDoc.Click
        AggiungiAlDoc()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()

    End Sub

End Class
