Partial Public Class Form_Articoli
    Inherits Form

    ''' <summary>
    ''' True after MOdalitaMOdificaInDocumento: the card edits an article of an open document, and
    ''' saving offers to update the document's row.
    ''' </summary>
    Private bitMOdificaDaDoc As Boolean

    ' Tab load counters: each tab is filled on its first click only (TabPanello_Click); PulisciCampi
    ' sets them back to 0 so the next article reloads them.
    Private intNUmApertureSkTabBarcode As Integer
    Private intNUmApertureSkTabCosti As Integer
    Private intNUmApertureSkTabStatistiche As Integer
    Private intNUmApertureSkTabSerialiLotti As Integer
    Private intNUmApertureSkTabTaglieEColori As Integer
    Private intNUmApertureSkTabProduzione As Integer
    Private intNumAperturaSkImmaginiProdotto As Integer

    ''' <summary>
    ''' Purchase price the price lists were last recomputed from (VerificaAggtxtPrzUnitAggiornato).
    ''' </summary>
    Private txtPrzUnitAggiornato As Decimal

    ' Serial/lot and dates of the article being produced, set by
    ' valorizzaVariabileLottiSerialiDiProduzione, and the production code and year of its movements.
    Private strSerialeLottoArtInProduzione As String
    Private DataScadenzaArtInProduzione As Date?
    Private DataProduzioneArtInProduzione As Date?
    Private bitInserimentoOKSerialiLottiInProduzione As Boolean
    Private intCodProduzione As Integer
    Private intAnnoDocumento As Integer

    ''' <summary>
    ''' Empties the card for a new article or before loading another one: the fields that
    ''' PulisciCampiPerDuplicazione resets plus the descriptive ones, the tab load counters and the
    ''' current article id.
    ''' </summary>
    Public Sub PulisciCampi()
        PulisciCampiPerDuplicazione()
        txtDescrizione.Clear()
        cmbCat.Text = Nothing
        cmbSottoCat.Text = Nothing
        cmbMarca.Text = Nothing
        cmbUltimoFornitore.Text = Nothing
        txtPrezzoAcquisto.Text = FormatNumber(0, SQL_intNumDecPrz)
        txtPrzAcq4Dec.Text = FormatNumber(0, 4)
        txtPrzAcquistoIvato.Text = FormatNumber(0, SQL_intNumDecPrz)
        txtPrzUnitAggiornato = 0
        txtQtàMinima.Clear()
        txtCampoLibero1.Clear()
        txtCampoLibero2.Clear()
        intNUmApertureSkTabBarcode = 0
        intNUmApertureSkTabCosti = 0
        intNUmApertureSkTabStatistiche = 0
        intNUmApertureSkTabSerialiLotti = 0
        intNUmApertureSkTabTaglieEColori = 0
        intNUmApertureSkTabProduzione = 0
        intNumAperturaSkImmaginiProdotto = 0
        intIDArticolo = 0
    End Sub

    ''' <summary>
    ''' Fills every list of the card; the callers run it with AttivaFiltroInCmb at 0.
    ''' </summary>
    Public Sub PopolaComboBox()
        PopolaCategorie()
        PopolaCmbIva()
        PopolacmbUM()
        PopolacmbUM2()
        PopolaCmbTipoTaglie()
        PopolacmbFornitore()
        PopolacmbUltimoFornitore()
        PopolaCmbMarcaArticolo()
        PopolaSceltaMagazzini()
        PopolaCmbMagArtComposti()
    End Sub

    ''' <summary>
    ''' Sets the warehouse of the stock figures and of production to the user's warehouse, or else
    ''' to the default one in TAB_PARAMETRI (0: all warehouses), and the associated warehouse to the
    ''' one stored for the article.
    ''' </summary>
    Public Sub ImpostazioniInizialiMagazzino(ByVal intIDArt As Integer)
        Dim intIDMagazz As Integer
        If MagazzinoAssociatoUtente() <> 0 Then
            intIDMagazz = cl._sqlScalar_int("SELECT IDMagazzino FROM UTENTI WHERE IDUtente = '" & intIDUtenteConnesso & "'")
        Else
            intIDMagazz = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI")
        End If
        If intIDMagazz <> 0 Then
            cmbMagazzino.Text = Trim(cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = " & intIDMagazz & ""))
            cmbMagArtComposti.SelectedValue = intIDMagazz
        Else
            cmbMagazzino.SelectedIndex = 0
        End If

        Dim intIDMagAss As Integer = cl._sqlScalar_int("SELECT IDMagazzinoAssociato FROM ARTICOLI WHERE IDArticolo = " & intIDArt & "")
        If intIDMagAss = 0 Then
            cmbMagAssociato.SelectedIndex = 0
        Else
            cmbMagAssociato.Text = Trim(cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = " & intIDMagAss & ""))
        End If
        _intIDMagazzino = intIDMagAss
    End Sub

    Sub PopolaCmbIva()
        Dim ds As DataSet = SQL_DSTabellaCodiciIva(Nothing)
        cmbCodiceIVA.DataSource = ds.Tables("TabellaCodiciIva")
        cmbCodiceIVA.DisplayMember = "Descrizione"
        cmbCodiceIVA.ValueMember = "IDCodiceIva"
    End Sub

    Public Sub PopolaCategorie()
        Dim ds As DataSet = SQL_DSTabCATEGORIE(Nothing)
        cmbCat.DataSource = ds.Tables("CATEGORIE")
        cmbCat.DisplayMember = "categoria"
        cmbCat.ValueMember = "IDcategorie"
    End Sub

    ''' <summary>
    ''' Suppliers for the cost tab filter.
    ''' </summary>
    Public Sub PopolacmbFornitore()
        Dim ds As DataSet
        ds = cl._DataSet("Select DescrizioneNominativo, IDAnagrafica from ANAGRAFICA where bitFornitore = 'True' AND bitDisabilita = 'false' Order by DescrizioneNominativo", "ANAGRAFICA")
        cmbFornitore.DataSource = ds.Tables("ANAGRAFICA")
        cmbFornitore.DisplayMember = "DescrizioneNominativo"
        cmbFornitore.ValueMember = "IDAnagrafica"
    End Sub

    ''' <summary>
    ''' Suppliers for the article's last supplier.
    ''' </summary>
    Public Sub PopolacmbUltimoFornitore()
        Dim ds As DataSet
        ds = cl._DataSet("Select DescrizioneNominativo, IDAnagrafica from ANAGRAFICA where bitFornitore = 'True' AND bitDisabilita = 'false' Order by DescrizioneNominativo", "ANAGRAFICA")
        cmbUltimoFornitore.DataSource = ds.Tables("ANAGRAFICA")
        cmbUltimoFornitore.DisplayMember = "DescrizioneNominativo"
        cmbUltimoFornitore.ValueMember = "IDAnagrafica"
    End Sub

    ''' <summary>
    ''' Warehouses for production (components discharged and the product loaded).
    ''' </summary>
    Sub PopolaCmbMagArtComposti()
        Dim ds As DataSet = SQL_DSTabMagazzini(Nothing)
        cmbMagArtComposti.DataSource = ds.Tables("TabMagazzini")
        cmbMagArtComposti.DisplayMember = "Magazzino"
        cmbMagArtComposti.ValueMember = "IDMagazzino"
    End Sub

End Class
