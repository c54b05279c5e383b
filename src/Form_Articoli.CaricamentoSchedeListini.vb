Imports System.Data.OleDb



Imports System.Data.SqlClient
Imports GalsaNor.ModSQL_TabListiniDescrizione
Imports GalsaNor.ModSQL_TabListiniPrezzi
Imports System.Text
Imports System.Drawing.Drawing2D


Imports System.Net.Mail


Imports System.Data.SqlTypes

Imports Microsoft.Reporting.WinForms

Partial Public Class Form_Articoli
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Adds up the article's stock movements into six quantity totals (loaded or unloaded, split
    ''' into purchase or sale, transfer and adjustment) and writes them to the labels. The movements
    ''' are read for the warehouse that RicavaIDMagazzinoTagliaEColori returns, or for every
    ''' warehouse when that is 0.
    ''' </summary>
    Public Sub SommaTotali(ByVal intIDart As Integer)
        Dim var_SQL As String
        Dim sb1 As New Text.StringBuilder
        Dim sngQtaCaricata_acquistata As Decimal
        Dim sngQtaCaricata_spostamento As Decimal
        Dim sngQtaCaricata_rettifiche As Decimal

        Dim sngQtaScaricata_venduta As Decimal
        Dim sngQtaScaricata_spostamento As Decimal
        Dim sngQtaScaricata_rettifiche As Decimal

        Dim ds1 As DataSet
        Dim intNRighe As Integer
        Dim strTipoMovimento As String
        Dim strTipologiaConto As String

        Dim TotaleImponibile_Caricato As Decimal
        Dim TotaleImponibile_Scaricato As Decimal

        Dim TotaleIvato_Caricato As Decimal
        Dim TotaleIvato_Scaricato As Decimal



        ' When this is 0, no warehouse condition is added, so movements from every warehouse are
        ' totalled.
        Dim intIDMag As Integer
        intIDMag = RicavaIDMagazzinoTagliaEColori()



        ' Each condition starts with " AND" so that it can follow the fixed "IDMovArticoli > 0"
        ' condition in the query. For example, with intIDart 12 and warehouse 3 the query reads
        ' "WHERE IDMovArticoli > 0  AND (IDArticolo = 12)  AND (IDMagazzino = 3)  ORDER BY
        ' DataOperazione".
        sb1.Append(" AND (IDArticolo = " & CStr(intIDart) & ") ")

        If intIDMag <> 0 Then
            sb1.Append(" AND (IDMagazzino = " & intIDMag & ") ")
        End If


        var_SQL = "SELECT * FROM  MovimentazioneArticoli WHERE IDMovArticoli > 0 " & sb1.ToString.Substring(0) & " ORDER BY DataOperazione"

        ds1 = New DataSet

        ds1 = cL._DataSet(var_SQL, "MovimentazioneArticoli")
        ' This is the last row index, so an empty result gives -1 and the loop below does not run,
        ' which leaves every total at 0.
        intNRighe = ds1.Tables(0).Rows.Count - 1

        ' Each row goes to at most one branch, chosen by its account type and movement direction.
        ' A row whose pair matches no branch adds nothing. The quantity always comes from Caricato
        ' for CARICO and from Scaricato for SCARICO, but the amounts follow the account side. For
        ' example, a Costo row marked SCARICO with Scaricato 2 adds 2 to the sold quantity, yet
        ' adds its ImportoTotale to the loaded amount.
        For i As Integer = 0 To intNRighe
            strTipologiaConto = ds1.Tables(0).Rows(i).Item("TipologiaConto").ToString
            strTipoMovimento = ds1.Tables(0).Rows(i).Item("TipoMovimento").ToString

            '-------------------CONTOCOSTO & ATTIVO 
            If (strTipologiaConto = "Costo" And strTipoMovimento = "CARICO") Or (strTipologiaConto = "Attività" And strTipoMovimento = "CARICO") Then
                sngQtaCaricata_acquistata = sngQtaCaricata_acquistata + ds1.Tables(0).Rows(i).Item("Caricato")
                TotaleImponibile_Caricato = TotaleImponibile_Caricato + ds1.Tables(0).Rows(i).Item("ImportoTotale")
                TotaleIvato_Caricato = TotaleIvato_Caricato + ds1.Tables(0).Rows(i).Item("ImportoTotIvato")

                '-------------------CONTORICAVO & PASSIVO
            ElseIf (strTipologiaConto = "Ricavo" And strTipoMovimento = "SCARICO") Or (strTipologiaConto = "Attività" And strTipoMovimento = "SCARICO") Then
                sngQtaScaricata_venduta = sngQtaScaricata_venduta + ds1.Tables(0).Rows(i).Item("Scaricato")
                TotaleImponibile_Scaricato = TotaleImponibile_Scaricato + ds1.Tables(0).Rows(i).Item("ImportoTotale")
                TotaleIvato_Scaricato = TotaleIvato_Scaricato + ds1.Tables(0).Rows(i).Item("ImportoTotIvato")

            ElseIf (strTipologiaConto = "Costo" And strTipoMovimento = "SCARICO") Or (strTipologiaConto = "Passività" And strTipoMovimento = "SCARICO") Then
                sngQtaScaricata_venduta = sngQtaScaricata_venduta + ds1.Tables(0).Rows(i).Item("Scaricato")
                TotaleImponibile_Caricato = TotaleImponibile_Caricato + ds1.Tables(0).Rows(i).Item("ImportoTotale")
                TotaleIvato_Caricato = TotaleIvato_Caricato + ds1.Tables(0).Rows(i).Item("ImportoTotIvato")
            ElseIf (strTipologiaConto = "Ricavo" And strTipoMovimento = "CARICO") Or (strTipologiaConto = "Passività" And strTipoMovimento = "CARICO") Then
                sngQtaCaricata_acquistata = sngQtaCaricata_acquistata + ds1.Tables(0).Rows(i).Item("Caricato")
                TotaleImponibile_Scaricato = TotaleImponibile_Scaricato + ds1.Tables(0).Rows(i).Item("ImportoTotale")
                TotaleIvato_Scaricato = TotaleIvato_Scaricato + ds1.Tables(0).Rows(i).Item("ImportoTotIvato")

                '--------------------SPOSTAMENTO
            ElseIf strTipologiaConto = "Spostamento Merce" And strTipoMovimento = "CARICO" Then
                sngQtaCaricata_spostamento = sngQtaCaricata_spostamento + ds1.Tables(0).Rows(i).Item("Caricato")
            ElseIf strTipologiaConto = "Spostamento Merce" And strTipoMovimento = "SCARICO" Then
                sngQtaScaricata_spostamento = sngQtaScaricata_spostamento + ds1.Tables(0).Rows(i).Item("Scaricato")

                '-------------------RETTIFICHE
            ElseIf strTipologiaConto = "Rettifica quantità" And strTipoMovimento = "SCARICO" Then
                sngQtaScaricata_rettifiche = sngQtaScaricata_rettifiche + ds1.Tables(0).Rows(i).Item("Scaricato")
            ElseIf strTipologiaConto = "Rettifica quantità" And strTipoMovimento = "CARICO" Then
                sngQtaCaricata_rettifiche = sngQtaCaricata_rettifiche + ds1.Tables(0).Rows(i).Item("Caricato")
            End If


        Next


        ' Only the quantity totals are shown, rounded to the quantity decimals set in the
        ' parameters. For example, 3.456 with 2 decimals is displayed as 3.46.
        lblQtaCaricataAcquistata.Text = FormatNumber(sngQtaCaricata_acquistata, ModSQL_TabParametri.SQL_intNumDecQta)
        lblQtaCaricataPerSpostamento.Text = FormatNumber(sngQtaCaricata_spostamento, ModSQL_TabParametri.SQL_intNumDecQta)

        lblQtaScaricataVenduta.Text = FormatNumber(sngQtaScaricata_venduta, ModSQL_TabParametri.SQL_intNumDecQta)
        lblQtaScaricataPerSpostamento.Text = FormatNumber(sngQtaScaricata_spostamento, ModSQL_TabParametri.SQL_intNumDecQta)

        lblQtaCaricataPerRettifica.Text = FormatNumber(sngQtaCaricata_rettifiche, ModSQL_TabParametri.SQL_intNumDecQta)
        lblQtaScaricataPerRettifica.Text = FormatNumber(sngQtaScaricata_rettifiche, ModSQL_TabParametri.SQL_intNumDecQta)

    End Sub

    ''' <summary>
    ''' The four period options work as one choice group. The selected option gets the blue
    ''' background and white text, and the other three are reset to transparent and black.
    ''' </summary>
    Private Sub opzEDGiornoCorr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzEDGiornoCorr.Click
        opzEDFinoAdOggi.BackColor = Color.Transparent
        opzEDFinoAdOggi.ForeColor = Color.Black

        opzEDGiornoCorr.BackColor = Color.FromArgb(44, 149, 207)
        opzEDGiornoCorr.ForeColor = Color.White

        opzEDMeseCorrente.BackColor = Color.Transparent
        opzEDMeseCorrente.ForeColor = Color.Black
        opzEDCercaPerDate.BackColor = Color.Transparent
        opzEDCercaPerDate.ForeColor = Color.Black
        ' The date range panel is only shown for the search-by-dates option, so it is hidden here.
        panED_DataRicerca.Visible = False


        ' The report is reloaded for intIDArticolo only when Len2 gives a non-zero result for the
        ' article ID box, so nothing is queried while no article is loaded.
        If Len2(txtIDArticolo.Text) Then
            FiltraRapportoVenditeAcqXIDArt(intIDArticolo)
        End If
    End Sub

    ''' <summary>
    ''' Selects the current month period, with the same colour scheme and reload rule as the other
    ''' period options.
    ''' </summary>
    Private Sub opzEDMeseCorrente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzEDMeseCorrente.Click

        opzEDFinoAdOggi.BackColor = Color.Transparent
        opzEDFinoAdOggi.ForeColor = Color.Black
        opzEDGiornoCorr.BackColor = Color.Transparent
        opzEDGiornoCorr.ForeColor = Color.Black

        opzEDMeseCorrente.BackColor = Color.FromArgb(44, 149, 207)
        opzEDMeseCorrente.ForeColor = Color.White


        opzEDCercaPerDate.BackColor = Color.Transparent
        opzEDCercaPerDate.ForeColor = Color.Black
        panED_DataRicerca.Visible = False

        If Len2(txtIDArticolo.Text) Then
            FiltraRapportoVenditeAcqXIDArt(intIDArticolo)
        End If
    End Sub

    ''' <summary>
    ''' This is the only period option that shows panED_DataRicerca, so that the user can enter the
    ''' date range.
    ''' </summary>
    Private Sub opzEDCercaPerDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzEDCercaPerDate.Click

        opzEDFinoAdOggi.BackColor = Color.Transparent
        opzEDFinoAdOggi.ForeColor = Color.Black
        opzEDGiornoCorr.BackColor = Color.Transparent
        opzEDGiornoCorr.ForeColor = Color.Black
        opzEDMeseCorrente.BackColor = Color.Transparent
        opzEDMeseCorrente.ForeColor = Color.Black

        opzEDCercaPerDate.BackColor = Color.FromArgb(44, 149, 207)
        opzEDCercaPerDate.ForeColor = Color.White
        panED_DataRicerca.Visible = True

        If Len2(txtIDArticolo.Text) Then
            FiltraRapportoVenditeAcqXIDArt(intIDArticolo)
        End If
    End Sub

    ''' <summary>
    ''' Selects the up-to-today period. It resets the other three options and hides the date panel.
    ''' </summary>
    Private Sub opzEDFinoAdOggi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzEDFinoAdOggi.Click

        opzEDFinoAdOggi.BackColor = Color.FromArgb(44, 149, 207)
        opzEDFinoAdOggi.ForeColor = Color.White
        opzEDGiornoCorr.BackColor = Color.Transparent
        opzEDGiornoCorr.ForeColor = Color.Black
        opzEDMeseCorrente.BackColor = Color.Transparent
        opzEDMeseCorrente.ForeColor = Color.Black
        opzEDCercaPerDate.BackColor = Color.Transparent
        opzEDCercaPerDate.ForeColor = Color.Black
        panED_DataRicerca.Visible = False

        If Len2(txtIDArticolo.Text) Then
            FiltraRapportoVenditeAcqXIDArt(intIDArticolo)
        End If
    End Sub

    ''' <summary>
    ''' Loads the data of a tab only the first time it is clicked while an article is loaded. Each
    ''' loader sets its counter to 1, so later clicks on the same tab run no query. A loader that
    ''' resets its counter to 0 would make the tab reload on its next click.
    ''' </summary>
    Private Sub TabPanello_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPanello.Click

        If Len2(txtIDArticolo.Text) Then

            Select Case TabPanello.SelectedTab.Name

                Case "TabBarcode"
                    If intNUmApertureSkTabBarcode < 1 Then
                        CaricaDatiDatiSk_TabBarcode()
                    End If

                Case "TabCosti"
                    If intNUmApertureSkTabCosti < 1 Then
                        CaricaDatiDatiSk_TabCosti()
                    End If


                Case "TabStatistiche"
                    If intNUmApertureSkTabStatistiche < 1 Then
                        CaricaDatiDatiSk_TabStatistiche()
                    End If

                Case "TabSerialiLotti"
                    If intNUmApertureSkTabSerialiLotti < 1 Then
                        CaricaDatiDatiSk_TabSerialiLotti()
                    End If


                ' This tab has no load step here, so clicking it does not call
                ' CaricaDatiDatiSk_TabProduzione.
                Case "TabProduzione"

                Case "TabTaglieEColori"
                    If intNUmApertureSkTabTaglieEColori < 1 Then
                        CaricaDatiSk_TabTaglieEColori()
                    End If

                Case "TabImmaginiProdotto"
                    If (intNumAperturaSkImmaginiProdotto < 1) Then
                        Dim IDArt As Integer

                        ' CInt raises an exception if the ID box holds text that is not a number.
                        ' Here the ID comes from the text box rather than from intIDArticolo.
                        IDArt = CInt(txtIDArticolo.Text)

                        CaricaDatiSk_TabImmaginiProdotto(IDArt)

                    End If
            End Select

        End If


    End Sub

