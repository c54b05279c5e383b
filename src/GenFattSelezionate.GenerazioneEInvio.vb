Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.IO
Imports System.Net.Mail
Imports System.Text
Imports System.Xml

Partial Public Class GenFattSelezionate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the UI thread when the background generation ends. The three flags keep the outcome
    ''' apart from the cleanup, so the Finally block can close the wait form and restore the cursor
    ''' before any message box appears.
    ''' </summary>
    Private Sub BackGroundWorkerFatt_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackGroundWorkerFatt.RunWorkerCompleted
        Dim errorGenerale As Exception = Nothing
        Dim operazioneAnnullata As Boolean = False
        Dim operazioneCompletata As Boolean = False

        Try
            ' A worker error takes precedence over cancellation. Only a run with neither counts as
            ' completed.
            If e.Error IsNot Nothing Then
                errorGenerale = e.Error
            ElseIf e.Cancelled Then
                operazioneAnnullata = True
            Else
                lblCompletato.Visible = True
                VIsualizzaFileLog()

                ' Lets the owning archive form refresh its sent/generated column. Any other owner
                ' is skipped.
                If TypeOf Me.Owner Is ArchivioDocumenti Then
                    CType(Me.Owner, ArchivioDocumenti)._AggiornaColonnaInviatoGenerato()
                End If

                btnAssociaNatura.Visible = _bitAssociaNaturaAdAliquotaZero

                ' The per document send status is refreshed only for a single selection. For
                ' batches, the archive column above carries the result.
                If CollectionDocSelect.Count = 1 Then
                    ImpostaStatoInvioAllaPiattaforma(intIDDocumento)
                End If

                operazioneCompletata = True
            End If
        Catch ex As Exception
            ' A failure while handling the completed state is treated exactly like a worker error,
            ' so the success steps below are skipped.
            errorGenerale = ex
        Finally
            If VerificaFormAperto("Attendere") = True Then
                Attendere.Close()
            End If

            Me.Cursor = Cursors.Default
        End Try

        ' On error and on cancel, the zero price verification state is reset before leaving, so
        ' the next run starts without a stale early report signature.
        If errorGenerale IsNot Nothing Then
            LogErrore(errorGenerale)
            MessageBox.Show("Errore durante la generazione o l'invio delle fatture elettroniche." & vbCrLf & errorGenerale.Message, "Fatturazione elettronica", MessageBoxButtons.OK, MessageBoxIcon.Error)
            AzzeraStatoVerificaPreventivaPrezziZero()
            Exit Sub
        End If

        If operazioneAnnullata Then
            MessageBox.Show("Operazione cancellata.", "Fatturazione elettronica", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            AzzeraStatoVerificaPreventivaPrezziZero()
            Exit Sub
        End If

        If operazioneCompletata Then
            Try
                Dim mostraReportFinale As Boolean = False

                ' Final report rule: with no zero price documents, nothing is shown. If none was
                ' shown up front, it is shown now. Otherwise it is shown again only if the
                ' signature differs. For example, an early list of two documents that grew to
                ' three gives a different signature and shows the report again.
                If _documentiConPrezzoZero.Count > 0 Then
                    If Not _reportPrezziZeroCreatoPreventivamente Then
                        mostraReportFinale = True
                    Else
                        mostraReportFinale = Not String.Equals(CreaFirmaReportPrezziZero(), _firmaReportPrezziZeroPreventivo, StringComparison.Ordinal)
                    End If
                End If

                If mostraReportFinale Then
                    MostraReportPrezziZero()
                End If
            Catch ex As Exception
                LogErrore(ex)
                MessageBox.Show("L'operazione è stata completata, ma si è verificato un errore durante il controllo finale del report degli articoli senza prezzo." & vbCrLf & ex.Message, "Fatturazione elettronica", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally
                ' The reset runs whether or not the report check succeeded.
                AzzeraStatoVerificaPreventivaPrezziZero()
            End Try
        End If
    End Sub


#Region "routine di click"


    ''' <summary>
    ''' Closes the form. This handler does nothing else.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
#End Region
    ''' <summary>
    ''' Writes the four status flags of one TabElencoFatturePA row. Each date is stored only when
    ''' its flag is True and is set to NULL otherwise. For example, Generato=True and Firmato=False
    ''' store the creation date and clear the signing date, whatever date was passed in.
    ''' </summary>
    Public Sub AggiornaStatoFatturaPA(XMLGenerato As Boolean, XMLFirmato As Boolean, XMLInviato As Boolean, XMLConservato As Boolean, DataCreazioneXML As Date, DataFirmaXML As Date, DataInvioXML As Date, DataConservazioneXML As Date, strNote As String, intIDFattPA As Integer)

        Dim strSQL As String = "UPDATE TabElencoFatturePA SET [XMLGenerato] = @XMLGenerato ,[XMLFirmato] = @XMLFirmato ,[XMLInviato] = @XMLInviato ,[XMLConservato] = @XMLConservato ,[DataCreazioneXML] = @DataCreazioneXML ,[DataFirmaXML] = @DataFirmaXML ,[DataInvioXML] = @DataInvioXML ,[DataConservazioneXML] = @DataConservazioneXML ,[Note] = @Note WHERE ID = '" & intIDFattPA & "'"

        ' The connection is opened only for this single update and closed right after it.
        Dim sqlConn As New SqlClient.SqlConnection(GetConnectionString)
        Dim sqlCmd As New SqlClient.SqlCommand(strSQL, sqlConn)

        sqlCmd.Parameters.AddWithValue("@XMLGenerato", XMLGenerato)
        sqlCmd.Parameters.AddWithValue("@XMLFirmato", XMLFirmato)
        sqlCmd.Parameters.AddWithValue("@XMLInviato", XMLInviato)
        sqlCmd.Parameters.AddWithValue("@XMLConservato", XMLConservato)

        If XMLGenerato = True Then
            sqlCmd.Parameters.AddWithValue("@DataCreazioneXML", DataCreazioneXML)
        Else
            sqlCmd.Parameters.AddWithValue("@DataCreazioneXML", DBNull.Value)
        End If

        If XMLFirmato = True Then
            sqlCmd.Parameters.AddWithValue("@DataFirmaXML", DataFirmaXML)
        Else
            sqlCmd.Parameters.AddWithValue("@DataFirmaXML", DBNull.Value)
        End If

        If XMLInviato = True Then
            sqlCmd.Parameters.AddWithValue("@DataInvioXML", DataInvioXML)
        Else
            sqlCmd.Parameters.AddWithValue("@DataInvioXML", DBNull.Value)
        End If

        If XMLConservato = True Then
            sqlCmd.Parameters.AddWithValue("@DataConservazioneXML", DataConservazioneXML)
        Else
            sqlCmd.Parameters.AddWithValue("@DataConservazioneXML", DBNull.Value)
        End If

        sqlCmd.Parameters.AddWithValue("@Note", strNote)

        sqlConn.Open()
        Try
            sqlCmd.ExecuteNonQuery()
        Finally
            sqlConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Sends the already generated XML file for a document. If the file is missing from the XML
    ''' folder, the user is told to create it first and nothing is sent.
    ''' </summary>
    Public Sub InviaAlServizioWeb(intIDDoc As Integer)
        Dim processo As New Process
        Dim pathcompletoDoc As String = Trim(_pathFileFattPA) & "\" & strNomeFileXML
        If File.Exists(pathcompletoDoc) = True Then
            ServizioFatturaPA(pathcompletoDoc, intIDDoc)
        Else
            MessageBox.Show("Il file " & strNomeFileXML & " non è presente nel percorso predefinito o non è stato ancora creato." & vbCrLf & "Fare clic su Crea File XML dopodichè eseguire l'invio", "Attenzione file non generato", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub


    ''' <summary>
    ''' Uploads one XML file to the invoicing service and records the reply in TabElencoFatturePA by
    ''' document ID. Every failure is logged and shown as a warning, and nothing is rethrown to the
    ''' caller.
    ''' </summary>
    Public Sub ServizioFatturaPA(pathCompletoFileXML As String, intIDDoc As Integer)
        Try
            ' Adds the token, status and status_desc columns on first use and fills existing rows
            ' with empty strings. Only the token column is checked, so all three are assumed to be
            ' created together.
            If verificaEsistColonnaInDB("TabElencoFatturePA", "token") = 0 Then
                CreaColonnaInDB("TabElencoFatturePA", "token", "nvarchar(100) NULL")
                cl._sql_comando("UPDATE TabElencoFatturePA SET [token] = ''", "")
                CreaColonnaInDB("TabElencoFatturePA", "status", "nvarchar(100) NULL")
                cl._sql_comando("UPDATE TabElencoFatturePA SET [status] = ''", "")
                CreaColonnaInDB("TabElencoFatturePA", "status_desc", "nvarchar(100) NULL")
                cl._sql_comando("UPDATE TabElencoFatturePA SET [status_desc] = ''", "")
            End If
            Dim apikey As String = _ApiKeyFattPro()

            ' Without an API key the user is told that the feature needs a subscription, and no
            ' request is made.
            If Len2(apikey) = 0 Then
                MessageBox.Show("Questa procedura prevede la sottoscrizione a un servizio di invio fatture elettroniche." & vbCrLf & "Per maggiori informazioni contattare il supporto tecnico.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub
            End If
            Dim EmailTest As String = String.Empty
            Dim PasswordT As String = String.Empty
            Dim XMLDocFatt As String = My.Computer.FileSystem.ReadAllText(pathCompletoFileXML)
            ' The file text is sent as Base64 of its UTF-8 bytes. Base64 output contains only
            ' letters, digits and the characters +, / and =, so among the replacements below only
            ' those three actually change the string.
            Dim eencod As String = Convert.ToBase64String(Encoding.UTF8.GetBytes(XMLDocFatt))
            'url encode
            eencod = eencod.Replace("!", "%21")
            eencod = eencod.Replace("#", "%23")
            eencod = eencod.Replace("$", "%24")
            eencod = eencod.Replace("&", "%26")
            eencod = eencod.Replace(ChrW(&H27), "%27") 'Hash 39
            eencod = eencod.Replace("(", "%28")
            eencod = eencod.Replace(")", "%29")
            eencod = eencod.Replace("*", "%2A")
            eencod = eencod.Replace("+", "%2B")
            eencod = eencod.Replace(",", "%2C")
            eencod = eencod.Replace("/", "%2F")
            eencod = eencod.Replace(":", "%3A")
            eencod = eencod.Replace(";", "%3B")
            eencod = eencod.Replace("=", "%3D")
            eencod = eencod.Replace("?", "%3F")
            eencod = eencod.Replace("@", "%40")
            eencod = eencod.Replace("[", "%5B")
            eencod = eencod.Replace("]", "%5D")
            Dim postResult As String
            Dim actioone As String
            ' Premium subscriptions create the document directly. Other subscriptions load it, and
            ' a status query follows on success.
            If _TipoServizioFattProAttivo() = "Premium" Then
                actioone = "createDocument"
            Else
                actioone = "loadDocument"
            End If
            postResult = _postXMLFattPro(apikey, eencod, actioone, Nothing)
            ' _ricavaTag extracts the value of the named tag from the reply XML. Both values are
            ' trimmed before use.
            _returnCodeError = Trim(_ricavaTag(postResult, "returnCode")) 'Da xml restituito dalla api estraggo il valore returnCode
            Dim token As String = Trim(_ricavaTag(postResult, "token"))
            ' The token is stored before the return code is checked, so it is recorded even for
            ' rejected uploads. Single quotes are doubled to fit inside the SQL literal.
            cl._sql_comando("UPDATE TabElencoFatturePA SET [token] = '" & token.Replace("'", "''") & "' WHERE IDDocumento = '" & intIDDoc & "'", "")
            Select Case _returnCodeError
                ' Code 0 marks the row as sent. For loadDocument, a getStatus call with the new
                ' token fetches status and status_desc, and both are stored.
                Case 0
                    cl._sql_comando("UPDATE TabElencoFatturePA SET [XMLInviato] = 'True' WHERE IDDocumento = '" & intIDDoc & "'", "")
                    If actioone = "loadDocument" Then
                        postResult = _postXMLFattPro(apikey, eencod, "getStatus", token)
                        Dim statusStringa As String = Trim(_ricavaTag(postResult, "status"))
                        Dim status_desc As String = Trim(_ricavaTag(postResult, "status_desc"))
                        cl._sql_comando("UPDATE TabElencoFatturePA SET [status] = '" & statusStringa.Replace("'", "''") & "' WHERE IDDocumento = '" & intIDDoc & "'", "")
                        cl._sql_comando("UPDATE TabElencoFatturePA SET [status_desc] = '" & status_desc.Replace("'", "''") & "' WHERE IDDocumento = '" & intIDDoc & "'", "")
                    End If
                ' Code 9 still marks the row as sent, but adds an entry to the error log so the
                ' user sees it was accepted with errors.
                Case 9
                    cl._sql_comando("UPDATE TabElencoFatturePA SET [XMLInviato] = 'True' WHERE IDDocumento = '" & intIDDoc & "'", "")
                    Dim testoAllarme As String = Trim(clFatt.strDescrizioneDoc) & vbCrLf & "Inviata alla piattaforma con errori " & vbCrLf
                    CreaFileLogErrori(testoAllarme)
                ' Any other code leaves XMLInviato unchanged and logs the service description
                ' together with the document description.
                Case Else
                    Dim returnDescription As String = Trim(_ricavaTag(postResult, "description"))
                    Dim testoAllarme As String = Trim(clFatt.strDescrizioneDoc) & vbCrLf & "Documento non inviato - Descrizione errore: " & vbCrLf & returnDescription
                    CreaFileLogErrori(testoAllarme)
            End Select
        Catch ex As Exception
            LogErrore(ex)
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub btnApriPaginaServizio_Click(sender As Object, e As EventArgs) Handles btnApriPaginaServizio.Click
        ' Opens the service web page. No document state is touched.
        ApriPaginaServizioFatturaPro()
    End Sub
    ''' <summary>
    ''' Computes a line's taxable amount by applying up to five percent discounts in cascade, each
    ''' on the result of the previous one. For example, price 100 with discounts 10 and 5 gives 90,
    ''' then 85.5, and quantity 2 returns 171. Only the unit price is rounded, to SQL_intNumDecPrz
    ''' decimals, and the final product is returned unrounded.
    ''' </summary>
    Public Function CalcImponibileRiga(przUnitario As Decimal, qta As Decimal, valSc1 As Decimal, valsc2 As Decimal, valsc3 As Decimal, valsc4 As Decimal, valsc5 As Decimal) As Decimal
        Dim imponibRiga As Decimal
        Dim vsc1 As Decimal
        Dim vsc2 As Decimal
        Dim vsc3 As Decimal
        Dim vsc4 As Decimal
        Dim vsc5 As Decimal
        Dim totaleSconto As Decimal
        przUnitario = Math.Round(przUnitario, SQL_intNumDecPrz)
        ' A discount of 0 leaves the value unchanged, so unused discount slots can be passed as
        ' zero.
        vsc1 = przUnitario - ((przUnitario * valSc1) / 100)
        vsc2 = vsc1 - ((vsc1 * valsc2) / 100)
        vsc3 = vsc2 - ((vsc2 * valsc3) / 100)
        vsc4 = vsc3 - ((vsc3 * valsc4) / 100)
        vsc5 = vsc4 - ((vsc4 * valsc5) / 100)
        totaleSconto = vsc5
        imponibRiga = CDec(totaleSconto)
        Return qta * imponibRiga
    End Function

    ''' <summary>
    ''' Opens the XML folder in the shell. If the folder does not exist, the path dialog is shown
    ''' instead and the method exits, so the user has to click again to open the newly set folder.
    ''' </summary>
    Private Sub btnCartellaXML_Click(sender As Object, e As EventArgs) Handles btnCartellaXML.Click
        Try
            Dim strPath As String = _pathFileFattPA()
            If Not Directory.Exists(strPath) Then
                MessageBox.Show("Cartella o percorso non impostato" & vbCrLf & "Selezionare un percorso predefinito", "", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Dim form As New FormAggPath With {
                    .Owner = Me,
                    .NomeCartella = "FatturePAFileXML"
                }
                form.ShowDialog()
                Exit Sub
            End If

            Process.Start(strPath)
        Catch ex As Exception
            LogErrore(ex)
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnImpostazioni_Click(sender As Object, e As EventArgs) Handles btnImpostazioni.Click
        ' The settings dialog is modal. After it closes, the file name box is reloaded from clFatt
        ' for a single selection, because the settings can change the generated name.
        Dim formIMpostazioni As New ImpostazioniFatturaPA With {.Owner = Me}
        formIMpostazioni.ShowDialog()
        If CollectionDocSelect.Count = 1 Then
            Dim nomeFileFattura As String = clFatt.NOmeFIleXML
            txtNomeFIleXML.Text = nomeFileFattura
        End If

    End Sub

    ''' <summary>
    ''' This handler and the ones below give every button the same hover effect: Honeydew while the
    ''' pointer moves over it and GhostWhite when it leaves.
    ''' </summary>
    Private Sub btnClose_MouseMove(sender As Object, e As MouseEventArgs) Handles btnClose.MouseMove
        btnClose.BackColor = Color.Honeydew
    End Sub

    Private Sub btnClose_MouseLeave(sender As Object, e As EventArgs) Handles btnClose.MouseLeave
        btnClose.BackColor = Color.GhostWhite
    End Sub

    Private Sub btnApriPaginaServizio_MouseMove(sender As Object, e As MouseEventArgs) Handles btnApriPaginaServizio.MouseMove
        btnApriPaginaServizio.BackColor = Color.Honeydew
    End Sub

    Private Sub btnApriPaginaServizio_MouseLeave(sender As Object, e As EventArgs) Handles btnApriPaginaServizio.MouseLeave
        btnApriPaginaServizio.BackColor = Color.GhostWhite
    End Sub

    Private Sub btnSalvaEInviaAServizio_MouseMove(sender As Object, e As MouseEventArgs) Handles btnSalvaEInviaAServizio.MouseMove
        btnSalvaEInviaAServizio.BackColor = Color.Honeydew
    End Sub

    Private Sub btnSalvaEInviaAServizio_MouseLeave(sender As Object, e As EventArgs) Handles btnSalvaEInviaAServizio.MouseLeave
        btnSalvaEInviaAServizio.BackColor = Color.GhostWhite
    End Sub

    Private Sub btnSalvaFileXML_MouseMove(sender As Object, e As MouseEventArgs) Handles btnSalvaFileXML.MouseMove
        btnSalvaFileXML.BackColor = Color.Honeydew
    End Sub

    Private Sub btnSalvaFileXML_MouseLeave(sender As Object, e As EventArgs) Handles btnSalvaFileXML.MouseLeave
        btnSalvaFileXML.BackColor = Color.GhostWhite
    End Sub

    Private Sub btnImpostazioni_MouseMove(sender As Object, e As MouseEventArgs) Handles btnImpostazioni.MouseMove
        btnImpostazioni.BackColor = Color.Honeydew
    End Sub

    Private Sub btnImpostazioni_MouseLeave(sender As Object, e As EventArgs) Handles btnImpostazioni.MouseLeave
        btnImpostazioni.BackColor = Color.GhostWhite
    End Sub

    Private Sub btnCartellaXML_MouseMove(sender As Object, e As MouseEventArgs) Handles btnCartellaXML.MouseMove
        btnCartellaXML.BackColor = Color.Honeydew
    End Sub

    Private Sub btnCartellaXML_MouseLeave(sender As Object, e As EventArgs) Handles btnCartellaXML.MouseLeave
        btnCartellaXML.BackColor = Color.GhostWhite
    End Sub

    ''' <summary>
    ''' Returns False as soon as a detail line of intIDDocumento has a zero unit price, unless its
    ''' IDTipologiaArticolo is 99. A document with no detail lines returns True.
    ''' </summary>
    Public Function VerificaDatiInFattura() As Boolean
        Dim esito As Boolean = True
        Dim ds As New DataSet
        Dim intIDTipologiaArticolo As Integer
        Dim intIDArticolo As Integer
        Dim descrizione As String
        Dim przUnitario As Decimal
        ds = cl._DataSet("SELECT IDDocumento, IDTipoDocumento,IDTipologiaArticolo,IDarticolo,PrezzoUnitario, Descrizione FROM TabDocumenti_Dettaglio WHERE IDDocumento = '" & intIDDocumento & "'", "AZIENDA")

        For i = 0 To ds.Tables(0).Rows.Count - 1
            intIDTipologiaArticolo = ds.Tables(0).Rows(i).Item("IDTipologiaArticolo")
            intIDArticolo = ds.Tables(0).Rows(i).Item("IDarticolo")
            descrizione = ds.Tables(0).Rows(i).Item("Descrizione")
            przUnitario = ds.Tables(0).Rows(i).Item("PrezzoUnitario")

            ' Lines of tipologia 99 are exempt from the price check.
            If intIDTipologiaArticolo <> 99 Then
                If przUnitario = 0 Then
                    esito = False
                    Exit For
                End If
            End If
        Next

        Return esito
    End Function

    ''' <summary>
    ''' Checks that the current company has every seller field the invoice requires. It collects all
    ''' missing fields into one message instead of stopping at the first one.
    ''' </summary>
    Public Function VerificaDatiCedente() As Boolean
        Dim esito As Boolean = True
        Dim msg As New Text.StringBuilder
        Dim ds As New DataSet
        Dim strCodStatoCedente As String
        Dim strCodFiscaleCedente As String
        Dim strPIVACedente As String
        Dim strCodRegimeFiscaleCedente As String
        Dim strIndirizzoCedente As String
        Dim strComuneCedente As String
        Dim strCAPCedente As String
        Dim strProvinciaCedente As String
        ds = cl._DataSet("SELECT * FROM AZIENDA WHERE IDAzienda = '" & intIDAziendaCorrente & "'", "AZIENDA")
        ' If more than one row matches, the values from the last row are the ones checked.
        For i = 0 To ds.Tables(0).Rows.Count - 1
            strCodStatoCedente = ds.Tables(0).Rows(i).Item("CodStato").ToString
            strCodFiscaleCedente = ds.Tables(0).Rows(i).Item("CodiceFiscale").ToString
            strPIVACedente = ds.Tables(0).Rows(i).Item("PartitaIVA").ToString

            strCodRegimeFiscaleCedente = ds.Tables(0).Rows(i).Item("CodRegimeFiscale").ToString

            strIndirizzoCedente = ds.Tables(0).Rows(i).Item("Indirizzo").ToString
            strComuneCedente = ds.Tables(0).Rows(i).Item("Città").ToString
            strCAPCedente = ds.Tables(0).Rows(i).Item("Cap").ToString
            strProvinciaCedente = ds.Tables(0).Rows(i).Item("Provincia").ToString
        Next
        If Len2(strCodStatoCedente) = 0 Then
            msg.Append("- Codice Paese Cedente/Trasmittente")
            msg.Append(vbCrLf)
            esito = False
        End If
        If Len2(strCodFiscaleCedente) = 0 Then
            msg.Append("- Codice fiscale Cedente/Trasmittente")
            msg.Append(vbCrLf)
            esito = False
        End If
        If Len2(strPIVACedente) = 0 Then
            msg.Append("- Partita Iva Cedente/Trasmittente")
            msg.Append(vbCrLf)
            esito = False
        End If
        If Len2(strCodRegimeFiscaleCedente) = 0 Then
            msg.Append("- Codice Regime Fiscale")
            msg.Append(vbCrLf)
            esito = False
        End If
        If Len2(strIndirizzoCedente) = 0 Then
            msg.Append("- Indirizzo Cedente/Trasmittente")
            msg.Append(vbCrLf)
            esito = False
        End If
        If Len2(strComuneCedente) = 0 Then
            msg.Append("- Comune Cedente/Trasmittente")
            msg.Append(vbCrLf)
            esito = False
        End If
        If Len2(strCAPCedente) = 0 Then
            msg.Append("- C.A.P. Cedente/Trasmittente")
            msg.Append(vbCrLf)
            esito = False
        End If
        If Len2(strProvinciaCedente) = 0 Then
            msg.Append("- Provincia Cedente/Trasmittente")
            msg.Append(vbCrLf)
            esito = False
        End If
        ' When fields are missing, the settings dialog opens so the user can complete them. The
        ' return value still reflects the data before the dialog, so a caller must check again
        ' after the user edits it.
        If esito = False Then
            MessageBox.Show("I seguenti campi sono obbligatori: " & vbCrLf & msg.ToString, "Dati Azienda/Trasmittente non completi", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Dim formIMpostazioni As New ImpostazioniFatturaPA With {.Owner = Me}
            formIMpostazioni.ShowDialog()
            If CollectionDocSelect.Count = 1 Then
                Dim nomeFileFattura As String = clFatt.NOmeFIleXML
                txtNomeFIleXML.Text = nomeFileFattura
            End If

        End If
        Return esito
    End Function

    Private Sub GenFattSelezionate_Load(sender As Object, e As EventArgs) Handles Me.Load
        Icon = IconaProgramma()

        chkFIleOttimizzato.Checked = cl.sqlScalar_bit("SELECT TOP 1 XMLSpecifFattPro FROM TAB_PARAMETRI")
        lblGenerazioneInCorso.Text = "Numero documenti selezionati: " & CollectionDocSelect.Count

        ' un solo documento: progressivo e nome del file si possono vedere e cambiare prima della generazione
        If CollectionDocSelect.Count = 1 Then
            intIDDocumento = CInt(CollectionDocSelect(1))
            LeggiDatiInTabElencoFatturePA(intIDDocumento)
            clFatt.NumProgressivoFileXML = intIDnumProgressivo
            txtNumProgressivoFIle.Text = intIDnumProgressivo
            txtNomeFIleXML.Text = clFatt.NOmeFIleXML
            ImpostaStatoInvioAllaPiattaforma(intIDDocumento)
            TabControl1.SelectedTab = TabPageSingola
        Else
            TabControl1.SelectedTab = TabPageMultiplo
        End If
    End Sub

    Private Sub btnSalvaFileXML_Click(sender As Object, e As EventArgs) Handles btnSalvaFileXML.Click
        _InviaWebServices = False
        AvviaGenerazioneXML()
    End Sub

    Private Sub btnSalvaEInviaAServizio_Click(sender As Object, e As EventArgs) Handles btnSalvaEInviaAServizio.Click
        If ControllaDatiPerInvio() = False Then Exit Sub
        _InviaWebServices = True
        AvviaGenerazioneXML()
    End Sub

    ''' <summary>
    ''' Controlli comuni ai due pulsanti, poi la generazione parte in BackGroundWorkerFatt.
    ''' </summary>
    Private Sub AvviaGenerazioneXML()
        If BackGroundWorkerFatt.IsBusy Then Exit Sub
        If CollectionDocSelect.Count = 0 Then Exit Sub
        If ControllaDatiXML() = False Then Exit Sub
        If VerificaDatiCedente() = False Then Exit Sub

        _fileXmlOttimizzatoZenvobex = False
        EliminaFileLog()

        lblCompletato.Visible = False
        ProgressBar1.Value = 0
        Me.Cursor = Cursors.WaitCursor
        Attendere.Show()

        BackGroundWorkerFatt.RunWorkerAsync()
    End Sub

    Private Sub BackGroundWorkerFatt_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackGroundWorkerFatt.DoWork
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        Dim numDoc As Integer = CollectionDocSelect.Count
        Dim progrScelto As Integer = clFatt.NumProgressivoFileXML

        For i As Integer = 1 To numDoc
            If worker.CancellationPending Then
                e.Cancel = True
                Exit For
            End If

            intIDDocumento = CInt(CollectionDocSelect(i))
            clFatt.DatiFattura(intIDDocumento)
            LeggiDatiInTabElencoFatturePA(intIDDocumento)

            ' con un solo documento vale il progressivo mostrato (e forse cambiato) in txtNumProgressivoFIle
            If numDoc = 1 And progrScelto <> 0 Then intIDnumProgressivo = progrScelto

            clFatt.NumProgressivoFileXML = intIDnumProgressivo
            strNomeFileXML = clFatt.NOmeFIleXML

            ' i dati mancanti del committente vanno nel file di log e il documento viene saltato
            If VerificaDatiDocumento_Committente() = True Then
                WriteXML()
                If _InviaWebServices Then InviaAlServizioWeb(intIDDocumento)
            End If

            worker.ReportProgress(CInt(i * 100 / numDoc))
        Next
    End Sub

    Private Sub BackGroundWorkerFatt_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackGroundWorkerFatt.ProgressChanged
        lblAvanzamento.Visible = True
        lblAvanzamento.Text = "Stato aggiornamento: " & e.ProgressPercentage & "%"
        ProgressBar1.Value = e.ProgressPercentage
    End Sub
End Class
