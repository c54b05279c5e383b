Imports System.Data.SqlClient

Partial Public Class PannelloPrincipale
    Inherits System.Windows.Forms.Form

#Region "MENU - UTILITY"
    'invio email per richiesta aggiornamenti al programma
    Sub InvioEmailRichiestaAggiornamenti(ByVal strNumVersioneSuServer As String)
        ' Builds a plain-text message and hands it to _InviaEmailAsync. The message carries the
        ' installed version, the server version passed in, both licence codes read from
        ' ModuloAttivaLicenza, and the active company's master data. The subject embeds
        ' strNumVersioneSuServer exactly as the caller passes it.
        Try
            Dim strCorpoEmail As String
            ' The value stored in strCodAttivazioneMACaddress is the activated licence code, and
            ' the body labels it that way. The demo code read on the next line is labelled as the
            ' machine identifier.
            Dim strCodAttivazioneMACaddress As String = ModuloAttivaLicenza._LeggiCodAttivazLicenza
            Dim strCodIdentificativoMacchina As String = ModuloAttivaLicenza._LeggiCodAttivazioneDemo
            Dim strOggetto As String
            Dim numVersione As String = Application.ProductVersion


            'RECUPERO I DATI DELL'AZIENDA ATTIVA 
            Dim strRagioneSociale2 As String
            ' These strings start as Nothing and stay Nothing if the company query returns no row.
            ' VB's & and Trim treat Nothing as an empty string, so the body is still built, just
            ' with blank fields.
            Dim strTel1 As String
            Dim strTel2 As String
            Dim strEMail As String
            Dim strPIVAAz As String
            Dim strCodFiscAz As String

            Dim dsDatiAzienda As New DataSet
            ' Reads the row of the company selected in intIDAziendaCorrente. cl._DataSet returns a
            ' DataSet whose first table is the one named AZIENDA.
            Dim sSQL4 As String = "SELECT * FROM AZIENDA WHERE IDAzienda = '" & intIDAziendaCorrente & "' ORDER BY IDAzienda"
            dsDatiAzienda = cl._DataSet(sSQL4, "AZIENDA")
            ' Every row overwrites the same variables, so the last row's values are the ones used.
            ' One row is expected per IDAzienda. With zero rows the fields keep their Nothing
            ' values.
            For riga11 As Integer = 0 To dsDatiAzienda.Tables(0).Rows.Count - 1
                strRagioneSociale2 = dsDatiAzienda.Tables(0).Rows(riga11).Item("Denominazione").ToString
                strTel1 = dsDatiAzienda.Tables(0).Rows(riga11).Item("Telefono1").ToString
                strTel2 = dsDatiAzienda.Tables(0).Rows(riga11).Item("Telefono2").ToString
                strEMail = dsDatiAzienda.Tables(0).Rows(riga11).Item("Email").ToString
                strPIVAAz = dsDatiAzienda.Tables(0).Rows(riga11).Item("PartitaIVA").ToString
                strCodFiscAz = dsDatiAzienda.Tables(0).Rows(riga11).Item("CodiceFiscale").ToString
            Next

            strOggetto = "File Aggiornamento scaricato della versione " & strNumVersioneSuServer & " per: Evralix Azienda "

            ' strCorpoEmail starts as Nothing. VB string concatenation treats Nothing as empty, so
            ' the first += yields just the heading line.
            strCorpoEmail += "Download File Aggiornamenti Evralix Azienda  " & vbNewLine
            strCorpoEmail += " " & vbNewLine
            strCorpoEmail += "Dati personali e codice licenza: " & vbNewLine
            strCorpoEmail += "- Versione programma installata: " & numVersione & vbNewLine
            strCorpoEmail += "- Versione programma da installare: " & strNumVersioneSuServer & vbNewLine
            strCorpoEmail += "- Codice Licenza Demo (CodIdentificativoMacchina): " & strCodIdentificativoMacchina & vbNewLine
            strCorpoEmail += "- Codice Licenza Attivata: " & strCodAttivazioneMACaddress & vbNewLine
            strCorpoEmail += "- Nominativo: " & Trim(strRagioneSociale2) & vbNewLine
            strCorpoEmail += "- Partita Iva : " & Trim(strPIVAAz) & vbNewLine
            strCorpoEmail += "- Cod fiscale : " & Trim(strCodFiscAz) & vbNewLine
            strCorpoEmail += "- Nominativo: " & Trim(strRagioneSociale2) & vbNewLine
            strCorpoEmail += "- Telefono 1: " & strTel1 & vbNewLine
            strCorpoEmail += "- Telefono 2: " & strTel2 & vbNewLine
            ' The last field has no trailing vbNewLine, so the body ends directly after the e-mail
            ' address.
            strCorpoEmail += "- E - mail: " & Trim(strEMail)

            Dim strTestoEmail As String = strCorpoEmail

            'Invio email 
            _InviaEmailAsync(strOggetto, strTestoEmail, "", Nothing)

        Catch ex As Exception
            ' Errors are reported only while a form named "Attendere" is open. In that case the
            ' cursor is restored and the wait form closed before the message box appears, so the
            ' box is not hidden behind the wait form. When no such form is open, the exception is
            ' discarded without any message.
            If VerificaFormAperto("Attendere") = True Then
                Me.Cursor = Cursors.Default
                Attendere.Close()
                MessageBox.Show(ex.Message)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Alternates the download button between its two images on every tick. The blink period is
    ''' whatever Interval the timer has.
    ''' </summary>
    Private Sub TimerAggiornamenti_Tick(sender As Object, e As EventArgs) Handles TimerAggiornamenti.Tick
        ' The expression compares Tag with "white" first and then compares that Boolean with True,
        ' so this branch runs only when Tag is exactly "white". Any other value, including Nothing
        ' before the first tick, falls to Else. Example: Tag Nothing → the white image is shown
        ' and Tag set to "white" → the next tick shows yellow.
        If MnuAggiornamentiDisponibili.Tag = "white" = True Then
            MnuAggiornamentiDisponibili.Image = My.Resources.w10_downloads_32_yellowpx
            MnuAggiornamentiDisponibili.Tag = "yellow"
        Else
            MnuAggiornamentiDisponibili.Image = My.Resources.w10_downloads_32Whitepx
            MnuAggiornamentiDisponibili.Tag = "white"
        End If

    End Sub

    Private Sub EsciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ChiudiApplicazione()
    End Sub
