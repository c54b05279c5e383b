Imports System.Data.SqlClient
Imports System.Collections.ObjectModel

Partial Public Class Form_Articoli
    Inherits System.Windows.Forms.Form

    Private Sub btnCreaBarcode_Click(sender As Object, e As EventArgs) Handles btnCreaBarcode.Click
        ''Genera i barcode in base al listino selezionato se il prezzo è modificato
        If Len2(txtIDArticolo.Text) = 0 Then
            MessageBoxAutoClose.Show("Registrare o caricare prima l'articolo!", "Attenzione")
            Exit Sub
        End If

        Dim x As Integer
        Dim y As Integer
        Dim intAltezzaBtn As Integer
        x = btnCreaBarcode.Location.X
        y = panelPulsanti.Location.Y
        intAltezzaBtn = btnCreaBarcode.Height
        ' The menu is placed below the button row: x is the button's own X and y is the button
        ' panel's top plus the button height, both given to Show in the form's client coordinates.
        y = y + intAltezzaBtn
        ContextMenuStampaEtichette.Show(Me, x, y)

    End Sub
    ''' <summary>
    ''' Opens the StampaEtichettePOS dialog modally with this form as Owner, after the same
    ''' loaded-article check as the barcode button.
    ''' </summary>
    Private Sub MnuStampA4_Click(sender As Object, e As EventArgs) Handles MnuStampA4.Click

        If Len2(txtIDArticolo.Text) = 0 Then
            MessageBoxAutoClose.Show("Registrare o caricare prima l'articolo!", "Attenzione")
            Exit Sub
        End If

        Dim fStampa As New StampaEtichettePOS
        fStampa.Owner = Me
        ' A text of "0" passes the length check above but opens no dialog here; text that is not
        ' numeric makes CInt throw.
        If CInt(txtIDArticolo.Text) <> 0 Then
            fStampa.InizializzaParametriStampa()
            fStampa.ShowDialog()
        End If

    End Sub
    ''' <summary>
    ''' Hands the loaded article ID to CreaBarcode, which decides whether the label screen may open.
    ''' </summary>
    Private Sub MnuStampPerEtichette_Click(sender As Object, e As EventArgs) Handles MnuStampPerEtichette.Click

        If Len2(txtIDArticolo.Text) = 0 Then
            MessageBoxAutoClose.Show("Registrare o caricare prima l'articolo!", "Attenzione")
            Exit Sub
        End If

        Dim intIDArt As Integer = CInt(txtIDArticolo.Text)
        CreaBarcode(intIDArt)

    End Sub

    ''' <summary>
    ''' Decides whether the barcode label screen may open for an article, from the count of its
    ''' BARCODE_VARIANTI rows and the barcode text box. Nothing stops it when both are empty. A
    ''' barcode in the box is checked against the stored one, and the user is asked to save it first
    ''' if it differs. Every other path opens visCreaBarcodeArticoli with the trimmed description
    ''' and barcode.
    ''' </summary>
    Sub CreaBarcode(ByVal intIDart As Integer)

        Dim StrDescrRicerca As String
        Dim StrBarcode As String = Trim(txtBarcode.Text)
        Dim intCont As Integer

        ' Counts every variant row of the article, whatever its Tipologia, so any stored barcode
        ' lets printing go on even when the text box is empty.
        intCont = cl._sqlScalar_int("SELECT COUNT (*) AS ContaRec FROM BARCODE_VARIANTI WHERE IDArticolo = " & intIDart, Nothing)
        If intCont = 0 And Len2(txtBarcode.Text) = 0 Then
            MessageBoxAutoClose.Show("Nessun Codice a Barre associato all'articolo!", "Attenzione")
            txtBarcode.Focus()
            Exit Sub

        ElseIf intCont <> 0 Or Len2(txtBarcode.Text) <> 0 Then
            ' Reaching the else branch of this test means the box is empty, so the count above is
            ' non-zero and the stored variants are what make printing possible.
            If Len2(txtBarcode.Text) <> 0 Then
                If VerificaBarcodeModificato(intIDart, Trim(txtBarcode.Text)) = True Then
                    If MessageBox.Show("Il barcode è stato modificato!" & vbCrLf &
                            "Per proseguire è necessario aggiornare i dati in tabella" & vbCrLf &
                            "Seleziona: " & vbCrLf &
                            "SI -> Aggiorna il barcode in tabella e continua" & vbCrLf &
                            "NO -> Non Aggiornare e annulla l'operazione ",
                            "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                        ' The image is refreshed, then the table row, then the label screen opens.
                        ' So the screen reads the barcode the user just typed, not the old one.
                        ProcedAggiornImgBarcode(intIDart, Trim(txtBarcode.Text))
                        ' Single quotes are doubled to keep the SQL literal whole. Only rows with
                        ' Tipologia 'Articolo' get the new code, and the variant rows keep theirs.
                        cl.UpdateQuery("UPDATE BARCODE_VARIANTI SET [Barcode] = '" & Trim(txtBarcode.Text).Replace("'", "''") & "' WHERE IDArticolo = " & intIDart & " AND Tipologia = 'Articolo'", Nothing)
                        visCreaBarcodeArticoli(Me, intIDart, Trim(txtDescrizione.Text), StrBarcode)

                    Else
                        ' Answering No cancels printing and leaves the stored barcode unchanged.
                        Exit Sub
                    End If
                Else
                    visCreaBarcodeArticoli(Me, intIDart, Trim(txtDescrizione.Text), StrBarcode) 'apro crea barcode articoli
                End If

            Else
                ' The trimmed box is empty here, so the label screen gets an empty barcode string.
                StrBarcode = Trim(txtBarcode.Text)
                visCreaBarcodeArticoli(Me, intIDart, Trim(txtDescrizione.Text), StrBarcode) 'apro crea barcode articoli

            End If

        End If


    End Sub

    ''' <summary>
    ''' Deletes the article's cover image after confirmation: first its cover row in
    ''' TabImmaginiProdotto, then the file on disk and the image fields.
    ''' </summary>
    Private Sub btnDelImage_Click(sender As Object, e As EventArgs) Handles btnDelImage.Click

        Dim IDArt As Integer

        If Len2(txtIDArticolo.Text) = 0 Then Exit Sub

        ' The text is converted implicitly to Integer; text that is not numeric throws here,
        ' before any question is asked.
        IDArt = txtIDArticolo.Text

        If MessageBox.Show("Eliminare l'immagine di riferimento?", "Eliminazione immagine Articolo ", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            _PathFileAllegato = Nothing
            ' The row is deleted before EliminaImmagineDaPath runs. That method still finds
            ' ARTICOLI.NomeFileImmagine set, because it clears that column only after building the
            ' file path from it.
            cl._sql_comando("DELETE FROM TabImmaginiProdotto where cover = '1' AND Id_Articolo = '" & IDArt & "'", "")

            EliminaImmagineDaPath(IDArt, True)


        End If
    End Sub
    ''' <summary>
    ''' Deletes an article image file from its attachment folder. With cover True it also clears the
    ''' cover flags, the article's file name, the previews and the cover rows in the grid. The
    ''' folder depends on the storage mode returned by _tipologiaPathArticoli. With "Locale" and
    ''' "NoCopia", ID 42 and archive folder "Archivio", it is the application folder followed by
    ''' \Archivio\AllegatiArticoli\42. With "Personalizzato" it is the configured path followed by
    ''' \42.
    ''' </summary>
    Private Sub EliminaImmagineDaPath(ByVal intIDArt As Integer, ByVal cover As Boolean) 'cover true se l'immagine da cancellare è quella in lista di refernza false se è null e viene cancellata dalla griglia poi

        Dim cmd As SqlCommand
        Dim strdirPathArticoli As String = ""
        Dim strNomeImg As String
        Dim PathFileNome As String

        ' Any other mode leaves the folder empty, so the path built below starts with a backslash
        ' followed by the file name.
        Select Case _tipologiaPathArticoli()

            Case "Locale", "NoCopia"

                strdirPathArticoli = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiArticoli\" & intIDArt

            Case "Personalizzato"

                strdirPathArticoli = Trim(_pathAllegatiArticoli()) & "\" & intIDArt

        End Select

        ' The file name comes from ARTICOLI, not from the grid, so this method deletes the file
        ' the article record points to.
        strNomeImg = cl.sqlScalar_str("SELECT NomeFileImmagine FROM ARTICOLI WHERE IDArticolo = " & intIDArt)

        PathFileNome = strdirPathArticoli & "\" & strNomeImg

        ' The existence check means a file already gone raises no error, and the database updates
        ' below still run.
        If IO.File.Exists(PathFileNome) = True Then IO.File.Delete(PathFileNome)

        ' With cover False only the file is removed; the rows and the grid are left to the caller.
        If cover Then
            ' Every image of the article loses its cover flag, so none is shown as cover until
            ' another is chosen.
            cl._sql_comando(String.Format("UPDATE [TabImmaginiProdotto] SET cover = 'False' WHERE Id_Articolo = '{0}'", intIDArt), "")
            cl._sql_comando("UPDATE ARTICOLI SET NomeFileImmagine = '' WHERE IDArticolo = " & intIDArt, "")
            pbFotoArt.ImageLocation = Nothing
            pbFotoArt.Refresh()

            ' Grid rows whose cover cell converts to True are removed, and the product preview is
            ' cleared with them.
            For Each row As DataGridViewRow In dgImmaginiProdotto.Rows
                If Convert.ToBoolean(row.Cells("cover").Value) Then
                    dgImmaginiProdotto.Rows.Remove(row)
                    picImageProduct.ImageLocation = Nothing
                    picImageProduct.Refresh()
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Saves a new article and puts it at once, quantity 1, into the document or selection form
    ''' that opened this screen. It stops before writing when the insert limit is reached, or when
    ''' the article code, replaced code or barcode already exists. After saving, it reads the new ID
    ''' from txtIDArticolo and sends it to the owner form. It then offers to start another article
    ''' or close.
    ''' </summary>
    Sub RegistraEInserisciInDOc()
        Dim idCliente As Integer
        Dim Prz As Decimal
        Dim strCodArt As String
        Dim strDescr As String
        Dim percIVA As Decimal
        Dim idProd As Integer
        Dim prezzoQt As Decimal
        Dim costoprod As Decimal
        Dim IDFornitore As Integer
        Dim strPLU As String
        Dim RicaricoPerc As Decimal
        Dim Margine As Decimal
        Dim CodMarca As Integer
        Dim CodCatMer As Integer
        Dim StrCodFornitore As String   'per memorizzre il codice fornitore nell'articolo da assegnare al documento acquisto
        Dim strTipologiaDoc As String
        Dim CosteffettivoArt As Decimal
        Dim objReader As SqlDataReader
        Dim rowSelezionata As Integer
        Dim i As Integer
        Dim arrSerialeNumber As ArrayList
        Dim CodArtSostituito As String
        Dim Qtà As Single
        Dim i2 As Integer
        Dim intIDMagazzino As Integer
        Dim intIDArticolo As Integer

        If Registra = True Then

            ' When the limit is reached the article is not saved. A failure to launch the browser
            ' is swallowed so that it does not turn into an error.
            If ModSQL_ProcEliminazArticolo.LimiteMaxInserimentoSuperatoArticoli() Then

                MessageBox.Show("Hai superato il limite massimo di inserimento per la versione DEMO" & vbCrLf &
                                "Per acquistare la versione completa contattare AziendaEsempio " & vbCrLf &
                                "email: info@vendor.example sito web: http://www.vendor.example",
                                "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Try
                    System.Diagnostics.Process.Start("http://www.vendor.example")
                Catch ex As Exception

                End Try

                Exit Sub

            End If

            ' The checks run in this order, and the first one that fails focuses its field and
            ' leaves without writing anything.
            If Mod_FunzioniSQL.SQL_VerEsistenzaCodArt(txtCodArticolo.Text, Nothing) = True Then
                MessageBoxAutoClose.Show("Codice Articolo esistente!", "Attenzione")
                txtCodArticolo.Focus()
                Exit Sub
            End If
            If SQL_VerEsistenzaCodArt(txtCodArtSostituito.Text, Nothing) = True Then
                MessageBoxAutoClose.Show("Codice Articolo Sostituito esistente!", "Attenzione")
                txtCodArtSostituito.Focus()
                Exit Sub
            End If

            If SQL_verEsistenzaBarcode(txtBarcode.Text, Nothing) = True Then
                MessageBoxAutoClose.Show("Codice a Barre esistente!", "Attenzione")
                txtBarcode.Focus()
                Exit Sub

            End If

            ' InserisciModificaArticolo is relied on to fill txtIDArticolo. An empty box or "0"
            ' afterwards is taken as a failed save, and nothing goes into the document.
            InserisciModificaArticolo()

            If Len2(txtIDArticolo.Text) = 0 Or txtIDArticolo.Text = "0" Then
                intIDArticolo = 0
                MessageBoxAutoClose.Show("Articolo non registrato!" & vbCrLf & "registrare prima l'articolo!", "Attenzione")
                Exit Sub

            End If

            intIDArticolo = CInt(txtIDArticolo.Text)

            Qtà = 1

            If VerificaFormAperto("selezionaArt") Then


                ' Me.Owner must be the selezionaArt instance. VerificaFormAperto only checks by
                ' name that such a form is open, and a different owner makes DirectCast throw.
                intIDMagazzino = DirectCast(Me.Owner, selezionaArt).cmbMagazzino.SelectedValue


                DirectCast(Me.Owner, selezionaArt).AggiungiInDoc(intIDMagazzino, Qtà, intIDArticolo) ' Passo la Quantità come parametro

                ' The grid is filtered again after the article is added, so the selection list
                ' shows it.
                DirectCast(Me.Owner, selezionaArt).FiltraRecord() 'aggiorna il datagrid

            ElseIf VerificaFormAperto("selezionaArtTS") Then



            Else 'Se la form che ha richiamato l'anagrafica articoli è documenti

                ' Any other caller is handled by AggiungiInDoc, which casts Owner according to
                ' intTipoDocAttivo.
                AggiungiInDoc(Qtà, intIDArticolo)


            End If

            ' Yes clears the fields and starts a new article on the same form; No closes it.
            If MessageBox.Show("Registrazione articolo effettuata!" & vbCrLf &
                        "Si desidera Registrare un Nuovo Articolo e inserirlo nel documento?" & vbCrLf &
                        "SI: Registra e inserisci NO : Esci",
                        My.Application.Info.Title, MessageBoxButtons.YesNo,
                        MessageBoxIcon.Question) = DialogResult.Yes Then

                'decisione SI: Nuovo articolo
                PulisciCampi()
                NuovoArticolo()

            Else
                'decisione NO: uscita
                Me.Close()

            End If

        End If

    End Sub
    ''' <summary>
    ''' Adds the article with the given quantity to the owner form's grid, using the warehouse
    ''' selected in that form. intTipoDocAttivo chooses the owner type. Codes 1, 2, 7, 9, 12, 5, 6
    ''' and 4 use Form_Documenti, 10 uses Form_FattCaricoMagazzino, 11 uses Form_DDTFornitori and 8
    ''' uses VBTouch_Screen. Codes not listed add nothing. Owner must be of the matching type, or
    ''' CType throws.
    ''' </summary>
    Sub AggiungiInDoc(ByVal QtàArticolo As Single, ByVal intIDArticolo As Integer)

        Dim intIDMagazzino As Integer

        ' Code 1 leaves the owner's description search box as it is, while most other codes clear
        ' it before adding.
        If intTipoDocAttivo = 1 Then

            intIDMagazzino = CType(Me.Owner, Form_Documenti).cmbMagazzino.SelectedValue

            CType(Me.Owner, Form_Documenti).AggiornaDataGrid(QtàArticolo, intIDMagazzino, intIDArticolo)

        ElseIf intTipoDocAttivo = 2 Or intTipoDocAttivo = 7 Or intTipoDocAttivo = 9 Then

            ' For codes 2, 7 and 9 the row is added only while a Form_Documenti is open.
            If VerificaFormAperto("Form_Documenti") Then

                intIDMagazzino = CType(Me.Owner, Form_Documenti).cmbMagazzino.SelectedValue

                CType(Me.Owner, Form_Documenti).txtDescrArticolo.Text = Nothing
                CType(Me.Owner, Form_Documenti).AggiornaDataGrid(QtàArticolo, intIDMagazzino, intIDArticolo)
                ' The instalments are rebuilt after the row is added, so they include the new
                ' line's amount.
                DirectCast(Me.Owner, Form_Documenti).InserisciRateInCollection(False, False)

            End If

        ElseIf intTipoDocAttivo = 12 Then

            intIDMagazzino = CType(Me.Owner, Form_Documenti).cmbMagazzino.SelectedValue

            CType(Me.Owner, Form_Documenti).txtDescrArticolo.Text = Nothing
            CType(Me.Owner, Form_Documenti).AggiornaDataGrid(QtàArticolo, intIDMagazzino, intIDArticolo)

        ElseIf intTipoDocAttivo = 5 Then

            intIDMagazzino = CType(Me.Owner, Form_Documenti).cmbMagazzino.SelectedValue

            CType(Me.Owner, Form_Documenti).txtDescrArticolo.Text = Nothing
            CType(Me.Owner, Form_Documenti).AggiornaDataGrid(QtàArticolo, intIDMagazzino, intIDArticolo)

        ElseIf intTipoDocAttivo = 6 Then

            intIDMagazzino = CType(Me.Owner, Form_Documenti).cmbMagazzino.SelectedValue

            CType(Me.Owner, Form_Documenti).txtDescrArticolo.Text = Nothing
            CType(Me.Owner, Form_Documenti).AggiornaDataGrid(QtàArticolo, intIDMagazzino, intIDArticolo)

        ElseIf intTipoDocAttivo = 10 Then

            ' Code 10 reads the warehouse from the load-invoice form's own combo box.
            intIDMagazzino = CType(Me.Owner, Form_FattCaricoMagazzino).cmbMagazzino.SelectedValue

            CType(Me.Owner, Form_FattCaricoMagazzino).txtDescrArticolo.Text = Nothing


            CType(Me.Owner, Form_FattCaricoMagazzino).AggiornaDataGrid(QtàArticolo, intIDMagazzino, intIDArticolo)

        ElseIf intTipoDocAttivo = 11 Then

            intIDMagazzino = CType(Me.Owner, Form_DDTFornitori).cmbMagazzino.SelectedValue
            CType(Me.Owner, Form_DDTFornitori).txtDescrArticolo.Text = Nothing
            CType(Me.Owner, Form_DDTFornitori).AggiornaDataGrid(QtàArticolo, intIDMagazzino, intIDArticolo)

        ElseIf intTipoDocAttivo = 4 Then

            intIDMagazzino = CType(Me.Owner, Form_Documenti).cmbMagazzino.SelectedValue

            CType(Me.Owner, Form_Documenti).txtDescrArticolo.Text = Nothing
            CType(Me.Owner, Form_Documenti).AggiornaDataGrid(QtàArticolo, intIDMagazzino, intIDArticolo)

        ElseIf intTipoDocAttivo = 8 Then

            ' The touch sales screen gets the row without any description box being cleared.
            intIDMagazzino = CType(Me.Owner, VBTouch_Screen).cmbMagazzino.SelectedValue
            CType(Me.Owner, VBTouch_Screen).AggiornaDataGrid(QtàArticolo, intIDMagazzino, intIDArticolo)

        ElseIf intTipoDocAttivo = 17 Then


        End If

    End Sub

    ''' <summary>
    ''' Opens the copy-to-archives screen with the source archive name "Articoli" and a Collection
    ''' holding the article ID text as its only filter.
    ''' </summary>
    Private Sub btnCopiaInArchivi_Click(sender As Object, e As EventArgs) Handles btnCopiaInArchivi.Click
        'bisogna passare in input tipo Archivio selezionato e IDRecord
        Dim Filtri As New Collection

        ' An ID of "0" is treated the same as an empty box, because no saved article has that ID.
        If Len2(txtIDArticolo.Text) = 0 Or txtIDArticolo.Text = "0" Then
            MessageBoxAutoClose.Show("Selezionare un articolo", "Attenzione")
            Exit Sub
        End If

        Filtri.Add(txtIDArticolo.Text)

        AperturaForm.visCopiaInArchivi(Me, "Articoli", Filtri)

    End Sub
    ''' <summary>
    ''' Deletes the article's location row for the current warehouse by its row ID, after
    ''' confirmation, and clears the two location fields.
    ''' </summary>
    Private Sub LinkLabelAnnullaUbicazione_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)

        ' Both the row ID and the shown location text must be present; otherwise there is nothing
        ' on screen to delete.
        If Len2(txtIDUbicazioneArt.Text) = 0 Or txtIDUbicazioneArt.Text = "0" Then Exit Sub
        If Len2(txtUbicazione.Text) = 0 Then Exit Sub


        Dim scelta As String = MessageBox.Show("Vuoi cancellare l'ubicazione per il magazzino corrente " &
                                    cmbMagazzino.Text & "?",
                                    "Conferma eliminazione voce", MessageBoxButtons.YesNo)
        If scelta = vbYes Then
            Dim intRowDel As Integer = CInt(txtIDUbicazioneArt.Text)
            ' The delete goes by the TabUbicazioneArticolo row ID held in the hidden field, not by
            ' article and warehouse.
            cl.UpdateQuery("DELETE FROM TabUbicazioneArticolo WHERE ID = " & intRowDel, Nothing)
            txtIDUbicazioneArt.Text = Nothing
            txtUbicazione.Text = Nothing
        ElseIf scelta = vbNo Then
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Opens the location screen for the article in the intIDArticolo field and the warehouse
    ''' chosen in the combo box. Index 0 or empty text both mean warehouse 0. For example, index 2
    ''' showing "Centrale" is turned into an ID by looking up that name with SQL_RicavaIDMagazzino.
    ''' </summary>
    Private Sub btnUbicazioni_Click(sender As Object, e As EventArgs) Handles btnUbicazioni.Click

        If intIDArticolo = 0 Then
            MessageBoxAutoClose.Show("Registrare prima l'articolo", "Attenzione")
            Exit Sub
        End If

        Try
            Dim intIDMag As Integer
            Dim intIdx As Integer
            If Len2(cmbMagazzino.Text) = 0 Then
                intIdx = 0
            Else
                intIdx = cmbMagazzino.SelectedIndex
            End If

            If intIdx <> 0 Then
                intIDMag = SQL_RicavaIDMagazzino(Trim(cmbMagazzino.Text))
            Else
                intIDMag = 0
            End If

            visUbicazione(Me, intIDMag, intIDArticolo)
            ' intElementoSel is reset after visUbicazione returns.
            intElementoSel = 0

        Catch ex As Exception
            ' Any failure in the lookup or in opening the screen is shown as a message instead of
            ' being passed to the caller.
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Fills the location fields for an article in the warehouse held in _intIDMagazzino, and shows
    ''' that warehouse's name in the label. The INNER JOIN drops location rows without a matching
    ''' TabUbicazioneVoci entry. The LEFT JOIN keeps rows that have no position.
    ''' </summary>
    Sub FiltraUbicazione(ByVal intIDArt As Integer)

        Dim strSQLUbic As String
        Dim ds As New DataSet
        Dim strColonne As String
        Dim StrUbicazione As String
        Dim StrCod As String
        Dim i As Integer

        'Svuoto i campi relativi ;
        txtIDUbicazioneArt.Text = Nothing
        txtUbicazione.Text = Nothing

        strSQLUbic = "SELECT TabUbicazioneArticolo.ID, " &
                            "TabUbicazioneArticolo.IDMagazzino, " &
                            "TabUbicazioneArticolo.IDArticolo, " &
                            "TabUbicazioneArticolo.IDUbicazione, " &
                            "TabUbicazioneArticolo.IDPosizione," &
                            "TabUbicazioneVoci.Descrizione, " &
                            "TabPosizioneArticolo.DescrizionePosizione " &
                         "FROM  TabUbicazioneArticolo " &
                            "INNER JOIN " &
                                "TabUbicazioneVoci " &
                            "ON TabUbicazioneArticolo.IDUbicazione = TabUbicazioneVoci.IDUbicazione " &
                            "LEFT OUTER JOIN " &
                                "TabPosizioneArticolo " &
                            "ON TabUbicazioneArticolo.IDPosizione = TabPosizioneArticolo.IDPosizione " &
                         "WHERE (TabUbicazioneArticolo.IDArticolo = " & intIDArt & ") " &
                            "AND (TabUbicazioneArticolo.IDMagazzino = " & _intIDMagazzino & ") "

        ds = cl._DataSet(strSQLUbic, "TabUbicazioneArticolo")


        ' Each row overwrites the variables, so with several matching rows the fields show the
        ' last one returned.
        For i = 0 To ds.Tables(0).Rows.Count - 1 Step +1
            txtIDUbicazioneArt.Text = ds.Tables(0).Rows(i)("ID")
            StrUbicazione = ds.Tables(0).Rows(i)("Descrizione").ToString

            ' A position is shown only when the row has a non-zero IDUbicazione and a non-empty
            ' position description; otherwise StrCod is blank.
            If ds.Tables(0).Rows(i)("IDUbicazione") Is DBNull.Value OrElse
                ds.Tables(0).Rows(i)("IDUbicazione") = 0 Then
                StrCod = ""
            Else
                If ds.Tables(0).Rows(i)("DescrizionePosizione") Is DBNull.Value OrElse
                    Len2(CType(ds.Tables(0).Rows(i)("DescrizionePosizione"), String)) = 0 Then
                    StrCod = ""
                Else
                    StrCod = ds.Tables(0).Rows(i)("DescrizionePosizione").ToString
                End If

            End If


        Next

        'Query Ricava il Magazzino Corrente
        If _intIDMagazzino <> 0 Then
            lblMagUbicazione.Text = Trim(cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = " & _intIDMagazzino))
        Else
            lblMagUbicazione.Text = "non selezionato"
        End If

        ' The position is added after an arrow. For example, "Scaffale A" with position "Ripiano
        ' 3" is shown as "Scaffale A -> Ripiano 3".
        If Len2(StrCod) > 0 Then StrCod = " -> " & StrCod
        txtUbicazione.Text = StrUbicazione & StrCod


    End Sub
    Private Sub txtCostoEffettivo_GotFocus(sender As Object, e As EventArgs) Handles txtCostoEffettivo.GotFocus
        YellowColor(txtCostoEffettivo)
    End Sub
    ''' <summary>
    ''' On leaving the field, the text is turned into a Decimal and written back with the price
    ''' decimals from SQL_intNumDecPrz. An empty field or a lone comma becomes 0. For example,
    ''' "12,5" with 2 decimals becomes "12,50" in a culture that uses the comma as decimal
    ''' separator.
    ''' </summary>
    Private Sub txtCostoEffettivo_LostFocus(sender As Object, e As EventArgs) Handles txtCostoEffettivo.LostFocus
        WhiteColor(txtCostoEffettivo)
        Dim dblQt2 As Decimal
        Dim m As String

        m = txtCostoEffettivo.Text
        ' A period is read as the decimal comma only when the text has no comma yet, so a pasted
        ' "12.5" becomes 12,5 while a formatted "1.234,50" keeps its thousands separator.
        If m.IndexOf(",") < 0 Then m = m.Replace(".", ",")
        If Len2(txtCostoEffettivo.Text) = 0 Then
            dblQt2 = 0
        ElseIf txtCostoEffettivo.Text = "," Then
            dblQt2 = 0
        Else
            ' CDec reads the text with the current culture, so the comma that the key filter
            ' inserts is the decimal separator only where the culture uses one.
            dblQt2 = CDec(m)
        End If
        txtCostoEffettivo.Text = FormatNumber(dblQt2, ModSQL_TabParametri.SQL_intNumDecPrz)
    End Sub
    ''' <summary>
    ''' Filters typed characters for the cost field. Digits 48 to 57 pass, along with backspace (8),
    ''' comma (44), period (46) and the control codes 3, 22 and 24 that Ctrl+C, Ctrl+V and Ctrl+X
    ''' produce. Any other character is replaced by character 0, which the TextBox ignores.
    ''' </summary>
    Private Sub txtCostoEffettivo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCostoEffettivo.KeyPress

        Dim KeyAscii = CShort(Asc(e.KeyChar))

        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And
           KeyAscii <> 44 And KeyAscii <> 46 And KeyAscii <> 3 And
           KeyAscii <> 22 Then
            'numeri da 0 a 9, 22=clic dx mouse , 24=X, 8=backspace
            KeyAscii = 0
        Else
            ' This upper limit sits in the Else branch, so it only rejects characters above '9';
            ' the allowed codes below 48 have already passed the first test.
            If KeyAscii > 57 Then
                KeyAscii = 0
            End If
        End If

        ' A period is turned into a comma, so both keys enter the same separator. Because this
        ' runs after the filter, it also goes through the duplicate check below.
        If e.KeyChar = "." Then
            KeyAscii = 44 'punto diventa virgola
        End If

        ' A second separator is refused. For example, with "3,5" already in the box, typing "."
        ' becomes a comma and is dropped.
        If KeyAscii = 44 And txtCostoEffettivo.Text.IndexOf(",") >= 0 Then
            KeyAscii = 0 'nn accetta una 2 virgola
        End If

        ' A paste is allowed only when the whole clipboard text passes IsNumeric; otherwise the
        ' paste key is cancelled.
        If KeyAscii = 22 Then   'Controllo nel caso di paste da Clipboard nn sia incollato una stringa ma solo numeri
            If IsNumeric(My.Computer.Clipboard.GetText) = False Then
                KeyAscii = 0 'nn incolla se nn  è un numero
            End If
        End If

        e.KeyChar = Chr(KeyAscii)
    End Sub
    ''' <summary>
    ''' Same key filter as the cost field, applied to the fixed commission amount.
    ''' </summary>
    Private Sub txtImportoFissoProvvigione_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtImportoFissoProvvigione.KeyPress
        Dim KeyAscii = CShort(Asc(e.KeyChar))


        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And
           KeyAscii <> 44 And KeyAscii <> 46 And KeyAscii <> 3 And
           KeyAscii <> 22 Then
            'numeri da 0 a 9, 22=clic dx mouse , 24=X, 8=backspace
            KeyAscii = 0
        Else
            If KeyAscii > 57 Then
                KeyAscii = 0
            End If
        End If

        If e.KeyChar = "." Then
            KeyAscii = 44 'punto diventa virgola
        End If

        If KeyAscii = 44 And txtImportoFissoProvvigione.Text.IndexOf(",") >= 0 Then
            KeyAscii = 0 'nn accetta una 2 virgola
        End If

        If KeyAscii = 22 Then   'Controllo nel caso di paste da Clipboard nn sia incollato una stringa ma solo numeri
            If IsNumeric(My.Computer.Clipboard.GetText) = False Then
                KeyAscii = 0 'nn incolla se nn  è un numero
            End If
        End If

        e.KeyChar = Chr(KeyAscii)
    End Sub
    Private Sub txtImportoFissoProvvigione_GotFocus(sender As Object, e As EventArgs) Handles txtImportoFissoProvvigione.GotFocus
        YellowColor(txtImportoFissoProvvigione)
    End Sub
    ''' <summary>
    ''' Same normalization as the cost field: empty or a lone comma becomes 0, and the value is
    ''' formatted with the price decimals.
    ''' </summary>
    Private Sub txtImportoFissoProvvigione_LostFocus(sender As Object, e As EventArgs) Handles txtImportoFissoProvvigione.LostFocus
        WhiteColor(txtImportoFissoProvvigione)
        Dim dblQt2 As Decimal
        Dim m As String

        m = txtImportoFissoProvvigione.Text
        If m.IndexOf(",") < 0 Then m = m.Replace(".", ",")
        If Len2(txtImportoFissoProvvigione.Text) = 0 Then
            dblQt2 = 0
        ElseIf txtImportoFissoProvvigione.Text = "," Then
            dblQt2 = 0
        Else
            dblQt2 = CDec(m)
        End If
        txtImportoFissoProvvigione.Text = FormatNumber(dblQt2, ModSQL_TabParametri.SQL_intNumDecPrz)
    End Sub

    ''' <summary>
    ''' Maps the article type shown in the combo box to its code, 0 to 5. Text that matches no case
    ''' gives Nothing, because the function declares no return type. _RicavaNomeTipologiaArt holds
    ''' the reverse table, so the two must change together.
    ''' </summary>
    Public Function _RicavaIDTipologiart()

        Dim strTipo As String

        strTipo = Trim(cmbTipologiaArticolo.Text)

        Select Case strTipo
            Case "Articolo con Magazzino"
                Return 0
            Case "Articolo Assemblato"
                Return 1
            Case "Articolo Con Lotti/Scadenze"
                Return 2
            Case "Articolo con Numero Seriale"
                Return 3
            Case "Articolo Taglie e Colori"
                Return 4
            Case "Articolo/Servizio Senza Magazzino"
                Return 5

        End Select


    End Function

    ''' <summary>
    ''' Reverse of _RicavaIDTipologiart. Codes outside 0 to 5 give Nothing.
    ''' </summary>
    Function _RicavaNomeTipologiaArt(ByVal intIDTipologiaArt As Integer) As String


        Select Case intIDTipologiaArt
            Case 0
                Return "Articolo con Magazzino"
            Case 1
                Return "Articolo Assemblato"
            Case 2
                Return "Articolo Con Lotti/Scadenze"
            Case 3
                Return "Articolo con Numero Seriale"
            Case 4
                Return "Articolo Taglie e Colori"
            Case 5
                Return "Articolo/Servizio Senza Magazzino"

        End Select

    End Function

    ''' <summary>
    ''' Responds only to double-clicks on the Causale column of the sales and purchase history. A
    ''' movement with document ID 0 has no document, so its edit form opens. Any other row opens its
    ''' document through VisualizzaDoc.
    ''' </summary>
    Private Sub dgVendite_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgVendite.CellDoubleClick

        If dgVendite.Rows.Count = 0 Then Exit Sub

        Dim intIDMovArt As Integer
        Dim intIDDoc As Integer
        Dim intIDTipoDoc As Integer
        ' The row and column come from the grid's current cell, not from the event arguments;
        ' after a double-click both point at the cell that was clicked.
        Dim rowselezionata As Integer = dgVendite.CurrentRow.Index
        Dim intColumnIndex As Integer = dgVendite.CurrentCell.ColumnIndex

        intIDMovArt = dgVendite("col_IDMovArticoli", rowselezionata).Value
        intIDDoc = dgVendite("IDDocumento_VenditeEAcquisti", rowselezionata).Value
        intIDTipoDoc = dgVendite("IDTipoDoc_VenditeEAcquisti", rowselezionata).Value

        If dgVendite.Rows(rowselezionata).Cells("Causale_VenditeEAcquisti").ColumnIndex = intColumnIndex Then

            If intIDDoc = 0 Then ' è un movimento semplice di carico o scarico non associato ad un documento

                ' The movement form opens modally with this form as Owner and gets the row index
                ' and the three IDs through its fields.
                Dim fmodmov As New frmModMag
                fmodmov.Owner = Me
                fmodmov._numRIga = rowselezionata
                fmodmov.intIDMovArticoli = intIDMovArt
                fmodmov.ValintIDDocumento = intIDDoc
                fmodmov.ValintIDTipoDocumento = intIDTipoDoc
                fmodmov.ShowDialog()
            Else

                VisualizzaDoc(intIDDoc, intIDTipoDoc)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Opens the window that matches a document type code, with a wait cursor and the Attendere
    ''' window shown while it opens. Type 2, the sales invoice, first looks up its TipoFatt so the
    ''' right invoice layout opens. Codes not listed fall back to the generic sales document opener.
    ''' </summary>
    Private Sub VisualizzaDoc(ByVal intIDDoc As Integer, ByVal intIDTipoDoc As Integer)

        Dim rowSel As Integer
        Dim StrTipoFatt As String

        ' An ID of 0 would open no document, so the user is told instead.
        If intIDDoc = 0 Then
            MessageBox.Show("Selezionare un documento!")
            Exit Sub
        End If

        rowSel = dgVendite.CurrentRow.Index

        Me.Cursor = Cursors.WaitCursor
        Attendere.Show()

        Select Case intIDTipoDoc
            Case 12                                                    'DDT di vendita
                AperturaForm.ApriDocumentoDiVendita(Me, intIDDoc, intIDTipoDoc, Nothing)


            Case 2              'Fattura di vendita
                'Ricava TipoFatt

                StrTipoFatt = SQL_RicavaTipoFatt(intIDDoc)
                AperturaForm.ApriDocumentoDiVendita(Me, intIDDoc, intIDTipoDoc, StrTipoFatt)


            Case 8 'una Vendita Banco in Touch Screen

                AperturaForm.ApriVenditaBanco(Me, intIDDoc)


            Case 10 '                                             'Fatture di carico

                AperturaForm.ApriRegFattCarico(Me, intIDDoc, intIDTipoDoc)

            Case 15 '                                              'Carico non fiscale

                AperturaForm.ApriMovCaricoNonFiscale(Me, intIDDoc, intIDTipoDoc)

            Case 11 '                                             'DDT da fornitore
                AperturaForm.ApriDDTDaFornitore(Me, intIDDoc)

            Case 3 '                                                   'Fatture da fornitore
                AperturaForm.ApriFatturaFornitore(Me, intIDDoc)

            Case 13 '                                                   'Nota Accredito da fornitore
                AperturaForm.ApriRegNotaAccFornitore(Me, intIDDoc)

            Case 16 '                                                  'Reso Da Cliente
                AperturaForm.ApriResoDaCliente(Me, intIDDoc, intIDTipoDoc)

            ' Type 20 passes False as the third argument of ApriDocSpostamentoMagazzino, which the
            ' existing note ties to transfers between warehouses.
            Case 20
                AperturaForm.ApriDocSpostamentoMagazzino(Me, intIDDoc, False) 'Passo False perchè è un documento di trasferimento tra magazzini

            Case 21

                AperturaForm.ApriDocScarico_NonFiscale(Me, intIDDoc, intIDTipoDoc)

            Case Else                   'Default Situazione Banco
                AperturaForm.ApriDocumentoDiVendita(Me, intIDDoc, intIDTipoDoc, Nothing)

        End Select

        ' The cursor and the wait window are reset only after the opener returns, so they stay up
        ' while a modal document window is open.
        Me.Cursor = Cursors.Default
        Attendere.Close()

    End Sub
End Class
