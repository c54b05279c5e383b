Imports System.IO
Imports Microsoft.Reporting.WinForms

''' <summary>
''' Dialog that turns the documents chosen by the caller into PDF files. The caller must call
''' ValorizzaVariabili before showing it, because Load reads the subfolder that method sets. Confirm
''' then either renders every document in one pass (ConfermaInvio) or renders them grouped by
''' customer (Conferma_InviaPerOgniDestinatario). Each StampaPDF* method renders one document into
''' the shared strPercorsoDefaultPdf folder and appends the written path to CollectionAllegatiEmail.
''' </summary>
Public Class SelPathFilePDF
    ''' <summary>
    ''' The viewer used only as a rendering engine, never shown. Each loop iteration assigns a new
    ''' instance before calling a StampaPDF* method, because every one of those methods disposes it
    ''' when it finishes.
    ''' </summary>
    Private WithEvents rptFattura As ReportViewer
    ''' <summary>
    ''' Set by the caller. True opens the e-mail window with the generated PDFs attached; false
    ''' shows a count message and opens the output folder instead.
    ''' </summary>
    Public bitInviaEmailDopoPdf As Boolean
    ''' <summary>
    ''' When it has no tables, Confirm takes the single-batch path. Otherwise it must contain a
    ''' "TabClienti" table with an IDAnagrafica column, and a "TabDocumenti" table with IDAnagrafica
    ''' and IDDocumento columns, for the per-customer path.
    ''' </summary>
    Public _DSElencoDocInvioMultiplo As New System.Data.DataSet
    ''' <summary>
    ''' Full paths of the PDFs written since the last clear. Both confirm paths attach these paths
    ''' to the e-mail window, then clear the collection. In per-customer mode it is cleared after
    ''' each customer, so each e-mail gets only that customer's files.
    ''' </summary>
    Dim CollectionAllegatiEmail As New Collection
    ''' <summary>
    ''' When true, ConfermaInvio skips the recipient lookup, so the recipient box stays empty. The
    ''' flag is also forwarded to the e-mail window.
    ''' </summary>
    Public bitInviaEmailAlCommercialista As Boolean
    ''' <summary>
    ''' Reset to False on each Confirm click, and set to True by any StampaPDF* method whose file
    ''' write fails. Both confirm paths check it after rendering and close the dialog without
    ''' sending or opening anything.
    ''' </summary>
    Dim CreazionePdfInError As Boolean

    ''' <summary>
    ''' Document type code, set only by ValorizzaVariabili. It selects the subfolder in
    ''' ValorizzaVariabili and the render method in both confirm loops: 1/14 DDT, 2/7/8/9 through
    ''' StampaPDFFatture, 4 purchase order, 5 sales order, 6 quote, 12 credit note.
    ''' </summary>
    Dim intTipoDocumento As Integer
    ''' <summary>
    ''' Starts as the ID given to ValorizzaVariabili. ConfermaInvio overwrites it with each selected
    ''' ID, so after its loop it holds the last document, whose customer becomes the e-mail
    ''' recipient.
    ''' </summary>
    Dim intIDDocAttivo As Integer
    ''' <summary>
    ''' Read directly by StampaPDFFatture, not through its parameter. Callers therefore set this
    ''' field just before calling it: from SQL_RicavaTipoFatt for types 2 and 8, Nothing for type 9,
    ''' and left as given for type 7.
    ''' </summary>
    Dim strTipoFattura As String
    Dim strTipoDDT As String
    Dim strTipoPreventivo As String

    ''' <summary>
    ''' Holds the base folder from _PathFilePDF or the folder browser until Confirm. Confirm appends
    ''' strCartellDoc, so from then on it is the exact folder the StampaPDF* methods write into.
    ''' </summary>
    Dim strPercorsoDefaultPdf As String
    ' Base folder from _PathFilePDF or the folder browser, without the document subfolder.
    Dim strPercorsoBasePdf As String
    ''' <summary>
    ''' Subfolder with a leading backslash, for example "\Fatture", appended to the base folder.
    ''' Types 3, 9, 10, 11 and 13 never set it, so their PDFs go directly into the base folder.
    ''' </summary>
    Dim strCartellDoc As String
    Dim strDenominazioneAzienda As String
    Dim strDescrizioneSpese As String
    Dim strDestinatario As String
    Dim strDestinazione As String
    'TestataFatture
    ' CedenteCommittente
    ' 2 indirizzi
    Dim strSocietà As String
    Dim strIndirizzo1 As String
    Dim strCap1 As String
    Dim strCittà1 As String
    Dim strProvincia1 As String
    Dim strCF As String
    Dim strPiva As String
    Dim strNazione As String
    Dim strSocietà2 As String
    Dim strIndirizzo2 As String
    Dim strCap2 As String
    Dim strCittà2 As String
    Dim strProvincia2 As String
    Dim strNazione2 As String
    'DaticCedente/Prestatore
    Dim strDatiAzienda As String
    Dim strIndirizzoAzienda As String
    Dim strCittàAzienda As String
    Dim strProvAzienda As String
    Dim strCapAzienda As String
    Dim strPivaAzienda As String
    Dim strTelefonoAzienda As String
    Dim strTelefonoAzienda2 As String
    Dim strFaxAzienda As String
    Dim strIndirizzoSede1 As String
    Dim strCapSede1 As String
    Dim strCittàSede1 As String
    Dim strProvSede1 As String
    Dim strIndirizzoSede2 As String
    Dim strCapSede2 As String
    Dim strCittàSede2 As String
    Dim strProvSede2 As String
    Dim strNumCCIA As String
    Dim strSitoWeb As String
    Dim strEmail As String

    ' VariabiliFatture
    Dim strImponibile As String
    Dim strImposta As String
    Dim strAliqiva As String
    Dim strDescrizIVA As String
    Dim strScadenze As String
    Dim strSconto As String
    Dim strNumeroDocumento As String
    Dim strPercRitAcconto As String
    Dim strRitAcconto As String
    Dim strNettoAPagare As String
    Dim strMsgRitAcconto As String
    Dim strCausaleTrasporto As String
    Dim strSpedizioneMezzo As String
    Dim strVettore As String
    Dim strPorto As String
    Dim strColliAspetto As String
    Dim strPeso As String
    Dim strColliNum As String
    Dim strDataTrasporto As String
    Dim strOraTrasporto As String
    Dim valAliqIVASpese As Decimal
    Dim valImportoSpese As Decimal
    Dim strDescrizioneSpesa As String
    Dim strPrezzoSpesa As String
    Dim strAliqIvaSpesa As String
    Dim strNoteGeneriche As String
    Dim strNotePieDiPagina As String
    Dim strModalitàPagamento As String
    Dim strTotIVA As String
    Dim strTotImponibile As String
    Dim strTotIVato As String
    Dim strAliquotaIVA As String
    Dim DataDoc As Date
    Dim bitStampaPrzIvati As Boolean
    ''' <summary>
    ''' Document IDs selected by the caller, iterated by ConfermaInvio and converted with
    ''' Convert.ToInt32. Its Count drives the progress bar, the "N° File selezionati" label and the
    ''' final "Documenti Pdf Creati" message.
    ''' </summary>
    Dim CollectionDocSelect As New Collection
    Public pathCartellaReport As String = My.Application.Info.DirectoryPath & "\Report"
    Dim FileReportFattAccSkTr As String = "\FattAccomp_SKTrasp.rdlc"
    Dim FileReportFattAcc As String
    Dim FileReportFattImm As String
    ''' <summary>
    ''' Passed unchanged to the DDT and invoice parameter builders.
    ''' </summary>
    Dim _intDataProdLottoUgualeDataDoc As Integer
    ''' <summary>
    ''' Only forwarded to the e-mail window.
    ''' </summary>
    Public _bitUnicoNominativo As Boolean

    ''' <summary>
    ''' Runs on first show, after ValorizzaVariabili has set strCartellDoc. The text box then shows
    ''' the base path plus subfolder, for example "D:\Doc" and "\DDT" give "D:\Doc\DDT". An empty
    ''' configured path leaves the box empty, and Confirm will refuse to run.
    ''' </summary>
    Private Sub SelPathFilePDF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        ' Clears the shared last-PDF path so a value from an earlier run is not reused; each
        ' StampaPDF* method sets it again.
        Percorso_Nome_PDF = Nothing
        strPercorsoDefaultPdf = Trim(_PathFilePDF())
        strPercorsoBasePdf = strPercorsoDefaultPdf
        If Len2(strPercorsoDefaultPdf) <> 0 Then
            txtPercorsoPDF.Text = strPercorsoDefaultPdf & strCartellDoc
        End If

    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        ' Forces a collection before closing, in line with DisposeMe's use between documents.
        GC.Collect()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The flag is reset here so a failure from an earlier attempt does not stop this one. A
    ''' DataSet with no tables means one batch for all selected IDs; any table means per-customer
    ''' batches read from that DataSet.
    ''' </summary>
    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click
        CreazionePdfInError = False
        If _DSElencoDocInvioMultiplo.Tables.Count = 0 Then
            ConfermaInvio()
            Exit Sub
        Else
            Conferma_InviaPerOgniDestinatario()
        End If
    End Sub
    ''' <summary>
    ''' Single-batch flow: prepare the output folder, render every selected ID with the method for
    ''' intTipoDocumento, then either open one e-mail with all files attached or open the folder.
    ''' The dialog closes at the end, on any exception, and when a file write has failed.
    ''' </summary>
    Public Sub ConfermaInvio()
        Dim StrPrefNome As String
        Try
            ' Only the text box is checked for emptiness. The folder actually used comes from
            ' strPercorsoDefaultPdf and strCartellDoc, which the text box mirrors after Load or a
            ' browse.
            If Len2(Me.txtPercorsoPDF.Text) = 0 Then
                MessageBox.Show("Inserire il percorso!")
                Exit Sub

            Else
                ' Creates the document subfolder when missing; both branches then make
                ' strPercorsoDefaultPdf the full target folder. The StampaPDF* methods build file
                ' names from this field, so the order matters.
                Directory.CreateDirectory(strPercorsoBasePdf & strCartellDoc)
                strPercorsoDefaultPdf = strPercorsoBasePdf & strCartellDoc

            End If
            ' With no selected IDs the method returns after the folder has been created, without a
            ' message or closing the dialog.
            If CollectionDocSelect.Count = 0 Then Exit Sub

            ProgressBar1.Visible = True
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = ProgressBar1.Minimum
            ' One step per selected ID, so three documents advance the bar through 1, 2 and 3. IDs
            ' whose type has no Case still advance it.
            ProgressBar1.Maximum = CollectionDocSelect.Count

            Dim intCountProgBar As Integer = 0
            Dim intCont As Integer = 0
            For Each IDDoc In CollectionDocSelect
                ' Collects garbage before each document, because every iteration creates and
                ' disposes a ReportViewer and fresh DataSets.
                DisposeMe()
                intCont = intCont + 1
                lblContaEmail.Visible = True
                lblContaEmail.Text = "Preparazione in corso... PDF " & intCont & " di " & CollectionDocSelect.Count
                ' A non-numeric entry in the collection throws here, and the outer Catch closes
                ' the dialog.
                intIDDocAttivo = Convert.ToInt32(IDDoc)

                ' A new viewer for each document, because the StampaPDF* method called below
                ' disposes it after rendering.
                rptFattura = New ReportViewer

                ' Types with no Case here (3, 10, 11, 13) produce no PDF and add no attachment,
                ' but are still counted in the progress and the final message.
                Select Case intTipoDocumento


                    Case 1, 14
                        'Documento di Trasporto DDT
                        StampaPDFDDT(intIDDocAttivo, intTipoDocumento, Trim(cmbTipoDiReport.Text), bitStampaPrzIvati, _intDataProdLottoUgualeDataDoc)

                        StrPrefNome = "del DDT"

                    Case 2, 8 ' Fatture / 8
                        ' Re-read for each ID, because a selection of type 2 or 8 can mix invoice
                        ' kinds; StampaPDFFatture picks its template and file prefix from this
                        ' field.
                        strTipoFattura = SQL_RicavaTipoFatt(intIDDocAttivo)

                        StampaPDFFatture(intIDDocAttivo, intTipoDocumento, strTipoFattura, bitStampaPrzIvati, _intDataProdLottoUgualeDataDoc)
                        StrPrefNome = "della fattura"

                    Case 9
                        ' Cleared so no FIMM, FACC or FNDA prefix from an earlier document is
                        ' applied to this one.
                        strTipoFattura = Nothing

                        StampaPDFFatture(intIDDocAttivo, intTipoDocumento, strTipoFattura, bitStampaPrzIvati, _intDataProdLottoUgualeDataDoc)
                        StrPrefNome = "della ricevuta fiscale"


                    ' Uses strTipoFattura exactly as ValorizzaVariabili stored it.
                    Case 7
                        StampaPDFFatture(intIDDocAttivo, intTipoDocumento, strTipoFattura, bitStampaPrzIvati, _intDataProdLottoUgualeDataDoc)
                        StrPrefNome = "della fattura proforma"
                    Case 4
                        StampaPDFOrdineAcquisto(intIDDocAttivo, intTipoDocumento, bitStampaPrzIvati)
                        StrPrefNome = "dell'ordine"


                    Case 5
                        StampaPDFOrdineVendita(intIDDocAttivo, intTipoDocumento, bitStampaPrzIvati)
                        StrPrefNome = "dell'ordine"


                    Case 6
                        StampaPDFPreventivo(intIDDocAttivo, intTipoDocumento, Trim(cmbTipoDiReport.Text), bitStampaPrzIvati)
                        StrPrefNome = "del preventivo"
                    Case 12
                        StampaPDFNoteAccredito(intIDDocAttivo, intTipoDocumento, bitStampaPrzIvati)
                        StrPrefNome = "della nota di accredito"
                End Select

                intCountProgBar = intCountProgBar + 1
                ProgressBar1.Value = intCountProgBar

            Next
            ' Any failed file write cancels the whole batch. Files already written stay on disk,
            ' and the attachment list is discarded.
            If CreazionePdfInError = True Then
                CollectionAllegatiEmail.Clear()
                DisposeMe()
                Me.Close()
                Exit Sub
            End If
            If bitInviaEmailDopoPdf = True Then
                Dim IdDestinatario As Integer
                Dim StrdestinatarioMail As String
                If bitInviaEmailAlCommercialista = False Then
                    ' The recipient comes from the customer of intIDDocAttivo, which after the
                    ' loop is the last selected document. With several customers in the selection
                    ' only that one is addressed.
                    IdDestinatario = cl._sqlScalar_int("select IDAnagrafica from TabDocumenti WHERE IDDocumento = '" & intIDDocAttivo & "'", Nothing)
                    StrdestinatarioMail = cl.sqlScalar_str("select Email from ANAGRAFICA WHERE IDAnagrafica = '" & IdDestinatario & "'")
                End If



                Dim FINESTRAInviaEmail As frmInviaEmail
                ' Without privilege 25 the method returns here. The dialog stays open, the PDFs
                ' stay on disk and CollectionAllegatiEmail is not cleared.
                If verificaPrivilegi(25, intIDUtenteConnesso) = False Then Exit Sub

                FINESTRAInviaEmail = New frmInviaEmail
                FINESTRAInviaEmail.Owner = Me

                FINESTRAInviaEmail.txtDestinatario.Text = StrdestinatarioMail
                ' StrPrefNome was set by the last Case that ran; all IDs share intTipoDocumento,
                ' so it describes the whole batch.
                FINESTRAInviaEmail.txtOggetto.Text = "Invio in allegato il PDF " & StrPrefNome

                FINESTRAInviaEmail.bitInviaEmailAlCommercialista = bitInviaEmailAlCommercialista
                FINESTRAInviaEmail.intIDDocAttivo = intIDDocAttivo
                FINESTRAInviaEmail._bitUnicoNominativo = _bitUnicoNominativo
                ' Each written path is passed as both arguments of AllegaFIle.
                For Each pdfall In CollectionAllegatiEmail

                    FINESTRAInviaEmail.AllegaFIle(pdfall, pdfall)
                Next

                ' Modal, so the dialog closes only after the e-mail window is dismissed.
                FINESTRAInviaEmail.ShowDialog()
            Else
                ' The count is the number of selected IDs, not the number of files actually
                ' written.
                MessageBox.Show("N° " & CollectionDocSelect.Count & " Documenti Pdf Creati in " & vbCrLf & strPercorsoDefaultPdf)

                If Not Directory.Exists(strPercorsoDefaultPdf) Then
                    Directory.CreateDirectory(strPercorsoDefaultPdf)
                End If

                ' Starting a folder path through the shell opens it in Explorer.
                Process.Start(strPercorsoDefaultPdf)
            End If
            ' Cleared before closing so nothing carries over if the same instance is confirmed
            ' again.
            CollectionAllegatiEmail.Clear()
            DisposeMe()
            Me.Close()
        Catch ex As System.Exception
            ' Any exception during preparation or rendering ends here, with the exception message
            ' followed by fixed text. Files written before the failure remain on disk.
            MessageBox.Show(ex.Message & "MEMORIA INSUFFICIENTE", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            DisposeMe()
            Me.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Per-customer flow. For each row of TabClienti, render that customer's documents from
    ''' TabDocumenti, then open one e-mail (or the folder) for just that batch. The attachment list
    ''' is cleared between customers, and the progress bar counts customers rather than documents.
    ''' </summary>
    Public Sub Conferma_InviaPerOgniDestinatario()
        Try
            If Len2(Me.txtPercorsoPDF.Text) = 0 Then
                MessageBox.Show("Inserire il percorso!")
                Exit Sub

            Else
                ' Same folder preparation as in ConfermaInvio; it must run before any StampaPDF*
                ' call, which write into strPercorsoDefaultPdf.
                Directory.CreateDirectory(strPercorsoBasePdf & strCartellDoc)
                strPercorsoDefaultPdf = strPercorsoBasePdf & strCartellDoc

            End If
            Dim intContaDestinatari As Integer = 0
            ProgressBar1.Visible = True
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = ProgressBar1.Minimum
            ' One step per customer row, advanced only after that customer's documents are
            ' rendered and sent.
            ProgressBar1.Maximum = _DSElencoDocInvioMultiplo.Tables("TabClienti").Rows.Count
            Dim intCountProgBar As Integer = 0
            Dim intContaStampaMulti As Integer = 0
            For Each clienti As DataRow In _DSElencoDocInvioMultiplo.Tables("TabClienti").Rows

                DisposeMe()
                intContaStampaMulti += 1
                lblContaEmail.Visible = True
                lblContaEmail.Text = "Preparazione in corso... E-mail " & intContaStampaMulti & " di " & _DSElencoDocInvioMultiplo.Tables("TabClienti").Rows.Count

                Dim IDAnagrafica As Integer

                'ciclo i documenti e do l'ok alla stampa
                IDAnagrafica = clienti.Item("IDAnagrafica").ToString
                ' Picks this customer's documents from the caller's TabDocumenti table; each
                ' customer's files are written before that customer's e-mail opens.
                Dim fattureCliente() As DataRow = _DSElencoDocInvioMultiplo.Tables("TabDocumenti").Select("IDAnagrafica  = '" & IDAnagrafica & "'")
                Dim intIDDoc As Integer

                For i = 0 To fattureCliente.Count - 1


                    ' Text-to-Integer conversion of the document ID. intIDDocAttivo is not updated
                    ' here, so the e-mail window gets the ID set by ValorizzaVariabili.
                    intIDDoc = fattureCliente(i).Item("IDDocumento").ToString

                    ' A new viewer for each document, because the StampaPDF* method disposes it.
                    rptFattura = New ReportViewer

                    Select Case intTipoDocumento


                        Case 1, 14
                            'Documento di Trasporto DDT
                            StampaPDFDDT(intIDDoc, intTipoDocumento, Trim(cmbTipoDiReport.Text), bitStampaPrzIvati, _intDataProdLottoUgualeDataDoc)

                        Case 2, 8 ' Fatture / 8
                            ' Re-read for each document, because one customer may have invoices of
                            ' different kinds.
                            strTipoFattura = SQL_RicavaTipoFatt(intIDDoc)

                            StampaPDFFatture(intIDDoc, intTipoDocumento, strTipoFattura, bitStampaPrzIvati, _intDataProdLottoUgualeDataDoc)
                        Case 9
                            strTipoFattura = Nothing

                            StampaPDFFatture(intIDDoc, intTipoDocumento, strTipoFattura, bitStampaPrzIvati, _intDataProdLottoUgualeDataDoc)


                        Case 7
                            StampaPDFFatture(intIDDoc, intTipoDocumento, strTipoFattura, bitStampaPrzIvati, _intDataProdLottoUgualeDataDoc)

                        Case 4
                            StampaPDFOrdineAcquisto(intIDDoc, intTipoDocumento, bitStampaPrzIvati)

                        Case 5
                            StampaPDFOrdineVendita(intIDDoc, intTipoDocumento, bitStampaPrzIvati)

                        Case 6
                            StampaPDFPreventivo(intIDDoc, intTipoDocumento, Trim(cmbTipoDiReport.Text), bitStampaPrzIvati)
                        Case 12
                            StampaPDFNoteAccredito(intIDDoc, intTipoDocumento, bitStampaPrzIvati)

                    End Select
                Next
                ' Checked after each customer. Earlier customers' e-mails have already been shown,
                ' and a failure stops every later customer without processing them.
                If CreazionePdfInError = True Then
                    CollectionAllegatiEmail.Clear()
                    DisposeMe()
                    Me.Close()
                    Exit Sub
                End If
                If bitInviaEmailDopoPdf = True Then
                    Dim StrdestinatarioMail As String
                    ' The recipient is the e-mail address of the current customer row, not of a
                    ' document.
                    StrdestinatarioMail = cl.sqlScalar_str("select Email from ANAGRAFICA WHERE IDAnagrafica = '" & IDAnagrafica & "'")
                    Dim FINESTRAInviaEmail As frmInviaEmail
                    ' Without privilege 25 the method returns before this customer's e-mail. The
                    ' dialog stays open and the remaining customers are skipped.
                    If verificaPrivilegi(25, intIDUtenteConnesso) = False Then Exit Sub

                    FINESTRAInviaEmail = New frmInviaEmail
                    FINESTRAInviaEmail.Owner = Me

                    FINESTRAInviaEmail.txtDestinatario.Text = StrdestinatarioMail
                    ' The subject is a fixed text, whatever the document type.
                    FINESTRAInviaEmail.txtOggetto.Text = "Invio in allegato .PDF Fattura N.... "

                    FINESTRAInviaEmail.bitInviaEmailAlCommercialista = bitInviaEmailAlCommercialista
                    FINESTRAInviaEmail.intIDDocAttivo = intIDDocAttivo
                    ' The e-mail window also receives the full original selection, not just this
                    ' customer's documents.
                    FINESTRAInviaEmail.CollectionDocSelect = CollectionDocSelect

                    FINESTRAInviaEmail._bitUnicoNominativo = _bitUnicoNominativo
                    For Each pdfall In CollectionAllegatiEmail

                        FINESTRAInviaEmail.AllegaFIle(pdfall, pdfall)
                    Next

                    FINESTRAInviaEmail.ShowDialog()
                    FINESTRAInviaEmail.Dispose()
                ElseIf intContaStampaMulti = _DSElencoDocInvioMultiplo.Tables("TabClienti").Rows.Count Then
                    ' Shown once, after the last customer, when e-mail is off. The count shown is
                    ' the whole selection, and the folder is opened once.
                    MessageBox.Show("N° " & CollectionDocSelect.Count & " Documenti Pdf Creati in " & vbCrLf & strPercorsoDefaultPdf)

                    If Not Directory.Exists(strPercorsoDefaultPdf) Then
                        Directory.CreateDirectory(strPercorsoDefaultPdf)
                    End If

                    Process.Start(strPercorsoDefaultPdf)
                End If
                ' Cleared so the next customer's e-mail attaches only the files rendered for that
                ' customer.
                CollectionAllegatiEmail.Clear()

                intCountProgBar = intCountProgBar + 1
                ProgressBar1.Value = intCountProgBar

            Next

            DisposeMe()
            Me.Close()
        Catch ex As System.Exception
            MessageBox.Show(ex.Message & "MEMORIA INSUFFICIENTE", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            DisposeMe()
            Me.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Must be called before the form is shown. It stores the batch settings, fills the labels, and
    ''' sets the subfolder and report choices for the document type. OrdinaCollection is applied to
    ''' the ID collection before the collection is kept and counted.
    ''' </summary>
    Public Sub ValorizzaVariabili(intTipODoc As Integer, _
                                  intIDDoc As Integer, _
                                  TipoFattura As String, _
                                  TipoDDt As String, _
                                  TipoPreventivo As String, _
                                  StampaPrzIvati As Boolean, _
                                  CollDocSelct As Collection, intDataProdLottoUgualeDataDoc As Integer)
        _intDataProdLottoUgualeDataDoc = intDataProdLottoUgualeDataDoc
        Call OrdinaCollection(CollDocSelct)
        intTipoDocumento = intTipODoc
        intIDDocAttivo = intIDDoc
        strTipoFattura = TipoFattura
        strTipoDDT = TipoDDt
        strTipoPreventivo = TipoPreventivo
        bitStampaPrzIvati = StampaPrzIvati
        ' The report-type combo and its label are hidden by default; only the DDT types show them.
        cmbTipoDiReport.Items.Clear()
        cmbTipoDiReport.Visible = False
        lblTipoReport.Visible = False
        CollectionDocSelect = CollDocSelct
        lblNFileSelez.Text = "N° File selezionati " & CollectionDocSelect.Count
        If CollectionDocSelect.Count > 1 Then
            lblMsgNFile.Text = "I file verrano salvati nel seguente percorso "
        Else
            lblMsgNFile.Text = "Il file verrà salvato nel seguente percorso "
        End If
        Select Case intTipoDocumento

            ' The DDT report names added here are compared word for word in StampaPDFDDT, so
            ' renaming an item requires the same change there.
            Case 1, 14
                strCartellDoc = "\DDT"
                cmbTipoDiReport.Visible = True
                lblTipoReport.Visible = True
                cmbTipoDiReport.Items.Clear()
                cmbTipoDiReport.Items.Add("DDT Classico senza Prezzi")
                cmbTipoDiReport.Items.Add("DDT con Prezzi")
                cmbTipoDiReport.Items.Add("D.D.T. tentata vendita")
                cmbTipoDiReport.Items.Add("D.D.T. tentata vendita Mod. 2")
                cmbTipoDiReport.Items.Add("D.D.T. Partite Aperte")

                ' With DropDownList style, setting Text selects the matching item, so this picks
                ' the classic DDT without prices as the default.
                cmbTipoDiReport.Text = "DDT Classico senza Prezzi"

            ' Type 3 and the empty cases below keep the previous strCartellDoc, which is Nothing
            ' on a new form, so the PDFs go directly into the base folder.
            Case 3
            Case 2
                strCartellDoc = "\Fatture"
            Case 4
                strCartellDoc = "\OrdiniDiAcquisto"
            Case 5
                strCartellDoc = "\OrdiniDiVendita"
            Case 6
                strCartellDoc = "\Preventivi"
            Case 7
                strCartellDoc = "\FatturaProforma"
            Case 8
                strCartellDoc = "\VenditaBanco"
            Case 9
            Case 10, 11, 13
            Case 12
                strCartellDoc = "\NoteDiAccredito"
        End Select

    End Sub

    ''' <summary>
    ''' Renders one DDT as PDF. It binds the detail rows, reads number and date from the header, and
    ''' picks a template from transport-sheet support, the model setting and the strTipoDDT combo
    ''' text. It then adds shared formatting parameters, renders, writes the file and records the
    ''' path. The caller must supply a fresh rptFattura, which this method disposes.
    ''' </summary>
    Public Sub StampaPDFDDT(intIDDoc As Integer, _
                       intIDTipoDOc As Integer, _
                       strTipoDDT As String, _
                       bitStampaPrzIvati As Boolean, intDataProdLottoUgualeDataDoc As Integer)

        '--------------------------------------------------------------------------------
        Dim NumFile As String
        Dim DataDocumento As String
        Dim StrNomeReport As String
        ' Declared Object so it can hold whatever parameter list the Parametri_* builder returns;
        ' later Add calls are resolved by late binding.
        Dim TipoPagamento As Object = New Object

        Dim StrDescrizDoc As String

        Dim encoding As String = Nothing
        Dim mimeType As String = Nothing
        Dim extension As String = Nothing
        Dim streams() As String = Nothing
        Dim warnings() As Microsoft.Reporting.WinForms.Warning = Nothing

        ' The detail rows are bound through the form's BindingSource, which is handed to the
        ' report as its data source further down.
        DTRigheDocumentoBindingSource.DataSource = DSDettaglioDoc(intIDDoc)
        DTRigheDocumentoBindingSource.DataMember = "TabDocumenti_Dettaglio"

        Dim DsDocVisual As DataSet
        DsDocVisual = DSTabDocumenti(intIDDoc)
        Dim SingPercentualeRitAcc As Single

        ' If the header table has several rows, the last row's number and date win. Slashes become
        ' underscores so they can go into a file name: for example "15/A" becomes "15_A".
        For dt_index As Integer = 0 To DsDocVisual.Tables(0).Rows.Count - 1
            If DsDocVisual.Tables(0).Rows(dt_index)("percRitAcconto") Is System.DBNull.Value Then
            Else
                SingPercentualeRitAcc = DsDocVisual.Tables(0).Rows(dt_index)("percRitAcconto")

            End If
            NumFile = Replace(DsDocVisual.Tables(0).Rows(dt_index).Item("Numerazione"), "/", "_", , , CompareMethod.Binary)
            DataDocumento = Replace(DsDocVisual.Tables(0).Rows(dt_index).Item("DataDocumento"), "/", "_", , , CompareMethod.Binary)
        Next

        Call Replace(DSFiltraDescrDocumento(intIDTipoDOc), "/", "_", , , CompareMethod.Binary)

        Dim RvDataSource As New ReportDataSource

        '--------------------------------------------------------------------------------


        Dim modello As String = _ModelloReport()
        ' When transport sheets are enabled for this document, the SkTr templates and their
        ' parameter builder are used. Otherwise the choice depends on the model setting.
        If SQL_VerificaStampaSKTrasportoAbilitata(intIDDoc) = True Then

            ' The open-items variant prints the DDT through an accompanying-invoice template with
            ' the FACC parameters. It also adds the customer's total outstanding balance.
            If strTipoDDT = "D.D.T. Partite Aperte" Then
                StrNomeReport = "FattAccompPA.rdlc"
                StrDescrizDoc = "DocDiTrasporto N "
                TipoPagamento = Parametri_StampaFattura(intIDDoc, "FACC", bitStampaPrzIvati, intDataProdLottoUgualeDataDoc, modello, opzStampaPagamentiAggiornati.Checked)

                ' Looks up the document's customer so the outstanding balance can be summed per
                ' customer.
                Dim IDCliente As Integer = cl._sqlScalar_int("SELECT IDAnagrafica FROM TabDocumenti WHERE IDDocumento ='" & intIDDoc & "'", Nothing)

                Dim IDAnagrafica As Integer = CInt(IDCliente.ToString)

                TipoPagamento.Add(New ReportParameter("par_val_partite_aperte", SQL_SommaTotDocResiduoPerIDAnagrafica(IDAnagrafica)))
            Else
                TipoPagamento = Parametri_StampaDDTVendita_SkTrasporto(intIDDoc, bitStampaPrzIvati, intDataProdLottoUgualeDataDoc)
                ' Each DDT type may have a variant with a number-of-packages column, chosen when
                ' _MostraColInDDT reports vis_NumColli visible.
                If strTipoDDT = "DDT Classico senza Prezzi" Then



                    If _MostraColInDDT("vis_NumColli") = True Then
                        StrNomeReport = "DDT_ClassicoSkTrNCol.rdlc"
                    Else
                        StrNomeReport = "DDT_ClassicoSkTr.rdlc"
                    End If

                    StrDescrizDoc = "DocDiTrasporto N "

                ElseIf strTipoDDT = "DDT con Prezzi" Then

                    If _MostraColInDDT("vis_NumColli") = True Then
                        StrNomeReport = "DDT_ConPrezziSkTrNCol.rdlc"
                    Else
                        StrNomeReport = "DDT_ConPrezziSkTr.rdlc"
                    End If
                    StrDescrizDoc = "DocDiTrasporto N "

                ElseIf strTipoDDT = "D.D.T. tentata vendita" Then
                    StrNomeReport = "DDT_TentVendita.rdlc"
                    StrDescrizDoc = "DDT tentata vendita N "
                ElseIf strTipoDDT = "D.D.T. tentata vendita Mod. 2" Then
                    StrDescrizDoc = "DDT tentata vendita N "
                    StrNomeReport = "DDT_TentVendita2.rdlc"
                    ' The vehicle plate is read from the document's transport sheet and passed as
                    ' an extra parameter for this template only.
                    Dim TargaVettore As String = cl.sqlScalar_str("SELECT TargaVettore FROM Tab_SkTrasporto WHERE IDDocumento ='" & intIDDoc & "'").ToString
                    TipoPagamento.Add(New ReportParameter("par_TargaVeicoloVettore", TargaVettore))
                End If

            End If

        Else

            If strTipoDDT = "D.D.T. Partite Aperte" Then
                StrNomeReport = "FattAccompPA.rdlc"
                StrDescrizDoc = "DocDiTrasporto N "
                TipoPagamento = Parametri_StampaFattura(intIDDoc, "FACC", bitStampaPrzIvati, intDataProdLottoUgualeDataDoc, modello, opzStampaPagamentiAggiornati.Checked)

                Dim IDCliente As Integer = cl._sqlScalar_int("SELECT IDAnagrafica FROM TabDocumenti WHERE IDDocumento ='" & intIDDoc & "'", Nothing)

                Dim IDAnagrafica As Integer = CInt(IDCliente.ToString)

                TipoPagamento.Add(New ReportParameter("par_val_partite_aperte", SQL_SommaTotDocResiduoPerIDAnagrafica(IDAnagrafica)))
            Else
                TipoPagamento = Parametri_StampaDDTVendita(intIDDoc, bitStampaPrzIvati, intDataProdLottoUgualeDataDoc, modello)

                ' Model-4 templates are used only when the model is Modello4 and the DDT setting
                ' allows it. They also receive the footer logo path.
                If modello = "Modello4" And _StampaDDTMod4() = True Then
                    Dim PathLogoPiePagina As String = Trim(_pathFileLogoPiePagina())
                    TipoPagamento.Add(New ReportParameter("par_PathLogoPiePagina", PathLogoPiePagina))
                    If strTipoDDT = "DDT Classico senza Prezzi" Then
                        StrNomeReport = "DDT_Classico4.rdlc"
                        StrDescrizDoc = "DocDiTrasporto N "
                    ElseIf strTipoDDT = "DDT con Prezzi" Then
                        StrNomeReport = "DDT_ConPrezzi4.rdlc"
                        StrDescrizDoc = "DocDiTrasporto N "
                    ElseIf strTipoDDT = "D.D.T. tentata vendita" Then
                        StrNomeReport = "DDT_TentVendita.rdlc"
                        StrDescrizDoc = "DDT tentata vendita N "
                    ElseIf strTipoDDT = "D.D.T. tentata vendita Mod. 2" Then
                        StrDescrizDoc = "DDT tentata vendita N "
                        StrNomeReport = "DDT_TentVendita2.rdlc"
                        Dim TargaVettore As String = cl.sqlScalar_str("SELECT TargaVettore FROM Tab_SkTrasporto WHERE IDDocumento ='" & intIDDoc & "'").ToString
                        TipoPagamento.Add(New ReportParameter("par_TargaVeicoloVettore", TargaVettore))
                    End If
                Else
                    If strTipoDDT = "DDT Classico senza Prezzi" Then
                        StrNomeReport = "DDT_Classico.rdlc"
                        StrDescrizDoc = "DocDiTrasporto N "
                    ElseIf strTipoDDT = "DDT con Prezzi" Then
                        StrNomeReport = "DDT_ConPrezzi.rdlc"
                        StrDescrizDoc = "DocDiTrasporto N "
                    ElseIf strTipoDDT = "D.D.T. tentata vendita" Then
                        StrNomeReport = "DDT_TentVendita.rdlc"
                        StrDescrizDoc = "DDT tentata vendita N "
                    ElseIf strTipoDDT = "D.D.T. tentata vendita Mod. 2" Then
                        StrDescrizDoc = "DDT tentata vendita N "
                        StrNomeReport = "DDT_TentVendita2.rdlc"
                        Dim TargaVettore As String = cl.sqlScalar_str("SELECT TargaVettore FROM Tab_SkTrasporto WHERE IDDocumento ='" & intIDDoc & "'").ToString
                        TipoPagamento.Add(New ReportParameter("par_TargaVeicoloVettore", TargaVettore))
                    End If
                End If

            End If
        End If


        ' Second pass: a chosen name is swapped for an alternative when the matching
        ' _StampaTipoReport flag is set. For example, "DDT_Classico.rdlc" with the BraraRen flag
        ' becomes "dpDDT_Classico.rdlc". Names not listed pass through unchanged.
        Select Case StrNomeReport

            Case "DDT_Classico4.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpDDT_Classico4.rdlc"
                End If
            Case "DDT_Classico4NCol.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpDDT_Classico4NCol.rdlc"
                End If
            Case "DDT_ConPrezzi4.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpDDT_ConPrezzi4.rdlc"
                End If
            Case "DDT_ConPrezzi4NCol.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpDDT_ConPrezzi4NCol.rdlc"
                End If
            Case "DDT_Classico.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpDDT_Classico.rdlc"
                End If
            Case "DDT_ClassicoNCol.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpDDT_ClassicoNCol.rdlc"
                End If
            Case "DDT_ClassicoSkTr.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpDDT_ClassicoSkTr.rdlc"
                End If
            Case "DDT_ConPrezzi.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpDDT_ConPrezzi.rdlc"
                End If
            Case "DDT_ConPrezziNCol.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpDDT_ConPrezziNCol.rdlc"
                End If
            Case "DDT_ConPrezziSkTr.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpDDT_ConPrezziSkTr.rdlc"
                End If
            Case "StampaVenditaBanco.rdlc"
                If _StampaTipoReport("Solvorio") = True Then
                    StrNomeReport = "Solvorio_VenditaBanco.rdlc"
                End If
            Case "VbNoInt.rdlc"
                If _StampaTipoReport("Solvorio") = True Then
                    StrNomeReport = "Solvorio_VenditaBanco.rdlc"
                End If
            Case "VbNoTot.rdlc"
                If _StampaTipoReport("Solvorio") = True Then
                    StrNomeReport = "Solvorio_VenditaBanco.rdlc"
                End If
            Case "VbNoIntNoTot.rdlc"
                If _StampaTipoReport("Solvorio") = True Then
                    StrNomeReport = "Solvorio_VenditaBanco.rdlc"
                End If

        End Select

        ' The template is loaded as an embedded resource named after the assembly, so the .rdlc
        ' must be compiled into it under that name.
        rptFattura.LocalReport.ReportEmbeddedResource = My.Application.Info.AssemblyName & "." & StrNomeReport
        rptFattura.Dock = DockStyle.Fill

        ' This name must match the dataset name declared inside the .rdlc, or the report has no
        ' rows.
        RvDataSource.Name = "DSDettaglioDoc"
        RvDataSource.Value = DTRigheDocumentoBindingSource
        rptFattura.LocalReport.DataSources.Add(RvDataSource)

        rptFattura.Name = "rptFattura"

        ' Shared formatting parameters built from the configured decimal places and currency.
        ' SetParameters needs every name here to be declared in the chosen template.
        TipoPagamento.Add(New ReportParameter("par_FormattaPrezzo", RicavaFormattazioneNumeri(SQL_intNumDecPrz(), _TipoValuta())))
        TipoPagamento.Add(New ReportParameter("par_FormattaTotali", RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta())))
        TipoPagamento.Add(New ReportParameter("par_FormattaQta", RicavaFormattazioneNumeri(SQL_intNumDecQta(), Nothing)))
        Dim intNumDecColli As Integer
        ' An empty setting means 0 decimals; any other value goes through CInt, so a non-numeric
        ' setting throws.
        If _VisStatoCampoTesto("cmbNumDecimaliColli", "") = "" Then
            intNumDecColli = 0
        Else
            intNumDecColli = CInt(_VisStatoCampoTesto("cmbNumDecimaliColli", ""))
        End If
        TipoPagamento.Add(New ReportParameter("par_FormattaColli", RicavaFormattazioneNumeri(intNumDecColli, Nothing)))


        Dim intNumDecSconti As Integer
        If _VisStatoCampoTesto("cmbNumDecimaliSconti", "") = "" Then
            intNumDecSconti = 0
        Else
            intNumDecSconti = CInt(_VisStatoCampoTesto("cmbNumDecimaliSconti", ""))
        End If
        ' Unlike the other formatting parameters, the discount setting is passed as the raw
        ' decimal count, not through RicavaFormattazioneNumeri.
        TipoPagamento.Add(New ReportParameter("par_FormattaSconti", intNumDecSconti))



        ' Needed for templates that show image files by path, such as the footer logo added above.
        rptFattura.LocalReport.EnableExternalImages = True

        rptFattura.LocalReport.SetParameters(TipoPagamento)
        Dim bytes() As Byte
        ' Renders the whole report to PDF bytes in memory before anything touches the disk.
        bytes = rptFattura.LocalReport.Render("PDF", Nothing, encoding, mimeType, extension, streams, warnings)

        Try
            ' The file name is the document prefix, the number, "- del " and the date, for example
            ' "DocDiTrasporto N 15_A- del …pdf". An existing file with the same name is
            ' overwritten.
            File.WriteAllBytes(strPercorsoDefaultPdf & "\" & StrDescrizDoc & NumFile & "- del " & DataDocumento & ".pdf", bytes)

        Catch ex As Exception
            MessageBox.Show("Il PDF " & NumFile & " non è stato creato, probabilmente il file è già aperto." & vbCrLf & "Chiudere il documento e riprovare.", "Attenzione!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The failure is recorded rather than rethrown, so the caller's loop goes on with the
            ' next document and stops only when it checks the flag.
            CreazionePdfInError = True
        End Try

        rptFattura.RefreshReport()
        rptFattura.Clear()
        rptFattura.Dispose()
        ' The path is recorded even if the write failed; the caller then discards the list because
        ' CreazionePdfInError is set.
        Percorso_Nome_PDF = strPercorsoDefaultPdf & "\" & StrDescrizDoc & NumFile & "- del " & DataDocumento & ".pdf"
        CollectionAllegatiEmail.Add(Percorso_Nome_PDF)

    End Sub

    ''' <summary>
    ''' Renders one invoice-family document (immediate, accompanying, debit note, pro forma, counter
    ''' sale) as PDF. The template and file prefix come from the type code, the model setting and
    ''' the strTipoFattura field. As in the other StampaPDF* methods, a fresh rptFattura is required
    ''' and is disposed at the end.
    ''' </summary>
    Public Sub StampaPDFFatture(intIDDoc As Integer, _
                   intIDTipoDOc As Integer, _
                   TipoFattura As String, _
                   bitStampaPrzIvati As Boolean, intDataProdLottoUgualeDataDoc As Integer)

        '--------------------------------------------------------------------------------
        Dim NumFile As String
        Dim DataDocumento As String
        Dim StrNomeReport As String
        Dim TipoPagamento As Object = New Object

        Dim StrDescrizDoc As String

        Dim encoding As String = Nothing
        Dim mimeType As String = Nothing
        Dim extension As String = Nothing
        Dim streams() As String = Nothing
        Dim warnings() As Microsoft.Reporting.WinForms.Warning = Nothing

        DTRigheDocumentoBindingSource.DataSource = DSDettaglioDoc(intIDDoc)
        DTRigheDocumentoBindingSource.DataMember = "TabDocumenti_Dettaglio"

        Dim DsDocVisual As DataSet
        DsDocVisual = DSTabDocumenti(intIDDoc)


        ' The last header row wins; slashes in number and date become underscores for the file
        ' name.
        For dt_index As Integer = 0 To DsDocVisual.Tables(0).Rows.Count - 1


            NumFile = Replace(DsDocVisual.Tables(0).Rows(dt_index).Item("Numerazione"), "/", "_", , , CompareMethod.Binary)
            DataDocumento = Replace(DsDocVisual.Tables(0).Rows(dt_index).Item("DataDocumento"), "/", "_", , , CompareMethod.Binary)


        Next

        Dim RvDataSource As New ReportDataSource

        '--------------------------------------------------------------------------------


        Dim modello As String = _ModelloReport()

        ' The parameter builder depends on transport-sheet support for the document. Type 8
        ' replaces this list with the counter-sale parameters further down.
        If SQL_VerificaStampaSKTrasportoAbilitata(intIDDoc) = True Then

            TipoPagamento = Parametri_StampaFACC_SkTrasporto(intIDDoc, strTipoFattura, bitStampaPrzIvati, intDataProdLottoUgualeDataDoc)
        Else

            TipoPagamento = Parametri_StampaFattura(intIDDoc, strTipoFattura, bitStampaPrzIvati, intDataProdLottoUgualeDataDoc, modello, opzStampaPagamentiAggiornati.Checked)

        End If

        ' Pro forma (type 7) always uses the immediate-invoice template.
        If intIDTipoDOc = 7 Then
            StrNomeReport = "FattImmediata.rdlc"
            StrDescrizDoc = "Fattura Proforma N"
        ElseIf intIDTipoDOc = 2 Then

            ' For type 2 the template depends on the model; only Modello1, Modello2 and Modello4
            ' have branches here.
            Select Case modello
                Case "Modello1", "Modello2"
                    ' FIMM and FNDA share the immediate-invoice templates, with extended-notes and
                    ' number-of-packages variants.
                    If strTipoFattura = "FIMM" Or strTipoFattura = "FNDA" Then
                        If _StampaFatturaConNoteEstese() = True Then

                            If _MostraColInFattureV("vis_NumColli") = True Then
                                StrNomeReport = "FattImmediata5NC.rdlc"
                            Else
                                StrNomeReport = "FattImmediata5.rdlc"
                            End If
                        Else
                            If _MostraColInFattureV("vis_NumColli") = True Then
                                StrNomeReport = "FattImmediataNC.rdlc"
                            Else
                                StrNomeReport = "FattImmediata.rdlc"
                            End If
                        End If


                    ElseIf strTipoFattura = "FACC" Then
                        '*******************************************************
                        '  MODIFICA NUOVA STAMPA SOLO PAGAMENTI
                        '*******************************************************
                        If _VisStatoCheckBox("opzReportFattAccPA", "") = True Then
                            ' Among FACC options the order decides: the open-items report comes
                            ' first, then the English report, then the transport-sheet report, and
                            ' only then the note and number-of-packages variants.
                            StrNomeReport = "FattAccompPA.rdlc"
                            ' Looks up the invoice's customer so the open-items parameter carries
                            ' that customer's outstanding balance.
                            Dim IDCliente As Integer = cl._sqlScalar_int("SELECT IDAnagrafica FROM TabDocumenti WHERE IDDocumento ='" & intIDDoc & "'", Nothing)

                            Dim IDAnagrafica As Integer = CInt(IDCliente.ToString)

                            TipoPagamento.Add(New ReportParameter("par_val_partite_aperte", SQL_SommaTotDocResiduoPerIDAnagrafica(IDAnagrafica)))
                        ElseIf _VisStatoCheckBox("FattAccEN", "") = True Then
                            StrNomeReport = "EN_FattAccompNC.rdlc"
                        ElseIf SQL_VerificaStampaSKTrasportoAbilitata(intIDDoc) = True Then
                            StrNomeReport = "FattAccomp_SKTrasp.rdlc"
                        Else
                            If _StampaFatturaConNoteEstese() = True Then

                                If _MostraColInFattureV("vis_NumColli") = True Then
                                    StrNomeReport = "FattAccomp5NC.rdlc"
                                Else
                                    StrNomeReport = "FattAccomp5.rdlc"
                                End If
                            Else
                                If _MostraColInFattureV("vis_NumColli") = True Then
                                    StrNomeReport = "FattAccompNC.rdlc"
                                Else
                                    StrNomeReport = "FattAccomp.rdlc"
                                End If
                            End If
                        End If
                        '*******************************************************

                    End If

                Case "Modello4"
                    If strTipoFattura = "FIMM" Or strTipoFattura = "FNDA" Then
                        If _MostraColInFattureV("vis_NumColli") = True Then
                            StrNomeReport = "FattImmediata4NC.rdlc"
                        Else
                            StrNomeReport = "FattImmediata4.rdlc"
                        End If
                    ElseIf strTipoFattura = "FACC" Then
                        '*******************************************************
                        '  MODIFICA NUOVA STAMPA SOLO PAGAMENTI
                        '*******************************************************
                        If _VisStatoCheckBox("opzReportFattAccPA", "") = True Then
                            StrNomeReport = "FattAccompPA.rdlc"
                            Dim IDCliente As Integer = cl._sqlScalar_int("SELECT IDAnagrafica FROM TabDocumenti WHERE IDDocumento ='" & intIDDoc & "'", Nothing)

                            Dim IDAnagrafica As Integer = CInt(IDCliente.ToString)

                            TipoPagamento.Add(New ReportParameter("par_val_partite_aperte", SQL_SommaTotDocResiduoPerIDAnagrafica(IDAnagrafica)))
                        ElseIf _VisStatoCheckBox("FattAccEN", "") = True Then
                            StrNomeReport = "EN_FattAccompNC.rdlc"
                        ElseIf SQL_VerificaStampaSKTrasportoAbilitata(intIDDoc) = True Then
                            StrNomeReport = "FattAccomp_SKTrasp.rdlc"
                        Else
                            If _MostraColInFattureV("vis_NumColli") = True Then
                                StrNomeReport = "FattAccomp4NC.rdlc"
                            Else
                                StrNomeReport = "FattAccomp4.rdlc"
                            End If
                        End If
                        '*******************************************************

                    End If


            End Select

        ElseIf intIDTipoDOc = 8 Then
            ' Counter sale uses its own parameter builder, which replaces the list built above.
            StrNomeReport = "StampaVenditaBanco.rdlc"
            StrDescrizDoc = "Vendita a Banco N"

            TipoPagamento = Parametri_StampaVBanco(intIDDoc, bitStampaPrzIvati)

        End If


        ' Second pass that swaps a chosen template for its "dp" alternative when the BraraRen flag
        ' is set; for example, "FattAccomp4.rdlc" becomes "dpFattAccomp4.rdlc".
        Select Case StrNomeReport

            Case "FattAccomp.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpFattAccomp.rdlc"
                End If

            Case "FattAccompNC.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpFattAccompNC.rdlc"
                End If
            Case "FattImmediata.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpFattImmediata.rdlc"
                End If
            Case "FattImmediataNC.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpFattImmediataNC.rdlc"
                End If
            Case "FattAccomp4.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpFattAccomp4.rdlc"
                End If
            Case "FattAccomp4NC.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpFattAccomp4NC.rdlc"
                End If
            Case "FattImmediata4.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpFattImmediata4.rdlc"
                End If
            Case "FattImmediata4NC.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpFattImmediata4NC.rdlc"
                End If
            Case "FattAccomp5.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpFattAccomp5.rdlc"
                End If
            Case "FattAccomp5NC.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpFattAccomp5NC.rdlc"
                End If
            Case "FattImmediata5.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpFattImmediata5.rdlc"
                End If
            Case "FattImmediata5NC.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpFattImmediata5NC.rdlc"
                End If
            Case "FattAccomp_SKTrasp.rdlc"
                If _StampaTipoReport("BraraRen") = True Then
                    StrNomeReport = "dpFattAccomp_SKTrasp.rdlc"
                End If

        End Select


        ' Resource name is the assembly name plus "." plus the template file name.
        rptFattura.LocalReport.ReportEmbeddedResource = My.Application.Info.AssemblyName & "." & StrNomeReport
        ' Runs after the type branches, so for these three invoice kinds the prefix always comes
        ' from strTipoFattura. For example, type 2 FACC number "15/A" gives "FatturaAcc N 15_A-
        ' del …pdf".
        If strTipoFattura = "FIMM" Then
            StrDescrizDoc = "FatturaImm N"
        ElseIf strTipoFattura = "FACC" Then
            StrDescrizDoc = "FatturaAcc N"
        ElseIf strTipoFattura = "FNDA" Then
            StrDescrizDoc = "FatturaNotaAddebito"
        End If


        rptFattura.Dock = DockStyle.Fill

        ' Must match the dataset name inside the template.
        RvDataSource.Name = "DSDettaglioDoc"
        RvDataSource.Value = DTRigheDocumentoBindingSource
        rptFattura.LocalReport.DataSources.Add(RvDataSource)

        rptFattura.Name = "rptFattura"
        rptFattura.LocalReport.EnableExternalImages = True
        ' Same shared formatting parameters as the other render methods; every name must be
        ' declared in the chosen template, or SetParameters throws.
        TipoPagamento.Add(New ReportParameter("par_FormattaPrezzo", RicavaFormattazioneNumeri(SQL_intNumDecPrz(), _TipoValuta())))
        TipoPagamento.Add(New ReportParameter("par_FormattaTotali", RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta())))
        TipoPagamento.Add(New ReportParameter("par_FormattaQta", RicavaFormattazioneNumeri(SQL_intNumDecQta(), Nothing)))
        Dim intNumDecColli As Integer
        ' Empty means 0 decimals, otherwise the setting must be numeric for CInt.
        If _VisStatoCampoTesto("cmbNumDecimaliColli", "") = "" Then
            intNumDecColli = 0
        Else
            intNumDecColli = CInt(_VisStatoCampoTesto("cmbNumDecimaliColli", ""))
        End If
        TipoPagamento.Add(New ReportParameter("par_FormattaColli", RicavaFormattazioneNumeri(intNumDecColli, Nothing)))


        Dim intNumDecSconti As Integer
        If _VisStatoCampoTesto("cmbNumDecimaliSconti", "") = "" Then
            intNumDecSconti = 0
        Else
            intNumDecSconti = CInt(_VisStatoCampoTesto("cmbNumDecimaliSconti", ""))
        End If
        TipoPagamento.Add(New ReportParameter("par_FormattaSconti", intNumDecSconti))
        rptFattura.LocalReport.SetParameters(TipoPagamento)
        Dim bytes() As Byte
        ' Renders the whole PDF in memory before writing.
        bytes = rptFattura.LocalReport.Render("PDF", Nothing, encoding, mimeType, extension, streams, warnings)

        Try
            ' A space is inserted between prefix and number here, for example "FatturaImm N" and
            ' "15_A" give "FatturaImm N 15_A- del ….pdf".
            File.WriteAllBytes(strPercorsoDefaultPdf & "\" & StrDescrizDoc & " " & NumFile & "- del " & DataDocumento & ".pdf", bytes)
        Catch ex As Exception
            MessageBox.Show("Il PDF " & NumFile & " non è stato creato, probabilmente il file è già aperto." & vbCrLf & "Chiudere il documento e riprovare.", "Attenzione!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Recorded so the caller stops the batch after its loop; rendering of later documents
            ' still runs.
            CreazionePdfInError = True
        End Try

        rptFattura.RefreshReport()
        rptFattura.Clear()
        rptFattura.Dispose()
        ' Recorded even when the write failed; the caller discards the list in that case.
        Percorso_Nome_PDF = strPercorsoDefaultPdf & "\" & StrDescrizDoc & " " & NumFile & "- del " & DataDocumento & ".pdf"
        CollectionAllegatiEmail.Add(Percorso_Nome_PDF)

    End Sub
    ''' <summary>
    ''' Renders one quote. The template comes from the model and the hide-header / hide-totals
    ''' settings, and the "DC" option overrides both. Parameters are built with the same hide flags,
    ''' then rendering and writing follow the common pattern.
    ''' </summary>
    Public Sub StampaPDFPreventivo(intIDDoc As Integer, _
                              intIDTipoDOc As Integer, _
                              TipoPreventivo As String, _
                              bitStampaPrzIvati As Boolean)

        '--------------------------------------------------------------------------------
        Dim NumFile As String
        Dim DataDocumento As String
        Dim StrNomeReport As String
        Dim StrDescrizDoc As String = "Preventivo N"

        Dim encoding As String = Nothing
        Dim mimeType As String = Nothing
        Dim extension As String = Nothing
        Dim streams() As String = Nothing
        Dim warnings() As Microsoft.Reporting.WinForms.Warning = Nothing

        Dim modello As String = _ModelloReport()

        ' Model-4 quotes apply only when both the model is Modello4 and the quote setting allows
        ' it.
        If modello = "Modello4" And _StampaPreventiviMod4() = True Then

            StrNomeReport = "Preventivo4.rdlc"
        Else
            ' The two hide flags map to four templates: header only hidden gives PrevNoInt, totals
            ' only hidden gives PrevNoTot, both hidden gives PrevNoIntNoTot, and neither gives
            ' Preventivo.
            If _NascondiIntestazioneAziendaInPrev() = True And _NascondiTotIvatiInStampaPrev() = False Then
                StrNomeReport = "PrevNoInt.rdlc"
            ElseIf _NascondiIntestazioneAziendaInPrev() = False And _NascondiTotIvatiInStampaPrev() = True Then
                StrNomeReport = "PrevNoTot.rdlc"
            ElseIf _NascondiIntestazioneAziendaInPrev() = True And _NascondiTotIvatiInStampaPrev() = True Then
                StrNomeReport = "PrevNoIntNoTot.rdlc"
            Else
                StrNomeReport = "Preventivo.rdlc"
            End If

        End If
        ' The DC option wins over every earlier choice and forces Modello1, which is then passed
        ' to the parameter builder.
        If _VisStatoCheckBox("chkStampaPrevDC", "") = True Then
            StrNomeReport = "PreventivoDC.rdlc"
            modello = "Modello1"
        End If

        Dim TipoPagamento As Object = New Object
        TipoPagamento = Parametri_StampaPreventivoVendita(intIDDoc, bitStampaPrzIvati, _NascondiIntestazioneAziendaInPrev(), _NascondiTotIvatiInStampaPrev(), modello)

        DTRigheDocumentoBindingSource.DataSource = DSDettaglioDoc(intIDDoc)
        DTRigheDocumentoBindingSource.DataMember = "TabDocumenti_Dettaglio"

        Dim DsDocVisual As DataSet
        DsDocVisual = DSTabDocumenti(intIDDoc)
        Dim SingPercentualeRitAcc As Single

        ' The last header row wins; slashes become underscores for the file name.
        For dt_index As Integer = 0 To DsDocVisual.Tables(0).Rows.Count - 1
            If DsDocVisual.Tables(0).Rows(dt_index)("percRitAcconto") Is System.DBNull.Value Then
            Else
                SingPercentualeRitAcc = DsDocVisual.Tables(0).Rows(dt_index)("percRitAcconto")

            End If
            NumFile = Replace(DsDocVisual.Tables(0).Rows(dt_index).Item("Numerazione"), "/", "_", , , CompareMethod.Binary)
            DataDocumento = Replace(DsDocVisual.Tables(0).Rows(dt_index).Item("DataDocumento"), "/", "_", , , CompareMethod.Binary)
        Next


        Dim RvDataSource As New ReportDataSource

        '--------------------------------------------------------------------------------


        rptFattura.LocalReport.ReportEmbeddedResource = "GalsaNor." & StrNomeReport


        rptFattura.Dock = DockStyle.Fill

        RvDataSource.Name = "DSDettaglioDoc"
        RvDataSource.Value = DTRigheDocumentoBindingSource
        rptFattura.LocalReport.DataSources.Add(RvDataSource)

        rptFattura.Name = "rptFattura"

        rptFattura.LocalReport.EnableExternalImages = True
        TipoPagamento.Add(New ReportParameter("par_FormattaPrezzo", RicavaFormattazioneNumeri(SQL_intNumDecPrz(), _TipoValuta())))
        TipoPagamento.Add(New ReportParameter("par_FormattaTotali", RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta())))
        TipoPagamento.Add(New ReportParameter("par_FormattaQta", RicavaFormattazioneNumeri(SQL_intNumDecQta(), Nothing)))
        Dim intNumDecColli As Integer
        If _VisStatoCampoTesto("cmbNumDecimaliColli", "") = "" Then
            intNumDecColli = 0
        Else
            intNumDecColli = CInt(_VisStatoCampoTesto("cmbNumDecimaliColli", ""))
        End If
        TipoPagamento.Add(New ReportParameter("par_FormattaColli", RicavaFormattazioneNumeri(intNumDecColli, Nothing)))


        Dim intNumDecSconti As Integer
        If _VisStatoCampoTesto("cmbNumDecimaliSconti", "") = "" Then
            intNumDecSconti = 0
        Else
            intNumDecSconti = CInt(_VisStatoCampoTesto("cmbNumDecimaliSconti", ""))
        End If
        TipoPagamento.Add(New ReportParameter("par_FormattaSconti", intNumDecSconti))
        ' Fails if a parameter name is missing from the chosen quote template.
        rptFattura.LocalReport.SetParameters(TipoPagamento)
        Dim bytes() As Byte
        bytes = rptFattura.LocalReport.Render("PDF", Nothing, encoding, mimeType, extension, streams, warnings)

        Try
            ' For example "Preventivo N 15_A- del ….pdf"; an existing file with the same name is
            ' overwritten.
            File.WriteAllBytes(strPercorsoDefaultPdf & "\" & StrDescrizDoc & " " & NumFile & "- del " & DataDocumento & ".pdf", bytes)
        Catch ex As Exception
            MessageBox.Show("Il PDF " & NumFile & " non è stato creato, probabilmente il file è già aperto." & vbCrLf & "Chiudere il documento e riprovare.", "Attenzione!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Recorded for the caller's check after its loop.
            CreazionePdfInError = True
        End Try

        rptFattura.RefreshReport()
        rptFattura.Clear()
        rptFattura.Dispose()
        Percorso_Nome_PDF = strPercorsoDefaultPdf & "\" & StrDescrizDoc & " " & NumFile & "- del " & DataDocumento & ".pdf"
        CollectionAllegatiEmail.Add(Percorso_Nome_PDF)

    End Sub

    ''' <summary>
    ''' Renders one counter-sale document. It picks one of four templates from the hide-header and
    ''' hide-totals settings and also passes those two flags as parameters. The rest follows the
    ''' common render-and-write pattern.
    ''' </summary>
    Public Sub StampaPDFDocVenditaABanco(intIDDoc As Integer, _
                              intIDTipoDOc As Integer, _
                             bitStampaPrzIvati As Boolean)

        '--------------------------------------------------------------------------------
        Dim NumFile As String
        Dim DataDocumento As String
        Dim StrNomeReport As String
        Dim StrDescrizDoc As String = "Doc. Vendita a Banco N"

        Dim encoding As String = Nothing
        Dim mimeType As String = Nothing
        Dim extension As String = Nothing
        Dim streams() As String = Nothing
        Dim warnings() As Microsoft.Reporting.WinForms.Warning = Nothing


        Dim modello As String = _ModelloReport()
        Dim TipoPagamento As Object = New Object


        ' Parameters are built first; the visibility and formatting parameters are added to this
        ' list later.
        TipoPagamento = Parametri_StampaVBanco(intIDDoc, bitStampaPrzIvati)

        DTRigheDocumentoBindingSource.DataSource = DSDettaglioDoc(intIDDoc)
        DTRigheDocumentoBindingSource.DataMember = "TabDocumenti_Dettaglio"

        Dim DsDocVisual As DataSet
        DsDocVisual = DSTabDocumenti(intIDDoc)
        Dim SingPercentualeRitAcc As Single

        ' The last header row wins; slashes become underscores for the file name.
        For dt_index As Integer = 0 To DsDocVisual.Tables(0).Rows.Count - 1
            If DsDocVisual.Tables(0).Rows(dt_index)("percRitAcconto") Is System.DBNull.Value Then
            Else
                SingPercentualeRitAcc = DsDocVisual.Tables(0).Rows(dt_index)("percRitAcconto")

            End If
            NumFile = Replace(DsDocVisual.Tables(0).Rows(dt_index).Item("Numerazione"), "/", "_", , , CompareMethod.Binary)
            DataDocumento = Replace(DsDocVisual.Tables(0).Rows(dt_index).Item("DataDocumento"), "/", "_", , , CompareMethod.Binary)
        Next


        Dim RvDataSource As New ReportDataSource

        '--------------------------------------------------------------------------------


        If _NascondiIntestazioneAziendaInVB() = True And _NascondiTotIvatiInStampaVB() = False Then
            StrNomeReport = "VbNoInt.rdlc"
        ElseIf _NascondiIntestazioneAziendaInVB() = False And _NascondiTotIvatiInStampaVB() = True Then
            StrNomeReport = "VbNoTot.rdlc"
        ElseIf _NascondiIntestazioneAziendaInVB() = True And _NascondiTotIvatiInStampaVB() = True Then
            StrNomeReport = "VbNoIntNoTot.rdlc"
        Else
            StrNomeReport = "StampaVenditaBanco.rdlc"

        End If

        rptFattura.LocalReport.ReportEmbeddedResource = My.Application.Info.AssemblyName & "." & StrNomeReport


        rptFattura.Dock = DockStyle.Fill

        RvDataSource.Name = "DSDettaglioDoc"
        RvDataSource.Value = DTRigheDocumentoBindingSource
        rptFattura.LocalReport.DataSources.Add(RvDataSource)

        rptFattura.Name = "rptFattura"
        ' The hide flags are passed as they are, so a True value means "hide" even though the
        ' parameter names mention visibility.
        TipoPagamento.Add(New ReportParameter("par_VisIntestazioneAzienda", _NascondiIntestazioneAziendaInVB()))
        TipoPagamento.Add(New ReportParameter("par_VisTotaliIvato", _NascondiTotIvatiInStampaVB()))
        rptFattura.LocalReport.EnableExternalImages = True
        TipoPagamento.Add(New ReportParameter("par_FormattaPrezzo", RicavaFormattazioneNumeri(SQL_intNumDecPrz(), _TipoValuta())))
        TipoPagamento.Add(New ReportParameter("par_FormattaTotali", RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta())))
        TipoPagamento.Add(New ReportParameter("par_FormattaQta", RicavaFormattazioneNumeri(SQL_intNumDecQta(), Nothing)))
        Dim intNumDecColli As Integer
        If _VisStatoCampoTesto("cmbNumDecimaliColli", "") = "" Then
            intNumDecColli = 0
        Else
            intNumDecColli = CInt(_VisStatoCampoTesto("cmbNumDecimaliColli", ""))
        End If
        TipoPagamento.Add(New ReportParameter("par_FormattaColli", RicavaFormattazioneNumeri(intNumDecColli, Nothing)))


        Dim intNumDecSconti As Integer
        If _VisStatoCampoTesto("cmbNumDecimaliSconti", "") = "" Then
            intNumDecSconti = 0
        Else
            intNumDecSconti = CInt(_VisStatoCampoTesto("cmbNumDecimaliSconti", ""))
        End If
        TipoPagamento.Add(New ReportParameter("par_FormattaSconti", intNumDecSconti))
        rptFattura.LocalReport.SetParameters(TipoPagamento)
        Dim bytes() As Byte
        bytes = rptFattura.LocalReport.Render("PDF", Nothing, encoding, mimeType, extension, streams, warnings)

        Try
            ' For example "Doc. Vendita a Banco N 15_A- del ….pdf".
            File.WriteAllBytes(strPercorsoDefaultPdf & "\" & StrDescrizDoc & " " & NumFile & "- del " & DataDocumento & ".pdf", bytes)

        Catch ex As Exception
            MessageBox.Show("Il PDF " & NumFile & " non è stato creato, probabilmente il file è già aperto." & vbCrLf & "Chiudere il documento e riprovare.", "Attenzione!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Recorded for the caller's check; the caller's loop continues.
            CreazionePdfInError = True

        End Try


        rptFattura.RefreshReport()
        rptFattura.Clear()
        rptFattura.Dispose()
        Percorso_Nome_PDF = strPercorsoDefaultPdf & "\" & StrDescrizDoc & " " & NumFile & "- del " & DataDocumento & ".pdf"
        CollectionAllegatiEmail.Add(Percorso_Nome_PDF)

    End Sub
    ''' <summary>
    ''' Renders one sales order. The template comes from the model and the order hide settings, and
    ''' the parameters are built with both hide flags passed as False. The rest follows the common
    ''' render-and-write pattern.
    ''' </summary>
    Public Sub StampaPDFOrdineVendita(intIDDoc As Integer, _
                          intIDTipoDOc As Integer, _
                             bitStampaPrzIvati As Boolean)

        '--------------------------------------------------------------------------------
        Dim NumFile As String
        Dim DataDocumento As String
        Dim StrNomeReport As String
        Dim StrDescrizDoc As String = "Ordine di Vendita N"

        Dim encoding As String = Nothing
        Dim mimeType As String = Nothing
        Dim extension As String = Nothing
        Dim streams() As String = Nothing
        Dim warnings() As Microsoft.Reporting.WinForms.Warning = Nothing


        Dim modello As String = _ModelloReport()
        ' Model-4 orders apply only when the model is Modello4 and the order setting allows it.
        If modello = "Modello4" And _StampaOrdiniMod4() = True Then

            StrNomeReport = "Ordine4.rdlc"
        Else

            ' The two hide flags map to four templates; with neither set, the standard order
            ' template is used.
            If _NascondiIntestazioneAziendaInOrdiniV() = True And _NascondiTotIvatiInOrdiniV() = False Then
                StrNomeReport = "OrdineNoInt.rdlc"
            ElseIf _NascondiIntestazioneAziendaInOrdiniV() = False And _NascondiTotIvatiInOrdiniV() = True Then
                StrNomeReport = "OrdineNoTot.rdlc"
            ElseIf _NascondiIntestazioneAziendaInOrdiniV() = True And _NascondiTotIvatiInOrdiniV() = True Then
                StrNomeReport = "OrdineNoIntNoTot.rdlc"
            Else
                StrNomeReport = "Ordine.rdlc"
            End If
        End If

        Dim TipoPagamento As Object = New Object
        ' The False, False arguments do not reflect the hide settings used above to pick the
        ' template.
        TipoPagamento = Parametri_StampaOrdineCliente(intIDDoc, bitStampaPrzIvati, False, False, modello)

        DTRigheDocumentoBindingSource.DataSource = DSDettaglioDoc(intIDDoc)
        DTRigheDocumentoBindingSource.DataMember = "TabDocumenti_Dettaglio"

        Dim DsDocVisual As DataSet
        DsDocVisual = DSTabDocumenti(intIDDoc)
        Dim SingPercentualeRitAcc As Single

        ' The last header row wins; slashes become underscores for the file name.
        For dt_index As Integer = 0 To DsDocVisual.Tables(0).Rows.Count - 1
            If DsDocVisual.Tables(0).Rows(dt_index)("percRitAcconto") Is System.DBNull.Value Then
            Else
                SingPercentualeRitAcc = DsDocVisual.Tables(0).Rows(dt_index)("percRitAcconto")

            End If
            NumFile = Replace(DsDocVisual.Tables(0).Rows(dt_index).Item("Numerazione"), "/", "_", , , CompareMethod.Binary)
            DataDocumento = Replace(DsDocVisual.Tables(0).Rows(dt_index).Item("DataDocumento"), "/", "_", , , CompareMethod.Binary)
        Next


        Dim RvDataSource As New ReportDataSource

        '--------------------------------------------------------------------------------



        rptFattura.LocalReport.ReportEmbeddedResource = "GalsaNor." & StrNomeReport


        rptFattura.Dock = DockStyle.Fill

        RvDataSource.Name = "DSDettaglioDoc"
        RvDataSource.Value = DTRigheDocumentoBindingSource
        rptFattura.LocalReport.DataSources.Add(RvDataSource)

        rptFattura.Name = "rptFattura"

        rptFattura.LocalReport.EnableExternalImages = True
        TipoPagamento.Add(New ReportParameter("par_FormattaPrezzo", RicavaFormattazioneNumeri(SQL_intNumDecPrz(), _TipoValuta())))
        TipoPagamento.Add(New ReportParameter("par_FormattaTotali", RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta())))
        TipoPagamento.Add(New ReportParameter("par_FormattaQta", RicavaFormattazioneNumeri(SQL_intNumDecQta(), Nothing)))
        Dim intNumDecColli As Integer
        If _VisStatoCampoTesto("cmbNumDecimaliColli", "") = "" Then
            intNumDecColli = 0
        Else
            intNumDecColli = CInt(_VisStatoCampoTesto("cmbNumDecimaliColli", ""))
        End If
        TipoPagamento.Add(New ReportParameter("par_FormattaColli", RicavaFormattazioneNumeri(intNumDecColli, Nothing)))


        Dim intNumDecSconti As Integer
        If _VisStatoCampoTesto("cmbNumDecimaliSconti", "") = "" Then
            intNumDecSconti = 0
        Else
            intNumDecSconti = CInt(_VisStatoCampoTesto("cmbNumDecimaliSconti", ""))
        End If
        TipoPagamento.Add(New ReportParameter("par_FormattaSconti", intNumDecSconti))
        ' Fails if a parameter name is missing from the chosen order template.
        rptFattura.LocalReport.SetParameters(TipoPagamento)
        Dim bytes() As Byte
        bytes = rptFattura.LocalReport.Render("PDF", Nothing, encoding, mimeType, extension, streams, warnings)

        Try
            ' For example "Ordine di Vendita N 15_A- del ….pdf".
            File.WriteAllBytes(strPercorsoDefaultPdf & "\" & StrDescrizDoc & " " & NumFile & "- del " & DataDocumento & ".pdf", bytes)

        Catch ex As Exception
            MessageBox.Show("Il PDF " & NumFile & " non è stato creato, probabilmente il file è già aperto." & vbCrLf & "Chiudere il documento e riprovare.", "Attenzione!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CreazionePdfInError = True
        End Try

        rptFattura.RefreshReport()
        rptFattura.Clear()
        rptFattura.Dispose()
        Percorso_Nome_PDF = strPercorsoDefaultPdf & "\" & StrDescrizDoc & " " & NumFile & "- del " & DataDocumento & ".pdf"
        CollectionAllegatiEmail.Add(Percorso_Nome_PDF)

    End Sub
    ''' <summary>
    ''' Renders one purchase order to the supplier. The no-prices option takes precedence over the
    ''' model-4 template, and otherwise the standard order template is used. The rest follows the
    ''' common render-and-write pattern.
    ''' </summary>
    Public Sub StampaPDFOrdineAcquisto(intIDDoc As Integer, _
                         intIDTipoDOc As Integer, _
                            bitStampaPrzIvati As Boolean)

        '--------------------------------------------------------------------------------
        Dim NumFile As String
        Dim DataDocumento As String
        Dim StrNomeReport As String
        Dim StrDescrizDoc As String = "Ordine di Acquisto N"

        Dim encoding As String = Nothing
        Dim mimeType As String = Nothing
        Dim extension As String = Nothing
        Dim streams() As String = Nothing
        Dim warnings() As Microsoft.Reporting.WinForms.Warning = Nothing


        Dim modello As String = _ModelloReport()
        ' The no-prices option is checked first, so it applies whatever the model setting.
        If _VisStatoCheckBox("opzOrdiniNoPrz", "") = True Then
            StrNomeReport = "OrdineNoPrez.rdlc"

        ElseIf modello = "Modello4" And _StampaOrdiniMod4() = True Then

            StrNomeReport = "Ordine4.rdlc"
        Else
            StrNomeReport = "Ordine.rdlc"
        End If

        Dim TipoPagamento As Object = New Object
        TipoPagamento = Parametri_StampaOrdineAlFornitore(intIDDoc, bitStampaPrzIvati, modello)

        DTRigheDocumentoBindingSource.DataSource = DSDettaglioDoc(intIDDoc)
        DTRigheDocumentoBindingSource.DataMember = "TabDocumenti_Dettaglio"

        Dim DsDocVisual As DataSet
        DsDocVisual = DSTabDocumenti(intIDDoc)
        Dim SingPercentualeRitAcc As Single

        ' The last header row wins; slashes become underscores for the file name.
        For dt_index As Integer = 0 To DsDocVisual.Tables(0).Rows.Count - 1
            If DsDocVisual.Tables(0).Rows(dt_index)("percRitAcconto") Is System.DBNull.Value Then
            Else
                SingPercentualeRitAcc = DsDocVisual.Tables(0).Rows(dt_index)("percRitAcconto")

            End If
            NumFile = Replace(DsDocVisual.Tables(0).Rows(dt_index).Item("Numerazione"), "/", "_", , , CompareMethod.Binary)
            DataDocumento = Replace(DsDocVisual.Tables(0).Rows(dt_index).Item("DataDocumento"), "/", "_", , , CompareMethod.Binary)
        Next


        Dim RvDataSource As New ReportDataSource

        '--------------------------------------------------------------------------------



        rptFattura.LocalReport.ReportEmbeddedResource = "GalsaNor." & StrNomeReport


        rptFattura.Dock = DockStyle.Fill

        RvDataSource.Name = "DSDettaglioDoc"
        RvDataSource.Value = DTRigheDocumentoBindingSource
        rptFattura.LocalReport.DataSources.Add(RvDataSource)

        rptFattura.Name = "rptFattura"

        rptFattura.LocalReport.EnableExternalImages = True
        TipoPagamento.Add(New ReportParameter("par_FormattaPrezzo", RicavaFormattazioneNumeri(SQL_intNumDecPrz(), _TipoValuta())))
        TipoPagamento.Add(New ReportParameter("par_FormattaTotali", RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta())))
        TipoPagamento.Add(New ReportParameter("par_FormattaQta", RicavaFormattazioneNumeri(SQL_intNumDecQta(), Nothing)))
        Dim intNumDecColli As Integer
        If _VisStatoCampoTesto("cmbNumDecimaliColli", "") = "" Then
            intNumDecColli = 0
        Else
            intNumDecColli = CInt(_VisStatoCampoTesto("cmbNumDecimaliColli", ""))
        End If
        TipoPagamento.Add(New ReportParameter("par_FormattaColli", RicavaFormattazioneNumeri(intNumDecColli, Nothing)))


        Dim intNumDecSconti As Integer
        If _VisStatoCampoTesto("cmbNumDecimaliSconti", "") = "" Then
            intNumDecSconti = 0
        Else
            intNumDecSconti = CInt(_VisStatoCampoTesto("cmbNumDecimaliSconti", ""))
        End If
        TipoPagamento.Add(New ReportParameter("par_FormattaSconti", intNumDecSconti))
        ' Fails if a parameter name is missing from the chosen template.
        rptFattura.LocalReport.SetParameters(TipoPagamento)
        Dim bytes() As Byte
        bytes = rptFattura.LocalReport.Render("PDF", Nothing, encoding, mimeType, extension, streams, warnings)

        Try
            ' For example "Ordine di Acquisto N 15_A- del ….pdf".
            File.WriteAllBytes(strPercorsoDefaultPdf & "\" & StrDescrizDoc & " " & NumFile & "- del " & DataDocumento & ".pdf", bytes)

        Catch ex As Exception
            MessageBox.Show("Il PDF " & NumFile & " non è stato creato, probabilmente il file è già aperto." & vbCrLf & "Chiudere il documento e riprovare.", "Attenzione!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CreazionePdfInError = True
        End Try

        rptFattura.RefreshReport()
        rptFattura.Clear()
        rptFattura.Dispose()
        Percorso_Nome_PDF = strPercorsoDefaultPdf & "\" & StrDescrizDoc & " " & NumFile & "- del " & DataDocumento & ".pdf"
        CollectionAllegatiEmail.Add(Percorso_Nome_PDF)

    End Sub


    ''' <summary>
    ''' Renders one credit note with a single fixed template and the credit-note parameter builder.
    ''' The rest follows the common render-and-write pattern.
    ''' </summary>
    Public Sub StampaPDFNoteAccredito(intIDDoc As Integer, _
                                     intIDTipoDOc As Integer, _
                                        bitStampaPrzIvati As Boolean)

        Dim NumFile As String
        Dim DataDocumento As String
        Dim StrNomeReport As String
        Dim StrDescrizDoc As String = "Nota di Credito N"


        Dim encoding As String = Nothing
        Dim mimeType As String = Nothing
        Dim extension As String = Nothing
        Dim streams() As String = Nothing
        Dim warnings() As Microsoft.Reporting.WinForms.Warning = Nothing


        StrNomeReport = "NotaDiCredito.rdlc"


        Dim TipoPagamento As Object = New Object
        TipoPagamento = Parametri_StampaNotaDiCredito(intIDDoc, bitStampaPrzIvati)

        DTRigheDocumentoBindingSource.DataSource = DSDettaglioDoc(intIDDoc)
        DTRigheDocumentoBindingSource.DataMember = "TabDocumenti_Dettaglio"

        Dim DsDocVisual As DataSet
        DsDocVisual = DSTabDocumenti(intIDDoc)
        Dim SingPercentualeRitAcc As Single

        ' The last header row wins; slashes become underscores for the file name.
        For dt_index As Integer = 0 To DsDocVisual.Tables(0).Rows.Count - 1
            If DsDocVisual.Tables(0).Rows(dt_index)("percRitAcconto") Is System.DBNull.Value Then
            Else
                SingPercentualeRitAcc = DsDocVisual.Tables(0).Rows(dt_index)("percRitAcconto")

            End If
            NumFile = Replace(DsDocVisual.Tables(0).Rows(dt_index).Item("Numerazione"), "/", "_", , , CompareMethod.Binary)
            DataDocumento = Replace(DsDocVisual.Tables(0).Rows(dt_index).Item("DataDocumento"), "/", "_", , , CompareMethod.Binary)
        Next


        Dim RvDataSource As New ReportDataSource

        '--------------------------------------------------------------------------------



        rptFattura.LocalReport.ReportEmbeddedResource = "GalsaNor." & StrNomeReport


        rptFattura.Dock = DockStyle.Fill

        RvDataSource.Name = "DSDettaglioDoc"
        RvDataSource.Value = DTRigheDocumentoBindingSource
        rptFattura.LocalReport.DataSources.Add(RvDataSource)

        rptFattura.Name = "rptFattura"

        rptFattura.LocalReport.EnableExternalImages = True
        TipoPagamento.Add(New ReportParameter("par_FormattaPrezzo", RicavaFormattazioneNumeri(SQL_intNumDecPrz(), _TipoValuta())))
        TipoPagamento.Add(New ReportParameter("par_FormattaTotali", RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta())))
        TipoPagamento.Add(New ReportParameter("par_FormattaQta", RicavaFormattazioneNumeri(SQL_intNumDecQta(), Nothing)))
        Dim intNumDecColli As Integer
        If _VisStatoCampoTesto("cmbNumDecimaliColli", "") = "" Then
            intNumDecColli = 0
        Else
            intNumDecColli = CInt(_VisStatoCampoTesto("cmbNumDecimaliColli", ""))
        End If
        TipoPagamento.Add(New ReportParameter("par_FormattaColli", RicavaFormattazioneNumeri(intNumDecColli, Nothing)))


        Dim intNumDecSconti As Integer
        If _VisStatoCampoTesto("cmbNumDecimaliSconti", "") = "" Then
            intNumDecSconti = 0
        Else
            intNumDecSconti = CInt(_VisStatoCampoTesto("cmbNumDecimaliSconti", ""))
        End If
        TipoPagamento.Add(New ReportParameter("par_FormattaSconti", intNumDecSconti))
        ' Fails if a parameter name is missing from the credit-note template.
        rptFattura.LocalReport.SetParameters(TipoPagamento)
        Dim bytes() As Byte
        bytes = rptFattura.LocalReport.Render("PDF", Nothing, encoding, mimeType, extension, streams, warnings)

        Try
            ' For example "Nota di Credito N 15_A- del ….pdf".
            File.WriteAllBytes(strPercorsoDefaultPdf & "\" & StrDescrizDoc & " " & NumFile & "- del " & DataDocumento & ".pdf", bytes)

        Catch ex As Exception
            MessageBox.Show("Il PDF " & NumFile & " non è stato creato, probabilmente il file è già aperto." & vbCrLf & "Chiudere il documento e riprovare.", "Attenzione!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CreazionePdfInError = True
        End Try

        rptFattura.RefreshReport()
        rptFattura.Clear()
        rptFattura.Dispose()
        Percorso_Nome_PDF = strPercorsoDefaultPdf & "\" & StrDescrizDoc & " " & NumFile & "- del " & DataDocumento & ".pdf"
        CollectionAllegatiEmail.Add(Percorso_Nome_PDF)

    End Sub

    ''' <summary>
    ''' Called before each document and on every exit path. It forces a full collection and waits
    ''' for finalizers, so the viewers and DataSets released by the previous render are reclaimed.
    ''' SuppressFinalize then marks this form as not needing finalization.
    ''' </summary>
    Sub DisposeMe()
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
        GC.SuppressFinalize(Me)
    End Sub

    Private Sub linkPath_Predef_Pdf_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkPath_Predef_Pdf.LinkClicked
        ' Saves the text box content as the default path. The box holds the base folder plus the
        ' document subfolder, so the subfolder is removed before saving.
        Dim strPathBase As String = Trim(Me.txtPercorsoPDF.Text)
        If Not String.IsNullOrEmpty(strCartellDoc) AndAlso strPathBase.EndsWith(strCartellDoc, StringComparison.OrdinalIgnoreCase) Then
            strPathBase = strPathBase.Substring(0, strPathBase.Length - strCartellDoc.Length)
        End If
        Call _AggiornaPath_PDF(strPathBase)
    End Sub


    ''' <summary>
    ''' Only the base folder is replaced; the box shows it with the type's subfolder appended, for
    ''' example "E:\Pdf" becomes "E:\Pdf\Preventivi". Cancelling leaves both unchanged.
    ''' </summary>
    Private Sub btnSalvaPathPDF_Click(sender As Object, e As EventArgs) Handles btnSalvaPathPDF.Click
        Dim opendlg As New FolderBrowserDialog
        opendlg.Description = "Imposta il percorso dei file PDF in: "
        If opendlg.ShowDialog() = DialogResult.OK Then
            strPercorsoDefaultPdf = opendlg.SelectedPath
            strPercorsoBasePdf = strPercorsoDefaultPdf
            txtPercorsoPDF.Text = strPercorsoDefaultPdf & strCartellDoc


        End If

    End Sub

End Class