#End Region

#Region "MENU - TABELLE"
    'TABELLE
    Private Sub BtnMarche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMarche.Click
        ' Every table dialog here follows the same steps. A fresh instance is created on each
        ' click, the title combines the assembly title with the table name, and btnOK is hidden.
        ' No handler reads a selection back after ShowDialog returns, so the dialog is used only
        ' to view and edit the table.
        Dim DlgMarche As New DlgMarche
        DlgMarche.Text = My.Application.Info.Title & " - Marche"
        DlgMarche.btnOK.Visible = False
        DlgMarche.ShowDialog()
    End Sub

    Private Sub BtnSottocategorie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSottocategorie.Click
        Dim DlgCategorie As New DlgSottocategorie
        DlgCategorie.Text = My.Application.Info.Title & " - Sottocategorie"
        DlgCategorie.btnOK.Visible = False
        DlgCategorie.ShowDialog()
    End Sub
    ''' <summary>
    ''' Despite the handler's name, this click opens the dialog for the appearance of packages
    ''' (Aspetto dei Colli), not a customer list.
    ''' </summary>
    Private Sub ClientiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientiToolStripMenuItem.Click
        Dim DlgAspettoBeni As New DlgAspettoBeni
        DlgAspettoBeni.Text = My.Application.Info.Title & " - Aspetto dei Colli"
        DlgAspettoBeni.btnOK.Visible = False
        DlgAspettoBeni.ShowDialog()
    End Sub
    Private Sub CategorieToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CategorieToolStripMenuItem.Click
        Dim DlgCategoriaArticoli As New DlgCategoriaArticoli
        DlgCategoriaArticoli.Text = My.Application.Info.Title & " - Categoria Articoli"
        DlgCategoriaArticoli.btnOK.Visible = False
        DlgCategoriaArticoli.ShowDialog()
    End Sub
    Private Sub CausaleTrasportoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CausaleTrasportoToolStripMenuItem.Click
        Dim DlgCausTrasp As New DlgCausaleTrasporto
        DlgCausTrasp.Text = My.Application.Info.Title & " - Causale Trasporto"
        DlgCausTrasp.btnOK.Visible = False
        DlgCausTrasp.ShowDialog()
    End Sub
    Private Sub PagamentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PagamentoToolStripMenuItem.Click
        ' This list is given Owner = Me, unlike most table dialogs here. The button hidden is
        ' btnSeleziona rather than btnOK, for the same reason: nothing is picked from it.
        Dim ElencoModPag As New Elenco_ModPagamento
        ElencoModPag.Owner = Me
        ElencoModPag.Text = My.Application.Info.Title & " - Modalità di Pagamento"
        ElencoModPag.btnSeleziona.Visible = False
        ElencoModPag.ShowDialog()
    End Sub
    Private Sub UnitàDiMisuraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnitàDiMisuraToolStripMenuItem.Click
        Dim DlgUnitaMisura As New DlgUnitàMisura
        DlgUnitaMisura.Text = My.Application.Info.Title & " - Unità di Misura"
        DlgUnitaMisura.btnOK.Visible = False
        DlgUnitaMisura.ShowDialog()
    End Sub
    Private Sub CodiciIVAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CodiciIVAToolStripMenuItem.Click
        ' Also owned by the main window. Once the title is set and btnOK is hidden, it is shown
        ' modally like the other tables.
        Dim DlgCodiciIva As New DlgCodiciIva
        DlgCodiciIva.Owner = Me
        DlgCodiciIva.Text = My.Application.Info.Title & " - Codici IVA"
        DlgCodiciIva.btnOK.Visible = False
        DlgCodiciIva.ShowDialog()
    End Sub
    Private Sub TipoDEstinazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TipoDEstinazione.Click
        Dim Frm_TipoDest As New Form_TipoDestinazione
        Frm_TipoDest.Text = My.Application.Info.Title & " - Tipo Destinazione"
        Frm_TipoDest.btnOK.Visible = False
        Frm_TipoDest.ShowDialog()
    End Sub
    Private Sub PortoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PortoToolStripMenuItem.Click
        Dim DlgPorto As New DlgPorto
        DlgPorto.Text = My.Application.Info.Title & " - Porto"
        DlgPorto.btnOK.Visible = False
        DlgPorto.ShowDialog()
    End Sub
    Private Sub SpedizioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpedizioneToolStripMenuItem.Click
        Dim DlgSpedizione As New DlgSpedizioneAMezzo
        DlgSpedizione.Text = My.Application.Info.Title & " - Spedizione a Mezzo"
        DlgSpedizione.btnOK.Visible = False
        DlgSpedizione.ShowDialog()
    End Sub
    Private Sub StatiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatiToolStripMenuItem.Click
        Dim DlgCodStati As New DlgCodiciStati
        DlgCodStati.Text = My.Application.Info.Title & " - Elenco Stati-Codici ISO"
        DlgCodStati.btnOK.Visible = False
        DlgCodStati.ShowDialog()
    End Sub
    'TABELLE MAGAZZINO
    Private Sub MagazziniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MagazziniToolStripMenuItem.Click
        Dim ElencoMagazzini As New ElencoMagazzini
        ElencoMagazzini.Text = My.Application.Info.Title & " - Elenco Magazzini"
        ElencoMagazzini.btnOK.Visible = False
        ElencoMagazzini.ShowDialog()
    End Sub
    Private Sub ListiniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListiniToolStripMenuItem.Click
        Dim DlgDescrizioneListini As New DlgDescrizioneListini
        DlgDescrizioneListini.Text = My.Application.Info.Title & " - Descrizione Listini"
        DlgDescrizioneListini.btnOK.Visible = False
        DlgDescrizioneListini.ShowDialog()
    End Sub
    'TABELLE CONTABILITA'
    Private Sub MnuTipoConto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Has no Handles clause, so it runs only if connected to an event elsewhere. FormChiamante
        ' and VisualizzaDati(Nothing) are set before ShowDialog, so the dialog knows its caller
        ' and has its rows loaded before it appears. btnScegli is hidden, so nothing is chosen.
        Dim DlgTipoConto As New DlgTipoConto
        DlgTipoConto.FormChiamante = Me
        DlgTipoConto.VisualizzaDati(Nothing)
        DlgTipoConto.Text = My.Application.Info.Title & " - Contabilità - Tipologia Conto"
        DlgTipoConto.btnScegli.Visible = False
        DlgTipoConto.ShowDialog()
    End Sub

    Private Sub MnuELencoClienti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuELencoClienti.Click
        ' Opens the name list with both numeric arguments at zero. The same helper is reached only
        ' from here in this file.
        visElencoNominativi(Me, 0, 0)
    End Sub
