''' <summary>
''' Applies one field value at a time to every article ID held in CollElemSelezionati, and
''' optionally rounds the prices of one price list in the background. Load fills the combos and
''' trims the article-type list to the enabled modules, and shows or hides the rounding panel. Each
''' "Aggiorna" button asks for confirmation, then loops over the selected IDs and writes one UPDATE
''' per article, showing Attendere and a wait cursor while it runs. Rounding runs in
''' BackgroundArrotonda over CollectionArtInDoc, using intIDListino. On close, the form can ask the
''' owning Elenco_Articoli to refilter and clear CollectionArtInDoc.
''' </summary>
Public Class Form_AggiornaDatiProdotto

    ''' <summary>
    ''' Article IDs to update; the caller must fill it before the form loads, because Load shows its
    ''' Count once and every button loops over it. Items are Objects, converted implicitly to
    ''' Integer or concatenated into SQL text.
    ''' </summary>
    Public CollElemSelezionati As New Collection
    ''' <summary>
    ''' ID of the price list to round. Load and cmbListinoDaAggiornare_SelectedIndexChanged write it
    ''' on the UI thread, and btnProcArrotond_Click passes its current value to the worker when
    ''' rounding starts.
    ''' </summary>
    Private intIDListino As Integer

    ''' <summary>
    ''' Runs after FormClosing, so any rounding in progress has already been asked to cancel.
    ''' </summary>
    Private Sub Form_AggiornaDatiProdotto_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim Risposta As MsgBoxResult
        Risposta = MessageBox.Show("Aggiornare l'elenco visualizzato?" & vbNewLine & vbNewLine & _
                                   "Attenzione: Aggiornando l'elenco visualizzato si perderà la selezione degli articoli." & vbNewLine & vbNewLine & _
                                   "Se si desidera mantenere la selezione per un'altra procedura scegliere no", "Conferma", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' MessageBox.Show returns a DialogResult, and DialogResult.Yes and MsgBoxResult.Yes share
        ' the value 6, so this test matches a Yes answer.
        If Risposta = MsgBoxResult.Yes Then
            ' Owner must be an Elenco_Articoli; any other owner, or none, makes this line throw.
            ' Refiltering the list drops the user's selection, so the shared collection is cleared
            ' to match it.
            CType(Owner, GalsaNor.Elenco_Articoli).FiltraRecord()
            CollectionArtInDoc.Clear() 'AZZERO LE SELEZIONI
        End If
    End Sub

    ''' <summary>
    ''' Order matters here: the checks that remove items from cmbTipologiaArticolo must run before
    ''' the user can pick a type, and the label count relies on CollElemSelezionati being filled
    ''' before Show.
    ''' </summary>
    Private Sub Form_AggiornaDatiProdotto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = IconaProgramma()
        'Popolamento categorie prodotto
        PopolaCategorie()
        PopolaFornitore()

        ' Besides removing items, this branch sets the shared ModuloTaglieEColori to 0, which the
        ' next check reads and which may affect other forms. Items.Remove does nothing for an item
        ' that is already gone, so the repeated removals below are harmless.
        If DisabilitaPerSmart() = True Then
            ModuloTaglieEColori = 0
            ' Removal matches on the exact item text from the designer list, so renaming an item
            ' there would leave it in the combo.
            cmbTipologiaArticolo.Items.Remove("Articolo Assemblato")
            cmbTipologiaArticolo.Items.Remove("Articolo Con Lotti/Scadenze")
            cmbTipologiaArticolo.Items.Remove("Articolo con Numero Seriale")
            cmbTipologiaArticolo.Items.Remove("Articolo Taglie e Colori")
        End If

        If ModuloTaglieEColori = 0 Then
            cmbTipologiaArticolo.Items.Remove("Articolo Taglie e Colori")
        End If

        If _GestLottiSeriali() = False Then
            cmbTipologiaArticolo.Items.Remove("Articolo Con Lotti/Scadenze")
            cmbTipologiaArticolo.Items.Remove("Articolo con Numero Seriale")
        End If

        lblArtSelezionati.Text = "Articoli selezionati: " & CStr(CollElemSelezionati.Count)


        'GESTIONE ARROTONDAMENTI --------------'------------------------------------------------------------------


        Dim ArrotondamentoAttivo As Boolean = cl.sqlScalar_bit("SELECT bitArrotondaListiniVendita FROM TAB_PARAMETRI ")
        ' The height is read before the panel is hidden. With the designer value of 144, the form
        ' becomes 144 pixels shorter when rounding is off.
        Dim NumGroupH As Integer = grpArrotonda.Height
        If ArrotondamentoAttivo = True Then
            grpArrotonda.Visible = True
            PopolaCmbListinoDaAggiornare()
            ' Setting the DataSource has usually already raised SelectedIndexChanged. This line
            ' reads the ID again once ValueMember is set. If nothing is selected, Convert.ToInt32
            ' of Nothing gives 0.
            intIDListino = Convert.ToInt32(cmbListinoDaAggiornare.SelectedValue)
            txtIDListinoDaAgg.Text = intIDListino
        Else
            grpArrotonda.Visible = False
            Me.Height = Me.Height - NumGroupH
        End If
    End Sub
    ''' <summary>
    ''' Binding raises this event while DataSource is set and before ValueMember is assigned, when
    ''' SelectedValue can be a whole row rather than an ID. The empty Catch swallows that conversion
    ''' error, and intIDListino keeps its previous value.
    ''' </summary>
    Private Sub cmbListinoDaAggiornare_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbListinoDaAggiornare.SelectedIndexChanged
        Try
            intIDListino = Convert.ToInt32(cmbListinoDaAggiornare.SelectedValue)
            txtIDListinoDaAgg.Text = intIDListino
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rebinds the category combo. btnViewCat_Click calls it again after the category window
    ''' closes, so that newly added categories appear in the list.
    ''' </summary>
    Public Sub PopolaCategorie()
        Dim ds_Categorie As DataSet
        ds_Categorie = MosSQL_tabelle.SQL_DSTabCATEGORIE(Nothing)
        cmbCat.DataSource = ds_Categorie.Tables("CATEGORIE")
        cmbCat.DisplayMember = "categoria"
        cmbCat.ValueMember = "IDcategorie"
    End Sub
    Public Sub PopolaFornitore()
        Dim strSQLPopolaFornitore As String
        Dim ds_Fornitore As DataSet
        Dim logFornitore As Boolean = True

        ' The Boolean is joined into the text as "True", so the filter reads bitFornitore = 'True'
        ' and SQL Server converts that string to bit 1. Only suppliers that are not disabled are
        ' listed, sorted by name.
        strSQLPopolaFornitore = "Select DescrizioneNominativo, IDAnagrafica from ANAGRAFICA where bitFornitore = '" & logFornitore & "' AND bitDisabilita = 'false' Order by DescrizioneNominativo"
        ds_Fornitore = cl._DataSet(strSQLPopolaFornitore, "ANAGRAFICA")
        cmbFornitore.DataSource = ds_Fornitore.Tables("ANAGRAFICA")
        cmbFornitore.DisplayMember = "DescrizioneNominativo"
        cmbFornitore.ValueMember = "IDAnagrafica"
    End Sub
    ''' <summary>
    ''' Lists only enabled price lists. The filter is passed as a fragment that begins with AND,
    ''' which becomes " AND abilitato = 'True'".
    ''' </summary>
    Public Sub PopolaCmbListinoDaAggiornare()
        Dim inSattivoAttivo As Boolean = True
        Dim strCmbCategorie As String = " AND abilitato = '" & inSattivoAttivo & "'"
        Dim ds_ListinoDaAggiornare As DataSet = SQL_DSTabListiniDescrizione(strCmbCategorie)
        cmbListinoDaAggiornare.DataSource = ds_ListinoDaAggiornare.Tables("TabListiniDescrizione")
        cmbListinoDaAggiornare.DisplayMember = "Descrizione"
        cmbListinoDaAggiornare.ValueMember = "IDListino"
    End Sub
    Private Sub cmbCat_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCat.GotFocus
        Call YellowColor(cmbCat)
    End Sub
    Private Sub cmbCat_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCat.LostFocus
        Call WhiteColor(cmbCat)
    End Sub
    Private Sub cmbFornitore_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFornitore.GotFocus
        Call YellowColor(cmbFornitore)
    End Sub
    Private Sub cmbFornitore_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFornitore.LostFocus
        Call WhiteColor(cmbFornitore)
    End Sub
    ''' <summary>
    ''' Called once per selected article, and each call reads the same text box, so all articles get
    ''' the same net price. The VAT code, code, description, category and type are read from each
    ''' article's own row. Gross price and the ARTICOLI_PROD row are then derived from those values.
    ''' </summary>
    Public Sub AggiornaPrezzoFornitore(ByVal intIDArt As Integer)
        Dim intCodIva As Integer
        Dim intIDtipoArt As Integer
        Dim strCodArt As String
        Dim strDesArt As String
        Dim IDCat As Integer
        Dim cncPrzFornitore As Decimal
        Dim cncPrzFornitoreIvato As Decimal
        ' An empty box means a price of 0. CDec parses with the current culture, which matches the
        ' text formatted by txtPrezzoAcquisto_LostFocus.
        If Len2(txtPrezzoAcquisto.Text) = 0 Then
            cncPrzFornitore = 0
        Else
            cncPrzFornitore = CDec(txtPrezzoAcquisto.Text)
        End If
        Dim strSQL As String = "SELECT * FROM ARTICOLI WHERE IDArticolo = '" & intIDArt & "'"
        ' CloseConnection makes objReader.Close also close the connection. If no row matches, the
        ' locals keep their defaults: 0 for the IDs and Nothing for the strings.
        Dim objReader As SqlClient.SqlDataReader = cl._command_for_SqlDataReader(strSQL, Nothing, Nothing, 0).ExecuteReader(CommandBehavior.CloseConnection)
        While objReader.Read
            If objReader("CodiceArticolo") Is DBNull.Value Then
                strCodArt = ""
            Else
                strCodArt = (Trim(objReader("CodiceArticolo")))
            End If
            If objReader("Descrizione") Is DBNull.Value Then
                strDesArt = ""
            Else
                strDesArt = (objReader("Descrizione"))
            End If
            ' A NULL VAT code and a 0 code are both passed on as 0.
            If objReader("IDCodiceIva") Is DBNull.Value OrElse objReader("IDCodiceIva") = 0 Then
                intCodIva = 0
            Else
                intCodIva = objReader("IDCodiceIva")
            End If
            If objReader("IDTipologiaArticolo") Is DBNull.Value Then
                intIDtipoArt = 0
            Else
                intIDtipoArt = objReader("IDTipologiaArticolo")
            End If
            If objReader("IDcategorie") Is DBNull.Value Then
                IDCat = 0
            Else
                IDCat = Convert.ToInt32(objReader("IDcategorie")) 'ottengo l'ID della categoria dell'articolo che ho selezionato, il metodo con il reader mi metteva l'IDCategoria iniziale
            End If


        End While
        objReader.Close()

        'Calcolo il prezzo IVA inclusa per il prezzo fornitore
        cncPrzFornitoreIvato = CalcoloIVA(cncPrzFornitore, CInt(intCodIva))

        'AGGIORNO IL PREZZO FORNITORE IN ARTICOLI
        SQL_AggPrezzoAcquisto(intIDArt, cncPrzFornitore, cncPrzFornitoreIvato)

        'AGGIORNO IL PREZZO IN ARTICOLI_PROD
        ModSQL_TabArticoli_Prod.SQL_AggiornaPrezzoInARTICOLI_PROD(intIDArt, cncPrzFornitore, intCodIva, strCodArt, strDesArt, IDCat, intIDtipoArt)

    End Sub
    ''' <summary>
    ''' The prices become text through Convert.ToString, which uses the current culture. In a locale
    ''' with a comma separator, 12.5 becomes "12,5" and then "12.5", the form SQL Server accepts in
    ''' a literal.
    ''' </summary>
    Public Sub SQL_AggPrezzoAcquisto(ByVal intIDArt As Integer, ByVal przAcqForn As Decimal, ByVal przAcqFornIvato As Decimal)
        Dim strSQL As String
        Dim strPrezzoFornt As String = Convert.ToString(przAcqForn)
        Dim strPrezzoFornitoreIvato As String = Convert.ToString(przAcqFornIvato)
        strPrezzoFornt = strPrezzoFornt.ToString.Replace(",", ".")
        strPrezzoFornitoreIvato = strPrezzoFornitoreIvato.ToString.Replace(",", ".")
        strSQL = " UPDATE ARTICOLI  SET [PrezzoFornitore] = '" & strPrezzoFornt & "',[PrezzoFornitoreIvato] = '" & strPrezzoFornitoreIvato & "' WHERE IDArticolo = '" & intIDArt & "'"
        cl._sql_comando(strSQL, "")
    End Sub
    ''' <summary>
    ''' The update loop and the Catch share one Try. An exception ends the loop, so the articles
    ''' already done keep the new category and the rest keep the old one. The Catch restores the
    ''' cursor, closes Attendere and shows the error.
    ''' </summary>
    Private Sub btnConfermaCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfermaCategoria.Click
        Try

            If MessageBox.Show("Procedere con l'aggiornamento delle " & CollElemSelezionati.Count & " voci selezionate?", "Aggiornamento Categorie", _
                                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) = MsgBoxResult.Yes Then
                Cursor = Cursors.WaitCursor
                Attendere.Show()
                Dim intIDCategoria As Integer
                ' With nothing selected, SelectedValue is Nothing and converts to 0, which stops
                ' the update before any row is written.
                intIDCategoria = cmbCat.SelectedValue
                If intIDCategoria = 0 Then
                    Cursor = Cursors.Default
                    Attendere.Close()
                    Exit Sub
                End If
                For Each Elem In CollElemSelezionati
                    cl._sql_comando("UPDATE ARTICOLI SET IDcategorie = '" & intIDCategoria & "' WHERE IDArticolo ='" & Elem & "'", "")
                Next
                Cursor = Cursors.Default
                Attendere.Close()
                MessageBox.Show("Operazione terminata", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            Attendere.Close()
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' visCategoria is expected to leave the chosen category ID in the shared intElementoSel, so it
    ''' is reset to 0 first. A 0 after the call then means nothing was picked.
    ''' </summary>
    Private Sub btnViewCat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewCat.Click
        Try
            intElementoSel = 0
            visCategoria()
            ' The text is saved before PopolaCategorie rebinds the combo, because rebinding
            ' replaces the current selection.
            Dim strCat As String = cmbCat.Text
            PopolaCategorie()
            ' For an Integer, Nothing equals 0, so both tests mean that no category was picked. In
            ' that case the earlier text is put back.
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(strCat) = 0 Then
                    cmbCat.Text = Nothing
                Else
                    cmbCat.Text = strCat
                End If
            Else
                cmbCat.SelectedValue = intElementoSel
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmbTipologiaArticolo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipologiaArticolo.GotFocus
        Call YellowColor(cmbTipologiaArticolo)
    End Sub
    Private Sub cmbTipologiaArticolo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipologiaArticolo.LostFocus
        Call WhiteColor(cmbTipologiaArticolo)
    End Sub
    ''' <summary>
    ''' Filters each key: digits pass, and so do the comma, the period and a short list of control
    ''' codes (8, 3, 22, 24). Every other key is replaced by Chr(0) and discarded.
    ''' </summary>
    Private Sub txtPrezzoAcquisto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrezzoAcquisto.KeyPress
        Dim codice As Short
        codice = Asc(e.KeyChar)
        If codice < 48 And codice <> 24 And codice <> 8 And codice <> 44 And codice <> 46 And codice <> 3 And codice <> 22 Then
            codice = 0
        ElseIf codice > 57 Then
            codice = 0
        End If
        ' A period is turned into a comma. For example, with "12" in the box, typing "." inserts
        ' ",".
        If e.KeyChar = "." Then
            codice = 44
        End If
        ' Allows only one comma. With "12,5" in the box, typing "." becomes 44, the box already
        ' has a comma, so the key is dropped.
        If codice = Asc(",") And txtPrezzoAcquisto.Text.IndexOf(",") >= 0 Then
            codice = 0
        End If

        ' Code 22 is the paste key handled here. The paste goes through only when the clipboard
        ' text is numeric.
        If codice = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                codice = 0
            End If
        End If
        e.KeyChar = Chr(codice)
    End Sub
    Private Sub txtPrezzoAcquisto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrezzoAcquisto.GotFocus
        Call YellowColor(txtPrezzoAcquisto)
    End Sub
    ''' <summary>
    ''' Turns the text into a number and rewrites it with SQL_intNumDecPrz decimals. If that setting
    ''' is 2, "12,5" becomes "12,50". An empty box or a lone comma becomes 0.
    ''' </summary>
    Private Sub txtPrezzoAcquisto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrezzoAcquisto.LostFocus
        Call WhiteColor(txtPrezzoAcquisto)
        Dim dbl As Decimal
        If Len2(txtPrezzoAcquisto.Text) = 0 Then
            dbl = 0
        Else
            If txtPrezzoAcquisto.Text = "," Then
                dbl = 0
            Else
                dbl = CDec(txtPrezzoAcquisto.Text)
            End If
        End If
        txtPrezzoAcquisto.Text = FormatNumber(dbl, SQL_intNumDecPrz)
        Exit Sub

    End Sub
    ''' <summary>
    ''' Accepts only digits and code 8, so the minimum quantity can be typed only as a whole number
    ''' with no separator.
    ''' </summary>
    Private Sub txtQtàMinima_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQtàMinima.KeyPress
        If Not IsNumeric(e.KeyChar) And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtQtàMinima_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQtàMinima.GotFocus
        Call YellowColor(txtQtàMinima)
    End Sub
    Private Sub txtQtàMinima_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQtàMinima.Leave
        Call WhiteColor(txtQtàMinima)
        Exit Sub
    End Sub
    ''' <summary>
    ''' Shared by btnInsFoto_Click and btnDelImage_Click, with strMsg as the confirmation title.
    ''' Empty hidden text boxes mean the image is removed, and then no file is copied. Otherwise the
    ''' chosen file is copied once into the attachments folder and every selected article gets the
    ''' same path and name.
    ''' </summary>
    Public Sub AggiornaImgProdotto(ByVal strMsg As String)
        Try
            If MessageBox.Show("Procedere con l'aggiornamento delle " & CollElemSelezionati.Count & " voci selezionate?", strMsg, _
                                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) = MsgBoxResult.Yes Then
                Cursor = Cursors.WaitCursor
                Attendere.Show()

                Dim strNewPath As String
                Dim strNewNome As String

                If Len2(txtPathFIleImmagine.Text) = 0 Then
                    strNewPath = ""
                Else
                    strNewPath = Trim(txtPathFIleImmagine.Text)
                End If

                If Len2(txtNomeFileImmagine.Text) = 0 Then
                    strNewNome = ""
                Else
                    strNewNome = Trim(txtNomeFileImmagine.Text)
                End If

                ' The storage mode chooses the target folder, and the folder is created if it is
                ' missing. For any other mode value nothing is copied, but the article rows below
                ' are still updated.
                Select Case _tipologiaPathArticoli()
                    ' "Locale" and "NoCopia" take the same branch: a folder under the program
                    ' directory named by strCartellaArchivio.
                    Case "Locale", "NoCopia"
                        Dim pathAllegatiArticoli As String = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\" & "AllegatiArticoli"
                        If Not System.IO.Directory.Exists(pathAllegatiArticoli) Then
                            System.IO.Directory.CreateDirectory(pathAllegatiArticoli)
                        End If
                        If Len2(strNewPath) <> 0 And Len2(strNewNome) <> 0 Then       ' Procedo a copiare il file
                            ' Copying happens only when no file of that name is already in the
                            ' folder and the source still exists. An existing file is therefore
                            ' kept, even though Copy is called with overwrite set to True.
                            If Not System.IO.File.Exists(pathAllegatiArticoli & "\" & strNewNome) Then
                                If System.IO.File.Exists(strNewPath) Then
                                    System.IO.File.Copy(strNewPath, pathAllegatiArticoli & "\" & strNewNome, True)
                                End If
                            End If
                        End If
                    Case "Personalizzato"
                        Dim pathAllegatiArticoli As String = _pathAllegatiArticoli()              'Cartella condivisa sul server
                        If Not System.IO.Directory.Exists(pathAllegatiArticoli) Then
                            System.IO.Directory.CreateDirectory(pathAllegatiArticoli)
                        End If
                        If Len2(strNewPath) <> 0 And Len2(strNewNome) <> 0 Then       ' Procedo a copiare il file
                            If Not System.IO.File.Exists(pathAllegatiArticoli & "\" & strNewNome) Then
                                If System.IO.File.Exists(strNewPath) Then
                                    System.IO.File.Copy(strNewPath, pathAllegatiArticoli & "\" & strNewNome, True)
                                End If
                            End If
                        End If

                End Select

                ' Stores the full source path chosen in the dialog and the bare file name, not the
                ' path of the copy. Both are sent as parameters, and each article opens and closes
                ' its own connection.
                For Each Elem In CollElemSelezionati
                    Dim cmdImg As SqlClient.SqlCommand = cl._command_for_SqlCommand("UPDATE ARTICOLI SET PathFileImmagine = @PathFileImmagine, " & _
                                                            " NomeFileImmagine = @NomeFileImmagine WHERE IDArticolo ='" & Elem & "'")
                    cmdImg.Parameters.AddWithValue("@PathFileImmagine", strNewPath)
                    cmdImg.Parameters.AddWithValue("@NomeFileImmagine", strNewNome)
                    Try
                        cmdImg.Connection.Open()
                        cmdImg.ExecuteNonQuery()
                    Finally
                        cmdImg.Connection.Close()
                    End Try

                Next
                Cursor = Cursors.Default
                Attendere.Close()
                MessageBox.Show("Operazione terminata", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            Attendere.Close()
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on a worker thread and loops over a copy of CollectionArtInDoc, not CollElemSelezionati,
    ''' passed in e.Argument with the price list ID. Each article's gross price in that list is
    ''' rounded to one decimal, and the net price is worked back from it with the article's VAT code.
    ''' </summary>
    Private Sub BackgroundArrotonda_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundArrotonda.DoWork
        BackgroundArrotonda.WorkerReportsProgress = True
        BackgroundArrotonda.WorkerSupportsCancellation = True
        ' CancellationPending is read here, before the loop, and again before each article.
        If BackgroundArrotonda.CancellationPending Then ' se qualcuno ha cliccato il pulsante Cancel
            e.Cancel = True                             ' setta Cancelled a True nella classe System.ComponentModel.RunWorkerCompletedEventArgs
            ProgressBar2.Value = 0
            Exit Sub
        End If

        Dim argArrotonda As Object() = CType(e.Argument, Object())
        Dim intIDListinoArr As Integer = CInt(argArrotonda(0))
        Dim listaArtArr As System.Collections.Generic.List(Of Object) = CType(argArrotonda(1), System.Collections.Generic.List(Of Object))

        Dim intCont = 0
        For Each Elem As Object In listaArtArr
            If BackgroundArrotonda.CancellationPending Then
                e.Cancel = True
                Exit Sub
            End If
            Dim intIDArt As Integer = Convert.ToInt32(Elem)
            Dim cncPrezzoEsistenteConIva As Decimal = cl._sqlScalar_dec("select PrezzoIvato from TabListiniPrezzi WHERE IDListino = '" & intIDListinoArr & "' AND IDArticolo = '" & intIDArt & "'")
            ' Rounds the price to one decimal, with halves going away from zero. For example,
            ' 12.35 becomes 12.40, 12.34 becomes 12.30 and 12.25 becomes 12.30.
            cncPrezzoEsistenteConIva = Math.Round(cncPrezzoEsistenteConIva, 1, MidpointRounding.AwayFromZero) ' tolgo il centesimo dopo l'arrotondamento 
            Dim idCodIva1 As Integer = cl._sqlScalar_int("select IDCodiceIva from ARTICOLI WHERE IDArticolo ='" & intIDArt & "'", Nothing)
            ' The net price is worked out from the rounded gross price, so the two columns stay
            ' consistent with each other.
            Dim cncNuovoPrezzoEscluoIva As Decimal = scorporoIVA(cncPrezzoEsistenteConIva, idCodIva1)

            Dim strAggiornaPrezzo As String = "UPDATE TabListiniPrezzi SET [Prezzo] = @Prezzo ," & _
                                          "[PrezzoIvato] = @PrezzoIvato  WHERE IDListino = '" & intIDListinoArr & "' AND IDArticolo = '" & intIDArt & "'"
            Dim cmd As SqlClient.SqlCommand = cl._command_for_SqlCommand(strAggiornaPrezzo)
            cmd.Parameters.AddWithValue("@Prezzo", cncNuovoPrezzoEscluoIva)
            cmd.Parameters.AddWithValue("@PrezzoIvato", cncPrezzoEsistenteConIva)
            ' A failed update shows its message and the loop moves on to the next article, so one
            ' bad row does not stop the run.
            Try
                cmd.Connection.Open()
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                cmd.Connection.Close()
            End Try

            intCont = intCont + 1
            ' Passes the running count, not a percentage. BackgroundArrotonda_ProgressChanged uses
            ' it as a position out of CollElemSelezionati.Count.
            BackgroundArrotonda.ReportProgress(intCont)
        Next

    End Sub
    ''' <summary>
    ''' Runs on the UI thread. The third article reports 3, which sets the bar to 3 and the label to
    ''' "Arrotondamento prezzi: 3 / N", where N is the size of CollElemSelezionati.
    ''' </summary>
    Private Sub BackgroundArrotonda_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundArrotonda.ProgressChanged
        lblAvanzamento2.Visible = True
        ProgressBar2.Visible = True
        ProgressBar2.Maximum = CollElemSelezionati.Count
        ProgressBar2.Value = e.ProgressPercentage
        lblAvanzamento2.Text = "Arrotondamento prezzi: " & e.ProgressPercentage & " / " & CollElemSelezionati.Count
    End Sub
    ''' <summary>
    ''' e.Cancelled is True only when DoWork set e.Cancel after a cancellation request. Otherwise the
    ''' green completion label is shown.
    ''' </summary>
    Private Sub BackgroundArrotonda_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundArrotonda.RunWorkerCompleted
        If e.Cancelled = True Then
            MessageBox.Show("Operazione Cancellata", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            lblCompletato2.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Asks the worker to stop when the form closes. FormClosed runs after this handler.
    ''' </summary>
    Private Sub Form_AggiornaDatiProdotto_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If BackgroundArrotonda.IsBusy Then
            If BackgroundArrotonda.WorkerSupportsCancellation Then
                ' Cancello l'operazione asincrona
                BackgroundArrotonda.CancelAsync()
            End If
        End If
    End Sub
    Private Sub btnAggiornaTipologia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggiornaTipologia.Click

        ' The combo is a DropDownList, so any non-empty text is one of the items left after Load.
        If Len2(cmbTipologiaArticolo.Text) = 0 Then
            MessageBox.Show("Selezionare una tipologia!", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            cmbTipologiaArticolo.Focus()
            Exit Sub
        End If
        If MessageBox.Show("Procedere con l'aggiornamento delle " & CollElemSelezionati.Count & " voci selezionate?", My.Application.Info.Title, _
                                                MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
            Exit Sub
        End If

        ' Every selected article gets the ID that RIcavaIDTipologiaArt returns for the shown text.
        ' This handler has no Try, so an exception in the loop reaches the caller after part of
        ' the rows are updated.
        Dim intTipologiaArticolo As Integer = RIcavaIDTipologiaArt(Trim(cmbTipologiaArticolo.Text))

        For Each Elem In CollElemSelezionati
            cl._sql_comando("UPDATE ARTICOLI SET IDTipologiaArticolo = '" & intTipologiaArticolo & "' WHERE IDArticolo ='" & Elem & "'", "")
        Next
        MessageBox.Show("Operazione terminata", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Opens the search window modally and then uses the same restore steps as btnViewCat_Click. A
    ''' supplier ID left in intElementoSel is selected, or else the text typed before the combo was
    ''' rebound is put back.
    ''' </summary>
    Private Sub btnFornitore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFornitore.Click
        Try
            intElementoSel = 0
            Dim frmForm As New Form_RicercaNominativi
            frmForm.Visualizza(Me, 0, 2)
            frmForm.ShowDialog()
            Dim strCat As String = cmbFornitore.Text
            PopolaFornitore()
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(strCat) = 0 Then
                    cmbFornitore.Text = Nothing
                Else
                    cmbFornitore.Text = strCat
                End If
            Else
                cmbFornitore.SelectedValue = intElementoSel
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnConfermaFornitore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfermaFornitore.Click
        Try

            If MessageBox.Show("Procedere con l'aggiornamento delle " & CollElemSelezionati.Count & " voci selezionate?", "Aggiornamento Fornitori", _
                                          MessageBoxButtons.YesNo, MessageBoxIcon.Question) = MsgBoxResult.Yes Then
                Cursor = Cursors.WaitCursor
                Attendere.Show()

                Dim intIDFornitore As Integer
                Dim strSql As String
                ' No selection converts to 0 and ends the update before any row is changed.
                intIDFornitore = cmbFornitore.SelectedValue
                If intIDFornitore = 0 Then
                    Cursor = Cursors.Default
                    Attendere.Close()
                    Exit Sub
                End If
                For Each Elem In CollElemSelezionati
                    ' Writes both the supplier ID and the trimmed supplier name shown in the
                    ' combo, so the two columns always come from the same pick.
                    strSql = "UPDATE ARTICOLI SET IDAnagraficaFornitore = '" & intIDFornitore & "',[UltimoFornitore] = @UltimoFornitore WHERE IDArticolo ='" & Elem & "'"
                    Dim cmdForn As SqlClient.SqlCommand = cl._command_for_SqlCommand(strSql)
                    cmdForn.Parameters.AddWithValue("@UltimoFornitore", Trim(cmbFornitore.Text))
                    Try
                        cmdForn.Connection.Open()
                        cmdForn.ExecuteNonQuery()
                    Finally
                        cmdForn.Connection.Close()
                    End Try

                Next
                Cursor = Cursors.Default
                Attendere.Close()
                MessageBox.Show("Operazione terminata", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            Attendere.Close()
        End Try


    End Sub
    ''' <summary>
    ''' All selected articles receive the price in txtPrezzoAcquisto. AggiornaPrezzoFornitore works
    ''' out the gross price for each article from that article's own VAT code.
    ''' </summary>
    Private Sub btnAggPrzAcq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggPrzAcq.Click
        Try

            If MessageBox.Show("Procedere con l'aggiornamento delle " & CollElemSelezionati.Count & " voci selezionate?", "Aggiornamento Prezzo Acquisto", _
                                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) = MsgBoxResult.Yes Then
                Cursor = Cursors.WaitCursor
                Attendere.Show()
                For Each Elem In CollElemSelezionati

                    AggiornaPrezzoFornitore(Elem)

                Next
                Cursor = Cursors.Default
                Attendere.Close()
                MessageBox.Show("Operazione terminata", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            Attendere.Close()
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub btnAggGiacMinima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggGiacMinima.Click
        Try
            If MessageBox.Show("Procedere con l'aggiornamento delle " & CollElemSelezionati.Count & " voci selezionate?", "Aggiornamento Quantità Minima", _
                                         MessageBoxButtons.YesNo, MessageBoxIcon.Question) = MsgBoxResult.Yes Then
                Cursor = Cursors.WaitCursor
                Attendere.Show()

                ' The text holds only digits, because of txtQtàMinima_KeyPress, so joining the
                ' Single into SQL gives a plain whole number such as '5'. An empty box writes 0.
                Dim numQtàMinima As Single
                If Len2(txtQtàMinima.Text) <> 0 Then
                    numQtàMinima = CSng(txtQtàMinima.Text)
                Else
                    numQtàMinima = 0
                End If

                For Each Elem In CollElemSelezionati
                    cl._sql_comando("UPDATE ARTICOLI SET QtàMinima = '" & numQtàMinima & "' WHERE IDArticolo ='" & Elem & "'", "")

                Next
                Cursor = Cursors.Default
                Attendere.Close()
                MessageBox.Show("Operazione terminata", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            Attendere.Close()
        End Try
    End Sub
    Private Sub btnInsFoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsFoto.Click

        ' The filter offers jpg, bmp, gif or any file, with jpg selected first.
        With OpenFileDialog1
            .FileName = ""
            .Filter = "jpg files (*.jpg)|*.jpg|bmp files (*.bmp)|*.bmp|gif files (*.gif)|*.gif| All files (*.*)|*.*"
            .FilterIndex = 1
            .Title = "Seleziona File"
        End With

        ' Cancelling the dialog changes nothing. After a pick, the hidden text boxes hold the path
        ' and name even if the user then answers No in AggiornaImgProdotto.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim strPath As String
            Dim strNome As String
            Try
                strPath = OpenFileDialog1.FileName
                strNome = OpenFileDialog1.SafeFileName
                If strPath = Nothing Then
                    Exit Sub
                End If
            Catch ex As Exception
                Throw ex
            End Try
            If strPath <> Nothing Then
                txtPathFIleImmagine.Text = strPath
                txtNomeFileImmagine.Text = strNome
            End If
            AggiornaImgProdotto("Associazione immagine prodotto")
        End If
    End Sub
    ''' <summary>
    ''' Clearing both text boxes makes AggiornaImgProdotto skip the copy and write empty path and
    ''' name values. No file in the attachments folder is deleted.
    ''' </summary>
    Private Sub btnDelImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelImage.Click
        txtPathFIleImmagine.Text = Nothing
        txtNomeFileImmagine.Text = Nothing
        AggiornaImgProdotto("Eliminazione immagine associata all'articolo")
    End Sub

    ''' <summary>
    ''' The IsBusy check stops a second start while a run is in progress, since RunWorkerAsync
    ''' throws when the worker is busy. Rounding starts without a confirmation prompt.
    ''' </summary>
    Private Sub btnProcArrotond_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcArrotond.Click
        If BackgroundArrotonda.IsBusy = False Then
            Dim listaArt As New System.Collections.Generic.List(Of Object)
            For Each Elem As Object In CollectionArtInDoc
                listaArt.Add(Elem)
            Next
            BackgroundArrotonda.RunWorkerAsync(New Object() {intIDListino, listaArt})
        End If
    End Sub
    Private Sub btnConfermaEcommerce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfermaEcommerce.Click

        Try
            If MessageBox.Show("Procedere con l'aggiornamento delle " & CollElemSelezionati.Count & " voci selezionate?", "Imposta prodotto/i per E-Commerce", _
                                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) = MsgBoxResult.Yes Then
                Cursor = Cursors.WaitCursor
                Attendere.Show()

                ' The flag is written as the text 'True' or 'False', which SQL Server converts
                ' when it stores it in PsECommerce.
                Dim logPsEcommerce As String
                If opzEcommerceTrue.Checked = True Then
                    logPsEcommerce = "True"
                Else
                    logPsEcommerce = "False"
                End If

                For Each Elem In CollElemSelezionati
                    cl._sql_comando("UPDATE ARTICOLI SET [PsECommerce] = '" & logPsEcommerce & "' WHERE IDArticolo ='" & Elem & "'", "")
                Next
                Cursor = Cursors.Default
                Attendere.Close()
                MessageBox.Show("Operazione terminata", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            Attendere.Close()
        End Try

    End Sub
End Class