#Region "CARICA DATI NEI TAB DOPO IL CLICK"
    ''' <summary>
    ''' Each loader below fills its tab and then marks it as opened. TabPanello_Click relies on that
    ''' mark to skip the query on later clicks.
    ''' </summary>
    Public Sub CaricaDatiDatiSk_TabBarcode()

        FiltraBarcodeAssociatiPerArticolo(intIDArticolo)
        intNUmApertureSkTabBarcode = 1

    End Sub

    Public Sub CaricaDatiDatiSk_TabCosti()

        ' The supplier cost grid is filled first, then the minimum and maximum cost figures for
        ' the article.
        FiltraIn_dgCostiFornitori()
        InfoCostiArticoloMaxEMIn(intIDArticolo)

        intNUmApertureSkTabCosti = 1

    End Sub

    Public Sub CaricaDatiDatiSk_TabStatistiche()

        FiltraRapportoVenditeAcqXIDArt(intIDArticolo)
        intNUmApertureSkTabStatistiche = 1

    End Sub

    Public Sub CaricaDatiDatiSk_TabSerialiLotti()

        Dim intTipoArt As Integer

        ' The index of the selected article type is passed on as a number, so its meaning depends
        ' on the order of the combo items.
        intTipoArt = cmbTipologiaArticolo.SelectedIndex

        FiltraSerialiLottiXIDArticolo(intIDArticolo, intTipoArt)
        intNUmApertureSkTabSerialiLotti = 1

    End Sub

    ''' <summary>
    ''' The parameter hides the form's intIDArticolo, so both calls use the ID that the caller
    ''' passes in.
    ''' </summary>
    Public Sub CaricaDatiDatiSk_TabProduzione(ByVal intIDArticolo As Integer)

        PopolaCmbMagArtComposti()
        FiltraArtAssemblXIDArticolo(intIDArticolo)
        intNUmApertureSkTabProduzione = 1

    End Sub

    Public Sub CaricaDatiSk_TabImmaginiProdotto(ByVal intIDArticolo As Integer)

        PopolaElencoImmaginiArticolo(intIDArticolo)
        intNumAperturaSkImmaginiProdotto = 1


    End Sub

    ''' <summary>
    ''' Binds the image grid to the rows of TabImmaginiProdotto for the article. The ID is written
    ''' between quotes, so it is compared as a text literal.
    ''' </summary>
    Public Sub PopolaElencoImmaginiArticolo(ByVal intIDArticolo As Integer)
        Dim ds As DataSet
        Dim sql As String

        ds = New DataSet

        sql = String.Format("SELECT * FROM TabImmaginiProdotto WHERE Id_Articolo = '{0}'", intIDArticolo)
        ds = cL._DataSet(sql, "TabImmaginiProdotto")

        ' With automatic columns turned off, the grid shows only its designer columns, each filled
        ' from the field named by its data property.
        dgImmaginiProdotto.AutoGenerateColumns = False
        dgImmaginiProdotto.DataSource = ds
        ' DataMember must match the table name given to _DataSet, or the grid finds no table to
        ' show.
        dgImmaginiProdotto.DataMember = "TabImmaginiProdotto"

    End Sub

    Public Sub CaricaDatiSk_TabTaglieEColori()
        Dim var_SQL As String

        Dim IdTaglia As Integer


        ' Reads the size ID set on the article, which is passed to the grid loader together with
        ' the article ID.
        var_SQL = "SELECT IDTaglia FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo

        IdTaglia = cL._sqlScalar_int(var_SQL, Nothing)

        'chiamo la funzione per Popolare Tutte Le ComboMagazzini
        PopolaSceltaMagazziniTaglieEColori()
        PopolaDgTaglieEColori(intIDArticolo, IdTaglia)

        'seleziono tutti i magazzini
        cmbMagRifTagleEColori.SelectedIndex = 0
        intNUmApertureSkTabTaglieEColori = 1
    End Sub