#End Region

#Region "MENU  - STAMPE"
    Private Sub StampaArticoliToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StampaArticoliToolStripMenuItem.Click
        ' StampaListino is used through its VB default instance, so the same form object is reused
        ' across clicks rather than a new one being built each time.
        StampaListino.ShowDialog()
    End Sub

    Private Sub MnuElencoArticoli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuElencoArticoli.Click
        ' The wait cursor covers the time visElencoArticoli takes. The cursor is set back to
        ' Default only when the helper returns. The same pattern is repeated by most handlers
        ' below.
        Me.Cursor = Cursors.WaitCursor
        visElencoArticoli(Me)
        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "MENU  - PROVVIGIONI"
    'PROVVIGIONI
    Private Sub MnuAnagraficaAgenti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAnagraficaAgenti.Click
        Me.Cursor = Cursors.WaitCursor
        NuovoAgenteInAnagrafica(Me)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub MnuElencoProvvigioni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuElencoProvvigioni.Click
        Me.Cursor = Cursors.WaitCursor
        VisElencoProvvigioni()
        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "MENU  - ALTRE OPERAZIONI"
    Private Sub MnuRegFattPagAlFornitore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuRegFattPagAlFornitore.Click
        Me.Cursor = Cursors.WaitCursor
        NuovaFatturaFornitore(Me)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub PagamentiPersonalizzatiCL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuPromemoria.Click
        visPromemoriaConti(Me, 0, 0)
    End Sub

    Private Sub MnuArtInEsaurimento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuArtInEsaurimento.Click
        Me.Cursor = Cursors.WaitCursor
        visArticoliInEsaurimento()
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub MnuDocSpostamentoMerce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuDocSpostamentoMerce.Click
        ' Opens the stock-transfer document with 0 and True as arguments. The meaning of these
        ' arguments lies inside ApriDocSpostamentoMagazzino.
        ApriDocSpostamentoMagazzino(Me, 0, True)
    End Sub
    Private Sub MnuInvioEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuInvioEmail.Click
        visInviaEmail(Me)
    End Sub
    Private Sub MnuNotaAccreditoDaFornitore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuNotaAccreditoDaFornitore.Click
        NuovaRegNotaAccFornitore(Me)
    End Sub

