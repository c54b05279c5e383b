''' <summary>
''' Dialog for registering the serial number or lot code of an item in production.
''' InizializzaFormPerSeriale must run first: it stores the article id, type and description that
''' validation and the list button read later. The confirm button calls InserisciSerialeLotto, which
''' runs VerificaInserimento, turns the masked dates into nullable dates and passes them with the
''' code and InserimentoOK to the owner form. The form must therefore be shown with a Form_Articoli
''' as its owner. Each small date picker only copies its value into the masked box beside it, and
''' validation reads that box.
''' </summary>
Public Class Form_InsSerialiLotti_InProduzione

#Region "Variabili"

    Dim intID_Art As Integer
    Dim intID_TipologiaArt As Integer
    Dim strDescrizioneArt As String
    ''' <summary>
    ''' Set to True only at the end of a successful VerificaInserimento and reset to False at its
    ''' start or on error. The owner receives it together with the code.
    ''' </summary>
    Dim InserimentoOK As Boolean = False

#End Region

#Region "Inizializzazione"

    ''' <summary>
    ''' Resets every input so a reused instance never carries over a previous code or date. The
    ''' quantity is shown with one decimal digit in the current culture's number format.
    ''' </summary>
    Public Sub InizializzaFormPerSeriale(ByVal intIDart As Integer, ByVal intIDTipologiaArt As Integer, ByVal qta As Single)
        Try
            intID_Art = intIDart
            intID_TipologiaArt = intIDTipologiaArt
            txtIDArticolo.Text = intID_Art.ToString
            txtQta.Text = FormatNumber(qta, 1)
            txtLottoSeriale.Text = Nothing
            txtDataScadenza.Clear()
            txtDataProdLotto.Clear()
            ' The masks are set again after Clear so both boxes keep the two-two-four digit
            ' pattern that validation parses.
            txtDataScadenza.Mask = "00/00/0000"
            txtDataProdLotto.Mask = "00/00/0000"

            Dim strDescrizione As String
            ' The description is also kept in strDescrizioneArt so the list dialog can show it
            ' without another query.
            strDescrizione = Mod_SqlDataHelper.SafeText(Mod_FunzioniSQL.SQL_RicavaDescrizArt(intIDart)).Trim
            lblDescrArticolo.Text = strDescrizione
            strDescrizioneArt = strDescrizione

            txtIDTipologiaArt.Text = intID_TipologiaArt.ToString
            ' Type 2 (lot) enables both dates and type 3 (serial) disables them. Quantity is
            ' locked in both cases. Any other type value leaves these controls as they were.
            If intIDTipologiaArt = 2 Then 'lotto
                lblNumSerLotto.Text = "Codice Lotto"
                txtQta.Enabled = False
                txtDataScadenza.Enabled = True
                dteDataScad.Enabled = True
                txtDataProdLotto.Enabled = True
                dteDataProd.Enabled = True
            ElseIf intIDTipologiaArt = 3 Then 'seriale
                lblNumSerLotto.Text = "Numero Seriale"
                txtQta.Enabled = False
                txtDataScadenza.Enabled = False
                dteDataScad.Enabled = False
                txtDataProdLotto.Enabled = False
                dteDataProd.Enabled = False
            End If
            lblErrLotto.Visible = False
            lblErrScadenza.Visible = False

            txtLottoSeriale.Focus()

        Catch ex As Exception
            MessageBox.Show("Errore durante l'inizializzazione della form seriali/lotti in produzione." & vbCrLf & ex.Message, "Seriali/Lotti in produzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Eventi Form"

    ''' <summary>
    ''' Focus only takes effect once the form is visible, so the code box gets it again on Load and
    ''' on every activation, such as after the list dialog closes.
    ''' </summary>
    Private Sub Form_InsSerialiLotti_InProduzione_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        txtLottoSeriale.Focus()
    End Sub

    Private Sub Form_InsSerialiLotti_InProduzione_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub Form_InsSerialiLotti_InProduzione_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma
        Me.ActiveControl = txtLottoSeriale
    End Sub

#End Region

#Region "Data Produzione Lotto"

    ''' <summary>
    ''' The 17-pixel picker sits over the right end of the masked box (490 to 507 against 409 to
    ''' 507) and acts as a calendar button. Its Short-format text is copied into the box.
    ''' </summary>
    Private Sub dteDataProd_ValueChanged(sender As Object, e As EventArgs) Handles dteDataProd.ValueChanged, dteDataProd.CloseUp
        txtDataProdLotto.Text = dteDataProd.Text
    End Sub

    Private Sub txtDataProdLotto_GotFocus(sender As Object, e As EventArgs) Handles txtDataProdLotto.GotFocus
        VariabiliGlobali.YellowColor(txtDataProdLotto)
    End Sub

    Private Sub txtDataProdLotto_LostFocus(sender As Object, e As EventArgs) Handles txtDataProdLotto.LostFocus
        VariabiliGlobali.WhiteColor(txtDataProdLotto)
    End Sub

#End Region

#Region "Data Scadenza Lotto"

    Private Sub dteDataScad_ValueChanged(sender As Object, e As EventArgs) Handles dteDataScad.ValueChanged, dteDataScad.CloseUp
        txtDataScadenza.Text = dteDataScad.Text
    End Sub

    Private Sub txtDataScadenza_GotFocus(sender As Object, e As EventArgs) Handles txtDataScadenza.GotFocus
        VariabiliGlobali.YellowColor(txtDataScadenza)
    End Sub

    Private Sub txtDataScadenza_LostFocus(sender As Object, e As EventArgs) Handles txtDataScadenza.LostFocus
        VariabiliGlobali.WhiteColor(txtDataScadenza)
    End Sub

#End Region

#Region "Quantità"

    Private Sub txtQta_GotFocus(sender As Object, e As EventArgs) Handles txtQta.GotFocus
        VariabiliGlobali.YellowColor(txtQta)
    End Sub

    ''' <summary>
    ''' Normalises the quantity when the box loses focus. Zero or a negative value becomes 1, so "0"
    ''' turns into 1,0 with a comma separator. If an exception occurs, the value is reset to 1.
    ''' </summary>
    Private Sub txtQta_LostFocus(sender As Object, e As EventArgs) Handles txtQta.LostFocus
        Try
            VariabiliGlobali.WhiteColor(txtQta)
            Dim decQta As Decimal = Mod_SqlDataHelper.DbDecimal(txtQta.Text)
            If decQta <= 0 Then decQta = 1
            txtQta.Text = FormatNumber(decQta, 1)
        Catch ex As Exception
            MessageBox.Show("Errore durante la formattazione della quantità." & vbCrLf & ex.Message, "Seriali/Lotti in produzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtQta.Text = FormatNumber(1, 1)
        End Try
    End Sub

#End Region

#Region "Seriale/Lotto"

    Private Sub txtLottoSeriale_GotFocus(sender As Object, e As EventArgs) Handles txtLottoSeriale.GotFocus
        VariabiliGlobali.YellowColor(txtLottoSeriale)
    End Sub

    Private Sub txtLottoSeriale_LostFocus(sender As Object, e As EventArgs) Handles txtLottoSeriale.LostFocus
        VariabiliGlobali.WhiteColor(txtLottoSeriale)
    End Sub

#End Region

    ''' <summary>
    ''' Filters keystrokes so only digits, Backspace, code 24 and one decimal comma get through. A
    ''' rejected key is replaced by character 0, which the TextBox does not insert.
    ''' </summary>
    Private Sub txtQta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQta.KeyPress
        Dim i As Short
        i = Asc(e.KeyChar)
        If i < Asc("0") And i <> 24 And i <> Keys.Back And e.KeyChar <> "." And e.KeyChar <> "," Then
            i = 0
        ElseIf i > Asc("9") Then
            i = 0
        End If
        ' A dot is turned into a comma, so typing "." after "12" gives "12,".
        If e.KeyChar = "." Then i = 44

        ' A comma cannot be the first character, and a second comma is dropped once one already
        ' sits after the first digit.
        If txtQta.TextLength = 0 And i = 44 Then
            i = 0
        End If

        If i = 44 And txtQta.Text.IndexOf(",") > 0 Then i = 0

        e.KeyChar = Chr(i)
    End Sub

    ''' <summary>
    ''' Runs the checks in order: quantity present, VerificaInserimento, quantity above zero, then
    ''' date parsing for lots. It stops at the first failure and leaves the dialog open.
    ''' </summary>
    Public Sub InserisciSerialeLotto()
        Try
            lblErrLotto.Visible = False
            lblErrScadenza.Visible = False
            If VerificaLunghezzaNulla.Len2(txtQta.Text) = 0 Then
                MessageBox.Show("Inserire la Quantità!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtQta.Focus()
                Exit Sub
            End If

            If VerificaInserimento() = False Then
                Exit Sub
            End If

            Dim decQta As Decimal = Mod_SqlDataHelper.DbDecimal(txtQta.Text)
            If decQta <= 0 Then
                MessageBox.Show("La quantità deve essere maggiore di zero.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtQta.Focus()
                Exit Sub
            End If

            Dim strLottoSeriale As String = Mod_SqlDataHelper.SafeText(txtLottoSeriale.Text).Trim
            ' Both dates stay Nothing for serials. The production date also stays Nothing when its
            ' box is left empty.
            Dim TipoLotto_MLav_Id_DataScadenza As Date? = Nothing
            Dim TipoLotto_MLav_Id_DataProduzione As Date? = Nothing

            If intID_TipologiaArt = 2 Then
                ' The expiry date is parsed again here, even though VerificaInserimento already
                ' checked it, because the parsed value is what goes to the owner.
                TipoLotto_MLav_Id_DataScadenza = Mod_SqlDataHelper.ToNullableDate(txtDataScadenza.Text)
                If TipoLotto_MLav_Id_DataScadenza Is Nothing Then
                    lblErrScadenza.Text = "Data Scadenza mancante o errata"
                    lblErrScadenza.Visible = True
                    txtDataScadenza.Focus()
                    Exit Sub
                End If

                If Not Mod_SqlDataHelper.MaskedDateIsEmpty(txtDataProdLotto) Then
                    TipoLotto_MLav_Id_DataProduzione = Mod_SqlDataHelper.ToNullableDate(txtDataProdLotto.Text)
                    If TipoLotto_MLav_Id_DataProduzione Is Nothing Then
                        lblErrScadenza.Text = "Data Produzione Lotto errata"
                        lblErrScadenza.Visible = True
                        txtDataProdLotto.Focus()
                        Exit Sub
                    End If
                End If
            End If

            ' A missing owner, or one of another type, throws here. The Catch then shows the error
            ' and the dialog stays open, because Close is only reached after the owner call
            ' succeeds.
            Dim Owner_Form_Articoli As Form_Articoli = CType(Owner, Form_Articoli)
            Owner_Form_Articoli.valorizzaVariabileLottiSerialiDiProduzione(
                strLottoSeriale,
                TipoLotto_MLav_Id_DataScadenza,
                TipoLotto_MLav_Id_DataProduzione,
                InserimentoOK
            )
            Close()
        Catch ex As Exception
            MessageBox.Show("Errore durante l'inserimento del seriale/lotto in produzione." & vbCrLf & ex.Message, "Seriali/Lotti in produzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the first failing rule in the yellow labels and moves focus to the faulty field.
    ''' Article types other than 2 and 3 pass with only the quantity check.
    ''' </summary>
    Public Function VerificaInserimento() As Boolean
        Try
            'come prima cosa setto su falso la variabile inserimento OK
            InserimentoOK = False
            lblErrLotto.Visible = False
            lblErrScadenza.Visible = False
            Dim decQta As Decimal = Mod_SqlDataHelper.DbDecimal(txtQta.Text)
            If decQta <= 0 Then
                txtQta.Focus()
                Return False
            End If

            If intID_TipologiaArt = 2 Then 'LOTTO

                If VerificaLunghezzaNulla.Len2(txtLottoSeriale.Text) = 0 Then
                    lblErrLotto.Text = "Numero Lotto Mancante"
                    lblErrLotto.Visible = True
                    txtLottoSeriale.Focus()
                    Return False
                End If

                ' The empty check comes before parsing so the user sees either "mancante"
                ' (missing) or "errata" (wrong) instead of one shared message.
                If Mod_SqlDataHelper.MaskedDateIsEmpty(txtDataScadenza) Then
                    lblErrScadenza.Text = "Data Scadenza mancante"
                    lblErrScadenza.Visible = True
                    txtDataScadenza.Focus()
                    Return False
                End If

                If Mod_SqlDataHelper.ToNullableDate(txtDataScadenza.Text) Is Nothing Then
                    lblErrScadenza.Text = "Data Scadenza errata"
                    lblErrScadenza.Visible = True
                    txtDataScadenza.Focus()
                    Return False
                End If

                ' The production date is optional. It is only checked when something has been
                ' typed, and its errors use the expiry label.
                If Not Mod_SqlDataHelper.MaskedDateIsEmpty(txtDataProdLotto) Then
                    If Mod_SqlDataHelper.ToNullableDate(txtDataProdLotto.Text) Is Nothing Then
                        lblErrScadenza.Text = "Data Produzione Lotto errata"
                        lblErrScadenza.Visible = True
                        txtDataProdLotto.Focus()
                        Return False
                    End If
                End If

            ElseIf intID_TipologiaArt = 3 Then ' SERIALE
                If VerificaLunghezzaNulla.Len2(txtLottoSeriale.Text) = 0 Then
                    lblErrLotto.Visible = True
                    lblErrLotto.Text = "Numero Seriale Mancante"
                    txtLottoSeriale.Focus()
                    Return False
                End If

                ' Se il seriale già esiste non devo inserire dati
                If Mod_FunzioniSQL.verificaEsistSerialePerArticolo(
                Mod_SqlDataHelper.DbInteger(txtIDArticolo.Text),
                Mod_SqlDataHelper.SafeText(txtLottoSeriale.Text).Trim,
                0
            ) Then
                    lblErrLotto.Visible = True
                    lblErrLotto.Text = "Seriale già registrato per questo Articolo"
                    txtLottoSeriale.Focus()
                    Return False
                End If

                ' A serial quantity above 1, such as 2,0, is rejected, so a serial is never
                ' registered for more than one unit.
                If decQta > 1 Then
                    lblErrLotto.Visible = True
                    lblErrLotto.Text = "Seriali caricati più di una volta"
                    txtQta.Focus()
                    Return False
                End If
            End If

            InserimentoOK = True
            Return True
        Catch ex As Exception
            MessageBox.Show("Errore durante la verifica del seriale/lotto in produzione." & vbCrLf & ex.Message, "Seriali/Lotti in produzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            InserimentoOK = False
            Return False
        End Try
    End Function

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both article types open the same list for this article. Any other type opens nothing, but
    ''' the error labels are still hidden.
    ''' </summary>
    Private Sub btnApriElencoSerialiLotti_Click(sender As Object, e As EventArgs) Handles btnApriElencoSerialiLotti.Click
        If intID_TipologiaArt = 2 Then
            AperturaForm.visElencoSerialiLotto(Me, intID_Art, intID_TipologiaArt, 0, strDescrizioneArt)
        ElseIf intID_TipologiaArt = 3 Then
            AperturaForm.visElencoSerialiLotto(Me, intID_Art, intID_TipologiaArt, 0, strDescrizioneArt)
        End If
        lblErrLotto.Visible = False
        lblErrScadenza.Visible = False
    End Sub

    Private Sub btnInsSerialeLotto_Click(sender As Object, e As EventArgs) Handles btnInsSerialeLotto.Click
        InserisciSerialeLotto()
    End Sub

End Class