#End Region

    '---------- SEZIONE COSTRUZIONE LISTINO PREDEFINITO CON RICARICO ----------------

    Public Sub InizializzaListiniInDatagrd(ByVal intIDRiga As Integer, ByVal intIDart As Integer, ByVal valPrezzoImp As Decimal, ByVal valPercRicarico As Decimal, ByVal sc1 As Single, ByVal sc2 As Single, ByVal sc3 As Single, ByVal intPrzBase As Integer, ByVal valRicImpFisso As Decimal)

        ' Builds an unsaved price-list table with one row for each enabled price list, all
        ' starting from the same base price, and binds it to dgListiniPrezzi. The parameters
        ' intIDRiga and intPrzBase are not read here.
        Dim dsList As DataSet
        Dim dtList As DataTable
        Dim dcList As DataColumn
        Dim AggAutomDaPrzBase As Boolean
        Dim drList As DataRow
        Dim descrizione As String
        Dim intIDListino As Integer
        Dim intIDPrzBase As Integer
        Dim PrzBaseSelezionato As Boolean

        Dim sngPerRicarico As Decimal
        Dim DSListini As DataSet
        Dim abilitato As Boolean
        Dim intIDCodIva As Integer

        'creo il nuovo dataset
        dsList = New DataSet
        'creo la nuova tabella come tabListiniPrezzi a memoriae laggiungo alel colonne 

        dtList = New DataTable("TabListiniPrezzi")
        ' The ID column is an auto-increment key, so each new row gets a distinct ID without one
        ' being set.
        dcList = dtList.Columns.Add("ID", Type.GetType("System.Int32"))
        dcList.AllowDBNull = False
        dcList.Unique = True
        dcList.AutoIncrement = True
        'aggiungo le colonne della tabella
        dtList.Columns.Add(New DataColumn("IDListino", GetType(Integer)))
        dtList.Columns.Add(New DataColumn("IDArticolo", GetType(Integer)))
        dtList.Columns.Add(New DataColumn("Descrizione", GetType(String)))
        dtList.Columns.Add(New DataColumn("Prz4Dec", GetType(Decimal)))
        dtList.Columns.Add(New DataColumn("Prezzo", GetType(Decimal)))
        dtList.Columns.Add(New DataColumn("PrezzoIvato", GetType(Decimal)))
        dtList.Columns.Add(New DataColumn("percRicarico", GetType(Decimal)))
        dtList.Columns.Add(New DataColumn("ImportoFisso", GetType(Decimal)))
        dtList.Columns.Add(New DataColumn("sconto1", GetType(Decimal)))
        dtList.Columns.Add(New DataColumn("sconto2", GetType(Decimal)))
        dtList.Columns.Add(New DataColumn("sconto3", GetType(Decimal)))

        dtList.Columns.Add(New DataColumn("AggAutomDaPrzBase", GetType(Boolean)))
        dtList.Columns.Add(New DataColumn("IDPrzBase", GetType(Integer)))
        dtList.Columns.Add(New DataColumn("PrzBaseSelezionato", GetType(Boolean)))
        dtList.Columns.Add(New DataColumn("IDCodiceIva", GetType(Integer)))

        'imposto a true in modo da caricare SOLO i listini con abilitato = true
        abilitato = True

        ' Concatenating the Boolean turns it into its text, which gives the filter " AND abilitato
        ' = 'True'".
        DSListini = SQL_DSTabListiniDescrizione(" AND abilitato = '" & abilitato & "'")


        '------ POPOLA IL DATASET DEI PREZZI IMPOSTATI COME CARICATI ------

        For i As Integer = 0 To DSListini.Tables(0).Rows.Count - 1

            intIDListino = CInt(DSListini.Tables(0).Rows(i).Item("IDListino")) 'carico l'id del listino dal dataSet

            descrizione = CStr(DSListini.Tables(0).Rows(i).Item("Descrizione")) 'carico la descrizione dal dataset

            AggAutomDaPrzBase = CBool(DSListini.Tables(0).Rows(i).Item("AggAutomDaPrzBase"))

            sngPerRicarico = CDec(DSListini.Tables(0).Rows(i).Item("Ricarico"))

            intIDPrzBase = CInt(DSListini.Tables(0).Rows(i).Item("IDPrzBaseSelezioto")) 'carico l'id del listino dal dataSet


            PrzBaseSelezionato = CBool(DSListini.Tables(0).Rows(i).Item("PrzBaseSelezionato"))


            ' When the price list has its own VAT rate, the non-zero rate of the list is used.
            ' When the list does have its own rate but its ID is 0, or has no own rate, the
            ' article's VAT code from the combo is used.
            If CBool(DSListini.Tables(0).Rows(i).Item("AssociaAliquota")) = True Then
                If DSListini.Tables(0).Rows(i).Item("IDCodIvaAssociata") <> 0 Then
                    intIDCodIva = CInt(DSListini.Tables(0).Rows(i).Item("IDCodIvaAssociata"))
                Else
                    intIDCodIva = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
                End If
            Else
                intIDCodIva = Convert.ToInt32(cmbCodiceIVA.SelectedValue)
            End If
            drList = dtList.NewRow

            drList.Item("IDListino") = intIDListino

            drList.Item("IDArticolo") = intIDart
            drList.Item("Descrizione") = descrizione
            ' Prz4Dec keeps the price exactly as given. Prezzo gets the same base price, rounded to
            ' the price decimals through FormatNumber and then converted back to Decimal by the
            ' column. For example, 10.12345 with 2 decimals becomes 10.12. PrezzoIvato gets that
            ' base price with the row's VAT code added.
            drList.Item("Prz4Dec") = valPrezzoImp
            drList.Item("Prezzo") = FormatNumber(valPrezzoImp, ModSQL_TabParametri.SQL_intNumDecPrz)
            drList.Item("PrezzoIvato") = FormatNumber(Modulo_IvaPredefinita.CalcoloIVA(valPrezzoImp, intIDCodIva), ModSQL_TabParametri.SQL_intNumDecPrz)

            ' The markup comes from the price list, while the fixed amount and the three discounts
            ' are the same for every row.
            drList.Item("percRicarico") = sngPerRicarico
            drList.Item("ImportoFisso") = valRicImpFisso


            drList.Item("sconto1") = sc1
            drList.Item("sconto2") = sc2
            drList.Item("sconto3") = sc3

            drList.Item("AggAutomDaPrzBase") = AggAutomDaPrzBase

            drList.Item("IDPrzBase") = intIDPrzBase

            drList.Item("PrzBaseSelezionato") = PrzBaseSelezionato

            drList.Item("IDCodiceIva") = intIDCodIva

            'aggiungo la riga al dataset
            dtList.Rows.Add(drList)


        Next

        'aggiungo la tabella al dataset
        dsList.Tables.Add(dtList)


        dgListiniPrezzi.AutoGenerateColumns = False

        ' Setting the data source replaces whatever the grid showed before, including price lists
        ' loaded by PopoladgListiniPrezzi.
        dgListiniPrezzi.DataSource = dsList
        dgListiniPrezzi.DataMember = "TabListiniPrezzi"

    End Sub
    '---------- FINE SEZIONE COSTRUZIONE LISTINO PREDEFINITO CON RICARICO ----------------

