Imports System.Data.SqlClient


Public Class frmNuovaSpedizione

    ''' <summary>
    ''' Chooses between a new trip and editing an existing one. Load reads it to decide whether to
    ''' clear the form or load the row in _IDSpedizione, and InserisciModificaRiga reads it to pick
    ''' INSERT or UPDATE, so it must be set before the form loads. NUovaReg sets it to True, and a
    ''' successful insert sets it to False, so the next Salva updates that same row.
    ''' </summary>
    Public Registra As Boolean
    ''' <summary>
    ''' Id of the TabViaggiSpedizioni row on screen, with 0 meaning none. It is the WHERE key for
    ''' both UPDATE and DELETE. After an insert it is replaced with the new Id. EliminaRegistrazione
    ''' tests it as a Boolean, so 0 disables deletion.
    ''' </summary>
    Public _IDSpedizione As Integer
    ''' <summary>
    ''' Row index handed unchanged to the owner's AggiornaDatiInRiga after a successful update.
    ''' Nothing in this form assigns it, so it keeps whatever value it had before the form was
    ''' shown.
    ''' </summary>
    Public _numRiga As Integer
    ''' <summary>
    ''' The three autocomplete lists are filled before the branch, so they are ready whether the
    ''' form opens blank or on a stored trip.
    ''' </summary>
    Private Sub frmNuovaSpedizione_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma
        PopolaTxtLuogoPartenza()
        PopolaTxtLuogoDestinazione()
        PopolaTxtVettore()
        If Registra = True Then
            ' New-trip mode. NUovaReg clears every field and reloads the lists a second time,
            ' which is harmless because each list is rebuilt from scratch.
            Call NUovaReg()
            Exit Sub
        Else
            ' Edit mode relies on _IDSpedizione already holding the Id of the row to show.
            Call VisSpedizioneSelez()
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Builds the departure-place suggestions from places already stored in earlier trips. LEN(...)
    ''' &lt;&gt; 0 drops empty strings, and DISTINCT with ORDER BY gives each place once, sorted. A
    ''' fresh collection replaces the old one on every call, so calling it again after a save picks
    ''' up newly typed places.
    ''' </summary>
    Public Sub PopolaTxtLuogoPartenza()
        'Carica l'elenco
        Dim strselect As String = "SELECT DISTINCT LuogoPartenza FROM TabViaggiSpedizioni WHERE (LEN(LuogoPartenza) <> 0) ORDER BY LuogoPartenza"
        Dim dst As DataSet

        ' The query result is read as the first table of the returned DataSet, as Tables(0) below.
        dst = VariabiliGlobali.cl._DataSet(strselect, "TabViaggiSpedizioni")
        Dim recordsCount As Integer
        Dim i As Integer


        Dim ColVociPadroncini As AutoCompleteStringCollection = New AutoCompleteStringCollection()

        With ColVociPadroncini
            'determino il numero di record 
            recordsCount = dst.Tables(0).Rows.Count()
            ' With zero rows the loop does not run, and the box simply offers no suggestions.
            For i = 0 To recordsCount - 1
                .Add(dst.Tables(0).Rows(i)("LuogoPartenza").ToString)
            Next i
        End With

        ' CustomSource must be selected for AutoCompleteCustomSource to be used. SuggestAppend
        ' both opens the drop-down list and completes the text inline.
        txtLuogoPartenza.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtLuogoPartenza.AutoCompleteCustomSource = ColVociPadroncini
        txtLuogoPartenza.AutoCompleteMode = AutoCompleteMode.SuggestAppend

    End Sub
    ''' <summary>
    ''' Same procedure as PopolaTxtLuogoPartenza, but it reads the distinct non-empty Destinazione
    ''' values into txtDestinazione.
    ''' </summary>
    Public Sub PopolaTxtLuogoDestinazione()
        'Carica l'elenco
        Dim strselect As String = "SELECT DISTINCT Destinazione FROM TabViaggiSpedizioni WHERE (LEN(Destinazione) <> 0) ORDER BY Destinazione"
        Dim dst As DataSet

        dst = VariabiliGlobali.cl._DataSet(strselect, "TabViaggiSpedizioni")
        Dim recordsCount As Integer
        Dim i As Integer


        Dim ColVociPadroncini As AutoCompleteStringCollection = New AutoCompleteStringCollection()

        With ColVociPadroncini
            'determino il numero di record 
            recordsCount = dst.Tables(0).Rows.Count()
            For i = 0 To recordsCount - 1
                .Add(dst.Tables(0).Rows(i)("Destinazione").ToString)
            Next i
        End With

        txtDestinazione.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtDestinazione.AutoCompleteCustomSource = ColVociPadroncini
        txtDestinazione.AutoCompleteMode = AutoCompleteMode.SuggestAppend
    End Sub
    ''' <summary>
    ''' Loads carrier names from ANAGRAFICA, restricted by the TipoContatto filter, as suggestions
    ''' for txtNomeVettore. Only the name text is loaded. The IDVettore that gets saved comes from
    ''' txtIDVettore, which only _VettoreSelezionato or VisSpedizioneSelez fill.
    ''' </summary>
    Public Sub PopolaTxtVettore()
        'Carica l'elenco
        Dim strselect As String = "SELECT DISTINCT DescrizioneNominativo FROM ANAGRAFICA WHERE (LEN(DescrizioneNominativo) <> 0 AND TipoContatto ='4') ORDER BY DescrizioneNominativo"
        Dim dst As DataSet

        dst = VariabiliGlobali.cl._DataSet(strselect, "ANAGRAFICA")
        Dim recordsCount As Integer
        Dim i As Integer


        Dim ColVociPadroncini As AutoCompleteStringCollection = New AutoCompleteStringCollection()

        With ColVociPadroncini
            'determino il numero di record 
            recordsCount = dst.Tables(0).Rows.Count()
            For i = 0 To recordsCount - 1
                .Add(dst.Tables(0).Rows(i)("DescrizioneNominativo").ToString)
            Next i
        End With

        txtNomeVettore.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtNomeVettore.AutoCompleteCustomSource = ColVociPadroncini
        txtNomeVettore.AutoCompleteMode = AutoCompleteMode.SuggestAppend
    End Sub

    ''' <summary>
    ''' Click handler of btnPagato. The state lives in chkPagato, which the designer hides, and the
    ''' button image is its only visible sign. Inserisci and Modifica read chkPagato.Checked, so the
    ''' image and the checkbox must always change together. A manual toggle lasts only until
    ''' CalcolaResiduoTariffaViaggio next runs and sets the flag from the balance.
    ''' </summary>
    Private Sub btnSelCalcProvvFissa_Click(sender As Object, e As EventArgs) Handles btnPagato.Click
        If chkPagato.Checked = True Then
            chkPagato.Checked = False
            btnPagato.BackgroundImage = My.Resources.img_SelectFalse
            Exit Sub
        End If
        ' Reached only when the box was unchecked, so this turns the flag on.
        chkPagato.Checked = True
        btnPagato.BackgroundImage = My.Resources.img_select1
        Exit Sub
    End Sub

    ''' <summary>
    ''' Shared highlight handler for most input boxes. GetType equality matches the exact class, not
    ''' subclasses. MaskedTextBox does not derive from TextBox, so it gets its own branch and its
    ''' own YellowColor call.
    ''' </summary>
    Private Sub txtChangeColor_GotFocus(sender As Object, e As EventArgs) Handles txtLuogoPartenza.GotFocus, txtDestinazione.GotFocus, txtDataPartenza.GotFocus, txtDataArrivo.GotFocus, txtDataArrivo.GotFocus, txtNomeVettore.GotFocus, txtNomeAutista.GotFocus, txtNote.GotFocus, txtTipoVeicolo.GotFocus, txtPadroncino.GotFocus, txtTarga.GotFocus, txtCognomeAutista.GotFocus, txtTariffaApplicata.GotFocus, txtNumViaggio.GotFocus, txtAcconto.GotFocus
        If sender.GetType Is GetType(TextBox) Then
            VariabiliGlobali.YellowColor(CType(sender, TextBox))
        End If
        If sender.GetType Is GetType(MaskedTextBox) Then
            VariabiliGlobali.YellowColor(CType(sender, MaskedTextBox))
        End If

    End Sub

    ''' <summary>
    ''' Reverses the highlight on leaving a box. Leaving the tariff or deposit box also recomputes
    ''' the balance. Those two are matched by control Name, so renaming either in the designer stops
    ''' the recalculation without any error.
    ''' </summary>
    Private Sub txtChangeColor_LotFocus(sender As Object, e As EventArgs) Handles txtLuogoPartenza.LostFocus, txtDestinazione.LostFocus, txtDataPartenza.LostFocus, txtDataArrivo.LostFocus, txtDataArrivo.LostFocus, txtNomeVettore.LostFocus, txtNomeAutista.LostFocus, txtNote.LostFocus, txtTipoVeicolo.LostFocus, txtPadroncino.LostFocus, txtTarga.LostFocus, txtCognomeAutista.LostFocus, txtTariffaApplicata.LostFocus, txtNumViaggio.LostFocus, txtAcconto.LostFocus
        If sender.GetType Is GetType(TextBox) Then
            Dim t As TextBox = sender
            VariabiliGlobali.WhiteColor(t)

            ' Or evaluates both comparisons. Here that only costs one extra string compare.
            If t.Name = "txtTariffaApplicata" Or t.Name = "txtAcconto" Then
                CalcolaResiduoTariffaViaggio()
            End If

        End If
        If sender.GetType Is GetType(MaskedTextBox) Then
            VariabiliGlobali.WhiteColor(CType(sender, MaskedTextBox))
        End If
    End Sub

    ''' <summary>
    ''' Puts the form back into blank new-trip mode without closing it.
    ''' </summary>
    Private Sub btnNuovaSpedizione_Click(sender As Object, e As EventArgs) Handles btnNuovaSpedizione.Click
        NUovaReg()
    End Sub
    ''' <summary>
    ''' Clears the form for a new trip. It reloads the suggestion lists so values saved moments ago
    ''' appear, empties text fields and hidden Id boxes, and writes zero amounts in the configured
    ''' decimal count. It resets both paid flags and their images. Last it sets _IDSpedizione to 0
    ''' and Registra to True, so the next Salva inserts and Elimina does nothing. For example, with
    ''' SQL_intNumDecPrz equal to 2 the amount boxes show zero with two decimals, using the regional
    ''' separator.
    ''' </summary>
    Private Sub NUovaReg()
        PopolaTxtLuogoPartenza()
        PopolaTxtLuogoDestinazione()
        PopolaTxtVettore()

        ' Assigning Nothing ("" for the masked date boxes) to Text leaves the box empty.
        txtId.Text = Nothing
        txtNumViaggio.Text = Nothing
        txtDataPartenza.Text = ""
        txtLuogoPartenza.Text = Nothing
        txtDataArrivo.Text = ""
        txtDestinazione.Text = Nothing
        txtTariffaApplicata.Text = FormatNumber(0, ModSQL_TabParametri.SQL_intNumDecPrz)
        txtAcconto.Text = FormatNumber(0, ModSQL_TabParametri.SQL_intNumDecPrz)
        txtDaSaldare.Text = FormatNumber(0, ModSQL_TabParametri.SQL_intNumDecPrz)
        txtCompensoA.Text = FormatNumber(0, ModSQL_TabParametri.SQL_intNumDecPrz)
        txtSaldatoAutista.Text = FormatNumber(0, ModSQL_TabParametri.SQL_intNumDecPrz)
        txtDaSaldareAutista.Text = FormatNumber(0, ModSQL_TabParametri.SQL_intNumDecPrz)
        txtPadroncino.Text = Nothing
        chkPagato.Checked = False
        btnPagato.BackgroundImage = My.Resources.img_SelectFalse
        chkPagatoAutista.Checked = False
        btnPagatoAutista.BackgroundImage = My.Resources.img_SelectFalse
        txtIDVeicolo.Text = Nothing
        txtTipoVeicolo.Text = Nothing
        txtTarga.Text = Nothing
        txtIDRimorchio.Text = Nothing
        txtRimorchio.Text = Nothing
        txtTargaRimorchio.Text = Nothing
        txtIDAutista.Text = Nothing
        txtCognomeAutista.Text = Nothing
        txtNomeAutista.Text = Nothing
        txtIDVettore.Text = Nothing
        txtNomeVettore.Text = Nothing
        ' Zero makes EliminaRegistrazione skip its body. Together with Registra = True, it keeps
        ' Modifica from being reached for the cleared form.
        _IDSpedizione = 0
        Registra = True
        ' The trip number box has TabIndex 0, so entry starts at the first field.
        txtNumViaggio.Focus()
    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        EliminaRegistrazione()
    End Sub

    ''' <summary>
    ''' Deletes the shown trip after a Yes/No confirmation. The If converts the Integer Id to
    ''' Boolean, so any nonzero Id passes and 0 skips everything. The DELETE is parameterised on the
    ''' Id. Only when a row was actually removed does it refresh the owner list and reset the form.
    ''' </summary>
    Public Sub EliminaRegistrazione()
        If _IDSpedizione Then
            ' The DialogResult is stored in a String and compared with vbYes and vbNo. This works
            ' because DialogResult.Yes and vbYes share the same underlying value.
            Dim rispostaMsgbox As String = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)
            Select Case rispostaMsgbox
                Case vbYes
                    'CANCELLO IL RECORD 
                    Dim strSQL As String = "DELETE FROM TabViaggiSpedizioni  WHERE Id = @IdSpedizione"


                    ' Here the connection is opened and closed by hand, inside Using blocks as in
                    ' Inserisci and Modifica.
                    Dim affectedCount As Integer
                    Using connection As New SqlConnection(DB_connessione.GetConnectionString)
                        connection.Open()
                        Using command As New SqlCommand(strSQL, connection)
                            command.Parameters.AddWithValue("@IdSpedizione", _IDSpedizione)

                            ' A count of 0 means no row had that Id, for example one already removed from
                            ' another window. In that case the form is left untouched.
                            affectedCount = command.ExecuteNonQuery()
                        End Using
                        connection.Close()
                    End Using
                    If affectedCount Then
                        'aggiorna le liste
                        If Owner.Name = "frmItinerarioSpedizioni" Then
                            ' ReadRecord reloads the owner's list so the deleted trip disappears
                            ' from it. The Name test just above selects the itinerary window as
                            ' the one to refresh, and this line expects the form to have an Owner.
                            DirectCast(Owner, frmItinerarioSpedizioni).ReadRecord()
                        End If
                        ' After the delete the form is cleared, so the removed Id cannot be sent
                        ' to Modifica by a later Salva.
                        NUovaReg()
                    End If

                Case vbNo
            End Select
        End If
    End Sub

    Private Sub btnSalva_Click(sender As Object, e As EventArgs) Handles btnSalva.Click
        InserisciModificaRiga()
    End Sub
    ''' <summary>
    ''' Validation gate before saving. The departure place must be non-empty. The departure date
    ''' must pass VerificaInserimentoData and also be non-blank. The arrival date must pass
    ''' VerificaInserimentoData. At the first failure it shows a message, focuses the field and
    ''' stops. Only when all pass does it dispatch to Inserisci or Modifica according to Registra.
    ''' </summary>
    Private Sub InserisciModificaRiga()

        ' A zero from Len2 is treated as a missing departure place.
        If VerificaLunghezzaNulla.Len2(txtLuogoPartenza.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire Il luogo di partenza.", "Campi incompleti", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtLuogoPartenza.Focus()
            Exit Sub
        End If

        ' The date check runs on the raw masked text, literal slashes included.
        If ver_InserimentoData.VerificaInserimentoData(txtDataPartenza.Text) = True Then
            'ok
            Dim intlen As String
            ' The compared text is what the 00/00/0000 mask yields when no digits have been typed.
            ' That value is turned into Nothing so the emptiness test below rejects it.
            If txtDataPartenza.Text = "  /  /" Then
                intlen = Nothing
            Else
                intlen = Trim(txtDataPartenza.Text)
            End If
            If VerificaLunghezzaNulla.Len2(intlen) = 0 Then
                MessageBox.Show("Data Partenza mancante o errata!!", "Campi incompleti", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtDataPartenza.Focus()
                Exit Sub
            End If

        Else
            MessageBox.Show("Data Partenza mancante o errata!!", "Campi incompleti", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtDataPartenza.Focus()
            Exit Sub
        End If

        ' Unlike the departure date, no separate emptiness test follows. Whether a blank arrival
        ' is accepted is decided by VerificaInserimentoData alone.
        If ver_InserimentoData.VerificaInserimentoData(txtDataArrivo.Text) = True Then
            'ok
            Dim intlen As String
            If txtDataArrivo.Text = "  /  /" Then
                intlen = Nothing
            Else
                intlen = Trim(txtDataArrivo.Text)
            End If

        Else
            MessageBox.Show("Data Arrivo mancante o errata!!", "Campi incompleti", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtDataArrivo.Focus()
            Exit Sub
        End If


        ' Registra, not _IDSpedizione, decides between insert and update.
        If Registra = True Then
            Call Inserisci()
        Else
            Call Modifica()
        End If
    End Sub
    ''' <summary>
    ''' Saves a new trip. It reads every field into typed locals, binds them by name to a
    ''' parameterised INSERT, and runs it. On success it fetches the new Id, switches the form into
    ''' edit mode and refreshes the owner list. Everything sits in one Try, so a conversion failure
    ''' anywhere jumps to the Catch block at the end.
    ''' </summary>
    Private Sub Inserisci()


        Try
            ' txtNumViaggio_KeyPress lets only numeric characters and one control key through, so
            ' the text is normally digits. Empty text makes Convert.ToInt32 throw.
            Dim intNumeroViaggio As Integer = Convert.ToInt32(txtNumViaggio.Text)
            Dim strLuogoPartenza As String = Trim(txtLuogoPartenza.Text)

            ' Dates stay as text here. They are converted with CDate only when the parameter is
            ' bound, and only if non-blank.
            Dim dtDataPartenza As String
            If ver_InserimentoData.VerificaInserimentoData(txtDataPartenza.Text) = True Then
                If txtDataPartenza.Text = "  /  /" Then
                    dtDataPartenza = Nothing
                Else
                    dtDataPartenza = (Trim(txtDataPartenza.Text))
                End If
            Else
                dtDataPartenza = Nothing
            End If

            Dim dtDataArrivo As String
            If ver_InserimentoData.VerificaInserimentoData(txtDataArrivo.Text) = True Then
                If txtDataArrivo.Text = "  /  /" Then
                    dtDataArrivo = Nothing
                Else
                    dtDataArrivo = (Trim(txtDataArrivo.Text))
                End If
            Else
                dtDataArrivo = Nothing
            End If
            Dim strDestinazione As String = Trim(txtDestinazione.Text)

            Dim dblImportoTariffa As Decimal

            ' Amounts follow one rule: empty text becomes 0, and anything else goes through
            ' Convert.ToDecimal with the current culture. That culture must accept the comma that
            ' the KeyPress filters insert.
            If VerificaLunghezzaNulla.Len2(txtTariffaApplicata.Text) = 0 Then
                dblImportoTariffa = 0
            Else
                dblImportoTariffa = Convert.ToDecimal(txtTariffaApplicata.Text)
            End If

            Dim dblImportoAcconto As Decimal
            If VerificaLunghezzaNulla.Len2(txtAcconto.Text) = 0 Then
                dblImportoAcconto = 0
            Else
                dblImportoAcconto = Convert.ToDecimal(txtAcconto.Text)
            End If


            ' The balance is taken from the box as shown, not recomputed here. The stored value is
            ' whatever CalcolaResiduoTariffaViaggio (or a load) last wrote into txtDaSaldare.
            Dim dblDaSaldareTariffaViaggio As Decimal
            If VerificaLunghezzaNulla.Len2(txtDaSaldare.Text) = 0 Then
                dblDaSaldareTariffaViaggio = 0
            Else
                dblDaSaldareTariffaViaggio = Convert.ToDecimal(txtDaSaldare.Text)
            End If


            Dim dblCompensoAutista As Decimal
            If VerificaLunghezzaNulla.Len2(txtCompensoA.Text) = 0 Then
                dblCompensoAutista = 0
            Else
                dblCompensoAutista = Convert.ToDecimal(txtCompensoA.Text)
            End If

            Dim dblSaldatoAutista As Decimal
            If VerificaLunghezzaNulla.Len2(txtSaldatoAutista.Text) = 0 Then
                dblSaldatoAutista = 0
            Else
                dblSaldatoAutista = Convert.ToDecimal(txtSaldatoAutista.Text)
            End If

            Dim dblDaSaldareAutista As Decimal
            If VerificaLunghezzaNulla.Len2(txtDaSaldareAutista.Text) = 0 Then
                dblDaSaldareAutista = 0
            Else
                dblDaSaldareAutista = Convert.ToDecimal(txtDaSaldareAutista.Text)
            End If


            Dim strPadroncino As String = Trim(txtPadroncino.Text)
            Dim strNote As String = Trim(txtNote.Text)
            ' The paid flags come from the hidden checkboxes, which the image buttons and the
            ' balance calculations keep up to date.
            Dim blnPagato As Boolean = chkPagato.Checked
            Dim blnPagatoAutista As Boolean = chkPagatoAutista.Checked

            Dim intIDVeicolo As Integer
            If VerificaLunghezzaNulla.Len2(txtIDVeicolo.Text) = 0 Then
                ' Assigning Nothing to an Integer stores 0, so a trip without a vehicle is saved
                ' with IDVeicolo 0, not NULL. VisSpedizioneSelez treats 0 the same as no vehicle.
                ' The same holds for trailer, driver and carrier below.
                intIDVeicolo = Nothing
            Else
                ' The Id text is converted implicitly from String to Integer. It holds digits only
                ' because the Id box is filled by code and is ReadOnly.
                intIDVeicolo = txtIDVeicolo.Text
            End If

            Dim intIDRimorchio As Integer
            If VerificaLunghezzaNulla.Len2(txtIDRimorchio.Text) = 0 Then
                intIDRimorchio = Nothing
            Else
                intIDRimorchio = txtIDRimorchio.Text
            End If

            Dim intIDAutista As Integer
            If VerificaLunghezzaNulla.Len2(txtIDAutista.Text) = 0 Then
                intIDAutista = Nothing
            Else
                intIDAutista = txtIDAutista.Text
            End If
            Dim strCognomeAutista As String = Trim(txtCognomeAutista.Text)
            Dim strNomeAutista As String = Trim(txtNomeAutista.Text)

            Dim intIDVettore As Integer
            If VerificaLunghezzaNulla.Len2(txtIDVettore.Text) = 0 Then
                intIDVettore = Nothing
            Else
                intIDVettore = txtIDVettore.Text
            End If
            Dim strNomeVettore As String = Trim(txtNomeVettore.Text)



            'INSERISCO IL RECORD 
            Dim strinsert As String = "INSERT INTO TabViaggiSpedizioni " &
           "(numeroViaggio, " &
           "DataPartenza, " &
           "DataArrivo, " &
           "LuogoPartenza, " &
           "Destinazione, " &
           "TariffaApplicata, " &
           "Acconto, " &
           "Padroncino, " &
           "Note, " &
           "Pagato, " &
           "IDVeicolo, " &
           "IDAutista, " &
           "IDVettore, " &
           "IDRimorchio, " &
           "DaSaldareTariffaViaggio, " &
           "CompensoAutista, " &
           "AccontoAutista, " &
           "DaSaldareAutista, " &
           "SaldatoAutista) " &
           " " &
           "VALUES " &
           "(@numeroViaggio, " &
           "@DataPartenza, " &
           "@DataArrivo, " &
           "@LuogoPartenza, " &
           "@Destinazione, " &
           "@TariffaApplicata, " &
           "@Acconto, " &
           "@Padroncino, " &
           "@Note, " &
           "@Pagato, " &
           "@IDVeicolo, " &
           "@IDAutista, " &
           "@IDVettore, " &
           "@IDRimorchio, " &
           "@DaSaldareTariffaViaggio, " &
           "@CompensoAutista, " &
           "@AccontoAutista, " &
           "@DaSaldareAutista, " &
           "@SaldatoAutista) " &
           "SET @NewId = SCOPE_IDENTITY() "


            ' Using disposes the connection at the end of the block, including when an exception
            ' leaves it.
            Using connection As New SqlConnection(DB_connessione.GetConnectionString)

                Dim command As New SqlCommand(strinsert, connection)

                ' SqlClient binds parameters by name, so the Add order need not follow the column
                ' list. AddWithValue infers the SQL type from the .NET value: Integer to int,
                ' Decimal to decimal, Boolean to bit, String to nvarchar.
                command.Parameters.AddWithValue("@numeroViaggio", intNumeroViaggio)

                ' Or evaluates both sides. In Visual Basic, Nothing compares equal to an empty
                ' string, so neither test throws, and either case sends DBNull.
                If dtDataPartenza Is Nothing Or dtDataPartenza = "" Then
                    command.Parameters.AddWithValue("@DataPartenza", DBNull.Value)
                Else
                    ' CDate parses the masked text with the current culture, and FormattaDataISO
                    ' converts the resulting date before binding.
                    command.Parameters.AddWithValue("@DataPartenza", Mod_FunzioniSQL.FormattaDataISO(CDate(dtDataPartenza)))
                End If

                If dtDataArrivo Is Nothing Or dtDataArrivo = "" Then
                    command.Parameters.AddWithValue("@DataArrivo", DBNull.Value)
                Else
                    command.Parameters.AddWithValue("@DataArrivo", Mod_FunzioniSQL.FormattaDataISO(CDate(dtDataArrivo)))
                End If
                command.Parameters.AddWithValue("@LuogoPartenza", strLuogoPartenza)
                command.Parameters.AddWithValue("@Destinazione", strDestinazione)
                command.Parameters.AddWithValue("@TariffaApplicata", dblImportoTariffa)
                command.Parameters.AddWithValue("@Acconto", dblImportoAcconto)
                command.Parameters.AddWithValue("@DaSaldareTariffaViaggio", dblDaSaldareTariffaViaggio)
                command.Parameters.AddWithValue("@Pagato", blnPagato)
                command.Parameters.AddWithValue("@CompensoAutista", dblCompensoAutista)
                ' The AccontoAutista column receives the Tot. Saldato amount, and SaldatoAutista
                ' receives the driver paid flag. VisSpedizioneSelez reads them back into the same
                ' boxes, so the pairing round-trips.
                command.Parameters.AddWithValue("@AccontoAutista", dblSaldatoAutista)
                command.Parameters.AddWithValue("@DaSaldareAutista", dblDaSaldareAutista)
                command.Parameters.AddWithValue("@SaldatoAutista", blnPagatoAutista)
                command.Parameters.AddWithValue("@Padroncino", strPadroncino)
                command.Parameters.AddWithValue("@Note", strNote)
                command.Parameters.AddWithValue("@IDVeicolo", intIDVeicolo)
                command.Parameters.AddWithValue("@IDAutista", intIDAutista)
                command.Parameters.AddWithValue("@IDVettore", intIDVettore)
                command.Parameters.AddWithValue("@IDRimorchio", intIDRimorchio)
                command.Parameters.Add("@NewId", SqlDbType.Int).Direction = ParameterDirection.Output
                connection.Open()
                Dim rowsAffected As Integer = command.ExecuteNonQuery()
                ' Console output is only visible with a console or debugger attached.
                Console.WriteLine("RowsAffected: {0}", rowsAffected)
                connection.Close()
                If rowsAffected > 0 Then
                    MessageBoxAutoClose.Show("Spedizione registrata correttamente", "Info")
                    ' Edit mode from here on, so pressing Salva again updates this row instead of
                    ' inserting a second one.
                    Registra = False
                    'RITORNA L'ULTIMO IDSPEDIZIONE 

                    Dim IDSpedizioneMax As Integer = Convert.ToInt32(command.Parameters("@NewId").Value)
                    ' The Id shown is the one generated by this insert, returned through the
                    ' @NewId output parameter.
                    txtId.Text = Convert.ToString(IDSpedizioneMax)

                    ' Delete and update now target the new row.
                    _IDSpedizione = IDSpedizioneMax

                    'AGGIORNO FRMITINERARIOSPEDIZIONI
                    If Owner.Name = "frmItinerarioSpedizioni" Then
                        ' ReadRecord reloads the owner's list so the new trip appears there. The
                        ' Exit Sub after it only leaves the method early.
                        DirectCast(Owner, frmItinerarioSpedizioni).ReadRecord()
                        Exit Sub
                    End If

                End If

            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Saves changes to the trip in _IDSpedizione. It uses the same field reading and conversions
    ''' as Inserisci, binds them into an UPDATE keyed on that Id, and runs it. On success it pushes
    ''' the new values straight into row _numRiga of the owner list instead of reloading the list.
    ''' There is no Try here, so a conversion error propagates to btnSalva_Click.
    ''' </summary>
    Public Sub Modifica()

        If VerificaLunghezzaNulla.Len2(txtNumViaggio.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire il numero del viaggio.", "Campi incompleti", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtNumViaggio.Focus()
            Exit Sub
        End If
        Dim intNumeroViaggio As Integer = Convert.ToInt32(txtNumViaggio.Text)
        Dim strLuogoPartenza As String = Trim(txtLuogoPartenza.Text)

        Dim dtDataPartenza As String
        If ver_InserimentoData.VerificaInserimentoData(txtDataPartenza.Text) = True Then
            If txtDataPartenza.Text = "  /  /" Then
                dtDataPartenza = Nothing
            Else
                dtDataPartenza = (Trim(txtDataPartenza.Text))
            End If
        Else
            dtDataPartenza = Nothing
        End If

        Dim dtDataArrivo As String
        If ver_InserimentoData.VerificaInserimentoData(txtDataArrivo.Text) = True Then
            If txtDataArrivo.Text = "  /  /" Then
                dtDataArrivo = Nothing
            Else
                dtDataArrivo = (Trim(txtDataArrivo.Text))
            End If
        Else
            dtDataArrivo = Nothing
        End If
        Dim strDestinazione As String = Trim(txtDestinazione.Text)

        Dim dblImportoTariffa As Decimal

        If VerificaLunghezzaNulla.Len2(txtTariffaApplicata.Text) = 0 Then
            dblImportoTariffa = 0
        Else
            dblImportoTariffa = Convert.ToDecimal(txtTariffaApplicata.Text)
        End If

        Dim dblImportoAcconto As Decimal
        If VerificaLunghezzaNulla.Len2(txtAcconto.Text) = 0 Then
            dblImportoAcconto = 0
        Else
            dblImportoAcconto = Convert.ToDecimal(txtAcconto.Text)
        End If

        Dim dblDaSaldareTariffaViaggio As Decimal
        If VerificaLunghezzaNulla.Len2(txtDaSaldare.Text) = 0 Then
            dblDaSaldareTariffaViaggio = 0
        Else
            dblDaSaldareTariffaViaggio = Convert.ToDecimal(txtDaSaldare.Text)
        End If

        Dim dblCompensoAutista As Decimal
        If VerificaLunghezzaNulla.Len2(txtCompensoA.Text) = 0 Then
            dblCompensoAutista = 0
        Else
            dblCompensoAutista = Convert.ToDecimal(txtCompensoA.Text)
        End If

        Dim dblSaldatoAutista As Decimal
        If VerificaLunghezzaNulla.Len2(txtSaldatoAutista.Text) = 0 Then
            dblSaldatoAutista = 0
        Else
            dblSaldatoAutista = Convert.ToDecimal(txtSaldatoAutista.Text)
        End If

        Dim dblDaSaldareAutista As Decimal
        If VerificaLunghezzaNulla.Len2(txtDaSaldareAutista.Text) = 0 Then
            dblDaSaldareAutista = 0
        Else
            dblDaSaldareAutista = Convert.ToDecimal(txtDaSaldareAutista.Text)
        End If

        Dim strPadroncino As String = Trim(txtPadroncino.Text)
        Dim strNote As String = Trim(txtNote.Text)
        Dim blnPagato As Boolean = chkPagato.Checked
        Dim blnPagatoAutista As Boolean = chkPagatoAutista.Checked

        Dim intIDVeicolo As Integer
        If VerificaLunghezzaNulla.Len2(txtIDVeicolo.Text) = 0 Then
            intIDVeicolo = Nothing
        Else
            intIDVeicolo = txtIDVeicolo.Text
        End If

        Dim intIDRimorchio As Integer
        If VerificaLunghezzaNulla.Len2(txtIDRimorchio.Text) = 0 Then
            intIDRimorchio = Nothing
        Else
            intIDRimorchio = txtIDRimorchio.Text
        End If

        Dim intIDAutista As Integer
        If VerificaLunghezzaNulla.Len2(txtIDAutista.Text) = 0 Then
            intIDAutista = Nothing
        Else
            intIDAutista = txtIDAutista.Text
        End If
        ' Driver and carrier names are read here only to be passed to the owner row after the
        ' update; the table stores just their Ids.
        Dim strCognomeAutista As String = Trim(txtCognomeAutista.Text)
        Dim strNomeAutista As String = Trim(txtNomeAutista.Text)

        Dim intIDVettore As Integer
        If VerificaLunghezzaNulla.Len2(txtIDVettore.Text) = 0 Then
            intIDVettore = Nothing
        Else
            intIDVettore = txtIDVettore.Text
        End If
        Dim strNomeVettore As String = Trim(txtNomeVettore.Text)

        'MODIFICO IL RECORD 
        Dim strUpDate As String =
         " UPDATE " &
         "[TabViaggiSpedizioni] " &
         " SET [numeroViaggio] = @numeroViaggio  " &
         " ,[DataPartenza] = @DataPartenza  " &
         " ,[DataArrivo] = @DataArrivo  " &
         " ,[LuogoPartenza] = @LuogoPartenza  " &
         " ,[Destinazione] = @Destinazione " &
         " ,[TariffaApplicata] = @TariffaApplicata  " &
         " ,[Acconto] = @Acconto " &
         " ,[Padroncino] = @Padroncino  " &
         " ,[Note] = @Note  " &
         " ,[Pagato] = @Pagato  " &
         " ,[IDVeicolo] = @IDVeicolo  " &
         " ,[IDAutista] = @IDAutista  " &
         " ,[IDVettore] = @IDVettore  " &
         " ,[IDRimorchio] = @IDRimorchio  " &
         " ,[DaSaldareTariffaViaggio] = @DaSaldareTariffaViaggio  " &
         " ,[CompensoAutista] = @CompensoAutista  " &
         " ,[AccontoAutista] = @AccontoAutista  " &
         " ,[DaSaldareAutista] = @DaSaldareAutista  " &
         " ,[SaldatoAutista] = @SaldatoAutista " &
         " WHERE Id = @IdSpedizione"

        ' Using guarantees disposal even though Close is also called explicitly below.
        Using connection As New SqlConnection(DB_connessione.GetConnectionString)

            Dim command As New SqlCommand(strUpDate, connection)

            command.Parameters.AddWithValue("@numeroViaggio", intNumeroViaggio)

            If dtDataPartenza Is Nothing Or dtDataPartenza = "" Then
                command.Parameters.AddWithValue("@DataPartenza", DBNull.Value)
            Else
                command.Parameters.AddWithValue("@DataPartenza", Mod_FunzioniSQL.FormattaDataISO(CDate(dtDataPartenza)))
            End If

            If dtDataArrivo Is Nothing Or dtDataArrivo = "" Then
                command.Parameters.AddWithValue("@DataArrivo", DBNull.Value)
            Else
                command.Parameters.AddWithValue("@DataArrivo", Mod_FunzioniSQL.FormattaDataISO(CDate(dtDataArrivo)))
            End If
            command.Parameters.AddWithValue("@LuogoPartenza", strLuogoPartenza)
            command.Parameters.AddWithValue("@Destinazione", strDestinazione)
            command.Parameters.AddWithValue("@TariffaApplicata", dblImportoTariffa)
            command.Parameters.AddWithValue("@Acconto", dblImportoAcconto)
            command.Parameters.AddWithValue("@DaSaldareTariffaViaggio", dblDaSaldareTariffaViaggio)
            command.Parameters.AddWithValue("@Pagato", blnPagato)
            command.Parameters.AddWithValue("@CompensoAutista", dblCompensoAutista)
            command.Parameters.AddWithValue("@AccontoAutista", dblSaldatoAutista)
            command.Parameters.AddWithValue("@DaSaldareAutista", dblDaSaldareAutista)
            command.Parameters.AddWithValue("@SaldatoAutista", blnPagatoAutista)
            command.Parameters.AddWithValue("@Padroncino", strPadroncino)
            command.Parameters.AddWithValue("@Note", strNote)
            command.Parameters.AddWithValue("@IDVeicolo", intIDVeicolo)
            command.Parameters.AddWithValue("@IDAutista", intIDAutista)
            command.Parameters.AddWithValue("@IDVettore", intIDVettore)
            command.Parameters.AddWithValue("@IDRimorchio", intIDRimorchio)
            ' This extra parameter feeds the WHERE clause. Zero would match no row, but Modifica
            ' is only reached with Registra False, after a load or insert has set the Id.
            command.Parameters.AddWithValue("@IdSpedizione", _IDSpedizione)

            connection.Open()
            Dim rowsAffected As Integer = command.ExecuteNonQuery()
            Console.WriteLine("RowsAffected: {0}", rowsAffected)
            ' Zero rows means the Id no longer exists. Then neither the owner row nor the message
            ' is touched.
            If rowsAffected > 0 Then
                ' Driver pay and amount settled are re-read with CDec so the owner row gets the
                ' same numbers that were just stored.
                Dim CompensoAutista As Decimal
                If VerificaLunghezzaNulla.Len2(txtCompensoA.Text) = 0 Then
                    CompensoAutista = 0
                Else
                    CompensoAutista = CDec(txtCompensoA.Text)
                End If

                Dim SaldatoAutista As Decimal
                If VerificaLunghezzaNulla.Len2(txtSaldatoAutista.Text) = 0 Then
                    SaldatoAutista = 0
                Else
                    SaldatoAutista = CDec(txtSaldatoAutista.Text)
                End If
                'AGGIORNO FRMITINERARIOSPEDIZIONI
                If Owner.Name = "frmItinerarioSpedizioni" Then
                    ' Besides the Ids it passes display text (plates, vehicle types, names), so
                    ' the owner can redraw the row without a new query. Dates go through CDate and
                    ' FormattaDataISO again, in the same form as the parameters.
                    DirectCast(Owner, frmItinerarioSpedizioni).AggiornaDatiInRiga(_numRiga, intNumeroViaggio, Mod_FunzioniSQL.FormattaDataISO(CDate(dtDataPartenza)), If(String.IsNullOrEmpty(dtDataArrivo), Nothing, Mod_FunzioniSQL.FormattaDataISO(CDate(dtDataArrivo))), strLuogoPartenza, strDestinazione, dblImportoTariffa, dblImportoAcconto, strPadroncino, blnPagato, strCognomeAutista, strNomeAutista, intIDAutista, intIDVeicolo, Trim(txtTarga.Text), Trim(txtTipoVeicolo.Text), intIDVettore, Trim(txtNomeVettore.Text), intIDRimorchio, Trim(txtTargaRimorchio.Text), Trim(txtRimorchio.Text), CompensoAutista, SaldatoAutista, blnPagatoAutista)
                End If


                MessageBoxAutoClose.Show("Modifica eseguita correttamente", "")
            End If

            ' Close here only covers the path after ExecuteNonQuery, while Using disposes the
            ' connection on every path.
            connection.Close()

        End Using
        ' Runs even when no row was updated. The Integer Id is converted implicitly to text.
        txtId.Text = _IDSpedizione
        Exit Sub
    End Sub

    ''' <summary>
    ''' Loads the trip with Id _IDSpedizione into every control. Stored Ids of vehicle, trailer,
    ''' driver and carrier are resolved to display names with separate scalar lookups. If no row
    ''' matches, the loop body never runs and the controls keep their designer defaults.
    ''' </summary>
    Private Sub VisSpedizioneSelez()
        ' The Id is embedded as a quoted literal, which SQL Server converts for comparison with
        ' the Id column.
        Dim strselect As String = "SELECT * FROM TabViaggiSpedizioni WHERE Id = '" & _IDSpedizione & "'"
        Dim rec As SqlClient.SqlDataReader

        ' With CloseConnection, the connection closes when the reader is closed.
        rec = VariabiliGlobali.cl._command_for_SqlDataReader(strselect, Nothing, Nothing, 0).ExecuteReader(CommandBehavior.CloseConnection)

        ' Id is the same key used by update and delete, so this loop normally runs at most once.
        While rec.Read
            If rec("Id") Is System.DBNull.Value Then
                txtId.Text = Nothing
            Else
                txtId.Text = Trim(rec("Id"))
            End If
            If rec("numeroViaggio") Is System.DBNull.Value Then
                txtNumViaggio.Text = Nothing
            Else
                txtNumViaggio.Text = Trim(rec("numeroViaggio"))
            End If
            If rec("DataPartenza") Is System.DBNull.Value Then
                txtDataPartenza.Text = ""
            Else
                ' Trim converts the stored date to text in the current culture before the masked
                ' box receives it.
                txtDataPartenza.Text = Trim(rec("DataPartenza"))
            End If
            txtLuogoPartenza.Text = Trim(rec("LuogoPartenza").ToString)
            If rec("DataArrivo") Is System.DBNull.Value Then
                txtDataArrivo.Text = ""
            Else
                txtDataArrivo.Text = Trim(rec("DataArrivo"))
            End If
            txtDestinazione.Text = Trim(rec("Destinazione").ToString)
            If rec("TariffaApplicata") Is System.DBNull.Value Then
                ' NULL amounts are shown as zero. All amounts use the decimal count in
                ' SQL_intNumDecPrz, the same as the Validated handlers.
                txtTariffaApplicata.Text = FormatNumber(0, ModSQL_TabParametri.SQL_intNumDecPrz)
            Else
                txtTariffaApplicata.Text = FormatNumber((rec("TariffaApplicata")), ModSQL_TabParametri.SQL_intNumDecPrz)
            End If


            If rec("Acconto") Is System.DBNull.Value Then
                txtAcconto.Text = FormatNumber(0, ModSQL_TabParametri.SQL_intNumDecPrz)
            Else
                txtAcconto.Text = FormatNumber((rec("Acconto")), ModSQL_TabParametri.SQL_intNumDecPrz)
            End If

            If rec("DaSaldareTariffaViaggio") Is System.DBNull.Value Then
                txtDaSaldare.Text = FormatNumber(0, ModSQL_TabParametri.SQL_intNumDecPrz)
            Else
                txtDaSaldare.Text = FormatNumber((rec("DaSaldareTariffaViaggio")), ModSQL_TabParametri.SQL_intNumDecPrz)
            End If
            If rec("CompensoAutista") Is System.DBNull.Value Then
                txtCompensoA.Text = FormatNumber(0, ModSQL_TabParametri.SQL_intNumDecPrz)
            Else
                txtCompensoA.Text = FormatNumber((rec("CompensoAutista")), ModSQL_TabParametri.SQL_intNumDecPrz)
            End If
            If rec("AccontoAutista") Is System.DBNull.Value Then
                txtSaldatoAutista.Text = FormatNumber(0, ModSQL_TabParametri.SQL_intNumDecPrz)
            Else
                ' AccontoAutista goes back into the Tot. Saldato box, mirroring how Inserisci and
                ' Modifica write it.
                txtSaldatoAutista.Text = FormatNumber((rec("AccontoAutista")), ModSQL_TabParametri.SQL_intNumDecPrz)
            End If
            If rec("DaSaldareAutista") Is System.DBNull.Value Then
                txtDaSaldareAutista.Text = FormatNumber(0, ModSQL_TabParametri.SQL_intNumDecPrz)
            Else
                txtDaSaldareAutista.Text = FormatNumber((rec("DaSaldareAutista")), ModSQL_TabParametri.SQL_intNumDecPrz)
            End If

            txtPadroncino.Text = Trim(rec("Padroncino").ToString)
            txtNote.Text = Trim(rec("Note").ToString)

            Dim blnpagato As Boolean
            If rec("Pagato") Is System.DBNull.Value Then
                ' Nothing assigned to a Boolean gives False, so a NULL paid column shows as
                ' unpaid.
                blnpagato = Nothing
            Else
                blnpagato = Convert.ToBoolean(rec("Pagato"))
            End If

            ' The checkbox and the button image are set together, as in the toggle handlers.
            If blnpagato = False Then
                chkPagato.Checked = False
                btnPagato.BackgroundImage = My.Resources.img_SelectFalse
            Else
                chkPagato.Checked = True
                btnPagato.BackgroundImage = My.Resources.img_select1
            End If

            Dim blnSaldatoAutista As Boolean
            If rec("SaldatoAutista") Is System.DBNull.Value Then
                blnSaldatoAutista = Nothing
            Else
                blnSaldatoAutista = Convert.ToBoolean(rec("SaldatoAutista"))
            End If

            If blnSaldatoAutista = False Then
                chkPagatoAutista.Checked = False
                btnPagatoAutista.BackgroundImage = My.Resources.img_SelectFalse
            Else
                chkPagatoAutista.Checked = True
                btnPagatoAutista.BackgroundImage = My.Resources.img_select1
            End If

            'AUTOVEICOLO
            'IDVeicolo
            Dim intIDVeicolo As Integer
            ' NULL becomes 0 here, the same as the 0 that Inserisci stores for a trip without a
            ' vehicle.
            If rec("IDVeicolo") Is System.DBNull.Value Then
                intIDVeicolo = Nothing
            Else
                intIDVeicolo = Convert.ToInt32(rec("IDVeicolo"))
            End If

            Dim intIDRimorchio As Integer
            If rec("IDRimorchio") Is System.DBNull.Value Then
                intIDRimorchio = Nothing
            Else
                intIDRimorchio = Convert.ToInt32(rec("IDRimorchio"))
            End If

            ' An Integer in If is true only when nonzero, so both NULL and 0 clear the vehicle
            ' fields. The vehicle type and plate are fetched by two separate scalar queries.
            If intIDVeicolo Then
                txtIDVeicolo.Text = intIDVeicolo
                txtTipoVeicolo.Text = VariabiliGlobali.cl.sqlScalar_str("SELECT TipoVeicolo FROM TabVeicoli WHERE IDVeicolo ='" & intIDVeicolo & "'")
                txtTarga.Text = VariabiliGlobali.cl.sqlScalar_str("SELECT Targa FROM TabVeicoli WHERE IDVeicolo ='" & intIDVeicolo & "'")
            Else
                txtIDVeicolo.Text = Nothing
                txtTipoVeicolo.Text = Nothing
                txtTarga.Text = Nothing
            End If

            If intIDRimorchio Then
                txtIDRimorchio.Text = intIDRimorchio
                ' The trailer is resolved from the same TabVeicoli table as the vehicle; only
                ' which Id is looked up differs.
                txtRimorchio.Text = VariabiliGlobali.cl.sqlScalar_str("SELECT TipoVeicolo FROM TabVeicoli WHERE IDVeicolo ='" & intIDRimorchio & "'")
                txtTargaRimorchio.Text = VariabiliGlobali.cl.sqlScalar_str("SELECT Targa FROM TabVeicoli WHERE IDVeicolo ='" & intIDRimorchio & "'")
            Else
                txtIDRimorchio.Text = Nothing
                txtRimorchio.Text = Nothing
                txtTargaRimorchio.Text = Nothing
            End If

            'AUTISTA
            Dim intIDAutista As Integer
            If rec("IDAutista") Is System.DBNull.Value Then
                intIDAutista = Nothing
            Else
                intIDAutista = Convert.ToInt32(rec("IDAutista"))
            End If
            ' Same nonzero rule for the driver: surname and first name come from TabAutisti in two
            ' lookups.
            If intIDAutista Then
                txtIDAutista.Text = intIDAutista
                txtCognomeAutista.Text = VariabiliGlobali.cl.sqlScalar_str("SELECT Cognome FROM TabAutisti WHERE IDAutista ='" & intIDAutista & "'")
                txtNomeAutista.Text = VariabiliGlobali.cl.sqlScalar_str("SELECT Nome FROM TabAutisti WHERE IDAutista ='" & intIDAutista & "'")
            Else
                txtIDAutista.Text = Nothing
                txtCognomeAutista.Text = Nothing
                txtNomeAutista.Text = Nothing
            End If

            'Vettore
            Dim intIDVettore As Integer
            If rec("IDVettore") Is System.DBNull.Value Then
                intIDVettore = Nothing
            Else
                intIDVettore = Convert.ToInt32(rec("IDVettore"))
            End If
            ' Same nonzero rule for the carrier, whose display name comes from ANAGRAFICA by
            ' IDAnagrafica.
            If intIDVettore Then
                txtIDVettore.Text = intIDVettore
                txtNomeVettore.Text = VariabiliGlobali.cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intIDVettore & "'")
            Else
                txtIDVettore.Text = Nothing
                txtNomeVettore.Text = Nothing
            End If


        End While
        rec.Close()
    End Sub
    ''' <summary>
    ''' The designer makes this picker 17 pixels wide and places it at the edge of the masked box,
    ''' so it serves as a calendar button. Its short-format text is copied into the masked box,
    ''' which is what validation and saving read.
    ''' </summary>
    Private Sub dteDataPartenza_ValueChanged(sender As Object, e As EventArgs) Handles dteDataPartenza.ValueChanged
        txtDataPartenza.Text = dteDataPartenza.Text
    End Sub

    Private Sub dteDataArrivo_ValueChanged(sender As Object, e As EventArgs) Handles dteDataArrivo.ValueChanged
        txtDataArrivo.Text = dteDataArrivo.Text
    End Sub
    ''' <summary>
    ''' Filters keys typed into the tariff box. A key is dropped by replacing KeyChar with Chr(0).
    ''' Codes below 48 are dropped unless they are in the listed exceptions, and codes above 57 are
    ''' dropped. The full stop is turned into the comma (44, per the code's note), so either key
    ''' types the decimal separator. A comma is dropped if the text already has one. For example,
    ''' with "12,5" in the box, pressing "." becomes a comma and is then discarded.
    ''' </summary>
    Private Sub txtTariffaApplicata_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTariffaApplicata.KeyPress
        Dim Val As Short = Asc(e.KeyChar)

        If Val < 48 And Val <> 24 And Val <> 8 And Val <> 44 And Val <> 46 And Val <> 3 And Val <> 22 Then
            Val = 0
        ElseIf Val > 57 Then
            Val = 0
        End If
        If e.KeyChar = "." Then
            Val = 44 'virgola
        End If
        If Val = 44 And txtTariffaApplicata.Text.IndexOf(",") >= 0 Then
            Val = 0
        End If
        'Controlla che se viene gestito CTRL-V da testiera (NON da menu contestuale), incolli solo se è numerico
        If Val = 22 AndAlso Not (IsNumeric(My.Computer.Clipboard.GetText)) Then
            Val = 0 'Non incollare
        End If

        e.KeyChar = Chr(Val)
    End Sub
    ''' <summary>
    ''' Same key filter as txtTariffaApplicata_KeyPress, applied to the deposit box.
    ''' </summary>
    Private Sub txtAcconto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAcconto.KeyPress
        Dim Val As Short = Asc(e.KeyChar)

        If Val < 48 And Val <> 24 And Val <> 8 And Val <> 44 And Val <> 46 And Val <> 3 And Val <> 22 Then
            Val = 0
        ElseIf Val > 57 Then
            Val = 0
        End If
        If e.KeyChar = "." Then
            Val = 44 'virgola
        End If
        If Val = 44 And txtAcconto.Text.IndexOf(",") >= 0 Then
            Val = 0
        End If
        'Controlla che se viene gestito CTRL-V da testiera (NON da menu contestuale), incolli solo se è numerico
        If Val = 22 AndAlso Not (IsNumeric(My.Computer.Clipboard.GetText)) Then
            Val = 0 'Non incollare
        End If

        e.KeyChar = Chr(Val)
    End Sub

    ''' <summary>
    ''' Opens the vehicle list as a modal dialog, with this form as Owner and its select button
    ''' shown. IsTrailer False marks this pick as the main vehicle, not the trailer.
    ''' </summary>
    Private Sub btnSelVeicolo_Click(sender As Object, e As EventArgs) Handles btnSelVeicolo.Click
        Dim frm As New frmElencoVeicoli
        frm.Owner = Me
        frm.btnSeleziona.Visible = True
        frm.IsTrailer = False
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Public and Id-only, so another form holding this one can fill the vehicle fields. It stores
    ''' the Id, then looks up type and plate in TabVeicoli. ToString turns the scalar result into
    ''' text for the boxes.
    ''' </summary>
    Public Sub _VeicoloSelezionato(intIDveicolo As Integer)

        If VerificaLunghezzaNulla.Len2(intIDveicolo) = 0 Then
            Exit Sub
        Else
            txtIDVeicolo.Text = intIDveicolo
            txtTipoVeicolo.Text = VariabiliGlobali.cl.sqlScalar_str("SELECT TipoVeicolo FROM TabVeicoli WHERE IDVeicolo ='" & intIDveicolo & "'").ToString
            txtTarga.Text = VariabiliGlobali.cl.sqlScalar_str("SELECT Targa FROM TabVeicoli WHERE IDVeicolo ='" & intIDveicolo & "'").ToString
        End If
    End Sub
    ''' <summary>
    ''' Same lookups as _VeicoloSelezionato, but the results go into the trailer boxes, so a trip
    ''' can hold two TabVeicoli rows.
    ''' </summary>
    Public Sub _VeicoloSelezionatoRimorchio(intIDveicolo As Integer)

        If VerificaLunghezzaNulla.Len2(intIDveicolo) = 0 Then
            Exit Sub
        Else
            txtIDRimorchio.Text = intIDveicolo
            txtRimorchio.Text = VariabiliGlobali.cl.sqlScalar_str("SELECT TipoVeicolo FROM TabVeicoli WHERE IDVeicolo ='" & intIDveicolo & "'").ToString
            txtTargaRimorchio.Text = VariabiliGlobali.cl.sqlScalar_str("SELECT Targa FROM TabVeicoli WHERE IDVeicolo ='" & intIDveicolo & "'").ToString
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Stores the carrier Id and shows its ANAGRAFICA name. The Id, not the name, is what Inserisci
    ''' and Modifica save.
    ''' </summary>
    Public Sub _VettoreSelezionato(intIDVettore As Integer)
        If VerificaLunghezzaNulla.Len2(intIDVettore) = 0 Then
            Exit Sub
        Else
            txtIDVettore.Text = intIDVettore
            txtNomeVettore.Text = VariabiliGlobali.cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intIDVettore & "'").ToString
        End If
    End Sub

    ''' <summary>
    ''' Stores the driver Id and shows surname and first name from TabAutisti in two lookups.
    ''' </summary>
    Public Sub _AutistaSelezionato(intIDAutista As Integer)

        If VerificaLunghezzaNulla.Len2(intIDAutista) = 0 Then
            Exit Sub
        Else
            txtIDAutista.Text = intIDAutista
            txtCognomeAutista.Text = VariabiliGlobali.cl.sqlScalar_str("SELECT Cognome FROM TabAutisti WHERE IDAutista ='" & intIDAutista & "'").ToString
            txtNomeAutista.Text = VariabiliGlobali.cl.sqlScalar_str("SELECT Nome FROM TabAutisti WHERE IDAutista ='" & intIDAutista & "'").ToString
        End If

    End Sub
    ''' <summary>
    ''' Opens the driver list modally with its insert button shown and this form as Owner.
    ''' </summary>
    Private Sub btnSelAutista_Click(sender As Object, e As EventArgs) Handles btnSelAutista.Click
        Dim frm As New frmAutisti
        frm.Owner = Me
        frm.btnInserisci.Visible = True
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the carrier list modally with its insert button shown and this form as Owner.
    ''' </summary>
    Private Sub btnSelVettore_Click(sender As Object, e As EventArgs) Handles btnSelVettore.Click
        Dim frm As New frmVettore
        frm.Owner = Me
        frm.btnInserisci.Visible = True
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' DateTime.Now is converted to text for the masked box, which keeps the characters that fit
    ''' its 00/00/0000 mask.
    ''' </summary>
    Private Sub lnkDataPartenzaOggi_Click(sender As Object, e As EventArgs) Handles lnkDataPartenzaOggi.Click
        txtDataPartenza.Text = DateTime.Now
    End Sub

    Private Sub lnkDataArrivoOggi_Click(sender As Object, e As EventArgs) Handles lnkDataArrivoOggi.Click
        txtDataArrivo.Text = DateTime.Now
    End Sub

    ''' <summary>
    ''' Normalises the tariff text after editing. Empty text, or a lone comma (which the key filter
    ''' allows), becomes 0. Anything else goes through CDec, and the result is rewritten with the
    ''' configured decimal count. For example, with two decimals and a comma culture, "12,5" becomes
    ''' "12,50".
    ''' </summary>
    Private Sub txtTariffaApplicata_Validated(sender As Object, e As EventArgs) Handles txtTariffaApplicata.Validated

        Dim sAppoggio As Decimal

        If VerificaLunghezzaNulla.Len2(txtTariffaApplicata.Text) = 0 Then
            sAppoggio = 0
        Else
            If txtTariffaApplicata.Text = "," Then
                sAppoggio = 0
            Else
                sAppoggio = CDec(txtTariffaApplicata.Text)
            End If

        End If
        txtTariffaApplicata.Text = FormatNumber(sAppoggio, ModSQL_TabParametri.SQL_intNumDecPrz)


        ' Recalculates after the reformat so the balance uses the final value. LostFocus also
        ' triggers it through the shared handler.
        CalcolaResiduoTariffaViaggio()
    End Sub

    Private Sub txtAcconto_Validated(sender As Object, e As EventArgs) Handles txtAcconto.Validated

        Dim sAppoggio As Decimal

        If VerificaLunghezzaNulla.Len2(txtAcconto.Text) = 0 Then
            sAppoggio = 0
        Else
            If txtAcconto.Text = "," Then
                sAppoggio = 0
            Else
                sAppoggio = CDec(txtAcconto.Text)
            End If
        End If
        txtAcconto.Text = FormatNumber(sAppoggio, ModSQL_TabParametri.SQL_intNumDecPrz)

        CalcolaResiduoTariffaViaggio()
    End Sub
    ''' <summary>
    ''' Same normalisation as the tariff box. No recalculation, because this box holds the result of
    ''' CalcolaResiduoTariffaViaggio.
    ''' </summary>
    Private Sub txtDaSaldare_Validated(sender As Object, e As EventArgs) Handles txtDaSaldare.Validated

        Dim sAppoggio As Decimal

        If VerificaLunghezzaNulla.Len2(txtDaSaldare.Text) = 0 Then
            sAppoggio = 0
        Else
            If txtDaSaldare.Text = "," Then
                sAppoggio = 0
            Else
                sAppoggio = CDec(txtDaSaldare.Text)
            End If
        End If
        txtDaSaldare.Text = FormatNumber(sAppoggio, ModSQL_TabParametri.SQL_intNumDecPrz)


    End Sub

    ''' <summary>
    ''' Shared by tariff and deposit. Enter recalculates the balance and then moves focus on, and
    ''' Tab just moves focus. The Exit Sub in the Tab branch only ends the handler early.
    ''' </summary>
    Private Sub txtTariffaApplicata_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTariffaApplicata.KeyDown, txtAcconto.KeyDown

        If e.KeyCode = 13 Then 'Invio
            CalcolaResiduoTariffaViaggio()
            ' Arguments: forward, tab stops only, include nested controls, wrap at the end.
            SelectNextControl(sender, True, True, True, True)
        End If
        If e.KeyCode = 9 Then 'Tab
            SelectNextControl(sender, True, True, True, True)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Balance on the trip fare is tariff minus deposit, written to txtDaSaldare, which then sets
    ''' the paid flag. If both are zero the trip is unpaid. Otherwise a balance of zero or less
    ''' marks it paid, and a positive balance unpaid. For example, 1000 and 400 leave 600 (unpaid).
    ''' 500 and 500 leave 0 (paid). 500 and 600 leave -100 (paid).
    ''' </summary>
    Private Sub CalcolaResiduoTariffaViaggio()
        Dim DaSaldareTariffa As Decimal
        Dim TariffaApplicata As Decimal
        ' The empty branch leaves the Decimal at its default 0, so a blank box counts as zero.
        If VerificaLunghezzaNulla.Len2(txtTariffaApplicata.Text) = 0 Then

        Else
            TariffaApplicata = Convert.ToDecimal(txtTariffaApplicata.Text)
        End If
        Dim AccontoTariffa As Decimal
        If VerificaLunghezzaNulla.Len2(txtAcconto.Text) = 0 Then

        Else
            AccontoTariffa = Convert.ToDecimal(txtAcconto.Text)
        End If


        ' The subtraction can go negative when the deposit exceeds the tariff. The negative
        ' balance is shown as is.
        DaSaldareTariffa = TariffaApplicata - AccontoTariffa
        txtDaSaldare.Text = FormatNumber(DaSaldareTariffa, ModSQL_TabParametri.SQL_intNumDecPrz)

        If TariffaApplicata = 0 And AccontoTariffa = 0 Then 'Se Tariffa Applicata e acconto sono entrambi a zero non deve essere FLAGGATO come PAGATO
            chkPagato.Checked = False
            btnPagato.BackgroundImage = My.Resources.img_SelectFalse
        Else
            If DaSaldareTariffa <= 0 Then 'Se Da Saldare o Minore o Uguale di zero Metto il Flag SALDATO
                chkPagato.Checked = True
                btnPagato.BackgroundImage = My.Resources.img_select1
            Else
                chkPagato.Checked = False
                btnPagato.BackgroundImage = My.Resources.img_SelectFalse
            End If
        End If

    End Sub


    ''' <summary>
    ''' Normalises the driver pay text in the same way, then recalculates the driver balance.
    ''' </summary>
    Private Sub txtCompensoA_Validated(sender As Object, e As EventArgs) Handles txtCompensoA.Validated
        Dim sAppoggio As Decimal

        If VerificaLunghezzaNulla.Len2(txtCompensoA.Text) = 0 Then
            sAppoggio = 0
        Else
            If txtCompensoA.Text = "," Then
                sAppoggio = 0
            Else
                sAppoggio = CDec(txtCompensoA.Text)
            End If
        End If
        txtCompensoA.Text = FormatNumber(sAppoggio, ModSQL_TabParametri.SQL_intNumDecPrz)

        CalcolaResiduoCompenso()
    End Sub

    ''' <summary>
    ''' Handles txtSaldatoAutista despite its name. It only reformats, because the driver balance is
    ''' recalculated in txtSaldatoAutista_LostFocus.
    ''' </summary>
    Private Sub txtAccontoAutista_Validated(sender As Object, e As EventArgs) Handles txtSaldatoAutista.Validated
        Dim sAppoggio As Decimal

        If VerificaLunghezzaNulla.Len2(txtSaldatoAutista.Text) = 0 Then
            sAppoggio = 0
        Else
            If txtSaldatoAutista.Text = "," Then
                sAppoggio = 0
            Else
                sAppoggio = CDec(txtSaldatoAutista.Text)
            End If
        End If
        txtSaldatoAutista.Text = FormatNumber(sAppoggio, ModSQL_TabParametri.SQL_intNumDecPrz)

    End Sub
    ''' <summary>
    ''' Same normalisation for the driver balance box. No recalculation, because this box holds the
    ''' computed result.
    ''' </summary>
    Private Sub txtDaSaldareAutista_Validated(sender As Object, e As EventArgs) Handles txtDaSaldareAutista.Validated
        Dim sAppoggio As Decimal

        If VerificaLunghezzaNulla.Len2(txtDaSaldareAutista.Text) = 0 Then
            sAppoggio = 0
        Else
            If txtDaSaldareAutista.Text = "," Then
                sAppoggio = 0
            Else
                sAppoggio = CDec(txtDaSaldareAutista.Text)
            End If
        End If
        txtDaSaldareAutista.Text = FormatNumber(sAppoggio, ModSQL_TabParametri.SQL_intNumDecPrz)

    End Sub
    ''' <summary>
    ''' Enter recalculates the driver balance and moves focus on. Unlike the tariff handler there is
    ''' no Tab branch.
    ''' </summary>
    Private Sub txtCompensoA_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCompensoA.KeyDown, txtSaldatoAutista.KeyDown

        If e.KeyCode = 13 Then 'Invio
            CalcolaResiduoCompenso()
            SelectNextControl(sender, True, True, True, True)
        End If

    End Sub

    ''' <summary>
    ''' Driver balance: pay minus amount already settled, written to txtDaSaldareAutista, with the
    ''' same paid rule as the trip fare. The local names are shared with
    ''' CalcolaResiduoTariffaViaggio but hold driver amounts. For example, pay 300 and settled 120
    ''' leave 180 (unpaid), while 300 and 300 leave 0 (paid). Zero and zero stay unpaid.
    ''' </summary>
    Private Sub CalcolaResiduoCompenso()
        Dim DaSaldareTariffa As Decimal
        Dim TariffaApplicata As Decimal
        If VerificaLunghezzaNulla.Len2(txtCompensoA.Text) = 0 Then

        Else
            TariffaApplicata = Convert.ToDecimal(txtCompensoA.Text)
        End If
        Dim AccontoTariffa As Decimal
        If VerificaLunghezzaNulla.Len2(txtSaldatoAutista.Text) = 0 Then

        Else
            AccontoTariffa = Convert.ToDecimal(txtSaldatoAutista.Text)
        End If


        DaSaldareTariffa = TariffaApplicata - AccontoTariffa
        txtDaSaldareAutista.Text = FormatNumber(DaSaldareTariffa, ModSQL_TabParametri.SQL_intNumDecPrz)

        If TariffaApplicata = 0 And AccontoTariffa = 0 Then 'Se Tariffa Applicata e acconto sono entrambi a zero non deve essere FLAGGATO come PAGATO
            chkPagatoAutista.Checked = False
            btnPagatoAutista.BackgroundImage = My.Resources.img_SelectFalse
        Else
            If DaSaldareTariffa <= 0 Then 'Se Da Saldare o Minore o Uguale di zero Metto il Flag SALDATO
                chkPagatoAutista.Checked = True
                btnPagatoAutista.BackgroundImage = My.Resources.img_select1
            Else
                chkPagatoAutista.Checked = False
                btnPagatoAutista.BackgroundImage = My.Resources.img_SelectFalse
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clearing the hidden Id box is what matters: the next save stores IDVeicolo 0, which
    ''' VisSpedizioneSelez shows as no vehicle.
    ''' </summary>
    Private Sub btnCancSelVeicolo_Click(sender As Object, e As EventArgs) Handles btnCancSelVeicolo.Click
        txtIDVeicolo.Text = Nothing
        txtTipoVeicolo.Text = Nothing
        txtTarga.Text = Nothing
    End Sub

    ''' <summary>
    ''' Clearing the driver Id makes the next save store IDAutista 0.
    ''' </summary>
    Private Sub btnCancSelAutista_Click(sender As Object, e As EventArgs) Handles btnCancSelAutista.Click
        txtIDAutista.Text = Nothing
        txtCognomeAutista.Text = Nothing
        txtNomeAutista.Text = Nothing
    End Sub

    ''' <summary>
    ''' Clearing the carrier Id makes the next save store IDVettore 0.
    ''' </summary>
    Private Sub btnCancSelezVettore_Click(sender As Object, e As EventArgs) Handles btnCancSelezVettore.Click
        txtIDVettore.Text = Nothing
        txtNomeVettore.Text = Nothing
    End Sub

    ''' <summary>
    ''' Same vehicle list as btnSelVeicolo_Click, with IsTrailer True to mark this pick as the
    ''' trailer.
    ''' </summary>
    Private Sub btnSelRimorchio_Click(sender As Object, e As EventArgs) Handles btnSelRimorchio.Click
        Dim frm As New frmElencoVeicoli
        frm.Owner = Me
        frm.btnSeleziona.Visible = True
        frm.IsTrailer = True
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Clearing the trailer Id makes the next save store IDRimorchio 0.
    ''' </summary>
    Private Sub btnCancSelRimorchio_Click(sender As Object, e As EventArgs) Handles btnCancSelRimorchio.Click
        txtIDRimorchio.Text = Nothing
        txtRimorchio.Text = Nothing
        txtTargaRimorchio.Text = Nothing
    End Sub

    ''' <summary>
    ''' These boxes are not in the shared highlight handler's list, so each has its own
    ''' GotFocus/LostFocus pair.
    ''' </summary>
    Private Sub txtDaSaldare_GotFocus(sender As Object, e As EventArgs) Handles txtDaSaldare.GotFocus
        VariabiliGlobali.YellowColor(txtDaSaldare)
        Exit Sub
    End Sub

    Private Sub txtDaSaldare_LostFocus(sender As Object, e As EventArgs) Handles txtDaSaldare.LostFocus
        VariabiliGlobali.WhiteColor(txtDaSaldare)
        Exit Sub
    End Sub

    Private Sub txtSaldatoAutista_GotFocus(sender As Object, e As EventArgs) Handles txtSaldatoAutista.GotFocus
        VariabiliGlobali.YellowColor(txtSaldatoAutista)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Leaving the settled box recalculates the driver balance, which its Validated handler does
    ''' not do.
    ''' </summary>
    Private Sub txtSaldatoAutista_LostFocus(sender As Object, e As EventArgs) Handles txtSaldatoAutista.LostFocus
        VariabiliGlobali.WhiteColor(txtSaldatoAutista)
        CalcolaResiduoCompenso()
        Exit Sub
    End Sub

    Private Sub txtDaSaldareAutista_GotFocus(sender As Object, e As EventArgs) Handles txtDaSaldareAutista.GotFocus
        VariabiliGlobali.YellowColor(txtDaSaldareAutista)
        Exit Sub
    End Sub

    Private Sub txtDaSaldareAutista_LostFocus(sender As Object, e As EventArgs) Handles txtDaSaldareAutista.LostFocus
        VariabiliGlobali.WhiteColor(txtDaSaldareAutista)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same key filter as the other amount boxes, applied to the trip balance box.
    ''' </summary>
    Private Sub txtDaSaldare_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDaSaldare.KeyPress
        Dim Val As Short = Asc(e.KeyChar)

        If Val < 48 And Val <> 24 And Val <> 8 And Val <> 44 And Val <> 46 And Val <> 3 And Val <> 22 Then
            Val = 0
        ElseIf Val > 57 Then
            Val = 0
        End If
        If e.KeyChar = "." Then
            Val = 44 'virgola
        End If
        If Val = 44 And txtDaSaldare.Text.IndexOf(",") >= 0 Then
            Val = 0
        End If
        'Controlla che se viene gestito CTRL-V da testiera (NON da menu contestuale), incolli solo se è numerico
        If Val = 22 AndAlso Not (IsNumeric(My.Computer.Clipboard.GetText)) Then
            Val = 0 'Non incollare
        End If

        e.KeyChar = Chr(Val)
    End Sub
    ''' <summary>
    ''' Same key filter, applied to the driver's settled amount.
    ''' </summary>
    Private Sub txtSaldatoAutista_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSaldatoAutista.KeyPress
        Dim Val As Short = Asc(e.KeyChar)

        If Val < 48 And Val <> 24 And Val <> 8 And Val <> 44 And Val <> 46 And Val <> 3 And Val <> 22 Then
            Val = 0
        ElseIf Val > 57 Then
            Val = 0
        End If
        If e.KeyChar = "." Then
            Val = 44 'virgola
        End If
        If Val = 44 And txtSaldatoAutista.Text.IndexOf(",") >= 0 Then
            Val = 0
        End If
        'Controlla che se viene gestito CTRL-V da testiera (NON da menu contestuale), incolli solo se è numerico
        If Val = 22 AndAlso Not (IsNumeric(My.Computer.Clipboard.GetText)) Then
            Val = 0 'Non incollare
        End If

        e.KeyChar = Chr(Val)
    End Sub
    ''' <summary>
    ''' Same key filter, applied to the driver balance box.
    ''' </summary>
    Private Sub txtDaSaldareAutista_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDaSaldareAutista.KeyPress
        Dim Val As Short = Asc(e.KeyChar)

        If Val < 48 And Val <> 24 And Val <> 8 And Val <> 44 And Val <> 46 And Val <> 3 And Val <> 22 Then
            Val = 0
        ElseIf Val > 57 Then
            Val = 0
        End If
        If e.KeyChar = "." Then
            Val = 44 'virgola
        End If
        If Val = 44 And txtDaSaldareAutista.Text.IndexOf(",") >= 0 Then
            Val = 0
        End If
        'Controlla che se viene gestito CTRL-V da testiera (NON da menu contestuale), incolli solo se è numerico
        If Val = 22 AndAlso Not (IsNumeric(My.Computer.Clipboard.GetText)) Then
            Val = 0 'Non incollare
        End If

        e.KeyChar = Chr(Val)
    End Sub

    Private Sub txtCompensoA_GotFocus(sender As Object, e As EventArgs) Handles txtCompensoA.GotFocus
        VariabiliGlobali.YellowColor(txtCompensoA)
        Exit Sub
    End Sub

    ''' <summary>
    ''' The driver balance is recalculated here and again in txtCompensoA_Validated. Both runs
    ''' produce the same result.
    ''' </summary>
    Private Sub txtCompensoA_LostFocus(sender As Object, e As EventArgs) Handles txtCompensoA.LostFocus
        VariabiliGlobali.WhiteColor(txtCompensoA)
        CalcolaResiduoCompenso()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Same key filter, applied to the driver pay box.
    ''' </summary>
    Private Sub txtCompensoA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCompensoA.KeyPress
        Dim Val As Short = Asc(e.KeyChar)

        If Val < 48 And Val <> 24 And Val <> 8 And Val <> 44 And Val <> 46 And Val <> 3 And Val <> 22 Then
            Val = 0
        ElseIf Val > 57 Then
            Val = 0
        End If
        If e.KeyChar = "." Then
            Val = 44 'virgola
        End If
        If Val = 44 And txtCompensoA.Text.IndexOf(",") >= 0 Then
            Val = 0
        End If
        'Controlla che se viene gestito CTRL-V da testiera (NON da menu contestuale), incolli solo se è numerico
        If Val = 22 AndAlso Not (IsNumeric(My.Computer.Clipboard.GetText)) Then
            Val = 0 'Non incollare
        End If

        e.KeyChar = Chr(Val)
    End Sub

    ''' <summary>
    ''' Toggles the hidden driver paid checkbox and its image, like btnPagato.
    ''' CalcolaResiduoCompenso overwrites the manual choice when the amounts next change.
    ''' </summary>
    Private Sub btnPagatoAutista_Click(sender As Object, e As EventArgs) Handles btnPagatoAutista.Click
        If chkPagatoAutista.Checked = True Then
            chkPagatoAutista.Checked = False
            btnPagatoAutista.BackgroundImage = My.Resources.img_SelectFalse
            Exit Sub
        End If
        chkPagatoAutista.Checked = True
        btnPagatoAutista.BackgroundImage = My.Resources.img_select1
        Exit Sub
    End Sub

    ''' <summary>
    ''' Lets through only characters that IsNumeric accepts, plus the single control code tested.
    ''' Marking any other key Handled keeps it out of the box, so Convert.ToInt32 in Inserisci and
    ''' Modifica normally sees digits.
    ''' </summary>
    Private Sub txtNumViaggio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumViaggio.KeyPress
        If Not IsNumeric(e.KeyChar) And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If
    End Sub
End Class
