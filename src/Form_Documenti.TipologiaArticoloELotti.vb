Imports Microsoft.ReportingServices.Diagnostics.Internal
Imports System.Globalization
Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtCodNazione_Committente As System.Windows.Forms.TextBox
    Friend WithEvents txtCodiceDestinatario As System.Windows.Forms.TextBox
    Friend WithEvents txtPEC As System.Windows.Forms.TextBox
    Friend WithEvents btnAggiornaDatiAnagrafici As Button

#Region "VARIABILI E READY AL CARICAMENTO"

    ''' <summary>
    ''' Set to True at the end of VerificaTipologiaArt. The early Exit Sub paths of that method
    ''' leave it unchanged.
    ''' </summary>
    Private _PROVV_IMPOST_IN_TABELLA As Boolean
    ''' <summary>
    ''' When True, the type 3, type 5 and plain-article branches always append a new line instead of
    ''' consulting verificaIncremQtaNeiDoc. The type 2 branch for other document types does not read
    ''' it.
    ''' </summary>
    Public bitmodificaInRiga As Boolean

#End Region

#Region "IMPOSTAZIONE X CLIENTE GENERICO"

    ''' <summary>
    ''' Resets the header to the walk-in customer: the fixed name "CLIENTE GENERICO", all address
    ''' and tax fields cleared, the delivery fields mirrored from the header, and a default price
    ''' list and payment method selected.
    ''' </summary>
    Public Sub ImpostaXClienteGenerico()

        intIDCliente = False
        txtNomInModifica.Text = "CLIENTE GENERICO"
        txtIDTipologiaSoggetto.Text = Nothing
        txtTipoContatto.Text = Nothing

        LinkAltriIndirizzi.Visible = False

        '--- prf comm
        txtRagSoc_D.Text = "CLIENTE GENERICO"
        '--- ind comm ---        
        txtIndirizzo_D.Text = ""
        '---  Prov Comm ---       
        txtCittà_D.Text = ""
        txtProvincia_D.Text = ""
        txtCap_D.Text = ""
        cmbNazione_D.Text = ""
        txtPIVA_D.Text = ""
        txtCF_D.Text = ""
        txtPEC.Text = ""
        txtCodiceDestinatario.Text = ""
        txtCodNazione_Committente.Text = ""
        '---- ind dest ----        
        txtRagSociale_D2.Text = Trim(txtRagSoc_D.Text)
        txtIndirizzo_D2.Text = Trim(txtIndirizzo_D.Text)
        '---- prov dest ----        
        txtCittà_D2.Text = Trim(txtCittà_D.Text)
        txtProvincia_D2.Text = Trim(txtProvincia_D.Text)
        txtCap_D2.Text = Trim(txtCap_D.Text)
        cmbNazione_D2.Text = Trim(cmbNazione_D.Text)

        ' The customer-card link and the registry update button are hidden, since the walk-in
        ' customer has no record to open or update.
        lnkApriSkDestinatario.Visible = False
        btnAggiornaDatiAnagrafici.Visible = False

        ''---------------------- PRV PAGAMENTI -------------------------------

        txtIDAnagrafica.Text = 0

        ''----------------------- LISTINO PRIVATI ----------------------------

        Dim IDListinoClientiGenerici As Integer = _ListinoPredefCasseVBanco()
        ' The price list comes from _ListinoPredefCasseVBanco, not from any customer record.
        cmbListino.SelectedValue = IDListinoClientiGenerici

        ' Verificare se l'impostazione del modo di pagamento predefinito è assegnata nel file App.config 
        Dim intModPag As Integer
        ' Picks the payment method. If _PagamentoPredefVB gives a value whose Len2 is not zero,
        ' that value is used unless it is 0. Both a 0 and an empty value fall back to
        ' SQL_intIDModPagPredefiniti. For example, a configured 3 selects payment 3, while a
        ' configured 0 or an empty setting selects the query result.
        If Not Len2(_PagamentoPredefVB()) = 0 Then
            intModPag = _PagamentoPredefVB()
            If intModPag = 0 Then
                intModPag = SQL_intIDModPagPredefiniti()
            End If
        Else
            'se il file di configurazione non è allineato e non viene verificato che il modello predefinito sia =0, allora apre lo stesso pagamento senza il filtro
            intModPag = SQL_intIDModPagPredefiniti()
        End If
        ' Selecting by SelectedValue relies on the combo being bound to payment ids.
        cmbPagamento.SelectedValue = intModPag

    End Sub