#End Region

#Region "MENU  - CHI SIAMO"

#End Region

    Private Sub OrigineDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrigineDatabaseToolStripMenuItem.Click
        ' PathStrConnessione is shown through its default instance, modally. Nothing else in this
        ' handler runs after it closes.
        PathStrConnessione.ShowDialog()
    End Sub

    Private Sub MnuSituazioneLottiScadenze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSituazioneLottiScadenze.Click
        ' Shown modeless, unlike most forms here. Setting Owner keeps it above the main window and
        ' minimizes it together with the main window, while the main window stays usable.
        Dim frmScadLottiArt As New Form_SituazioneLottiSeriali
        frmScadLottiArt.Owner = Me
        frmScadLottiArt.Show()

    End Sub

    Private Sub Mnu_Statistiche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_Statistiche.Click
        Dim FrmStatisticheArticoli As New FrmStatisticheArticoli
        FrmStatisticheArticoli.ShowDialog()

    End Sub

    Private Sub MnuGeneraFattDaDDT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuGeneraFattDaDDT.Click
        ' All three "generate invoice" handlers pass 2 as the third argument, the code the invoice
        ' buttons below pass as the document type. The last argument differs: 1, 6 and 5 match the
        ' codes used by btnDDTEmesso, btnPrenventivoVendita and btnOrdiniCliente, the source
        ' document types.
        GeneraFatturaDaDoc(Me, 0, 2, 1)
    End Sub

    Private Sub MnuGeneraFattDaPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuGeneraFattDaPrev.Click
        GeneraFatturaDaDoc(Me, 0, 2, 6)
    End Sub

    Private Sub MnuGeneraFattDaOrdine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuGeneraFattDaOrdine.Click
        GeneraFatturaDaDoc(Me, 0, 2, 5)
    End Sub

    'apertura form stampa per etichette
    Private Sub btnStampaEtichette_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampaEtichette.Click
        ' A new label-printing form is created on each click. Owner = Me ties it to the main
        ' window while it is open modally.
        Dim FrmStampaEtichettaPOS As New StampaEtichettePOS
        FrmStampaEtichettaPOS.Owner = Me
        FrmStampaEtichettaPOS.ShowDialog()
    End Sub

    Private Sub ImportaDatiInExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportaDatiInExcelToolStripMenuItem.Click
        Dim FrmImportaAnagrafica As New ImportaInAnagrafica
        FrmImportaAnagrafica.ShowDialog()
    End Sub

    ''' <summary>
    ''' Returns SQL Server's numeric ID for the database named strNomedb, or 0 when the first
    ''' ExecuteScalar gives Nothing. The name is passed as a parameter to DB_ID rather than joined
    ''' into the SQL text.
    ''' </summary>
    Function IDDatabaseCorrente(ByVal strNomedb As String) As Integer
        Dim SqlStr As String
        Dim NumID As Integer
        SqlStr = "SELECT DB_ID(@NomeDb) AS [Database ID];"
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        Dim cmd As New SqlCommand(SqlStr, cn)
        cmd.Parameters.AddWithValue("@NomeDb", strNomedb)
        cn.Open()
        ' ExecuteScalar is called again to read the value, so whenever an ID exists the query
        ' reaches the server twice on the same open connection.
        If cmd.ExecuteScalar = Nothing Then
            NumID = 0
        Else
            NumID = cmd.ExecuteScalar
        End If
        cn.Close()
        Return NumID
    End Function
    ''' <summary>
    ''' Reads every database name from sys.databases, then looks up each one's ID through
    ''' IDDatabaseCorrente and shows one message box per database. With 10 databases this means 10
    ''' boxes to dismiss and 10 extra connections opened by IDDatabaseCorrente.
    ''' </summary>
    Sub ElencoDBSuServer()
        Dim SqlStr As String
        SqlStr = "SELECT name FROM sys.databases;"
        Dim cn As New SqlConnection(DB_connessione.GetConnectionString)
        Dim da As New SqlDataAdapter(SqlStr, cn)
        Dim ds As New DataSet
        Dim strNomeDB As String
        Dim intIDDataBase As Integer
        cn.Open()
        ' "sys.databases" here is only the name given to the DataTable inside the DataSet. The
        ' loop below reads it as Tables(0).
        da.Fill(ds, "sys.databases")
        cn.Close()
        For riga As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' The name column is assigned straight to a String, so each row is expected to have a
            ' non-null name.
            strNomeDB = ds.Tables(0).Rows(riga).Item("name")
            intIDDataBase = IDDatabaseCorrente(strNomeDB)
            MessageBox.Show(strNomeDB & vbCrLf & "ID: " & intIDDataBase)
        Next
    End Sub


    ''' <summary>
    ''' Shrinks a file of the current database by its logical name, as returned by
    ''' _NomeArchivioCorrente. With TRUNCATEONLY, only the free space at the end of the file is
    ''' released to the operating system; no pages are moved, and the target size 0 is ignored.
    ''' </summary>
    Sub _CompattaDatabase()
        Try

            Using conn As New SqlConnection(DB_connessione.GetConnectionString)
            conn.Open()

            Dim SqlStr As String
            Dim strFileName As String

            strFileName = _NomeArchivioCorrente()
            ' Each single quote in the file name is doubled so that the name stays inside the
            ' N'...' literal. For example, a name a'b becomes N'a''b'.
            SqlStr = "DBCC SHRINKFILE (N'" & strFileName.Replace("'", "''") & "' , 0, TRUNCATEONLY)"
            Dim SRmyCommand7 As New SqlCommand(SqlStr, conn)
            ' The command is run through ExecuteReader and nothing is read back. Closing the
            ' connection on the next line ends the reader with it.
            SRmyCommand7.ExecuteReader()
            conn.Close()
            End Using

            ' The success message is reached only if opening, executing and closing all succeed.
            ' Any exception skips it and shows the error text instead.
            MessageBox.Show("Compattazione eseguita!")


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub ImportaDatiInEscelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportaDatiInEscelToolStripMenuItem.Click
        Dim FrmImportaArticoli As New ImportaArticoli
        FrmImportaArticoli.ShowDialog()

    End Sub

    'procedura aggiornamento aliquota IVA FADLC sulle righe articolo dei 
    'documenti fatture accompagnatorie 
    Private Sub AggiornaAliquoteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AggiornaAliquoteToolStripMenuItem.Click
        Dim FrmFormAggMovMag As New FormAggAliquote
        FrmFormAggMovMag.ShowDialog()
    End Sub

    'esportazione docmenti su programma Datev
    Private Sub EsportazioneDatiPerDATEVToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuEsportaPerDATEV.Click
        ' Reading FrmEsportaDocXDatev.Name goes through the VB default instance, which is created
        ' if it does not exist yet, just to get the form name. When a form with that name is
        ' already open, the user is told so and no second export form is opened.
        If VerificaFormAperto(FrmEsportaDocXDatev.Name) = True Then
            MessageBox.Show("Form già aperta!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Me.Cursor = Cursors.WaitCursor
            ApriFormExportDatev(Me, 0)
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub MnuDocResoAFornitore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuDocResoAFornitore.Click
        Me.Cursor = Cursors.WaitCursor
        ' Opens a new document of type 14 with no sub-code. Invoice-type documents further down
        ' pass a string code as the third argument instead of Nothing.
        NuovoDocumentoDiVendita(Me, 14, Nothing)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub MnuTraceLottiSeriali_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuTraceLottiSeriali.Click
        Dim Form_TraceLottiSeriali As New Form_TraceLottiSeriali
        Form_TraceLottiSeriali.Owner = Me
        Form_TraceLottiSeriali.ShowDialog()
    End Sub

    Private Sub MnuTaglie_Click(sender As Object, e As EventArgs) Handles MnuTaglie.Click
        Dim DlgTaglie As New DlgTaglie
        DlgTaglie.Text = My.Application.Info.Title & " - Elenco Taglie"
        DlgTaglie.btnOK.Visible = False
        DlgTaglie.ShowDialog()

    End Sub

    Private Sub MnuColori_Click(sender As Object, e As EventArgs) Handles MnuColori.Click
        Dim DlgColori As New DlgColori
        DlgColori.Text = My.Application.Info.Title & " - Elenco Colori"
        DlgColori.btnOK.Visible = False
        DlgColori.ShowDialog()

    End Sub
    Private Sub btnNotaAddebito_Click(sender As Object, e As EventArgs) Handles btnNotaAddebito.Click
        Me.Cursor = Cursors.WaitCursor
        ' Type 2 is shared by three buttons, and the string code decides which kind is created:
        ' "FNDA" here, "FIMM" in btnFattImmediata_Click and "FACC" in btnFattAcca_Click.
        NuovoDocumentoDiVendita(Me, 2, "FNDA")
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CategorieClienteFornitoriToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CategorieClienteFornitoriToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        ApriCategoriaNominativo(Me)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnOrdiniAcqAlFornitore_Click(sender As Object, e As EventArgs) Handles btnOrdiniAcqAlFornitore.Click
        Me.Cursor = Cursors.WaitCursor
        NuovoDocumentoDiVendita(Me, 4, Nothing)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnRegFattCaricoMag_Click(sender As Object, e As EventArgs) Handles btnRegFattCaricoMag.Click
        Me.Cursor = Cursors.WaitCursor
        ' Opens the purchase-invoice-with-stock-load registration with code 10. The numeric
        ' meaning is decided inside NuovoRegFattCarico.
        NuovoRegFattCarico(Me, 10)
        Me.Cursor = Cursors.Default

    End Sub
    Private Sub btnDDTAcqDaFornitore_Click(sender As Object, e As EventArgs) Handles btnDDTAcqDaFornitore.Click
        Me.Cursor = Cursors.WaitCursor
        NuovoDDTDaFornitore(Me)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnArticoli_Click(sender As Object, e As EventArgs) Handles btnArticoli.Click
        Me.Cursor = Cursors.WaitCursor
        NuovoArticoloInAnagrafica(Me)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnClienti_Click(sender As Object, e As EventArgs) Handles btnClienti.Click
        Me.Cursor = Cursors.WaitCursor
        ' Same entry helper for both registers: btnClienti passes 1 and btnFornitori passes 2, so
        ' the value selects which kind of record is created.
        NuovoInAnagrafica(Me, 1)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnFornitori_Click(sender As Object, e As EventArgs) Handles btnFornitori.Click
        Me.Cursor = Cursors.WaitCursor
        NuovoInAnagrafica(Me, 2)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnGestioneUtenti_Click(sender As Object, e As EventArgs) Handles btnGestioneUtenti.Click
        Me.Cursor = Cursors.WaitCursor
        visUtenti()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnDDTEmesso_Click(sender As Object, e As EventArgs) Handles btnDDTEmesso.Click
        Me.Cursor = Cursors.WaitCursor
        NuovoDocumentoDiVendita(Me, 1, Nothing)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnVBancoDoc_Click(sender As Object, e As EventArgs) Handles btnVBancoDoc.Click

        Me.Cursor = Cursors.WaitCursor
        ' The sale at the counter is opened in the mode named by the string "ModalitàDoc". Here
        ' the argument is a string, unlike the numeric codes used by the other document buttons.
        NuovaVenditaBanco(Me, "ModalitàDoc")
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnPrenventivoVendita_Click(sender As Object, e As EventArgs) Handles btnPrenventivoVendita.Click

        Me.Cursor = Cursors.WaitCursor
        NuovoDocumentoDiVendita(Me, 6, Nothing)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnOrdiniCliente_Click(sender As Object, e As EventArgs) Handles btnOrdiniCliente.Click

        Me.Cursor = Cursors.WaitCursor
        NuovoDocumentoDiVendita(Me, 5, Nothing)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnFattImmediata_Click(sender As Object, e As EventArgs) Handles btnFattImmediata.Click
        Me.Cursor = Cursors.WaitCursor
        NuovoDocumentoDiVendita(Me, 2, "FIMM")
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnFattAcca_Click(sender As Object, e As EventArgs) Handles btnFattAcca.Click
        Me.Cursor = Cursors.WaitCursor
        NuovoDocumentoDiVendita(Me, 2, "FACC")
        Me.Cursor = Cursors.Default

    End Sub
    Private Sub btnFattProforma_Click(sender As Object, e As EventArgs) Handles btnFattProforma.Click
        Me.Cursor = Cursors.WaitCursor
        ' The pro-forma invoice has its own type 7 together with its own code "FPRO", unlike the
        ' invoices that share type 2.
        NuovoDocumentoDiVendita(Me, 7, "FPRO")
        Me.Cursor = Cursors.Default

    End Sub
    Private Sub btnFattNotaDiAccredito_Click(sender As Object, e As EventArgs) Handles btnFattNotaDiAccredito.Click
        Me.Cursor = Cursors.WaitCursor
        NuovoDocumentoDiVendita(Me, 12, Nothing)
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Any value of ModuloFatturaElettronica other than 0 lets the selection form open. With 0 the
    ''' user only gets the "module not enabled" notice.
    ''' </summary>
    Sub _FatturaElettronica()
        If ModuloFatturaElettronica = 0 Then
            MessageBox.Show("Modulo Fattura Elettronica non abilitato!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim frm As New frmSelTipoDocFattPA
        frm.Owner = Me
        frm.ShowDialog()
    End Sub
    'APERTURA FORM E IMPOSTAZIONE PER LA GENERAZIONE DIRETTA
    'DELLA FATTURA ELETTRONICA
    Sub GeneraFatturaElettronica(ByVal intIDTipoDOc As Integer, ByVal strTipoFatt As String)

        If ModuloFatturaElettronica = 0 Then
            MessageBox.Show("Modulo non abilitato!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The document form is set up only when the user's privileges allow opening this document
        ' type. Otherwise the method ends without a message of its own.
        If VerificaPrivilegiAperturaDocVendita(intIDTipoDOc) = True Then
            Dim Form_Documento As New Form_Documenti
            Form_Documento.Owner = Me
            ' The calls run in this order. First the type and code are chosen, then NuovoDocumento
            ' creates the record, and only after that are the e-invoice settings applied.
            ' DocFattElettronica = 1 is set before VerificaNumerazPerFattPA runs.
            Form_Documento.SelezionaTipoDoc(intIDTipoDOc, strTipoFatt)
            Form_Documento.NuovoDocumento()
            Form_Documento.btnCReaFatturaPA.Enabled = True
            Form_Documento.DocFattElettronica = 1
            Form_Documento.VerificaNumerazPerFattPA()
            ' After the numbering check, the numbering button is hidden and cmbNr2 is disabled, so
            ' the numbering it settled on cannot be changed by hand on this form.
            Form_Documento.btnNumerazione.Visible = False
            Form_Documento.cmbNr2.Enabled = False
            Form_Documento.txtNomInModifica.Focus()

            Try
                ' Shown modeless with Owner = Me. Any exception thrown by Show is caught and
                ' discarded with no message.
                Form_Documento.Show()
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub btnElencoMovimenti_Click(sender As Object, e As EventArgs) Handles btnElencoMovimenti.Click
        Me.Cursor = Cursors.WaitCursor
        visMovimenti()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnMovCaricoNonFiscale_Click(sender As Object, e As EventArgs) Handles btnMovCaricoNonFiscale.Click
        Me.Cursor = Cursors.WaitCursor
        NuovoMovCaricoNonFiscale(Me, 15)
        Me.Cursor = Cursors.Default

    End Sub
    Private Sub btnCaricoArticoloNonFIscale_Click(sender As Object, e As EventArgs) Handles btnCaricoArticoloNonFIscale.Click

        ' Opens the non-fiscal load screen with all three numeric arguments at 0. The unload
        ' screen in the next handler is called the same way.
        visCarico(Me, 0, 0, 0)

    End Sub

    Private Sub btnScaricoArticoloNonFIscale_Click(sender As Object, e As EventArgs) Handles btnScaricoArticoloNonFIscale.Click
        visSCarica(Me, 0, 0, 0)

    End Sub

    Private Sub btnScadPagamenti_Click(sender As Object, e As EventArgs) Handles btnScadPagamenti.Click
        Me.Cursor = Cursors.WaitCursor
        visScadPagamenti()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnGestioneDocIncassiUscite_Click(sender As Object, e As EventArgs) Handles btnGestioneDocIncassiUscite.Click

        Me.Cursor = Cursors.WaitCursor
        visRiepilogoDocEntrateUscite()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub btnElencoPagamentoAssegni_Click(sender As Object, e As EventArgs) Handles btnElencoPagamentoAssegni.Click
        Me.Cursor = Cursors.WaitCursor
        ' Privilege 30 guards both the cheque-payments form and the RIBA export below. On refusal
        ' the cursor is reset before leaving, because the normal reset sits only in the Else
        ' branch.
        If verificaPrivilegi(30, intIDUtenteConnesso) = False Then
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            Dim FrmSituazioneAssegni As New FrmSituazioneAssegni
            FrmSituazioneAssegni.Owner = Me
            FrmSituazioneAssegni.Text = My.Application.Info.Title & " - Gestione pagamenti con assegni"
            FrmSituazioneAssegni.ShowDialog()
            Me.Cursor = Cursors.Default
        End If

    End Sub

    Private Sub btnEmissioneRIBA_Click(sender As Object, e As EventArgs) Handles btnEmissioneRIBA.Click
        Me.Cursor = Cursors.WaitCursor
        If verificaPrivilegi(30, intIDUtenteConnesso) = False Then
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            Dim FrmEsportaRiba As New FrmEsportaRIBA
            FrmEsportaRiba.Owner = Me
            FrmEsportaRiba.ShowDialog()
            Me.Cursor = Cursors.Default
        End If

    End Sub
    Private Sub btnPrimaNotaContabile_Click(sender As Object, e As EventArgs) Handles btnPrimaNotaContabile.Click
        visPrimaNotaContabile()

    End Sub

    Private Sub btnPrimaNotaIva_Click(sender As Object, e As EventArgs) Handles btnPrimaNotaIva.Click
        visPrimaNotaIva()

    End Sub

    Private Sub btnScadenzarioIva_Click(sender As Object, e As EventArgs) Handles btnScadenzarioIva.Click
        visScadenzarioIVA()
    End Sub

    Private Sub btnSituazionePatrimoniale_Click(sender As Object, e As EventArgs) Handles btnSituazionePatrimoniale.Click
        Me.Cursor = Cursors.WaitCursor
        ' The shared "Attendere" wait form stays visible for the whole time the modal
        ' balance-sheet form is open and is closed only after ShowDialog returns. The catch in
        ' InvioEmailRichiestaAggiornamenti also checks for this form by name.
        Attendere.Show()
        Dim FrmSituazionePatrimoniale As New frmSituazionePatrimonio
        FrmSituazionePatrimoniale.Owner = Me
        FrmSituazionePatrimoniale.ShowDialog()
        Attendere.Close()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnInventario_Click(sender As Object, e As EventArgs) Handles btnInventario.Click
        Me.Cursor = Cursors.WaitCursor
        visInventario()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub AggiornaCategorieToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AggiornaCategorieToolStripMenuItem.Click
        Dim FrmFormAggMovMag As New FormAggCategorie
        FrmFormAggMovMag.ShowDialog()
    End Sub

    Private Sub MnuGiroconto_Click(sender As Object, e As EventArgs) Handles MnuGiroconto.Click
        ' Opens the account-transfer entry with 0 and True as arguments, the same shape of call as
        ' the stock-transfer document above.
        visGiroconto(Me, 0, True)
    End Sub
    Private Sub MnuRegPrimaNotaCorrispettivi_Click(sender As Object, e As EventArgs) Handles MnuRegPrimaNotaCorrispettivi.Click
        visCorrispettivi(Me)
    End Sub

    Private Sub MnuCercaAggiornamento_Click(sender As Object, e As EventArgs) Handles MnuCercaAggiornamento.Click
        ' Checked first, so that without an internet connection the web service is never called.
        If StatoConnessione.ConnessioneInternet() = False Then
            MessageBox.Show("Connessione a Internet assente." & vbCrLf, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim NumVersioneCorrente As New Version(Application.ProductVersion)
        Dim NumVersioneSuServer As Version
        Dim strNumVersioneSuServer As String
        Dim dsNumVersione As New DataSet
        ' The SQL text is executed by the web service, not by the local SqlClient connection, and
        ' comes back as a DataSet. The loop keeps the last row's NumVersione. The code needs at
        ' least one row here: with none, strNumVersioneSuServer is still Nothing when the Version
        ' is built.
        dsNumVersione = myServiceWeb.SoftwareAttivato_ds("SELECT * FROM `TabSoftware` WHERE `Nome` = 'EvraLix Azienda' ", "TabSoftware")
        For riga11 As Integer = 0 To dsNumVersione.Tables(0).Rows.Count - 1
            strNumVersioneSuServer = Trim(dsNumVersione.Tables(0).Rows(riga11).Item("NumVersione")).ToString
        Next
        NumVersioneSuServer = New Version(strNumVersioneSuServer)

        ' The service's own version text is used only in the "no update needed" message.
        Dim strVersionInfo As String = myServiceWeb.InfoServizioWeb

        ' An equal or higher local number counts as up to date, and the timer is left as it is.
        ' Only a strictly higher server number leads to VerificaAggiornamenti, after which the
        ' blinking timer is stopped.
        If NumVersioneCorrente >= NumVersioneSuServer Then
            MessageBox.Show("Aggiornamenti non necessari." & vbCrLf & "La versione " & Application.ProductVersion & " installata è l'ultima rilasciata." & vbCrLf & vbCrLf & "ver. WebService: " & strVersionInfo, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            VerificaAggiornamenti()
            TimerAggiornamenti.Stop()
        End If

    End Sub

    Private Sub MnuDocResoDalCliente_Click(sender As Object, e As EventArgs) Handles MnuDocResoDalCliente.Click
        Me.Cursor = Cursors.WaitCursor
        ' Opens a customer return with code 16. The helper is NuovoResoDaCliente, separate from
        ' NuovoDocumentoDiVendita, which handles the supplier return.
        NuovoResoDaCliente(Me, 16)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub GuidaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GuidaToolStripMenuItem.Click
        ' Opens the online manual under the title passed as the second argument, with the main
        ' window as parent.
        ManualeWeb(Me, "Guida Evralix Azienda")

    End Sub

    Private Sub btnPlanning_Click(sender As Object, e As EventArgs) Handles btnPlanning.Click
        ' Privilege 38 guards the planning form. Unlike the privilege checks above, this handler
        ' does not change the cursor, so on refusal it just returns.
        If verificaPrivilegi(38, intIDUtenteConnesso) = False Then
            Exit Sub
        End If
        Dim frm As New frmPlanning
        frm.Owner = Me
        ' The planning form is opened maximized and modal, so the main window cannot be used until
        ' it is closed.
        frm.WindowState = FormWindowState.Maximized
        frm.ShowDialog()

    End Sub

End Class
