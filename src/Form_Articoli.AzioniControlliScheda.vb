Imports System.Drawing.Text
Imports Bukimedia.PrestaSharp.Entities.AuxEntities
Imports System.Data.SqlClient
Imports Microsoft.ReportingServices.RdlExpressions.ExpressionHostObjectModel
Imports System.Web
Imports Bukimedia.PrestaSharp.Entities
Imports Bukimedia.PrestaSharp.Factories
Imports System.Xml.XPath
Imports ClosedXML.Excel
Imports System.Security.Cryptography.Pkcs
Imports GalsaNor.Form_ServizioScaricoMerce2

Partial Public Class Form_Articoli
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbMarca As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Holds the help popup opened on hover over the RDM code box, so that the MouseLeave handler
    ''' can close and dispose the same instance.
    ''' </summary>
    Private popup As PopupForm



    ''' <summary>
    ''' Opens the contact search dialog to choose a supplier and writes the choice back into
    ''' cmbUltimoFornitore. Any exception is caught and ignored.
    ''' </summary>
    Private Sub btnUltimoFornitore_Click(sender As Object, e As EventArgs) Handles btnUltimoFornitore.Click 'BTN per i nominativi 
        Try


            ' The shared selection slot starts at 0 for this choice and is set to the returned ID
            ' at the end.
            VariabiliGlobali.intElementoSel = 0
            ' The current text is saved now because the combo is repopulated after the dialog, and
            ' this text is put back when nothing was chosen.
            Dim strNominativoCorrente As String = cmbUltimoFornitore.Text

            Dim TipoSoggetto As Integer = 2

            Dim newEditNominativo As New Form_RicercaNominativi()

            ' Determina quale lista visualizzare in base al tipo di soggetto
            Dim Lista As Integer = 0

            Select Case Lista
                Case 1 ' Fornitore
                    If Not Mod_SQL_UTENTI.verificaPrivilegi(Lista, VariabiliGlobali.intIDUtenteConnesso) Then Exit Sub
                Case 2 ' Clienti
                    If Not Mod_SQL_UTENTI.verificaPrivilegi(Lista, VariabiliGlobali.intIDUtenteConnesso) Then Exit Sub
                Case 5 ' Referente
                    If Not Mod_SQL_UTENTI.verificaPrivilegi(Lista, VariabiliGlobali.intIDUtenteConnesso) Then Exit Sub
                Case 6 ' Interno
                    If Not Mod_SQL_UTENTI.verificaPrivilegi(Lista, VariabiliGlobali.intIDUtenteConnesso) Then Exit Sub
                Case 7, 8, 12 'handle più tipologie sulla stessa modfica (Vettore, Agente, Provvigionista)
                    If Not Mod_SQL_UTENTI.verificaPrivilegi(Lista, VariabiliGlobali.intIDUtenteConnesso) Then Exit Sub
                Case 4 ' Anagrafica Nominativi
                    If Not Mod_SQL_UTENTI.verificaPrivilegi(Lista, VariabiliGlobali.intIDUtenteConnesso) Then Exit Sub
                Case 10, 11, 13, 14
                    If Not Mod_SQL_UTENTI.verificaPrivilegi(Lista, VariabiliGlobali.intIDUtenteConnesso) Then Exit Sub
                Case Else
                    ' Lascia aperto qualsiasi altro tipo
            End Select

            newEditNominativo.Owner = Me
            newEditNominativo.Text = My.Application.Info.Title & " - Elenco Nominativi"


            ' Visualizza receives the list kind and subject type 2 before the modal ShowDialog.
            ' IndiceSelezionato is read only after the dialog has closed.
            newEditNominativo.Visualizza(Me, Lista, TipoSoggetto)
            newEditNominativo.ShowDialog()
            Dim intIDSoggetto As Integer = newEditNominativo.IndiceSelezionato
            newEditNominativo.Dispose()

            'Popola ed aspetta la scelta
            PopolacmbUltimoFornitore()

            VariabiliGlobali.intElementoSel = intIDSoggetto
            ' A returned ID of 0 or less counts as no choice, and the previous text is restored,
            ' or left empty if there was none. Otherwise the refreshed combo is positioned by
            ' SelectedValue. For example, picking ID 37 sets SelectedValue to 37 and the label to
            ' "IDFornitore:37".
            If intIDSoggetto <= 0 Or intIDSoggetto = 0 Then
                If VerificaLunghezzaNulla.Len2(strNominativoCorrente) = 0 Then
                    cmbUltimoFornitore.Text = Nothing
                Else
                    cmbUltimoFornitore.Text = strNominativoCorrente

                End If
            Else
                cmbUltimoFornitore.SelectedValue = intIDSoggetto
            End If

            ' The label shows the ID returned by the dialog, which is 0 or negative when nothing
            ' was picked. The same value is published in the shared intElementoSel.
            lblIDFornitore.Text = $"IDFornitore:{intIDSoggetto}"
            VariabiliGlobali.intElementoSel = intIDSoggetto
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Focus highlighting: the combo turns yellow on entry, and the LostFocus handler below sets it
    ''' back to white.
    ''' </summary>
    Private Sub cmbUltimoFornitore_GotFocus(sender As Object, e As EventArgs) Handles cmbUltimoFornitore.GotFocus
        'giallo
        VariabiliGlobali.YellowColor(cmbUltimoFornitore)
    End Sub

    ''' <summary>
    ''' Attributes can only be edited for an article that already has an ID. The trimmed ID text is
    ''' handed to frmAttributi before it is shown modally.
    ''' </summary>
    Private Sub btnClasseAttributi_Click(sender As Object, e As EventArgs) Handles btnClasseAttributi.Click

        If VerificaLunghezzaNulla.Len2(txtIDArticolo.Text) = 0 Then
            MessageBoxAutoClose.Show("Selezionare un articolo.", "Attenzione")
            Exit Sub
        End If

        Dim scelta As String = txtIDArticolo.Text.Trim

        Dim _attributi As New frmAttributi
        _attributi.Owner = Me
        _attributi._idArticolo = scelta

        _attributi.ShowDialog()

    End Sub

    ''' <summary>
    ''' The lots/serials list is refiltered for the current article and its type, then the check
    ''' state is written to the config file under the checkbox and form names so that it persists.
    ''' </summary>
    Private Sub CkGiacenzaMinoreZero_Click(sender As Object, e As EventArgs) Handles CkGiacenzaMinoreZero.Click

        Dim _intIDTipologiaArt As Integer
        _intIDTipologiaArt = _RicavaIDTipologiart()
        FiltraSerialiLottiXIDArticolo(txtIDArticolo.Text, _intIDTipologiaArt)

        Dim blnGiacenzaMinoreZero As Boolean
        If CkGiacenzaMinoreZero.Checked = True Then
            blnGiacenzaMinoreZero = True
        Else
            blnGiacenzaMinoreZero = False
        End If
        Mod_CreaFileConfig._Agg_StatoCheckBox("CkGiacenzaMinoreZero", Me.Name, blnGiacenzaMinoreZero)

    End Sub

    ''' <summary>
    ''' Does nothing when no size is set. Otherwise the size text is converted to Integer;
    ''' non-numeric text throws and is silently caught. After the modal sizes dialog closes, the
    ''' size/colour grid is reloaded for this article and size.
    ''' </summary>
    Private Sub lnkElencoTaglie_Click(sender As Object, e As EventArgs) Handles lnkElencoTaglie.Click

        Try
            VariabiliGlobali.intElementoSel = 0
            If VerificaLunghezzaNulla.Len2(txtIDTaglia.Text) = 0 Then
            Else
                Dim intIDTaglia As Integer = txtIDTaglia.Text
                Dim newEditTaglie As New DlgTaglie()
                newEditTaglie.Text = My.Application.Info.Title & " - Elenco Taglie"
                newEditTaglie.btnOK.Visible = True
                newEditTaglie.Owner = Me
                newEditTaglie.ShowDialog()

                PopolaDgTaglieEColori(intIDArticolo, intIDTaglia)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' A size is required before colours can be added. An empty box counts as size 0 and stops with
    ''' a message, while non-numeric text fails the conversion and its error is shown by the Catch.
    ''' </summary>
    Private Sub btnAddCOlori_Click(sender As Object, e As EventArgs) Handles btnAddCOlori.Click

        Try

            Dim intIDTaglia As Integer
            If VerificaLunghezzaNulla.Len2(txtIDTaglia.Text) = 0 Then
                intIDTaglia = 0
            Else
                intIDTaglia = txtIDTaglia.Text
            End If

            If intIDTaglia = 0 Then
                MessageBox.Show("Selezionare una taglia per l'articolo corrente", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            VariabiliGlobali.intElementoSel = 0
            Dim his As New DlgColori()
            his.Owner = Me
            ' The colour dialog receives the article and size IDs. The grid is reloaded after the
            ' dialog closes, so any colours added there appear.
            his._intIDArt = intIDArticolo
            his._intIDTaglia = intIDTaglia
            his.Text = My.Application.Info.Title & " - Elenco Colori"
            his.btnOK.Visible = False   'in questo caso non mi serve l'OK
            his.ShowDialog()

            PopolaDgTaglieEColori(intIDArticolo, intIDTaglia)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    Private Sub cmbUltimoFornitore_LostFocus(sender As Object, e As EventArgs) Handles cmbUltimoFornitore.LostFocus
        VariabiliGlobali.WhiteColor(cmbUltimoFornitore)

    End Sub

    ''' <summary>
    ''' Opens the colour categories dialog for the current article. Without an article ID it stops
    ''' with an auto-closing warning.
    ''' </summary>
    Private Sub btnCategoriaColori_Click(sender As Object, e As EventArgs)

        Try

            If VerificaLunghezzaNulla.Len2(txtIDArticolo.Text) = 0 Then
                MessageBoxAutoClose.Show("Selezionare un articolo.", "Attenzione")
                Exit Sub
            End If

            VariabiliGlobali.intElementoSel = 0
            Dim his As New frmCategColorivb()

            his.Owner = Me
            his._intIDArt = intIDArticolo
            his.Text = My.Application.Info.Title & " - Elenco Categorie colori"
            his.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub Label86_Click(sender As Object, e As EventArgs) Handles Label86.Click

    End Sub

    ''' <summary>
    ''' Checking the box highlights it and fills the supplier combo with the text saved in
    ''' clUSB._paramFilterBackup. Unchecking restores the default colours and clears the combo.
    ''' Either change of Text raises cmbUltimoFornitore_TextChanged, which reloads the brand list.
    ''' </summary>
    Private Sub chkArtBackup_Click(sender As Object, e As EventArgs) Handles chkArtBackup.Click
        ' Salvo il valore della casella di testo all'interno della variabile globale clsUSB._paramFilterBackup
        ' alla chiusura del form MODULOClienti.
        ' Vuol dire che al successivo inserimento potrò visualizzarla per facilitare il riconoscimento del cliente cui fare il backup
        If chkArtBackup.Checked = True Then

            chkArtBackup.BackColor = Color.FromArgb(44, 149, 207)
            chkArtBackup.ForeColor = Color.White

            Dim strTerzista As String = VariabiliGlobali.clUSB._paramFilterBackup
            Me.cmbUltimoFornitore.Text = strTerzista

            Exit Sub
        End If

        If chkArtBackup.Checked = False Then

            chkArtBackup.BackColor = Color.Transparent
            chkArtBackup.ForeColor = Color.Black
            cmbUltimoFornitore.Text = Nothing
            Exit Sub

        End If
    End Sub


    'REGIONE PER LA GESTIONE DEL FORMATO  toolstrip in alto

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click

    End Sub

    ''' <summary>
    ''' The three variant buttons call the load, unload and adjustment routines directly, while the
    ''' toolbar buttons below first pass through ConsentiMovimMag.
    ''' </summary>
    Private Sub btnVariantiCaricaInMag_Click(sender As Object, e As EventArgs) Handles btnVariantiCaricaInMag.Click


        CaricaArtInMagazzino()
    End Sub

    Private Sub btnVariantiScaricaInMag_Click(sender As Object, e As EventArgs) Handles btnVariantiScaricaInMag.Click

        ScaricaINMagazzino()
    End Sub

    Private Sub btnVariantiRettificaInMag_Click(sender As Object, e As EventArgs) Handles btnVariantiRettificaInMag.Click
        RettificaVariantiInMag()
    End Sub

    Private Sub btnCaricaMerce_Click(sender As Object, e As EventArgs) Handles btnCaricaMerce.Click

        If ConsentiMovimMag() = True Then
            CaricaArtInMagazzino()
        Else
            Exit Sub
        End If


    End Sub

    Private Sub btnScaricaMerce_Click(sender As Object, e As EventArgs) Handles btnScaricaMerce.Click

        If ConsentiMovimMag() = True Then
            ScaricaINMagazzino()
        Else
            Exit Sub
        End If

    End Sub

    Private Sub btnRettGiacenza_Click(sender As Object, e As EventArgs) Handles btnRettGiacenza.Click

        If ConsentiMovimMag() = True Then
            RettificaVariantiInMag()
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Gate for the stock toolbar buttons. The article must already be saved (non-empty ID) and
    ''' must not be of type 5, the article/service without warehouse. Each refusal shows an
    ''' auto-closing message and returns False.
    ''' </summary>
    Private Function ConsentiMovimMag() As Boolean

        If VerificaLunghezzaNulla.Len2(txtIDArticolo.Text) = 0 Then
            MessageBoxAutoClose.Show("Funzione disponibile dopo la registrazione del prodotto", "Attenzione")
            Return False
        Else
            If idTipologiaArt() = 5 Then
                MessageBoxAutoClose.Show("Funzione non disponibile per la tipologia di articolo selezionata", "Attenzione")
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Maps the trimmed text of cmbTipologiaArticolo to a type code, so the text must match one of
    ''' the captions exactly. For example, "Articolo Taglie e Colori" gives 4. Unmatched or empty
    ''' text falls into Case Else and returns 0, the same code as "Articolo con Magazzino".
    ''' </summary>
    Private Function idTipologiaArt() As Integer
        Dim idTipologiaArticolo As Integer
        Dim tipoArticolo As String
        tipoArticolo = Trim(cmbTipologiaArticolo.Text)
        Select Case tipoArticolo
            Case "Articolo con Magazzino"
                idTipologiaArticolo = 0
            Case "Articolo Assemblato"
                idTipologiaArticolo = 1
            Case "Articolo Con Lotti/Scadenze"
                idTipologiaArticolo = 2
            Case "Articolo con Numero Seriale"
                idTipologiaArticolo = 3
            Case "Articolo Taglie e Colori"
                idTipologiaArticolo = 4
            Case "Articolo/Servizio Senza Magazzino"
                idTipologiaArticolo = 5
            Case Else

        End Select
        Return idTipologiaArticolo
    End Function
    'END REGIONE PER LA GESTIONE DEL FORMATO  toolstrip in alto

    Private Sub btnCambiaNomiListini_Click(sender As Object, e As EventArgs) Handles btnCambiaNomiListini.Click
        ' The listini description dialog always opens first. The names in the price-list grid are
        ' refreshed only when the grid has rows.
        AperturaForm.visDescrizioneListini()

        If dgListiniPrezzi.RowCount = 0 Then
            Exit Sub
        End If

        'Aggiorna il datagrid
        AggiornaNomiListiniInDatagrid()

    End Sub

    ''' <summary>
    ''' Each supplier change reloads the brand list. The label then records the combo's
    ''' SelectedValue, or 0 when the text is empty.
    ''' </summary>
    Private Sub cmbUltimoFornitore_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbUltimoFornitore.SelectedIndexChanged
        Dim intElemento As Integer


        PopolaCmbMarcaArticolo()

        If VerificaLunghezzaNulla.Len2(cmbUltimoFornitore.Text) = 0 Then
            intElemento = 0
        Else
            ' While the list is being bound SelectedValue is still the row itself, so only a
            ' number is taken as the supplier ID.
            intElemento = If(IsNumeric(cmbUltimoFornitore.SelectedValue), System.Convert.ToInt32(cmbUltimoFornitore.SelectedValue), 0)
        End If
        lblIDFornitore.Text = $"IDFornitore:{intElemento}"

    End Sub

    ''' <summary>
    ''' Runs on every text change, including typing and assignments made in code, so the brand list
    ''' is reloaded once per keystroke. The label logic matches the SelectedIndexChanged handler.
    ''' </summary>
    Private Sub cmbUltimoFornitore_TextChanged(sender As Object, e As EventArgs) Handles cmbUltimoFornitore.TextChanged
        Dim intElemento As Integer

        PopolaCmbMarcaArticolo()

        If VerificaLunghezzaNulla.Len2(cmbUltimoFornitore.Text) = 0 Then
            intElemento = 0
        Else
            intElemento = If(IsNumeric(cmbUltimoFornitore.SelectedValue), System.Convert.ToInt32(cmbUltimoFornitore.SelectedValue), 0)
        End If
        lblIDFornitore.Text = $"IDFornitore:{intElemento}"

    End Sub

    ''' <summary>
    ''' Opens the warehouse table, refills the warehouse combos and restores the current warehouse
    ''' text. The associated warehouse is then taken from the shared intElementoSel, which is
    ''' cleared to 0 beforehand.
    ''' </summary>
    Private Sub btnMagAssoc_Click(sender As Object, e As EventArgs) Handles btnMagAssoc.Click

        Try

            VariabiliGlobali.intElementoSel = 0

            ' Both texts are captured before the combos are refilled, so that they can be put back
            ' afterwards.
            Dim strMagCorrente As String = cmbMagazzino.Text
            Dim strMagAssociato As String = cmbMagAssociato.Text

            AperturaForm.visTabMagazzini()
            PopolaSceltaMagazzini()

            cmbMagazzino.Text = strMagCorrente

            ' A value of 0 means no warehouse was picked, and the previous associated warehouse
            ' text is restored. Otherwise the warehouse name is read from TabMagazzini by that ID
            ' and trimmed.
            If VariabiliGlobali.intElementoSel = 0 Or VariabiliGlobali.intElementoSel = 0 Then
                If VerificaLunghezzaNulla.Len2(strMagAssociato) = 0 Then
                    cmbMagAssociato.Text = Nothing
                Else
                    cmbMagAssociato.Text = strMagAssociato

                End If
            Else
                Dim sql As String
                sql = "SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = " & VariabiliGlobali.intElementoSel & ""
                Dim StrMagAssociato2 As String = Trim(VariabiliGlobali.cl.sqlScalar_str(sql))
                cmbMagAssociato.Text = StrMagAssociato2
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Entry 0 is treated as "no associated warehouse": the insert warehouse ID is cleared and the
    ''' label shows "non selezionato". For any other entry the ID is looked up by trimmed name. In
    ''' both cases the article's location view is refiltered.
    ''' </summary>
    Private Sub cmbMagAssociato_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbMagAssociato.SelectionChangeCommitted

        Dim intElemento As Integer

        If VerificaLunghezzaNulla.Len2(cmbMagAssociato.Text) = 0 Then
            intElemento = 0
        Else
            intElemento = System.Convert.ToInt32(cmbMagAssociato.SelectedIndex)
        End If

        If intElemento = 0 Then
            '     usa la scelta dalla cmbMagazzino
            _intIDMagazzino = 0
            lblMagUbicazione.Text = "non selezionato"
        Else
            ' usa la cmbMagAssociato
            _intIDMagazzino = SQL_RicavaIDMagazzino(Trim(cmbMagAssociato.Text))
            lblMagUbicazione.Text = Trim(cmbMagAssociato.Text)
        End If

        FiltraUbicazione(intIDArticolo)
    End Sub

    ''' <summary>
    ''' The value saved is the check state read at click time. Unchecked switches the description
    ''' box to multiline with a height of 95 and the width kept; checked returns it to a single
    ''' line.
    ''' </summary>
    Private Sub CheckBoxMultilinea_Click(sender As Object, e As EventArgs) Handles CheckBoxMultilinea.Click
        Dim blnStatoCorrente As Boolean

        blnStatoCorrente = CheckBoxMultilinea.Checked

        If blnStatoCorrente = False Then
            txtDescrizione.Multiline = True
            txtDescrizione.Size = New Point(txtDescrizione.Width, 95)
        Else
            txtDescrizione.Multiline = False
        End If

        Mod_CreaFileConfig._Agg_StatoCheckBox("CheckBoxMultilinea", Me.Name, blnStatoCorrente)


    End Sub

    ''' <summary>
    ''' Key filter for supplier discount box 1, repeated unchanged for boxes 2 to 5. Digits (codes
    ''' 48 to 57), codes 8 and 24, '.' and ',' pass; any other key is replaced by Chr(0).
    ''' </summary>
    Private Sub txtScForn1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtScForn1.KeyPress
        Dim intAsc As Int16
        intAsc = Asc(e.KeyChar)

        If intAsc < 48 And intAsc <> 24 And intAsc <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            intAsc = 0
        ElseIf intAsc > 57 Then
            intAsc = 0
        End If

        ' '.' is turned into ',', so the box uses the comma as its only decimal separator. In an
        ' empty box the comma is dropped, so a value cannot start with it. Once the text holds a
        ' comma after its first character, a further comma is dropped. For example, typing 1, 2,
        ' '.', 5, '.' gives "12,5".
        If e.KeyChar = "." Then intAsc = 44

        If txtScForn1.TextLength = 0 Then
            If intAsc = 44 Then intAsc = 0
        End If

        If intAsc = 44 And txtScForn1.Text.IndexOf(",") > 0 Then intAsc = 0

        e.KeyChar = Chr(intAsc)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim newEditor As New FormProvaArrotondamento()

        newEditor.ShowDialog()

    End Sub


    ''' <summary>
    ''' Reloads the lots/serials list for the article in txtIDArticolo, using the type from
    ''' _RicavaIDTipologiart. This is the same refresh that the CkGiacenzaMinoreZero handler
    ''' performs.
    ''' </summary>
    Private Sub btnRefreshElencoLottiSeriali_Click(sender As Object, e As EventArgs) Handles btnRefreshElencoLottiSeriali.Click

        Dim _intIDTipologiaArt As Integer
        _intIDTipologiaArt = _RicavaIDTipologiart()
        FiltraSerialiLottiXIDArticolo(txtIDArticolo.Text, _intIDTipologiaArt)

    End Sub

    Private Sub txtCodRDM_TextChanged(sender As Object, e As EventArgs) Handles txtCodRDM.TextChanged

    End Sub

    Private Sub txtScForn2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtScForn2.KeyPress
        Dim intAsc As Int16
        intAsc = Asc(e.KeyChar)

        If intAsc < 48 And intAsc <> 24 And intAsc <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            intAsc = 0
        ElseIf intAsc > 57 Then
            intAsc = 0
        End If

        If e.KeyChar = "." Then intAsc = 44

        If txtScForn2.TextLength = 0 Then
            If intAsc = 44 Then intAsc = 0
        End If

        If intAsc = 44 And txtScForn2.Text.IndexOf(",") > 0 Then intAsc = 0

        e.KeyChar = Chr(intAsc)
    End Sub

    Private Sub txtScForn3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtScForn3.KeyPress
        Dim intAsc As Int16
        intAsc = Asc(e.KeyChar)

        If intAsc < 48 And intAsc <> 24 And intAsc <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            intAsc = 0
        ElseIf intAsc > 57 Then
            intAsc = 0
        End If

        If e.KeyChar = "." Then intAsc = 44

        If txtScForn3.TextLength = 0 Then
            If intAsc = 44 Then intAsc = 0
        End If

        If intAsc = 44 And txtScForn3.Text.IndexOf(",") > 0 Then intAsc = 0

        e.KeyChar = Chr(intAsc)
    End Sub

    ''' <summary>
    ''' Builds a fixed explanation of the RDM code and shows it in a new PopupForm just under the
    ''' text box. PointToScreen turns the box's bottom-left corner, (0, Height), into screen
    ''' coordinates, which become the popup's Location.
    ''' </summary>
    Private Sub txtCodRDM_MouseHover(sender As Object, e As EventArgs) Handles txtCodRDM.MouseHover
        Dim testoNuovo As String
        testoNuovo = "Codice RDM (Repertorio dei Dispositivi Medici)" & vbCrLf &
                      "Identificativo univoco assegnato ai dispositivi medici per garantire la tracciabilità e la conformità alle normative vigenti." & vbCrLf & vbCrLf &
                      "E' possibile modificare l'assegnazione per tutti gli articoli o singolarmente nel Panello Impostazioni - > Parametri Generali"

        If Not String.IsNullOrEmpty(testoNuovo) Then
            ' Crea e mostra un nuovo popup
            popup = New PopupForm()
            popup.SetTesto(testoNuovo)

            ' Ottieni le coordinate del controllo TextBox
            Dim controlPosition As Point = txtCodRDM.PointToScreen(New Point(0, txtCodRDM.Height))

            ' Imposta la posizione del popup alla posizione inferiore del TextBox
            popup.Location = controlPosition

            ' Mostra il popup
            popup.Show()
        End If
    End Sub

    ''' <summary>
    ''' Closes and disposes the popup opened by the last hover, if one was created.
    ''' </summary>
    Private Sub txtCodRDM_MouseLeave(sender As Object, e As EventArgs) Handles txtCodRDM.MouseLeave
        If popup IsNot Nothing Then
            popup.Close()
            popup.Dispose()
        End If
    End Sub


    Private Sub cmbMarca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMarca.SelectedIndexChanged
        Try

            VariabiliGlobali.intElementoSel = cmbMarca.SelectedValue
            lblIDMarca.Text = $"IDMarca:{VariabiliGlobali.intElementoSel}"
        Catch ex As Exception
        Finally
            lblIDMarca.Text = $"IDMarca:{0}"
        End Try
    End Sub


    ''' <summary>
    ''' Refilters the brand list by supplier. When checked with a supplier selected, it shows only
    ''' that supplier's brands. If the supplier has none, a message appears, the box is unchecked
    ''' and all brands are listed. Unchecking lists all brands. The brand text is saved first and
    ''' put back after the list is rebuilt.
    ''' </summary>
    Private Sub chkMarcheAssociata_Click(sender As Object, e As EventArgs) Handles chkMarcheAssociata.Click

        Dim idCorrente As Integer = cmbUltimoFornitore.SelectedValue
        Dim marcaCorrente As String = Trim(cmbMarca.Text)

        'faccio la stessa funzione pre select - post select del giorno data-movimento-giorno

        If chkMarcheAssociata.Checked = True Then
            ' With no supplier selected (ID 0), the checkbox turns on but the brand list is left
            ' unchanged.
            If idCorrente <> 0 Then

                Dim n = NMarcheAssociateAlFornitore(idCorrente)

                If n = 0 Then
                    MessageBoxAutoClose.Show("Nessuna marca associata al fornitore selezionato.", "Attenzione")
                    chkMarcheAssociata.Checked = False
                    Filtra_Tutte_LeMarche()
                    Exit Sub
                End If
                FiltraTab_Marche_Fornitori(idCorrente)
            End If
        Else
            Filtra_Tutte_LeMarche()
        End If

        cmbMarca.Text = marcaCorrente

    End Sub


    Private Sub txtScForn4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtScForn4.KeyPress
        Dim intAsc As Int16
        intAsc = Asc(e.KeyChar)

        If intAsc < 48 And intAsc <> 24 And intAsc <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            intAsc = 0
        ElseIf intAsc > 57 Then
            intAsc = 0
        End If

        If e.KeyChar = "." Then intAsc = 44

        If txtScForn4.TextLength = 0 Then
            If intAsc = 44 Then intAsc = 0
        End If

        If intAsc = 44 And txtScForn4.Text.IndexOf(",") > 0 Then intAsc = 0

        e.KeyChar = Chr(intAsc)
    End Sub

    Private Sub txtScForn5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtScForn5.KeyPress
        Dim intAsc As Int16
        intAsc = Asc(e.KeyChar)

        If intAsc < 48 And intAsc <> 24 And intAsc <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then
            intAsc = 0
        ElseIf intAsc > 57 Then
            intAsc = 0
        End If

        If e.KeyChar = "." Then intAsc = 44

        If txtScForn5.TextLength = 0 Then
            If intAsc = 44 Then intAsc = 0
        End If

        If intAsc = 44 And txtScForn5.Text.IndexOf(",") > 0 Then intAsc = 0

        e.KeyChar = Chr(intAsc)
    End Sub


    ''' <summary>
    ''' Formats belong to a saved article, so the ID text must be present. The ID is passed to
    ''' Form_Formati after an Int32 conversion, so non-numeric text throws here.
    ''' </summary>
    Private Sub BtnFormati_Click(sender As Object, e As EventArgs) Handles BtnFormati.Click

        If VerificaLunghezzaNulla.Len2(txtIDArticolo.Text) = 0 Then
            MessageBoxAutoClose.Show("Funzione disponibile dopo la registrazione del prodotto", "Attenzione")
            Exit Sub
        End If

        Dim newEditFormato As New Form_Formati()
        newEditFormato.Owner = Me
        newEditFormato.btnInserisci.Visible = True
        newEditFormato.txtIDArticolo.Text = Convert.ToInt32(Trim(txtIDArticolo.Text))
        newEditFormato.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shared filter for the dimension and weight boxes. Digits, codes 8, 24, 3 and 22, ',' and '.'
    ''' pass. Other keys below 48 are dropped, and keys above 57 are dropped with an auto-closing
    ''' warning. Unlike the discount boxes, a leading comma is accepted, and a second comma is
    ''' refused wherever the first one sits (IndexOf &gt;= 0).
    ''' </summary>
    Private Sub txt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLunghezza.KeyPress, txtAltezza.KeyPress, txtPeso.KeyPress, txtProfondità.KeyPress, txtDiametro.KeyPress
        Dim intAsc As Int16
        intAsc = Asc(e.KeyChar)

        If intAsc < 48 And intAsc <> 24 And intAsc <> 8 And intAsc <> 44 And intAsc <> 46 And intAsc <> 3 And intAsc <> 22 Then

            intAsc = 0
        ElseIf intAsc > 57 Then
            MessageBoxAutoClose.Show("Inserire caratteri numerici!", "Attenzione")
            intAsc = 0
        End If

        ' '.' becomes ',' only after the filter above, so it too is refused when a comma is
        ' already present. For example, "3,5" followed by '.' stays "3,5".
        If e.KeyChar = "." Then intAsc = 44

        If (intAsc = 44) And (sender.Text.IndexOf(",") >= 0) Then intAsc = 0

        ' Code 22 is let through only when the clipboard text passes IsNumeric; otherwise the key
        ' is replaced by Chr(0).
        If intAsc = 22 AndAlso Not IsNumeric(My.Computer.Clipboard.GetText()) Then intAsc = 0

        e.KeyChar = Chr(intAsc)
    End Sub

    ''' <summary>
    ''' Shared by the dimension boxes and the two unit combos, so every field in this group turns
    ''' white on leaving and, through the handler below, yellow on entry.
    ''' </summary>
    Private Sub txt_LostFocus(sender As Object, e As EventArgs) Handles txtProfondità.LostFocus, txtPeso.LostFocus, txtLunghezza.LostFocus, txtDiametro.LostFocus, txtAltezza.LostFocus, cmbUmPeso.LostFocus, cmbUmDimensione.LostFocus
        VariabiliGlobali.WhiteColor(sender)

    End Sub

    Private Sub txt_GotFocus(sender As Object, e As EventArgs) Handles txtProfondità.GotFocus, txtPeso.GotFocus, txtLunghezza.GotFocus, txtDiametro.GotFocus, txtAltezza.GotFocus, cmbUmPeso.GotFocus, cmbUmDimensione.GotFocus
        VariabiliGlobali.YellowColor(sender)
    End Sub


End Class