#Region "SEZIONE GESTIONE LISTINO PREZZI"

    ''' <summary>
    ''' Loads the saved prices of the article into the same grid. The condition is passed on as a
    ''' WHERE fragment, and the returned DataSet must contain a table named TabListiniPrezzi for
    ''' DataMember to bind.
    ''' </summary>
    Public Sub PopoladgListiniPrezzi(ByVal intIDArt As Integer)
        Dim var_Sql As String
        Dim DSListini As DataSet

        'scriviamo la QUERY
        var_Sql = "WHERE IDArticolo = " & intIDArt

        'richiamiamo la funzione che carica i dati
        DSListini = SQL_DSTabListiniPrezzi(var_Sql)

        dgListiniPrezzi.AutoGenerateColumns = False

        dgListiniPrezzi.DataSource = DSListini
        dgListiniPrezzi.DataMember = "TabListiniPrezzi"
    End Sub

    ''' <summary>
    ''' An attached but empty handler stops DataGridView from showing its default error dialog when
    ''' a typed value cannot be converted to the column type.
    ''' </summary>
    Private Sub dgListiniPrezzi_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgListiniPrezzi.DataError
    End Sub


    ''' <summary>
    ''' While any cell of this grid is being edited, a typed point is changed into a comma. This
    ''' applies to text columns too, such as Descrizione.
    ''' </summary>
    Private Sub dgListiniPrezzi_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgListiniPrezzi.EditingControlShowing
        Dim tb As Control = e.Control
        ' The editing control is used again between edits, so the handler is removed before it is
        ' attached again each time this event fires.
        RemoveHandler tb.KeyPress, AddressOf dgListiniPrezzi_EditKeyPress
        AddHandler tb.KeyPress, AddressOf dgListiniPrezzi_EditKeyPress
    End Sub

    Private Sub dgListiniPrezzi_EditKeyPress(s As Object, a As KeyPressEventArgs)
        If a.KeyChar = "."c Then a.KeyChar = ","c
    End Sub


''' <summary>
''' Sets the edited cell of any numeric column to a formatted number with the price decimals. This
''' also applies to the markup and discount columns. Edits in other columns are left as they are.
''' </summary>
Private Sub dgListiniPrezzi_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgListiniPrezzi.CellEndEdit
    Try
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return

        Dim cell As DataGridViewCell = dgListiniPrezzi.Rows(e.RowIndex).Cells(e.ColumnIndex)
        Dim v = cell.Value
        ' Empty and DBNull values both become an empty string, so the check below handles them the
        ' same way.
        Dim valStr As String = If(v Is Nothing OrElse v Is DBNull.Value, "", v.ToString.Trim)

        ' These indexes are looked up by column name, so renaming any of these designer columns
        ' raises an exception, which the Catch below reports.
        Dim numericColumns = { _
            dgListiniPrezzi.Columns("dgList_Prezzo").Index, _
            dgListiniPrezzi.Columns("dgList_PrezzoIvato").Index, _
            dgListiniPrezzi.Columns("dgList_percRic").Index, _
            dgListiniPrezzi.Columns("dgList_RicFisso").Index, _
            dgListiniPrezzi.Columns("dgList_sc1").Index, _
            dgListiniPrezzi.Columns("dgList_sc2").Index, _
            dgListiniPrezzi.Columns("dgList_sc3").Index }

        If Not numericColumns.Contains(e.ColumnIndex) Then Return

        ' An emptied numeric cell is set to zero, for example 0,00 with two price decimals, so it
        ' is never left blank.
        If valStr = "" Then
            cell.Value = FormatNumber(0D, SQL_intNumDecPrz)
            Return
        End If

        ' Any text that VerificaCaratteriErratiInCellaNumerica reports as having wrong characters
        ' is also set to zero.
        If VerificaCaratteriErratiInCellaNumerica(valStr) Then
            cell.Value = FormatNumber(0D, SQL_intNumDecPrz)
            Return
        End If

        Dim num As Decimal
        ' Points are changed to commas before parsing, which follows the current culture. With a
        ' comma decimal separator, "12.5" becomes "12,5", parses to 12.5 and is shown as 12,50.
        ' Text that still does not parse is set to zero.
        If Not Decimal.TryParse(valStr.Replace(".", ","), num) Then num = 0D
        cell.Value = FormatNumber(num, SQL_intNumDecPrz)

    Catch ex As Exception
        ' Any exception is shown to the user in a message box and is not raised again.
        MessageBox.Show("Errore in CellEndEdit: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
End Sub

''' <summary>
''' Handles the same CellEndEdit event as the handler above. It reads the position and value from
''' CurrentCell rather than from the event arguments.
''' </summary>
Private Sub old_dgListiniPrezzi_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgListiniPrezzi.CellEndEdit
        Try
            Dim intNumColonna As Integer
            Dim valore As String
            Dim intNumRiga As Integer

        If dgListiniPrezzi.Rows.Count = 0 Then
            Exit Sub
        End If

        With dgListiniPrezzi.CurrentCell
            intNumColonna = .ColumnIndex
            valore = CStr(.Value)
            intNumRiga = .RowIndex

        End With
        
        ' With Or, every column lookup is evaluated, even after a match has been found.
        If intNumColonna = dgListiniPrezzi.Rows(intNumRiga).Cells("dgList_Prezzo").ColumnIndex Or _
            intNumColonna = dgListiniPrezzi.Rows(intNumRiga).Cells("dgList_PrezzoIvato").ColumnIndex Or _
            intNumColonna = dgListiniPrezzi.Rows(intNumRiga).Cells("dgList_percRic").ColumnIndex Or _
            intNumColonna = dgListiniPrezzi.Rows(intNumRiga).Cells("dgList_RicFisso").ColumnIndex Or _
            intNumColonna = dgListiniPrezzi.Rows(intNumRiga).Cells("dgList_sc1").ColumnIndex Or _
            intNumColonna = dgListiniPrezzi.Rows(intNumRiga).Cells("dgList_sc2").ColumnIndex Or _
            intNumColonna = dgListiniPrezzi.Rows(intNumRiga).Cells("dgList_sc3").ColumnIndex Then


            ' An empty cell, or one with wrong characters, takes the value of txtValoreCella
            ' formatted with the price decimals. A valid value is left unchanged.
            If Len2(valore) = 0 Then
                dgListiniPrezzi(intNumColonna, intNumRiga).Value = FormatNumber(txtValoreCella.Text, ModSQL_TabParametri.SQL_intNumDecPrz)
            ElseIf VerificaCaratteriErratiInCellaNumerica(valore) Then
                'SE LA VIRGOLA È ERRATA
                dgListiniPrezzi(intNumColonna, intNumRiga).Value = FormatNumber(txtValoreCella.Text, ModSQL_TabParametri.SQL_intNumDecPrz)
            End If

        End If

        Catch ex As Exception
        End Try
End Sub

#End Region


End Class