#End Region

#Region "BUTTONS"

    ''' <summary>
    ''' Lets the user choose one of the customer's stored delivery addresses and copies it into the
    ''' delivery fields, together with its CodNominativo.
    ''' </summary>
    Private Sub LinkAltriIndirizzi_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkAltriIndirizzi.LinkClicked

        ' Only empty text is rejected. The walk-in value 0 passes this check, although that
        ' customer has the link hidden.
        If txtIDAnagrafica.Text = String.Empty Then
            MessageBoxAutoClose.Show("Selezionare o Registrare prima il cliente!", "Attenzione")
            Exit Sub
        End If

        ' Convert.ToUInt32 throws on non-numeric or negative text. That exception is not caught
        ' here.
        intIDCliente = Convert.ToUInt32(txtIDAnagrafica.Text)

        ' Cleared before the address dialog opens, so a value still 0 afterwards is read as "no
        ' address chosen".
        intElementoSel = 0

        ApriDestinazioneMerce(intIDCliente)

        If intElementoSel = 0 Or intElementoSel = 0 Then
            Exit Sub
        End If

        ' The selected destination id is concatenated into the WHERE clause, so the query returns
        ' the rows with that IDDestinazione.
        Dim ds As DataSet = SQL_DSDestinazioneMerce("WHERE IDDestinazione    = " & intElementoSel & "", "Order by SocietàCL2")

        ' Each row overwrites the same fields, so with several rows the last one wins. With no
        ' rows, the fields keep their previous values.
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            txtRagSociale_D2.Text = ds.Tables(0).Rows(i)("SocietàCL2").ToString
            '---- ind commit ----            
            txtIndirizzo_D2.Text = ds.Tables(0).Rows(i)("Indirizzo2").ToString
            '---- prov commit --            
            txtCittà_D2.Text = ds.Tables(0).Rows(i)("Città2").ToString
            txtProvincia_D2.Text = ds.Tables(0).Rows(i)("Provincia2").ToString
            txtCap_D2.Text = ds.Tables(0).Rows(i)("CAP2").ToString
            cmbNazione_D2.Text = ds.Tables(0).Rows(i)("Nazione2").ToString
            txtCodNominativoCommittente.Text = ds.Tables(0).Rows(i)("CodNominativo").ToString
        Next

    End Sub

    ''' <summary>
    ''' Copies the header party address into the delivery fields, trimming each value. Nothing
    ''' happens while the customer id text is empty.
    ''' </summary>
    Private Sub LinkUgualeAlDestinatario_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkUgualeAlDestinatario.LinkClicked

        If txtIDAnagrafica.Text = String.Empty Then
            Exit Sub
        End If
        '---- ind commit ----
        txtRagSociale_D2.Text = Trim(txtRagSoc_D.Text)
        txtIndirizzo_D2.Text = Trim(txtIndirizzo_D.Text)
        '---- prov commit --
        txtCittà_D2.Text = Trim(txtCittà_D.Text)
        txtProvincia_D2.Text = Trim(txtProvincia_D.Text)
        txtCap_D2.Text = Trim(txtCap_D.Text)
        cmbNazione_D2.Text = Trim(cmbNazione_D.Text)

    End Sub

#End Region

