Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Text
Imports Microsoft.Reporting.WinForms
''' <summary>
''' The dialog is filled by Inizializzaoform and acted on by btnStampa_Click. For each selected
''' document ID, Run picks an .rdlc file and its parameters, renders the report into one EMF stream
''' per page through Export or ExportHorizontal and CreateStream, and sends those pages to the
''' printer through Print and PrintPage. Dispose then closes the streams. The stream list and page
''' index are shared form fields, so only one document can be rendered and printed at a time.
''' </summary>
Public Class SelStampante

    Inherits Form
    ''' <summary>
    ''' Run creates a new hidden viewer for every document and adds it to the form, so this field
    ''' always holds the most recent one.
    ''' </summary>
    Dim WithEvents rptFattura As ReportViewer
    ''' <summary>
    ''' Index of the next page stream that PrintPage will draw. It must be reset to 0 before each
    ''' Print call, as Run does.
    ''' </summary>
    Private m_currentPageIndex As Integer
    ''' <summary>
    ''' One stream per rendered page, filled by CreateStream during Render. Run sets it to Nothing
    ''' through Dispose after printing.
    ''' </summary>
    Private m_streams As IList(Of Stream)

    ''' <summary>
    ''' Folder where CreateStream writes the page files. It sits under the application directory and
    ''' is created on first use.
    ''' </summary>
    Public pathCartellaReport As String = My.Application.Info.DirectoryPath & "\Report"
    ''' <summary>
    ''' IDs of the documents to print, handed in by Inizializzaoform. Each item is converted to an
    ''' integer before it goes to Run.
    ''' </summary>
    Dim CollectionDocSelect As New Collection
    ''' <summary>
    ''' Document type code. Inizializzaoform uses it to choose which options to show, and Run uses
    ''' it to choose the report family and its parameter builder.
    ''' </summary>
    Dim intTipoDocumento As Integer
    ''' <summary>
    ''' Not used here except to pass it unchanged to the Parametri_* builders.
    ''' </summary>
    Dim intDataProdLottoUgualeDataDoc As Integer
    ''' <summary>
    ''' Report file chosen by Run. As a field it keeps its value between Run calls, and some
    ''' branches only change it when a specific condition holds.
    ''' </summary>
    Dim NomeFIleReport As String
    Private Sub SelStampante_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Replaces the designer icon with the program-wide icon at load time.
        Icon = VariabiliGlobali.IconaProgramma

    End Sub
    ''' <summary>
    ''' Must be called before the dialog is used. It stores the type, the selection and the flag,
    ''' then prepares the printer list, the copy count and the type-specific options that Run later
    ''' reads.
    ''' </summary>
    Public Sub Inizializzaoform(intTipODoc As Integer, CollDocSelct As Collection, _intDataProdLottoUgualeDataDoc As Integer)
        intDataProdLottoUgualeDataDoc = _intDataProdLottoUgualeDataDoc
        CollectionDocSelect = CollDocSelct
        intTipoDocumento = intTipODoc

        ' Both hide options start hidden and unchecked. Only types 5 and 6 can turn them back on
        ' below.
        opzNascondiIntestazioneAzienda.Visible = False
        opzNascondiTotaliIvati.Visible = False
        opzNascondiIntestazioneAzienda.Checked = False
        opzNascondiTotaliIvati.Checked = False

        ' A fresh PrintDocument reports the system default printer. Its name is shown in the
        ' read-only box that Print later uses as the target.
        Dim pd As New System.Drawing.Printing.PrintDocument
        Dim DefPrinter As String
        Dim Stamp As String

        DefPrinter = pd.PrinterSettings.PrinterName
        txtStampPredef.Text = DefPrinter

        ' Lists every installed printer and selects the default one. The selection raises
        ' SelectedIndexChanged, which copies the same name into txtStampPredef.
        For Each Stamp In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            cmbStampanti.Items.Add(Stamp)
            If Stamp = DefPrinter Then
                cmbStampanti.SelectedIndex = cmbStampanti.Items.IndexOf(Stamp)
            End If
        Next

        cmbTipoDiReport.Items.Clear()
        cmbTipoDiReport.Visible = False
        lblTipoReport.Visible = False
        ' Restores the copy count saved by txtNumPag_LostFocus for this form. Len2 counts
        ' non-space characters, so an empty or all-space stored value falls back to 1.
        Dim str1 As String = _VisStatoCampoTesto("txtNumPag", Me.Name)
        If Len2(str1) Then
            txtNumPag.Text = Trim(str1)
        Else
            txtNumPag.Text = 1
        End If

        ' Only document types 1, 2, 5, 6 and 14 get extra controls. Every other type keeps the
        ' hidden defaults set above.
        Select Case intTipoDocumento
            Case 1, 14
                cmbTipoDiReport.Visible = True
                lblTipoReport.Visible = True

                ' These texts must match the strings compared in Run exactly. Renaming one here
                ' without changing Run would leave NomeFIleReport unchanged for that choice.
                cmbTipoDiReport.Items.Clear()
                cmbTipoDiReport.Items.Add("DDT Classico senza Prezzi")
                cmbTipoDiReport.Items.Add("DDT con Prezzi")
                cmbTipoDiReport.Items.Add("D.D.T. tentata vendita")
                cmbTipoDiReport.Items.Add("D.D.T. tentata vendita Mod. 2")
                cmbTipoDiReport.Items.Add("D.D.T. Partite Aperte")

                ' The fixed default is set first, then the choice saved by
                ' cmbTipoDiReport_SelectionChangeCommitted is applied over it.
                cmbTipoDiReport.Text = "DDT Classico senza Prezzi"
                Dim strTipoReportMemo As String = _VisStatoCampoTesto("cmbTipoDiReport", Me.Name)
                If Len2(strTipoReportMemo) Then cmbTipoDiReport.Text = strTipoReportMemo

            Case 2
                ' The double-copy option appears only when the stored setting opzReportFattAccPA
                ' is on. Its checked state is the one saved by
                ' opzStampaFAttDoppiaCopiaPartitaAperta_Click.
                If _VisStatoCheckBox("opzReportFattAccPA", "") Then
                    opzStampaFAttDoppiaCopiaPartitaAperta.Visible = True
                    opzStampaFAttDoppiaCopiaPartitaAperta.Checked = _VisStatoCheckBox("opzStampaFAttDoppiaCopiaPartitaAperta", Me.Name)
                End If

            Case 5
                ' Both options are shown if either company setting is on, and each is pre-checked
                ' from its own setting. For example, header hidden but totals shown gives both
                ' visible, with only the first checked.
                If _NascondiIntestazioneAziendaInOrdiniV() Or _NascondiTotIvatiInOrdiniV() Then
                    opzNascondiIntestazioneAzienda.Visible = True
                    opzNascondiTotaliIvati.Visible = True
                    opzNascondiIntestazioneAzienda.Checked = _NascondiIntestazioneAziendaInOrdiniV()
                    opzNascondiTotaliIvati.Checked = _NascondiTotIvatiInOrdiniV()
                Else
                    opzNascondiIntestazioneAzienda.Visible = False
                    opzNascondiTotaliIvati.Visible = False
                    opzNascondiIntestazioneAzienda.Checked = False
                    opzNascondiTotaliIvati.Checked = False
                End If

            Case 6
                ' Same rule as type 5, but driven by the quote settings instead of the
                ' customer-order settings.
                If _NascondiIntestazioneAziendaInPrev() Or _NascondiTotIvatiInStampaPrev() Then
                    opzNascondiIntestazioneAzienda.Visible = True
                    opzNascondiTotaliIvati.Visible = True
                    opzNascondiIntestazioneAzienda.Checked = _NascondiIntestazioneAziendaInPrev()
                    opzNascondiTotaliIvati.Checked = _NascondiTotIvatiInStampaPrev()
                Else
                    opzNascondiIntestazioneAzienda.Visible = False
                    opzNascondiTotaliIvati.Visible = False
                    opzNascondiIntestazioneAzienda.Checked = False
                    opzNascondiTotaliIvati.Checked = False
                End If
            ' These types have no extra options. The Case only makes that explicit.
            Case 3, 4, 7, 8, 9, 10, 11, 12, 13
        End Select


    End Sub

    ''' <summary>
    ''' Callback for LocalReport.Render, called once per page. Each page is written to
    ''' "&lt;name&gt;.&lt;extension&gt;" in the report folder, replacing any file with that name.
    ''' The stream is also kept in m_streams so it can be printed and closed later.
    ''' </summary>
    Private Function CreateStream(name As String, fileNameExtension As String, encoding As Encoding, mimeType As String, willSeek As Boolean) As Stream
        If Not (System.IO.Directory.Exists(pathCartellaReport)) Then System.IO.Directory.CreateDirectory(pathCartellaReport)
        Dim stream As Stream = New FileStream((pathCartellaReport & "\" & name) + "." + fileNameExtension, FileMode.Create)
        m_streams.Add(stream)
        Return stream
    End Function

    ''' <summary>
    ''' Renders the report as EMF pages on an 8.27in by 11.69in portrait sheet with near-zero side
    ''' margins. Every stream is rewound afterwards, because Metafile in PrintPage reads from the
    ''' current position.
    ''' </summary>
    Private Sub Export(report As LocalReport)
        Dim deviceInfo As String = "<DeviceInfo>" + "  <OutputFormat>EMF</OutputFormat>" + "  <PageWidth>8.27in</PageWidth>" + "  <PageHeight>11.69in</PageHeight>" + "  <MarginTop>0.19in</MarginTop>" + "  <MarginLeft>0.01in</MarginLeft>" + "  <MarginRight>0.01in</MarginRight>" + "  <MarginBottom>0.19in</MarginBottom>" + "</DeviceInfo>"  'deviceinfo rimpicciolisce le pagine

        Dim warnings() As Warning = Nothing
        m_streams = New List(Of Stream)()
        ' The "Image" renderer calls CreateStream for each page, so m_streams must be a new empty
        ' list beforehand, or pages from an earlier document would be printed too.
        report.Render("Image", deviceInfo, AddressOf CreateStream, warnings)

        For Each stream As Stream In m_streams
            stream.Position = 0
        Next
    End Sub

    ''' <summary>
    ''' Landscape version of Export, with width and height swapped and all margins 0.01in. Run uses
    ''' it only for FatturaDC.rdlc.
    ''' </summary>
    Private Sub ExportHorizontal(report As LocalReport)
        Dim deviceInfo As String = "<DeviceInfo>" + "<OutputFormat>EMF</OutputFormat>" + "<PageWidth>11.69in</PageWidth>" + "<PageHeight>8.27in</PageHeight>" + "<MarginTop>0.01in</MarginTop>" + "<MarginLeft>0.01in</MarginLeft>" + "<MarginRight>0.01in</MarginRight>" + "<MarginBottom>0.01in</MarginBottom>" + "<DeviceOrientation>landscape</DeviceOrientation>" + "</DeviceInfo>"   'deviceinfo rimpicciolisce le pagine

        Dim warnings() As Warning = Nothing
        m_streams = New List(Of Stream)()
        report.Render("Image", deviceInfo, AddressOf CreateStream, warnings)

        For Each stream As Stream In m_streams
            stream.Position = 0
        Next
    End Sub

    ''' <summary>
    ''' Called once per printed page. It draws the next EMF stream stretched to the full page bounds
    ''' and asks for another page while streams remain. With 3 streams, the calls draw indexes 0, 1
    ''' and 2, and the third call sets HasMorePages to False.
    ''' </summary>
    Private Sub PrintPage(sender As Object, ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim pageImage As New Metafile(m_streams(m_currentPageIndex))
        ev.Graphics.DrawImage(pageImage, ev.PageBounds)
        pageImage.Dispose()
        m_currentPageIndex += 1
        ev.HasMorePages = (m_currentPageIndex < m_streams.Count)
    End Sub

    ''' <summary>
    ''' Sends the rendered page streams to the printer named in txtStampPredef, not to the one in
    ''' the combo box. That name follows cmbStampanti through its SelectedIndexChanged handler and
    ''' the LinkLabel reset. The argument "orizzontale" switches the page settings to landscape.
    ''' </summary>
    Private Sub Print(Orientamento As String)
        Dim pd As New System.Drawing.Printing.PrintDocument
        Dim StampanteSelez As String = pd.PrinterSettings.PrinterName

        ' Printing goes ahead only when rendering produced at least one page stream.
        If Not (m_streams Is Nothing Or m_streams.Count = 0) Then
            Dim printDoc As New System.Drawing.Printing.PrintDocument
            StampanteSelez = Trim(txtStampPredef.Text) 'PRENDE DI DEFAULT QUELLA SELEZIONATA NELLA COMBO
            printDoc.PrinterSettings.PrinterName = StampanteSelez

            If Orientamento = "orizzontale" Then
                printDoc.DefaultPageSettings.Landscape = True
            End If


            ' IsValid is False when the name does not match an installed printer. The user is
            ' warned and nothing is printed.
            If Not printDoc.PrinterSettings.IsValid Then 'VERIFICO SE ESISTE SU QUEL PC LA STAMPANTE
                'Qui ho un problema di stampa
                MessageBox.Show(String.Format("Stampante non trovata ""{0}"".", StampanteSelez), "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                Dim _copie As Integer
                AddHandler printDoc.PrintPage, AddressOf Me.PrintPage
                ' The copy count comes from the text box, which KeyPress limits to digits and
                ' backspace. An empty box means 1, and "3" gives Copies = 3.
                If Len2(txtNumPag.Text) = 0 Then
                    _copie = 1
                Else
                    _copie = txtNumPag.Text
                End If
                printDoc.PrinterSettings.Copies = CShort(_copie)
                ' Print raises PrintPage repeatedly, starting from m_currentPageIndex, until
                ' HasMorePages is False.
                printDoc.Print()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes every page stream and clears the list. Run calls it after each print, so the next
    ''' document starts without open files in the report folder.
    ''' </summary>
    Public Overloads Sub Dispose()
        If Not m_streams Is Nothing Then
            For Each stream As Stream In m_streams
                stream.Close()
            Next
            m_streams = Nothing
        End If
    End Sub

    ''' <summary>
    ''' An empty selection does nothing and leaves the dialog open. Answering No also leaves it
    ''' open. After all documents have gone through Run, the dialog closes.
    ''' </summary>
    Private Sub btnStampa_Click(sender As Object, e As EventArgs) Handles btnStampa.Click
        If CollectionDocSelect.Count <> 0 Then
            If CollectionDocSelect.Count = 1 Then
                ' With a single document, only the wording of the question differs. It is printed
                ' the same way as in a multiple selection.
                If MessageBox.Show("Stampa Documento corrente?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    Dim _rigaDataGrid As Object
                    For Each _rigaDataGrid In CollectionDocSelect
                        Dim intIDDoc As Integer
                        ' Each collection item is converted to an integer document ID. For
                        ' example, "125" becomes 125 and is passed to Run.
                        intIDDoc = Convert.ToUInt32(_rigaDataGrid)
                        Run(intIDDoc)
                    Next
                Else
                    Exit Sub
                End If
            Else
                If MessageBox.Show("Procedere con la stampa delle " & CollectionDocSelect.Count & " voci selezionate?",
                           My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    ' OrdinaCollection is applied before the loop, so documents print in the order
                    ' it leaves the collection.
                    OrdinaCollection(CollectionDocSelect)
                    Dim _rigaDataGrid As Object
                    For Each _rigaDataGrid In CollectionDocSelect
                        Dim intIDDoc As Integer
                        intIDDoc = Convert.ToUInt32(_rigaDataGrid)
                        Run(intIDDoc)
                    Next
                Else
                    Exit Sub
                End If
            End If
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Copies the chosen printer into txtStampPredef, the box Print actually reads. A name with
    ''' only spaces is ignored.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbStampanti.SelectedIndexChanged
        If Len2(cmbStampanti.Text) Then
            txtStampPredef.Text = Trim(cmbStampanti.Text)
        End If
    End Sub

    ''' <summary>
    ''' Counts the characters that are not spaces. For example, "  12 " gives 2, and an empty string
    ''' gives 0. Callers use it as "has real content", since a non-zero Long converts to True.
    ''' </summary>
    Public Function Len2(str As String) As Long
        Dim X As Long, n As Long
        n = 0
        For X = 0 To Len(str) - 1
            If Mid(str, X + 1, 1) <> " " Then n = n + 1
        Next X
        Len2 = n
    End Function

    ''' <summary>
    ''' Resets both the box and the combo to the system default printer, read from a fresh
    ''' PrintDocument.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim pd As New System.Drawing.Printing.PrintDocument
        Dim DefPrinter As String
        DefPrinter = pd.PrinterSettings.PrinterName
        txtStampPredef.Text = DefPrinter
        cmbStampanti.Text = DefPrinter
    End Sub

    ''' <summary>
    ''' Drops any typed key that is not a digit or backspace, so the copy count can be converted to
    ''' a number in Print.
    ''' </summary>
    Private Sub txtNumPag_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumPag.KeyPress
        If Not IsNumeric(e.KeyChar) And Not (Asc(e.KeyChar) = Keys.Back) Then e.Handled = True

    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns the first table of the detail dataset for the document. Run uses it as the
    ''' "TabDocumenti_Dettaglio" source of the report.
    ''' </summary>
    Private Function DT_DettagliDoc(intIDDoc As Integer) As DataTable
        Dim dataSet As New DataSet
        dataSet = DSDettaglioDoc(intIDDoc)
        Return dataSet.Tables(0)
    End Function

    ''' <summary>
    ''' Prints one document. It picks the .rdlc file and parameter list from the document type, the
    ''' combo choice, the report model and the company settings. It then adds number-format
    ''' parameters, renders and prints the pages, and marks the document as printed in TabDocumenti.
    ''' </summary>
    Public Sub Run(intIDDoc As Integer)
        Dim ReportDataSource1 As New Microsoft.Reporting.WinForms.ReportDataSource
        '
        If rptFattura IsNot Nothing Then
            Me.Controls.Remove(rptFattura)
            rptFattura.Dispose()
        End If
        rptFattura = New ReportViewer
        rptFattura.DocumentMapWidth = 15
        '
        ReportDataSource1.Name = "DSDettaglioDoc"
        ReportDataSource1.Value = DTRigheDocumentoBindingSource
        rptFattura.LocalReport.DataSources.Add(ReportDataSource1)
        rptFattura.LocalReport.ReportEmbeddedResource = Nothing
        rptFattura.Location = New System.Drawing.Point(163, 5)
        rptFattura.Name = "rptFattura"
        rptFattura.Size = New System.Drawing.Size(24, 17)
        rptFattura.TabIndex = 707
        rptFattura.Visible = False
        Me.Controls.Add(rptFattura)

        'Parametri
        Dim ReportParameterCollection As New List(Of ReportParameter)()

        Dim LocRpt As New Microsoft.Reporting.WinForms.LocalReport

        Dim bytStampaPrezziIvati As Boolean = opzPrezziIvati.Checked
        ' The invoice type code of this document, such as "FIMM", "FNDA" or "FACC", which the type
        ' 2 block below compares against.
        Dim strTipoFattura As String = ModSQL_AggDocumenti.SQL_RicavaTipoFatt(intIDDoc)

        ' Loads the document's detail rows into the binding source that the "DSDettaglioDoc"
        ' report source points to.
        DTRigheDocumentoBindingSource.DataSource = DSDettaglioDoc(intIDDoc)
        DTRigheDocumentoBindingSource.DataMember = "TabDocumenti_Dettaglio"

        ' The company's report model, compared below against "Modello1", "Modello2", "Modello4"
        ' and "Modello5". Some branches overwrite it before it goes to the parameter builders.
        Dim strModello As String = _ModelloReport()

        Select Case intTipoDocumento
            ' Delivery notes follow one of two branches, depending on whether the document has the
            ' transport-sheet print enabled. Each branch has its own parameter builder and file
            ' names.
            Case 1, 14 'DDT
                If ModSQL_AggDocumenti.SQL_VerificaStampaSKTrasportoAbilitata(intIDDoc) Then
                    ' The open-items layout reuses the accompanying-invoice report with "FACC"
                    ' parameters. It adds the total still owed by the document's customer, whose
                    ' IDAnagrafica is read from TabDocumenti.
                    If cmbTipoDiReport.Text = "D.D.T. Partite Aperte" Then
                        NomeFIleReport = "FattAccompPA.rdlc"
                        ReportParameterCollection = Parametri_StampaFattura(intIDDoc, "FACC", bytStampaPrezziIvati, intDataProdLottoUgualeDataDoc, strModello, opzStampaPagamentiAggiornati.Checked)
                        Dim _varIDAnagrafica As Integer
                        Dim _valRefF As Integer
                        _valRefF = cl._sqlScalar_int("SELECT IDAnagrafica FROM TabDocumenti WHERE IDDocumento ='" & intIDDoc & "'", Nothing)
                        _varIDAnagrafica = _valRefF.ToString
                        ReportParameterCollection.Add(New ReportParameter("par_val_partite_aperte", SQL_SommaTotDocResiduoPerIDAnagrafica(_varIDAnagrafica)))
                    Else
                        ReportParameterCollection = Parametri_StampaDDTVendita_SkTrasporto(intIDDoc, bytStampaPrezziIvati, intDataProdLottoUgualeDataDoc)
                        ' The file depends on the layout chosen and on whether the
                        ' number-of-packages column is shown. For example, "DDT con Prezzi" with
                        ' vis_NumColli on gives DDT_ConPrezziSkTrNCol.rdlc.
                        If cmbTipoDiReport.Text = "DDT Classico senza Prezzi" Then
                            If _MostraColInDDT("vis_NumColli") Then
                                NomeFIleReport = "DDT_ClassicoSkTrNCol.rdlc"
                            Else
                                NomeFIleReport = "DDT_ClassicoSkTr.rdlc"
                            End If
                        ElseIf cmbTipoDiReport.Text = "DDT con Prezzi" Then
                            If _MostraColInDDT("vis_NumColli") Then
                                NomeFIleReport = "DDT_ConPrezziSkTrNCol.rdlc"
                            Else
                                NomeFIleReport = "DDT_ConPrezziSkTr.rdlc"
                            End If
                        ElseIf cmbTipoDiReport.Text = "D.D.T. tentata vendita" Then
                            NomeFIleReport = "DDT_TentVendita.rdlc"
                        ElseIf cmbTipoDiReport.Text = "D.D.T. tentata vendita Mod. 2" Then
                            NomeFIleReport = "DDT_TentVendita2.rdlc"
                            ' This layout also needs the carrier's vehicle plate from the
                            ' transport sheet of the document.
                            Dim _targaVettore As String = cl.sqlScalar_str("SELECT TargaVettore FROM Tab_SkTrasporto WHERE IDDocumento ='" & intIDDoc & "'").ToString
                            ReportParameterCollection.Add(New ReportParameter("par_TargaVeicoloVettore", _targaVettore))
                        End If
                    End If

                Else
                    If cmbTipoDiReport.Text = "D.D.T. Partite Aperte" Then
                        NomeFIleReport = "FattAccompPA.rdlc"
                        ReportParameterCollection = Parametri_StampaFattura(intIDDoc, "FACC", bytStampaPrezziIvati, intDataProdLottoUgualeDataDoc, strModello, opzStampaPagamentiAggiornati.Checked)
                        Dim _varIDAnagrafica As Integer
                        Dim _valRefF As Integer
                        _valRefF = cl._sqlScalar_int("SELECT IDAnagrafica FROM TabDocumenti WHERE IDDocumento ='" & intIDDoc & "'", Nothing)
                        _varIDAnagrafica = _valRefF.ToString
                        ReportParameterCollection.Add(New ReportParameter("par_val_partite_aperte", SQL_SommaTotDocResiduoPerIDAnagrafica(_varIDAnagrafica)))
                    Else
                        ReportParameterCollection = Parametri_StampaDDTVendita(intIDDoc, bytStampaPrezziIvati, intDataProdLottoUgualeDataDoc, strModello)
                        'controllo modello
                        If cmbTipoDiReport.Text = "DDT Classico senza Prezzi" Then
                            ' Modello4 layouts are used only when _StampaDDTMod4 also allows them.
                            ' Otherwise Modello4 falls through to the standard files. For example,
                            ' Modello4 with the flag off and vis_NumColli on gives
                            ' DDT_ClassicoNCol.rdlc.
                            If strModello = "Modello4" And _StampaDDTMod4() Then
                                If _MostraColInDDT("vis_NumColli") Then
                                    NomeFIleReport = "DDT_Classico4NCol.rdlc"
                                Else
                                    NomeFIleReport = "DDT_Classico4.rdlc"
                                End If
                            ElseIf strModello = "Modello5" Then
                                ' Modello5 shares one report with invoices. par_Doc_DDT True and
                                ' par_Doc_FATT False tell it to print as a delivery note.
                                NomeFIleReport = "DDTFattImmAccUG.rdlc"
                                ReportParameterCollection.Add(New ReportParameter("par_Doc_DDT", True))
                                ReportParameterCollection.Add(New ReportParameter("par_Doc_FATT", False))

                            Else
                                If _MostraColInDDT("vis_NumColli") Then
                                    NomeFIleReport = "DDT_ClassicoNCol.rdlc"
                                Else
                                    NomeFIleReport = "DDT_Classico.rdlc"
                                End If
                            End If
                        ElseIf cmbTipoDiReport.Text = "DDT con Prezzi" Then
                            If strModello = "Modello4" And _StampaDDTMod4() Then
                                If _MostraColInDDT("vis_NumColli") Then
                                    NomeFIleReport = "DDT_ConPrezzi4NCol.rdlc"
                                Else
                                    NomeFIleReport = "DDT_ConPrezzi4.rdlc"
                                End If
                            ElseIf strModello = "Modello5" Then
                                NomeFIleReport = "DDTFattImmAccUG.rdlc"
                                ReportParameterCollection.Add(New ReportParameter("par_Doc_DDT", True))
                                ReportParameterCollection.Add(New ReportParameter("par_Doc_FATT", False))
                            Else
                                If _MostraColInDDT("vis_NumColli") Then
                                    NomeFIleReport = "DDT_ConPrezziNCol.rdlc"
                                Else
                                    NomeFIleReport = "DDT_ConPrezzi.rdlc"
                                End If
                            End If
                        ElseIf cmbTipoDiReport.Text = "D.D.T. tentata vendita" Then
                            NomeFIleReport = "DDT_TentVendita.rdlc"
                        ElseIf cmbTipoDiReport.Text = "D.D.T. tentata vendita Mod. 2" Then
                            NomeFIleReport = "DDT_TentVendita2.rdlc"
                            Dim _targaVettore As String = cl.sqlScalar_str("SELECT TargaVettore FROM Tab_SkTrasporto WHERE IDDocumento ='" & intIDDoc & "'").ToString
                            ReportParameterCollection.Add(New ReportParameter("par_TargaVeicoloVettore", _targaVettore))
                        End If

                    End If


                End If

            Case 4 'Ordine
                ' A stored setting can force the order report without prices, regardless of the
                ' model.
                If _VisStatoCheckBox("opzOrdiniNoPrz", "") Then
                    NomeFIleReport = "OrdineNoPrez.rdlc"
                Else
                    If strModello = "Modello4" And _StampaOrdiniMod4() Then
                        NomeFIleReport = "Ordine4.rdlc"
                    Else
                        NomeFIleReport = "Ordine.rdlc"
                    End If
                End If
                ' Purchase orders use their own parameter builder, whichever order file was chosen
                ' above.
                ReportParameterCollection = Parametri_StampaOrdineAlFornitore(intIDDoc, bytStampaPrezziIvati, strModello)

            Case 5
                If strModello = "Modello4" And _StampaOrdiniMod4() Then
                    NomeFIleReport = "Ordine4.rdlc"
                Else
                    ' The two company settings select one of four files. For example, header
                    ' hidden with totals shown gives OrdineNoInt.rdlc. The checkboxes shown in the
                    ' dialog go only into the parameters below, not into the file choice.
                    If _NascondiIntestazioneAziendaInOrdiniV() = True And _NascondiTotIvatiInOrdiniV() = False Then
                        NomeFIleReport = "OrdineNoInt.rdlc"
                    ElseIf _NascondiIntestazioneAziendaInOrdiniV() = False And _NascondiTotIvatiInOrdiniV() = True Then
                        NomeFIleReport = "OrdineNoTot.rdlc"
                    ElseIf _NascondiIntestazioneAziendaInOrdiniV() = True And _NascondiTotIvatiInOrdiniV() = True Then
                        NomeFIleReport = "OrdineNoIntNoTot.rdlc"
                    Else
                        NomeFIleReport = "Ordine.rdlc"
                    End If
                End If
                ' The dialog checkboxes, which start from the same company settings in
                ' Inizializzaoform, are passed here as parameters.
                ReportParameterCollection = Parametri_StampaOrdineCliente(intIDDoc, bytStampaPrezziIvati, opzNascondiIntestazioneAzienda.Checked, opzNascondiTotaliIvati.Checked, strModello)
            Case 6
                If strModello = "Modello4" And _StampaPreventiviMod4() Then
                    NomeFIleReport = "Preventivo4.rdlc"
                Else
                    ' Same four-way choice as customer orders, driven by the quote settings.
                    If _NascondiIntestazioneAziendaInPrev() = True And _NascondiTotIvatiInStampaPrev() = False Then
                        NomeFIleReport = "PrevNoInt.rdlc"
                    ElseIf _NascondiIntestazioneAziendaInPrev() = False And _NascondiTotIvatiInStampaPrev() = True Then
                        NomeFIleReport = "PrevNoTot.rdlc"
                    ElseIf _NascondiIntestazioneAziendaInPrev() = True And _NascondiTotIvatiInStampaPrev() = True Then
                        NomeFIleReport = "PrevNoIntNoTot.rdlc"
                    Else
                        NomeFIleReport = "Preventivo.rdlc"
                    End If
                End If
                ' The double-copy quote setting overrides every choice above, and forces model
                ' "Modello1" into the parameters.
                If _VisStatoCheckBox("chkStampaPrevDC", "") Then
                    NomeFIleReport = "PreventivoDC.rdlc"
                    strModello = "Modello1"
                End If
                ReportParameterCollection = Parametri_StampaPreventivoVendita(intIDDoc, bytStampaPrezziIvati, opzNascondiIntestazioneAzienda.Checked, opzNascondiTotaliIvati.Checked, strModello)

            Case 7
                NomeFIleReport = "FattImmediata.rdlc"
                ' Immediate invoices of this type are built with no model passed to the parameter
                ' builder.
                strModello = Nothing
                ReportParameterCollection = Parametri_StampaFattura(intIDDoc, strTipoFattura, bytStampaPrezziIvati, intDataProdLottoUgualeDataDoc, strModello, opzStampaPagamentiAggiornati.Checked)
            Case 12
                NomeFIleReport = "NotaDiCredito.rdlc"
                ReportParameterCollection = Parametri_StampaFattura(intIDDoc, strTipoFattura, bytStampaPrezziIvati, intDataProdLottoUgualeDataDoc, strModello, opzStampaPagamentiAggiornati.Checked)
            Case 8
                If _NascondiIntestazioneAziendaInVB() = True And _NascondiTotIvatiInStampaVB() = False Then
                    NomeFIleReport = "VbNoInt.rdlc"
                ElseIf _NascondiIntestazioneAziendaInVB() = False And _NascondiTotIvatiInStampaVB() = True Then
                    NomeFIleReport = "VbNoTot.rdlc"
                ElseIf _NascondiIntestazioneAziendaInVB() = True And _NascondiTotIvatiInStampaVB() = True Then
                    NomeFIleReport = "VbNoIntNoTot.rdlc"
                Else
                    NomeFIleReport = "StampaVenditaBanco.rdlc"
                End If
                ReportParameterCollection = Parametri_StampaVBanco(intIDDoc, bytStampaPrezziIvati)
            ' Purchase documents share one report. Only the source of par_DataFattura and
            ' par_NumFattura differs. Type 10 uses the supplier invoice fields, 11 the
            ' delivery-note fields, 15 and 21 the supplier date with the document number, and 16
            ' the document's own date and number.
            Case 10, 11, 15, 16, 21 'Carico , nota credito e Fattura Fornitore
                NomeFIleReport = "RP_AcquistoReso.rdlc"
                strModello = Nothing
                ReportParameterCollection = Parametri_StampaFattura(intIDDoc, strTipoFattura, bytStampaPrezziIvati, intDataProdLottoUgualeDataDoc, strModello, opzStampaPagamentiAggiornati.Checked)
                Dim strNumFatt As String
                Dim strDataFatt As String
                If intTipoDocumento = 10 Then 'Carico
                    strDataFatt = cl.sqlScalar_str("SELECT DataFattFornitore FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")
                    strNumFatt = cl.sqlScalar_str("SELECT NumFattFornitore FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")
                ElseIf intTipoDocumento = 11 Then
                    strDataFatt = cl.sqlScalar_str("SELECT DataDDT FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")
                    strNumFatt = cl.sqlScalar_str("SELECT NumDDT FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")
                ElseIf intTipoDocumento = 15 Or intTipoDocumento = 21 Then
                    strDataFatt = cl.sqlScalar_str("SELECT DataFattFornitore FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")
                    strNumFatt = cl.sqlScalar_str("SELECT NumeroDocumento FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")
                ElseIf intTipoDocumento = 16 Then
                    strDataFatt = cl.sqlScalar_str("SELECT DataDocumento FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")
                    strNumFatt = cl.sqlScalar_str("SELECT NumeroDocumento FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")
                End If
                ReportParameterCollection.Add(New ReportParameter("par_DataFattura", strDataFatt))
                ReportParameterCollection.Add(New ReportParameter("par_NumFattura", strNumFatt))
            ' Only the parameters are chosen here. For type 2, the report file is picked in the
            ' block that follows.
            Case Else

                'Se Flag in SKTrasporto= Si assegna i parametri della scheda di trasporto
                If ModSQL_AggDocumenti.SQL_VerificaStampaSKTrasportoAbilitata(intIDDoc) Then
                    ReportParameterCollection = Parametri_StampaFACC_SkTrasporto(intIDDoc, strTipoFattura, bytStampaPrezziIvati, intDataProdLottoUgualeDataDoc)
                Else
                    ReportParameterCollection = Parametri_StampaFattura(intIDDoc, strTipoFattura, bytStampaPrezziIvati, intDataProdLottoUgualeDataDoc, strModello, opzStampaPagamentiAggiornati.Checked)
                End If

        End Select

        ' Picks the sales invoice file from the model and invoice type. Models other than 1, 2 and
        ' 4, and invoice types other than FIMM, FNDA and FACC, leave NomeFIleReport as it already
        ' is.
        If intTipoDocumento = 2 Then
            If strModello = "Modello1" Or strModello = "Modello2" Then
                If strTipoFattura = "FIMM" Or strTipoFattura = "FNDA" Then
                    ' Reads the stored state saved by the checkbox's Click handler, not the
                    ' control itself. FatturaDC.rdlc later switches the print to landscape.
                    If _VisStatoCheckBox("opzStampaFAttDoppiaCopiaPartitaAperta", Me.Name) Then
                        NomeFIleReport = "FatturaDC.rdlc"
                        Dim _varIDAnagrafica As Integer
                        Dim _valRefF As Integer
                        _valRefF = cl._sqlScalar_int("SELECT IDAnagrafica FROM TabDocumenti WHERE IDDocumento ='" & intIDDoc & "'", Nothing)
                        _varIDAnagrafica = _valRefF.ToString
                        ReportParameterCollection.Add(New ReportParameter("par_val_partite_aperte", SQL_SommaTotDocResiduoPerIDAnagrafica(_varIDAnagrafica)))
                    Else
                        ' Extended-notes invoices use the "5" files. For example, with extended
                        ' notes off and vis_NumColli on, the result is FattImmediataNC.rdlc.
                        If _StampaFatturaConNoteEstese() Then
                            If _MostraColInFattureV("vis_NumColli") Then
                                NomeFIleReport = "FattImmediata5NC.rdlc"
                            Else
                                NomeFIleReport = "FattImmediata5.rdlc"
                            End If
                        Else
                            If _MostraColInFattureV("vis_NumColli") Then
                                NomeFIleReport = "FattImmediataNC.rdlc"
                            Else
                                NomeFIleReport = "FattImmediata.rdlc"
                            End If
                        End If
                    End If
                ElseIf strTipoFattura = "FACC" Then
                    ' With the open-items setting on, FACC invoices use the double-copy or the
                    ' open-items report, and both receive the customer's total still owed.
                    If _VisStatoCheckBox("opzReportFattAccPA", "") Then
                        If _VisStatoCheckBox("opzStampaFAttDoppiaCopiaPartitaAperta", Me.Name) Then
                            NomeFIleReport = "FatturaDC.rdlc"
                        Else
                            NomeFIleReport = "FattAccompPA.rdlc"
                        End If
                        Dim _varIDAnagrafica As Integer
                        Dim _valRefF As Integer
                        _valRefF = cl._sqlScalar_int("SELECT IDAnagrafica FROM TabDocumenti WHERE IDDocumento ='" & intIDDoc & "'", Nothing)
                        _varIDAnagrafica = _valRefF.ToString
                        ReportParameterCollection.Add(New ReportParameter("par_val_partite_aperte", SQL_SommaTotDocResiduoPerIDAnagrafica(_varIDAnagrafica)))
                    Else
                        If _VisStatoCheckBox("FattAccEN", "") Then
                            NomeFIleReport = "EN_FattAccompNC.rdlc"
                        Else
                            ' Accompanying invoices with the transport-sheet print enabled use a
                            ' dedicated layout, whatever the notes or column settings.
                            If ModSQL_AggDocumenti.SQL_VerificaStampaSKTrasportoAbilitata(intIDDoc) Then
                                'Fattura accompagnatoria SK TRASPORTO
                                NomeFIleReport = "FattAccomp_SKTrasp.rdlc"
                            Else
                                If _StampaFatturaConNoteEstese() Then
                                    If _MostraColInFattureV("vis_NumColli") Then
                                        NomeFIleReport = "FattAccomp5NC.rdlc"
                                    Else
                                        NomeFIleReport = "FattAccomp5.rdlc"
                                    End If
                                Else
                                    If _MostraColInFattureV("vis_NumColli") Then
                                        NomeFIleReport = "FattAccompNC.rdlc"
                                    Else
                                        NomeFIleReport = "FattAccomp.rdlc"
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            ElseIf strModello = "Modello4" Then
                ' Modello4 has no extended-notes or double-copy variants. Only the packages column
                ' and the FACC options change the file.
                If strTipoFattura = "FIMM" Or strTipoFattura = "FNDA" Then
                    If _MostraColInFattureV("vis_NumColli") Then
                        NomeFIleReport = "FattImmediata4NC.rdlc"
                    Else
                        NomeFIleReport = "FattImmediata4.rdlc"
                    End If
                ElseIf strTipoFattura = "FACC" Then
                    If _VisStatoCheckBox("opzReportFattAccPA", "") Then
                        NomeFIleReport = "FattAccompPA.rdlc"
                        Dim _varIDAnagrafica As Integer
                        Dim _valRefF As Integer
                        _valRefF = cl._sqlScalar_int("SELECT IDAnagrafica FROM TabDocumenti WHERE IDDocumento ='" & intIDDoc & "'", Nothing)
                        _varIDAnagrafica = _valRefF.ToString
                        ReportParameterCollection.Add(New ReportParameter("par_val_partite_aperte", SQL_SommaTotDocResiduoPerIDAnagrafica(_varIDAnagrafica)))
                    ElseIf _VisStatoCheckBox("FattAccEN", "") Then
                        NomeFIleReport = "EN_FattAccompNC.rdlc"
                    Else
                        If ModSQL_AggDocumenti.SQL_VerificaStampaSKTrasportoAbilitata(intIDDoc) Then
                            'Fattura accompagnatoria SK TRASPORTO
                            NomeFIleReport = "FattAccomp_SKTrasp.rdlc"
                        Else
                            If _MostraColInFattureV("vis_NumColli") Then
                                NomeFIleReport = "FattAccomp4NC.rdlc"
                            Else
                                NomeFIleReport = "FattAccomp4.rdlc"
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Second pass that swaps the chosen file for a company-specific variant when
        ' _StampaTipoReport enables one. For example, DDT_Classico.rdlc becomes
        ' dpDDT_Classico.rdlc. Files not listed keep their name.
        Select Case NomeFIleReport
            Case "DDT_Classico4.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpDDT_Classico4.rdlc"
                End If
            Case "DDT_Classico4NCol.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpDDT_Classico4NCol.rdlc"
                End If
            Case "DDT_ConPrezzi4.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpDDT_ConPrezzi4.rdlc"
                End If
            Case "DDT_ConPrezzi4NCol.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpDDT_ConPrezzi4NCol.rdlc"
                End If
            Case "DDT_Classico.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpDDT_Classico.rdlc"
                End If
            Case "DDT_ClassicoNCol.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpDDT_ClassicoNCol.rdlc"
                End If
            Case "DDT_ClassicoSkTr.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpDDT_ClassicoSkTr.rdlc"
                End If
            Case "DDT_ConPrezzi.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpDDT_ConPrezzi.rdlc"
                End If
            Case "DDT_ConPrezziNCol.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpDDT_ConPrezziNCol.rdlc"
                End If
            Case "DDT_ConPrezziSkTr.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpDDT_ConPrezziSkTr.rdlc"
                End If
            Case "FattAccomp.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpFattAccomp.rdlc"
                End If
            Case "FattAccompNC.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpFattAccompNC.rdlc"
                End If
            Case "FattImmediata.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpFattImmediata.rdlc"
                ElseIf _StampaTipoReport("DRANETRA") Then
                    NomeFIleReport = "FattDRANETRA.rdlc"
                    Dim strPathLogoPiePagina As String = Trim(_pathFileLogoPiePagina())
                    ReportParameterCollection.Add(New ReportParameter("par_PathLogoPiePagina", strPathLogoPiePagina))
                End If
            Case "FattImmediataNC.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpFattImmediataNC.rdlc"
                ElseIf _StampaTipoReport("DRANETRA") Then
                    NomeFIleReport = "FattDRANETRA.rdlc"
                    Dim strPathLogoPiePagina As String = Trim(_pathFileLogoPiePagina())
                    ReportParameterCollection.Add(New ReportParameter("par_PathLogoPiePagina", strPathLogoPiePagina))
                End If
            Case "FattAccomp4.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpFattAccomp4.rdlc"
                End If
            Case "FattAccomp4NC.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpFattAccomp4NC.rdlc"
                End If
            Case "FattImmediata4.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpFattImmediata4.rdlc"
                ElseIf _StampaTipoReport("DRANETRA") Then
                    NomeFIleReport = "FattDRANETRA.rdlc"
                End If
            Case "FattImmediata4NC.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpFattImmediata4NC.rdlc"
                ElseIf _StampaTipoReport("DRANETRA") Then
                    NomeFIleReport = "FattDRANETRA.rdlc"
                End If
            Case "FattAccomp5.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpFattAccomp5.rdlc"
                End If
            Case "FattAccomp5NC.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpFattAccomp5NC.rdlc"
                End If
            Case "FattImmediata5.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpFattImmediata5.rdlc"
                End If
            Case "FattImmediata5NC.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpFattImmediata5NC.rdlc"
                End If
            Case "FattAccomp_SKTrasp.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    NomeFIleReport = "dpFattAccomp_SKTrasp.rdlc"
                End If
            Case "StampaVenditaBanco.rdlc"
                If _StampaTipoReport("Solvorio") Then
                    NomeFIleReport = "Solvorio_VenditaBanco.rdlc"
                End If
            Case "VbNoInt.rdlc"
                If _StampaTipoReport("Solvorio") Then
                    NomeFIleReport = "Solvorio_VenditaBanco.rdlc"
                End If
            Case "VbNoIntNoTot.rdlc"
                If _StampaTipoReport("Solvorio") Then
                    NomeFIleReport = "Solvorio_VenditaBanco.rdlc"
                End If
            Case "VbNoTot.rdlc"
                If _StampaTipoReport("Solvorio") Then
                    NomeFIleReport = "Solvorio_VenditaBanco.rdlc"
                End If
        End Select


        ' Format strings for prices and totals take their decimals from the company settings plus
        ' the currency. Quantities take only their decimals.
        ReportParameterCollection.Add(New ReportParameter("par_FormattaPrezzo", RicavaFormattazioneNumeri(SQL_intNumDecPrz, _TipoValuta)))
        ReportParameterCollection.Add(New ReportParameter("par_FormattaTotali", RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)))
        ReportParameterCollection.Add(New ReportParameter("par_FormattaQta", RicavaFormattazioneNumeri(SQL_intNumDecQta, Nothing)))

        Dim intNumDec As Integer
        ' The decimals for packages come from a stored text value, and an empty value means 0. For
        ' example, "2" gives intNumDec = 2.
        Dim str_D As String = _VisStatoCampoTesto("cmbNumDecimaliColli", "")
        If str_D = "" Then
            intNumDec = 0
        Else
            intNumDec = _VisStatoCampoTesto("cmbNumDecimaliColli", "")
        End If
        ReportParameterCollection.Add(New ReportParameter("par_FormattaColli", RicavaFormattazioneNumeri(intNumDec, Nothing)))


        Dim intNumDecSConTI As Integer
        Dim str_DSCon As String = _VisStatoCampoTesto("cmbNumDecimaliSconti", "")
        If str_DSCon = "" Then
            intNumDecSConTI = 0
        Else
            intNumDecSConTI = _VisStatoCampoTesto("cmbNumDecimaliSconti", "")
        End If

        ' Unlike the other formats, the discount decimals go to the report as a plain integer, not
        ' through RicavaFormattazioneNumeri.
        ReportParameterCollection.Add(New ReportParameter("par_FormattaSconti", intNumDecSConTI))

        rptFattura.LocalReport.ReportEmbeddedResource = My.Application.Info.AssemblyName & "." & NomeFIleReport
        rptFattura.LocalReport.EnableExternalImages = True
        rptFattura.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        rptFattura.Dock = DockStyle.Fill

        ReportDataSource1.Name = "DSDettaglioDoc"
        ReportDataSource1.Value = DTRigheDocumentoBindingSource
        rptFattura.LocalReport.DataSources.Add(ReportDataSource1)
        '
        rptFattura.Name = "rptFattura"
        ' Parameters are set after the report definition is assigned, because LocalReport checks
        ' them against that definition. Every parameter added above must exist in the chosen
        ' .rdlc.
        rptFattura.LocalReport.SetParameters(ReportParameterCollection)

        LocRpt = rptFattura.LocalReport
        With LocRpt
            ' Adds the detail rows under the name "TabDocumenti_Dettaglio", read again from
            ' DSDettaglioDoc through DT_DettagliDoc.
            .DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("TabDocumenti_Dettaglio", DT_DettagliDoc(intIDDoc)))
            rptFattura.RefreshReport()
            .Refresh()
        End With

        ' The page index is reset before each Print so PrintPage starts from the first rendered
        ' page. Dispose then closes this document's page streams.
        If NomeFIleReport = "FatturaDC.rdlc" Then
            ExportHorizontal(LocRpt)
            m_currentPageIndex = 0
            Print("orizzontale")
            Dispose()
        Else
            Export(LocRpt)
            m_currentPageIndex = 0
            Print("")
            Dispose()
        End If

        ' Concatenating the Boolean writes its text, "True", into DocStampato for this document.
        Dim bytStampato As Boolean = True
        cl._sql_comando("UPDATE TabDocumenti SET [DocStampato] = '" & bytStampato & "' WHERE IDDocumento = '" & intIDDoc & "'", "")

    End Sub

    ''' <summary>
    ''' Saves the trimmed copy count for this form, or an empty string when the box holds only
    ''' spaces. Inizializzaoform reads it back and uses 1 for an empty value.
    ''' </summary>
    Private Sub txtNumPag_LostFocus(sender As Object, e As EventArgs) Handles txtNumPag.LostFocus
        Dim strValoreDaMemo As String = ""
        If Len2(txtNumPag.Text) <> 0 Then
            strValoreDaMemo = Trim(txtNumPag.Text)
        End If
        _Agg_StatoCampoTesto("txtNumPag", Me.Name, strValoreDaMemo)
    End Sub

    ''' <summary>
    ''' Saves the checkbox under this form's name. Inizializzaoform restores it, and Run reads the
    ''' same stored value when choosing the type 2 invoice file.
    ''' </summary>
    Private Sub opzStampaFAttDoppiaCopiaPartitaAperta_Click(sender As Object, e As EventArgs) Handles opzStampaFAttDoppiaCopiaPartitaAperta.Click
        _Agg_StatoCheckBox("opzStampaFAttDoppiaCopiaPartitaAperta", Me.Name, opzStampaFAttDoppiaCopiaPartitaAperta.Checked)

    End Sub

    ''' <summary>
    ''' Saves the chosen layout so that Inizializzaoform reselects it the next time the dialog
    ''' opens. SelectionChangeCommitted fires only on a user choice, not when the code sets Text.
    ''' </summary>
    Private Sub cmbTipoDiReport_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbTipoDiReport.SelectionChangeCommitted
        _Agg_StatoCampoTesto("cmbTipoDiReport", Me.Name, cmbTipoDiReport.Text)

    End Sub
End Class
