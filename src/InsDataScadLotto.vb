Imports System.Data.SqlClient

Public Class InsDataScadLotto

    Dim intID_Art As Integer
    Dim intID_TipologiaArt As Integer
    Dim intID_TipoDoc As Integer
    Dim intID_Mag As Integer
    ''' <summary>
    ''' Row index in the owner's dgDettagli that AggiungiAlDoc writes to.
    ''' </summary>
    Dim Num_Riga As Integer
    ''' <summary>
    ''' Assigning Nothing to an Integer gives 0, so the document ID stays 0 until InizializzaForm
    ''' sets it.
    ''' </summary>
    Dim _intIDDoc As Integer = Nothing

    Dim strDescrizioneArt As String

    ''' <summary>
    ''' Column indexes are looked up once by name in InizializzaForm and reused when the row is
    ''' written.
    ''' </summary>
    Dim ncol_SerialeLotto As Integer
    Dim ncol_DataScadLotto As Integer

    ''' <summary>
    ''' Runs on every activation, so the date box takes focus again whenever the dialog returns to
    ''' the front.
    ''' </summary>
    Private Sub Form_CaricaSerialiLotti_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        txtDataScadenza.Focus()
    End Sub

    Private Sub Form_CaricaSerialiLotti_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()
    End Sub

    ''' <summary>
    ''' Must be called after Owner is set to a Form_FattCaricoMagazzino, because the column lookups
    ''' below cast Owner and read its grid.
    ''' </summary>
    Public Sub InizializzaForm(intIDart As Integer, intIDTipologiaArt As Integer, intIDTipoDoc As Integer, intIDMag As Integer, ByVal strLottoSeriale As String, ByVal numRiga As Integer, intidDoc As Integer)
        lblErr.Visible = False

        Num_Riga = numRiga

        intID_Art = intIDart
        intID_TipologiaArt = intIDTipologiaArt
        intID_TipoDoc = intIDTipoDoc
        intID_Mag = intIDMag

        _intIDDoc = intidDoc

        ncol_SerialeLotto = ModuloFunzioniVarie2.FnumCol(CType(Owner, GalsaNor.Form_FattCaricoMagazzino).dgDettagli, "SerialeLotto")
        ncol_DataScadLotto = ModuloFunzioniVarie2.FnumCol(CType(Owner, GalsaNor.Form_FattCaricoMagazzino).dgDettagli, "DataScadLotto")

        txtLottoSeriale.Text = Trim$(strLottoSeriale)

        strDescrizioneArt = Mod_FunzioniSQL.SQL_RicavaDescrizArt(intIDart)

        ' Type 2 is handled as a lot with a code and an expiry date. Type 3 is a serial number,
        ' with the date fields disabled. Any other value keeps the designer labels and leaves the
        ' date enabled.
        If intIDTipologiaArt = 2 Then
            lblNumSerLotto.Text = "Codice Lotto"
        ElseIf intIDTipologiaArt = 3 Then
            lblNumSerLotto.Text = "Numero Seriale"
            txtDataScadenza.Enabled = False
            dteDataScad.Enabled = False
        End If
        txtDataScadenza.Focus()
    End Sub

    ''' <summary>
    ''' The picker is sized as a narrow calendar button beside the masked box, and picking a date
    ''' copies its short-format text into the box.
    ''' </summary>
    Private Sub dteDataScad_ValueChanged(sender As Object, e As System.EventArgs) Handles dteDataScad.ValueChanged, dteDataScad.CloseUp
        txtDataScadenza.Text = dteDataScad.Text
    End Sub

    Private Sub txtDataScadenza_GotFocus(sender As Object, e As EventArgs) Handles txtDataScadenza.GotFocus
        VariabiliGlobali.YellowColor(txtDataScadenza)
    End Sub

    Private Sub txtDataScadenza_LostFocus(sender As Object, e As EventArgs) Handles txtDataScadenza.LostFocus
        VariabiliGlobali.WhiteColor(txtDataScadenza)
    End Sub

    Private Sub txtLottoSeriale_GotFocus(sender As Object, e As EventArgs) Handles txtLottoSeriale.GotFocus
        VariabiliGlobali.YellowColor(txtLottoSeriale)
    End Sub

    Private Sub txtLottoSeriale_LostFocus(sender As Object, e As EventArgs) Handles txtLottoSeriale.LostFocus
        VariabiliGlobali.WhiteColor(txtLottoSeriale)
    End Sub

    ''' <summary>
    ''' Validates by article type and exits early, with a message in lblErr and focus on the field
    ''' at fault. It writes to the owner grid only when every check passes.
    ''' </summary>
    Public Sub AggiungiAlDoc()
        Dim stLottoSeriale As String
        Dim stDataScadenza As String

        lblErr.Visible = False

        If intID_TipologiaArt = 2 Then
            If VerificaLunghezzaNulla.Len2(txtLottoSeriale.Text) = 0 Then
                lblErr.Text = "Lotto Mancante!!" & vbCrLf & " Errore di inserimento "
                lblErr.Visible = True
                txtLottoSeriale.Focus()
                Exit Sub
            Else
                If ver_InserimentoData.VerificaInserimentoData(txtDataScadenza.Text) = True Then
                    ' An unfilled mask becomes Nothing here, so the length check below reports the
                    ' date as missing.
                    If txtDataScadenza.Text = "  /  /" Then
                        stDataScadenza = Nothing
                    Else
                        stDataScadenza = Trim$(txtDataScadenza.Text)
                    End If
                    If VerificaLunghezzaNulla.Len2(stDataScadenza) = 0 Then
                        lblErr.Text = "Data Scadenza mancante!!" & vbCrLf & " Errore di inserimento "
                        lblErr.Visible = True
                        txtDataScadenza.Focus()
                        Exit Sub
                    End If
                Else
                    lblErr.Text = "Data Scadenza mancante!!" & vbCrLf & " Errore di inserimento "
                    lblErr.Visible = True
                    txtDataScadenza.Focus()
                    Exit Sub
                End If
            End If
        ElseIf intID_TipologiaArt = 3 Then
            If VerificaLunghezzaNulla.Len2(txtLottoSeriale.Text) = 0 Then
                lblErr.Text = "Numero Seriale Mancante!!" & vbCrLf & " Errore di inserimento "
                lblErr.Visible = True
                txtLottoSeriale.Focus()
                Exit Sub
            Else
                ' The lookup runs for every document type, but only types 10 and 11 turn a match
                ' into a rejection.
                If (verificaEsistSerialePerArticolo(intID_Art, Trim$(txtLottoSeriale.Text), _intIDDoc) = True) AndAlso (intID_TipoDoc = 10 Or intID_TipoDoc = 11) Then
                    lblErr.Text = "Seriale già registrato per questo Articolo!!" & vbCrLf & " Errore di inserimento "
                    lblErr.Visible = True
                    txtLottoSeriale.Focus()
                    Exit Sub
                End If
            End If
        End If

        lblErr.Text = Nothing
        lblErr.Visible = False

        stLottoSeriale = Trim$(txtLottoSeriale.Text)
        ' The date is taken untrimmed from the box; for serial articles this is the disabled box's
        ' text.
        stDataScadenza = txtDataScadenza.Text

        ' Only type 10 writes into the grid. Type 11 closes without writing, and types 1 to 9 and
        ' 12, like any unlisted value, leave the dialog open.
        Select Case intID_TipoDoc
            Case 10
                CType(Owner, GalsaNor.Form_FattCaricoMagazzino).dgDettagli(ncol_SerialeLotto, Num_Riga).Value = stLottoSeriale

                ' When the label shows the production-date caption, the value goes to the
                ' DataProdLotto column, addressed by name rather than by a cached index.
                If lblTipoData.Text = "Data Prod. Lotto" Then
                    CType(Owner, GalsaNor.Form_FattCaricoMagazzino).dgDettagli("DataProdLotto", Num_Riga).Value = stDataScadenza
                Else
                    CType(Owner, GalsaNor.Form_FattCaricoMagazzino).dgDettagli(ncol_DataScadLotto, Num_Riga).Value = stDataScadenza
                End If

                Me.Close()
            Case 11
                Me.Close()
            Case 1, 2, 3, 4, 5, 6, 7, 8, 9, 12
        End Select
    End Sub

    Private Sub btnEsci_Click(sender As Object, e As System.EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both branches open the same list, and articles of any other type get nothing.
    ''' </summary>
    Private Sub btnApriElencoSerialiLotti_Click(sender As Object, e As System.EventArgs) Handles btnApriElencoSerialiLotti.Click
        If intID_TipologiaArt = 2 Then
            AperturaForm.visElencoSerialiLotto(Me, intID_Art, intID_TipologiaArt, 0, strDescrizioneArt)
        ElseIf intID_TipologiaArt = 3 Then
            AperturaForm.visElencoSerialiLotto(Me, intID_Art, intID_TipologiaArt, 0, strDescrizioneArt)
        End If
    End Sub

    ''' <summary>
    ''' The Conferma button goes through the same validation path as any other caller of
    ''' AggiungiAlDoc.
    ''' </summary>
    Private Sub btnAggiungiAlDoc_Click(sender As Object, e As EventArgs) Handles btnConferma.Click
        AggiungiAlDoc()
    End Sub
End Class