#Region "FUNZIONI INSERIMENTO ARTICOLO"

    ''' <summary>
    ''' Routes a requested article by its type. Lot-tracked articles go to lot selection or to
    ''' automatic soonest-expiring insertion. Size and colour articles go to the size movement form.
    ''' Serial and plain articles go straight to the grid, either merged or appended.
    ''' </summary>
    Public Sub VerificaTipologiaArt(ByVal intIDArt As Integer, ByVal intIDMagazzino As Integer, ByVal QtaInsArticolo As Single)

        Dim intIDTipologiaArt As Integer
        Dim SerialeLotto As String = Nothing
        Dim Scadenzalotto As Nullable(Of Date) = Nothing
        Dim DataProduzLotto As Nullable(Of Date) = Nothing

        If intIDArt = vbNullString Then
            MessageBoxAutoClose.Show("Inserire l'Articolo correttamente!", "attenzione")
            txtDescrArticolo.Focus()
            Exit Sub
        End If

        ' The article's type id decides which branch below runs. Any value other than 2, 3, 4 or 5
        ' is handled as a plain article.
        intIDTipologiaArt = Convert.ToInt32(SQL_RicavaIDTipologiaArticolo(intIDArt))

        ' Type 2, marked in the code as numeric serial. For the listed document types it draws on
        ' lots in stock. For other document types it inserts a line with no lot.
        If intIDTipologiaArt = 2 Then 'serialenumerico
            'formvisualeserialenumerico

            If intTipoDocumento = eTipoDoc.Ddt Or intTipoDocumento = eTipoDoc.Fatture Or intTipoDocumento = eTipoDoc.notediAccredito Or intTipoDocumento = eTipoDoc.RicevuteFiscale Or intTipoDocumento = eTipoDoc.OrdiniCliente Or intTipoDocumento = eTipoDoc.DocumentoDiTrasportoFornitore Or intTipoDocumento = eTipoDoc.VenditaDiretta Then
                ' When the grouped lot query finds nothing, the user can open stock loading. Both
                ' answers leave without adding a line, so after loading the article has to be
                ' requested again.
                If VerifcaEsistenzaLottiDisponibili(intIDArt) = False Then
                    If MessageBox.Show("Nessun Lotto disponibile per questo articolo. " & vbNewLine &
                                       "Si desidera caricare un nuovo lotto?" & vbNewLine & vbNewLine &
                                       "(Scegliere 'NO' per uscire)", "Attenzione: Lotto/seriale non disponibile:", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                        ' visCarico receives the article and the supplier stored on the article.
                        ' The Exit Sub right after it means nothing is inserted in this call.
                        Call visCarico(Me, Convert.ToInt32(intIDArt), 0, Convert.ToInt32(SQL_RecuperaIDFornitoreInTabArticoli(intIDArt)))
                        Exit Sub
                        'IMPOSTAZIONE 03/10/2024
                    Else
                        Exit Sub
                    End If
                Else
                    ' When the soonest-expiring proposal setting is off, the user picks lots by
                    ' hand in visCaricaSerialiLotto. Otherwise lots are taken automatically below.
                    If verificaProponiLottoConScadImmed() = False Then
                        visCaricaSerialiLotto(Me, intIDArt, intIDTipologiaArt, intTipoDocumento, intIDMagazzino, QtaInsArticolo, intIDDocumento)
                    Else
                        ' Total stock of the article in this warehouse. If it is lower than the
                        ' requested quantity, the user chooses to continue with what is available,
                        ' to load stock, or to cancel.
                        Dim _giacenza_art_preferitoScadImmed As Single = SQL_RicavaGiacenzaArticoloPerTipologiaArt(intIDArt, intIDMagazzino, intIDTipologiaArt, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0)
                        If _giacenza_art_preferitoScadImmed < QtaInsArticolo Then
                            Dim result As DialogResult = MessageBox.Show("Attenzione la quantità inserita è superiore alla giacenza, " & vbNewLine &
                                                           "verrà inserita la quantità disponibile in magazzino. " & vbNewLine & vbNewLine &
                                                           "Selezionare " & vbNewLine &
                                                           "SI -> Continua" & vbNewLine &
                                                           "NO -> Carica lotti in magazzino " & vbNewLine &
                                                           "ANNULLA -> Annulla l'operazione", My.Application.Info.Title, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

                            If result = DialogResult.Cancel Then
                                Exit Sub
                            End If

                            If result = DialogResult.No Then
                                Call visCarico(Me, Convert.ToInt32(intIDArt), 0, Convert.ToInt32(SQL_RecuperaIDFornitoreInTabArticoli(intIDArt)))
                                Exit Sub
                            End If

                        End If
                        ' Reached when stock covers the request or the user answered Yes. The
                        ' automatic insertion caps each line at that lot's stock: for example,
                        ' asking for 10 with only 6 in stock yields 6 in total.
                        Call InserisciLottiConScadImmediata(intIDArt, intIDTipologiaArt,
                                                            QtaInsArticolo, intIDMagazzino)
                    End If
                End If
            Else
                'inserire solo il seriale senza il lotto
                If dgDettagli.RowCount = 0 Then
                    ' For the unlisted document types, a serial article becomes a plain line: no
                    ' lot, no expiry, no supplier (0 and "") and row id 0.
                    InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, SerialeLotto, Scadenzalotto, 0, 0, Nothing, Nothing, 0, "", DataProduzLotto, 0)
                Else
                    ' When the setting read by verificaIncremQtaNeiDoc is on, the article goes
                    ' through VerificaArticoloInDatagrid, which receives the grid's existing rows.
                    ' Otherwise it is always appended.
                    If verificaIncremQtaNeiDoc() = True Then
                        VerificaArticoloInDatagrid(intIDArt, QtaInsArticolo, intIDMagazzino, 0, "")
                    Else
                        InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, SerialeLotto, Scadenzalotto, 0, 0, Nothing, Nothing, 0, "", DataProduzLotto, 0)
                    End If
                End If
            End If


        ElseIf intIDTipologiaArt = 3 Then 'seriale lotto alfanumerico         

            ' Type 3 always opens the manual lot picker for the listed document types. There is no
            ' automatic soonest-expiring path for this type.
            If intTipoDocumento = eTipoDoc.Ddt Or intTipoDocumento = eTipoDoc.Fatture Or intTipoDocumento = eTipoDoc.notediAccredito Or intTipoDocumento = eTipoDoc.RicevuteFiscale Or intTipoDocumento = eTipoDoc.OrdiniCliente Or intTipoDocumento = eTipoDoc.DocumentoDiTrasportoFornitore Or intTipoDocumento = eTipoDoc.VenditaDiretta Then
                visCaricaSerialiLotto(Me, intIDArt, intIDTipologiaArt, intTipoDocumento, intIDMagazzino, QtaInsArticolo, intIDDocumento)
            Else

                'inserire solo il seriale senza il lotto
                If dgDettagli.RowCount = 0 Then
                    InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, SerialeLotto, Scadenzalotto, 0, 0, Nothing, Nothing, 0, "", DataProduzLotto, 0)
                Else
                    ' In row-edit mode a new line is always appended, whatever
                    ' verificaIncremQtaNeiDoc says.
                    If bitmodificaInRiga = False Then
                        If verificaIncremQtaNeiDoc() = True Then
                            VerificaArticoloInDatagrid(intIDArt, QtaInsArticolo, intIDMagazzino, 0, "")
                        Else
                            InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, SerialeLotto, Scadenzalotto, 0, 0, Nothing, Nothing, 0, "", DataProduzLotto, 0)
                        End If
                    Else
                        InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, SerialeLotto, Scadenzalotto, 0, 0, Nothing, Nothing, 0, "", DataProduzLotto, 0)
                    End If
                End If
            End If

        ElseIf intIDTipologiaArt = 4 Then 'seriallotto alfanumerico taglia_colore

            'Verifico se l'articolo ha i colori e le taglie associati
            Dim intIDTaglia As Integer = cl._sqlScalar_int("SELECT IDTaglia FROM ARTICOLI WHERE IDArticolo = " & intIDArt, Nothing)
            Dim descrizArticolo As String = cl.sqlScalar_str("SELECT Descrizione FROM ARTICOLI WHERE IDArticolo = " & intIDArt)
            Dim giacenzaArticolo As Single = cl._sqlScalar_snl("SELECT QtàDisponibile FROM ARTICOLI WHERE IDArticolo = " & intIDArt, Nothing)

            ' An article without a size type first gets a warning, then the size dialog opens so
            ' one can be assigned.
            If intIDTaglia = 0 Then

                MessageBoxAutoClose.Show("Selezionare una tipologia di taglia!", "Attenzione")

                Dim dlgt As New DlgTaglie

                dlgt.Owner = Me
                dlgt.intIDarticolo = intIDArt
                dlgt.Text = My.Application.Info.Title & " - Elenco Taglie"

                dlgt.Owner = Me
                dlgt.ShowDialog()

            End If

            ' Read again because the dialog may have stored a size type. If it is still 0, the
            ' method leaves without inserting anything.
            intIDTaglia = cl._sqlScalar_int("Select IDTaglia From ARTICOLI Where IDArticolo = " & intIDArt, Nothing)
            If intIDTaglia = 0 Then
                Exit Sub
            End If

            ' The chosen size type must have sizes defined. If it has none, the dialog reopens
            ' filtered to that IDTaglia so sizes can be associated.
            If Not VerificaTaglieInseritePerTipologiaTaglie(intIDTaglia) Then

                MessageBoxAutoClose.Show("Associare le taglie per la tipologia scelta", "Attenzione")

                Dim dlgt As New DlgTaglie

                dlgt.Owner = Me
                dlgt.intIDarticolo = Me.intIDArticolo
                dlgt.strCOndizWhere = "WHERE IDTaglia = " & intIDTaglia

                dlgt.Text = My.Application.Info.Title & " - Elenco Taglie"

                ' In this restricted mode the new and OK buttons are hidden and delete is
                ' disabled.
                dlgt.btnNuovo.Visible = False
                dlgt.btnDel.Enabled = False
                dlgt.btnOK.Visible = False

                dlgt.ShowDialog()

            End If

            ' Checked again after the dialog. Without sizes the movement form would have nothing
            ' to offer, so the method stops.
            If Not VerificaTaglieInseritePerTipologiaTaglie(intIDTaglia) Then
                Exit Sub
            End If

            ' The size and colour form handles quantities per size and colour as an unload
            ' ("Scarico"). It receives the stock read from ARTICOLI and the document type.
            visMOvimArtTAglieEColori(Me, descrizArticolo, intIDTaglia, intIDArt, intIDMagazzino, giacenzaArticolo, "Scarico", intTipoDocumento)

        ElseIf intIDTipologiaArt = 5 Then 'seriale
            ' Type 5 is treated like a plain article with no lot and no supplier, for every
            ' document type.
            If dgDettagli.RowCount = 0 Then
                InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, SerialeLotto, Scadenzalotto, 0, 0, Nothing, Nothing, 0, "", DataProduzLotto, 0)
            Else
                If bitmodificaInRiga = False Then
                    If verificaIncremQtaNeiDoc() = True Then
                        VerificaArticoloInDatagrid(intIDArt, QtaInsArticolo, intIDMagazzino, 0, "")
                    Else
                        InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, SerialeLotto, Scadenzalotto, 0, 0, Nothing, Nothing, 0, "", DataProduzLotto, 0)
                    End If
                Else
                    InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, SerialeLotto, Scadenzalotto, 0, 0, Nothing, Nothing, 0, "", DataProduzLotto, 0)
                End If
            End If

        Else 'normale
            ' Plain articles carry the article's supplier id and last supplier name into the line.
            ' A missing supplier id arrives as 0 from the scalar helper.
            Dim intIDFornitore As Integer = cl._sqlScalar_int("SELECT IDAnagraficaFornitore FROM ARTICOLI WHERE IDArticolo = " & intIDArt, Nothing)
            Dim strNomeFornitore As String = cl.sqlScalar_str("SELECT UltimoFornitore FROM ARTICOLI WHERE IDArticolo = " & intIDArt).ToString

            If dgDettagli.RowCount = 0 Then
                InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, SerialeLotto, Scadenzalotto, 0, 0, Nothing, Nothing, intIDFornitore, strNomeFornitore, DataProduzLotto, 0)
            Else
                If bitmodificaInRiga = False Then
                    If verificaIncremQtaNeiDoc() = True Then
                        VerificaArticoloInDatagrid(intIDArt, QtaInsArticolo, intIDMagazzino, intIDFornitore, strNomeFornitore)
                    Else
                        InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, SerialeLotto, Scadenzalotto, 0, 0, Nothing, Nothing, intIDFornitore, strNomeFornitore, DataProduzLotto, 0)
                    End If
                Else
                    InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, SerialeLotto, Scadenzalotto, 0, 0, Nothing, Nothing, intIDFornitore, strNomeFornitore, DataProduzLotto, 0)
                End If
            End If
        End If

        ' Restores the cursor for the paths that reach the end. The early exits above do not pass
        ' here.
        Me.Cursor = Cursors.Default

        _PROVV_IMPOST_IN_TABELLA = True

    End Sub

    ''' <summary>
    ''' Returns True when the grouped lot query returns at least one row. It uses the same arguments
    ''' as the list that InserisciLottiConScadImmediata walks, so True means that list is not empty.
    ''' </summary>
    Public Function VerifcaEsistenzaLottiDisponibili(ByVal intIDArt As Integer) As Boolean

        Dim ds As DataSet = DSLOttiSerialiRaggr(intIDArt, "", False, "", "", Nothing, 2, 0, False, 1)
        If ds.Tables(0).Rows.Count = 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Fills the requested quantity from lots, in the order the grouped lot query returns them.
    ''' Each lot is expanded into its detail rows, and each row with positive stock gives at most
    ''' its stock, until the request is met.
    ''' </summary>
    Public Sub InserisciLottiConScadImmediata(ByVal intIDArt As Integer, ByVal intIDTipologiaArt As Integer,
                                              ByVal QtaInsDaUtente As Single, ByVal intIDMagazzino As Integer)

        Try

            ' The wait cursor is restored in Finally, including on the early exits inside the Try.
            Me.Cursor = Cursors.WaitCursor

            ' A zero or negative quantity inserts nothing.
            If QtaInsDaUtente <= 0 Then Exit Sub

            Dim Lotto As String = ""
            Dim NomeFornitore As String = ""
            Dim IDFornitore As Integer = 0
            Dim IDRiga As Integer = 0

            Dim GiacenzaLotto As Single = 0
            Dim QtaInseribile As Single = 0
            Dim QtaInserita As Single = 0
            Dim Scadenzalotto As Nullable(Of Date) = Nothing
            Dim DataProduzLotto As Nullable(Of Date) = Nothing
            ' Passed as the last argument of the grouped query, the same value used by
            ' VerifcaEsistenzaLottiDisponibili.
            Dim solagiac As Integer = 1

            ' Turns null or DBNull into an empty string and trims everything else, so lot codes
            ' and supplier names never reach the grid as null.
            Dim NormalizzaTesto = Function(valore As Object) As String
                                      If valore Is Nothing OrElse valore Is DBNull.Value Then Return ""
                                      Return Convert.ToString(valore).Trim()
                                  End Function

            ' Null, DBNull or a value that cannot be converted becomes 0 instead of an exception,
            ' so a missing supplier id yields supplier 0.
            Dim NormalizzaIntero = Function(valore As Object) As Integer
                                       If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0

                                       Try
                                           Return Convert.ToInt32(valore)
                                       Catch
                                           Return 0
                                       End Try
                                   End Function

            ' Converts with the current culture. Under an Italian culture "2,5" reads as 2.5,
            ' while text that fails to convert becomes 0, and the calling loop then skips that
            ' row.
            Dim NormalizzaSingolo = Function(valore As Object) As Single
                                        If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0.0F

                                        Try
                                            Return Convert.ToSingle(valore, CultureInfo.CurrentCulture)
                                        Catch
                                            Return 0.0F
                                        End Try
                                    End Function

            ' Turns a database value into a date without time, or Nothing. Date values pass
            ' directly. Text is tried against fixed formats in Italian culture, then parsed
            ' generally. Any result with a year below 1753 becomes Nothing.
            Dim NormalizzaData = Function(valore As Object) As Nullable(Of Date)
                                     If valore Is Nothing OrElse valore Is DBNull.Value Then Return Nothing

                                     If TypeOf valore Is Date Then
                                         Dim dataValore As Date = CType(valore, Date)
                                         If dataValore.Year < 1753 Then Return Nothing
                                         Return dataValore.Date
                                     End If

                                     Dim valoreStringa As String = Convert.ToString(valore).Trim()
                                     ' Empty text and the blank masked-date patterns mean no date.
                                     If valoreStringa = "" OrElse valoreStringa = "  /  /" OrElse valoreStringa = "/  /" Then
                                         Return Nothing
                                     End If

                                     Dim formatiData As String() = {"dd/MM/yyyy", "d/M/yyyy", "dd-MM-yyyy", "d-M-yyyy", "yyyy-MM-dd", "yyyyMMdd"}
                                     Dim formatoIta As CultureInfo = CultureInfo.GetCultureInfo("it-IT")

                                     Dim dataTrovata As Date
                                     ' The exact formats come first, so ambiguous text such as a
                                     ' d/M/yyyy value is always read day-first.
                                     If Date.TryParseExact(valoreStringa, formatiData, formatoIta, DateTimeStyles.None, dataTrovata) Then
                                         If dataTrovata.Year < 1753 Then Return Nothing
                                         Return dataTrovata.Date
                                     End If

                                     ' The fallback parse uses the current culture, so other text
                                     ' formats depend on the machine's regional settings.
                                     If Date.TryParse(valoreStringa, dataTrovata) Then
                                         If dataTrovata.Year < 1753 Then Return Nothing
                                         Return dataTrovata.Date
                                     End If

                                     Return Nothing
                                 End Function

            Dim ds As DataSet = DSLOttiSerialiRaggr(intIDArt, "", False, "", "", Nothing, 2, 0, False, solagiac)

            ' With no lots, the method exits and nothing is inserted.
            If ds Is Nothing OrElse ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then Exit Sub
            QtaInserita = 0

            For k As Integer = 0 To ds.Tables(0).Rows.Count - 1
                '03/01/2025; controllo ordine lotti scad immed da inserire
                '20250926 - Post sessione produzione
                If QtaInserita >= QtaInsDaUtente Then Exit Sub
                ' The lot code from the grouped row is used only as the filter for the detail
                ' query below.
                Lotto = NormalizzaTesto(ds.Tables(0).Rows(k)("SerialeLotto"))
                QtaInseribile = QtaInsDaUtente - QtaInserita
                If QtaInseribile <= 0 Then Exit Sub

                ' Loads the detail rows for this lot. A lot with no rows is skipped, and the next
                ' lot is tried.
                Dim dsLotti As DataSet = DSLOttiSeriali(intIDArt, "", False, Lotto, "", Nothing, 2, 0, False, 0, False)
                If dsLotti Is Nothing OrElse dsLotti.Tables.Count = 0 OrElse dsLotti.Tables(0).Rows.Count = 0 Then
                    Continue For
                End If
                For j As Integer = 0 To dsLotti.Tables(0).Rows.Count - 1
                    ' Checked before each row so the request is never overfilled.
                    If QtaInserita >= QtaInsDaUtente Then Exit Sub
                    Lotto = NormalizzaTesto(dsLotti.Tables(0).Rows(j)("SerialeLotto"))
                    DataProduzLotto = NormalizzaData(dsLotti.Tables(0).Rows(j)("DataProduzioneLotto"))
                    IDRiga = 0
                    IDFornitore = NormalizzaIntero(dsLotti.Tables(0).Rows(j)("IdFornitoreRiferimento"))
                    NomeFornitore = NormalizzaTesto(dsLotti.Tables(0).Rows(j)("NomeFornitoreRiferimento"))
                    ' Each row's stock caps what it can give. Rows with zero or negative stock, or
                    ' stock that fails to convert, are skipped by the next check.
                    GiacenzaLotto = NormalizzaSingolo(dsLotti.Tables(0).Rows(j)("Giacenza"))
                    Scadenzalotto = NormalizzaData(dsLotti.Tables(0).Rows(j)("Scadenza"))
                    If GiacenzaLotto <= 0 Then Continue For
                    QtaInseribile = QtaInsDaUtente - QtaInserita
                    If QtaInseribile <= 0 Then Exit Sub

                    ' If the remaining quantity fits in this row, all of it goes into one line and
                    ' the method ends. For example, asking for 10 with rows of 4 and 8 inserts 4
                    ' from the first row, then 6 from the second, and stops.
                    If QtaInseribile <= GiacenzaLotto Then
                        ' The first line of an empty grid is appended directly. Later lines go
                        ' through VerificaArticoloSerialeLottoInDatagrid when
                        ' verificaIncremQtaNeiDoc is on, passing the lot, expiry, supplier and
                        ' production date.
                        If dgDettagli.RowCount = 0 Then
                            InserisciArticoloInRiga(QtaInseribile, intIDMagazzino, intIDArt, Lotto, Scadenzalotto,
                                                    0, 0, Nothing, Nothing, IDFornitore, NomeFornitore, DataProduzLotto, IDRiga)
                        Else
                            If verificaIncremQtaNeiDoc() = True Then
                                VerificaArticoloSerialeLottoInDatagrid(intIDArt, QtaInseribile, intIDMagazzino, Lotto,
                                                                       Scadenzalotto, intIDTipologiaArt, intTipoDocumento, IDFornitore, NomeFornitore, DataProduzLotto, IDRiga)
                            Else
                                InserisciArticoloInRiga(QtaInseribile, intIDMagazzino, intIDArt, Lotto, Scadenzalotto, 0,
                                                        0, Nothing, Nothing, IDFornitore, NomeFornitore, DataProduzLotto, IDRiga)
                            End If
                        End If
                        QtaInserita += (QtaInseribile)
                        Exit Sub
                    Else
                        ' This row cannot cover the rest, so its whole stock is inserted and the
                        ' remainder moves on to the next row or lot.
                        QtaInseribile = GiacenzaLotto
                        If dgDettagli.RowCount = 0 Then
                            InserisciArticoloInRiga(QtaInseribile, intIDMagazzino, intIDArt, Lotto, Scadenzalotto,
                                                    0, 0, Nothing, Nothing, IDFornitore, NomeFornitore, DataProduzLotto, IDRiga)
                        Else
                            If verificaIncremQtaNeiDoc() = True Then
                                VerificaArticoloSerialeLottoInDatagrid(intIDArt, QtaInseribile, intIDMagazzino, Lotto,
                                                                       Scadenzalotto, intIDTipologiaArt, intTipoDocumento, IDFornitore, NomeFornitore, DataProduzLotto, IDRiga)
                            Else
                                InserisciArticoloInRiga(QtaInseribile, intIDMagazzino, intIDArt, Lotto, Scadenzalotto, 0,
                                                        0, Nothing, Nothing, IDFornitore, NomeFornitore, DataProduzLotto, IDRiga)
                            End If
                        End If
                        QtaInserita += QtaInseribile
                        ' The new remainder is the request minus what has been inserted so far,
                        ' and it drives the next iteration.
                        QtaInseribile = QtaInsDaUtente - QtaInserita
                    End If
                Next
            Next

        Catch ex As Exception
            ' Any failure stops the loop at that point and is shown to the user, and no further
            ' lots are tried.
            MessageBox.Show("Errore durante l'inserimento automatico dei lotti con scadenza immediata." & vbNewLine & ex.Message, "Inserimento lotti", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub


#End Region

End Class
