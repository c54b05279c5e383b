Imports System.Windows.Forms

Module AperturaForm
    ''' <summary>
    ''' Module-level, so every method here shares this one value and it keeps whatever was last
    ''' assigned. The document-opening methods overwrite it with 8, 11, 3 or 13 just before calling
    ''' VerificaPrivilegiAperturaDocVendita, and nothing resets it afterwards, so its value depends
    ''' on the last such call.
    ''' </summary>
    Dim intTipoDocumento As Integer 'QUESTA VARIABILE SERVE PER QUALI MODULI APRIRE IN BASE AL TIPO DI DOCUMENTO SELEZIONATO
    ''' <summary>
    ''' Opens the tax-code dialog modally, owned by frm. The name, surname, birth date and
    ''' birthplace are copied in only when frm is one of the three registry windows named in the
    ''' test, and in that case the verification button and its text box are hidden. From any other
    ''' caller the dialog opens with empty fields and the verification controls visible.
    ''' </summary>
    Public Sub GeneraCodFiscale(frm As Form, strNome As String, strCognome As String, strDataNascita As String, strLuogoDiNascita As String)
        Dim New_frmCodFiscale As New frmCodFiscale
        New_frmCodFiscale.Owner = frm

        ' The test compares the caller's Name strings, so renaming one of those forms silently
        ' stops the prefill. Or evaluates all three comparisons, which has no effect here because
        ' they have no side effects.
        If frm.Name = "FrmAnagrafiche" Or frm.Name = "Form_Fornitori" Or frm.Name = "Form_Agenti" Then
            New_frmCodFiscale.txtNome.Text = Trim(strNome)
            New_frmCodFiscale.txtCognome.Text = Trim(strCognome)
            ' Unlike name and surname, the birthplace is not trimmed before it goes into the
            ' municipality search box.
            New_frmCodFiscale.txtCercaXComune.Text = strLuogoDiNascita 'PER INSERIRE NEL CAMPO COMUNE'
            New_frmCodFiscale.txtDataDiNascita.Text = strDataNascita
            New_frmCodFiscale.btnVerificaCF.Visible = False
            New_frmCodFiscale.txtCodFIscDaControllare.Visible = False
        End If

        ' ShowDialog blocks until the dialog closes, so the caller resumes only after the user has
        ' finished with it.
        New_frmCodFiscale.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the receipts movement window, but only when TAB_PARAMETRI holds a non-zero default VAT
    ''' rate. If the first read gives 0, the rate-setup dialog is shown first so the user can set
    ''' one.
    ''' </summary>
    Public Sub visCorrispettivi(frm As Form)
        ' _sqlScalar_int is called with a fixed query and Nothing as its second argument; its
        ' result is treated as an integer rate id, where 0 means not set.
        Dim AliquotaPredef As Integer = cl._sqlScalar_int("SELECT AliquotaPredef FROM TAB_PARAMETRI", Nothing)
        If AliquotaPredef = 0 Then
            Dim new_frmImpostaAliqIva As New frmImpostaAliqIva With {.Owner = frm}
            new_frmImpostaAliqIva.ShowDialog()
        End If
        ' The value is read again rather than reused, because the setup dialog above may have
        ' stored a new rate. If the user closes that dialog and the value is still 0, this second
        ' read gives 0 and nothing more opens.
        AliquotaPredef = cl._sqlScalar_int("SELECT AliquotaPredef FROM TAB_PARAMETRI", Nothing)
        If AliquotaPredef <> 0 Then
            Dim new_InsMovCorrisp As New InsMovCorrisp With {.Owner = frm}
            new_InsMovCorrisp.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Opens the licence activation window modally with no owner, so it is not tied to any calling
    ''' form.
    ''' </summary>
    Public Sub visFormAttivLicenza()
        Dim new_Form_AttivaLicenza As New Form_AttivaLicenza
        new_Form_AttivaLicenza.ShowDialog()
    End Sub

    ''' <summary>
    ''' The caller is given to the movements window twice: as Owner and as the first argument of
    ''' InizializzaForm. InizializzaForm runs before the modal show, so the window is filled before
    ''' it appears and the call returns only after it closes.
    ''' </summary>
    Public Sub visMOvimArtTAglieEColori(frm As Form, DescrArticolo As String, intIDTaglia As Integer, intIDArt As Integer, intIDMag As Integer, valTotGiacenza As Integer, tipoDiMOvimento As String, int_IDTipoDOc As Integer)
        Dim new_frmMovimArtConVarianti As New frmMovimArtConVarianti With {.Owner = frm}
        new_frmMovimArtConVarianti.InizializzaForm(frm, DescrArticolo, intIDTaglia, intIDArt, intIDMag, valTotGiacenza, tipoDiMOvimento, int_IDTipoDOc)
        new_frmMovimArtConVarianti.ShowDialog()
    End Sub

    ''' <summary>
    ''' Follows the same pattern with FrmCaricoEScaricoConVarianti. It passes no warehouse id or
    ''' document type, but passes the sales and purchase account ids, the VAT rate id and a
    ''' four-decimal purchase price.
    ''' </summary>
    Public Sub visCaricoEScaricoTAglieEColori(frm As Form, DescrArticolo As String, intIDTaglia As Integer, intIDArt As Integer, valTotGiacenza As Integer, tipoDiMOvimento As String, int_IDContoVend As Integer, int_IDContoAcq As Integer, int_IDAliqIva As Integer, val_przAcq4dec As Decimal)
        Dim new_frmMovimArtConVarianti As New FrmCaricoEScaricoConVarianti With {.Owner = frm}
        new_frmMovimArtConVarianti.InizializzaForm(frm, DescrArticolo, intIDTaglia, intIDArt, valTotGiacenza, tipoDiMOvimento, int_IDContoVend, int_IDContoAcq, int_IDAliqIva, val_przAcq4dec)
        new_frmMovimArtConVarianti.ShowDialog()
    End Sub

    ''' <summary>
    ''' The quantity box is locked before initialisation, so the quantity stays whatever qta the
    ''' caller passes to InizializzaFormPerSeriale.
    ''' </summary>
    Public Sub visInserisciSerialiLottiInProduzione(frm As Form, intIDart As Integer, intIDTipologiaArt As Integer, qta As Single)
        Dim new_Form_InsSerialiLotti As New Form_InsSerialiLotti_InProduzione With {.Owner = frm}
        new_Form_InsSerialiLotti.txtQta.Enabled = False
        new_Form_InsSerialiLotti.InizializzaFormPerSeriale(intIDart, intIDTipologiaArt, qta)
        new_Form_InsSerialiLotti.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the lot/serial window in selection mode. Every entry field and both date pickers are
    ''' locked and the warehouse label and combo are hidden, so the user can only pick from what
    ''' InizializzaFormPerSeriale loads.
    ''' </summary>
    Public Sub visCaricaSerialiLottoPerArticoli(frm As Form, intIDart As Integer, intIDTipologiaArt As Integer, intIDTipoDoc As Integer, intIDMag As Integer, qta As Single, idmovimento As Integer, idassemblato As Integer, bitVisTuttiIMovim As Boolean, strLottoSeriale As String, strDataScadenza As String, strDataProdLotto As String)
        Dim new_Form_InsSerialiLotti As New Form_CaricaSerialiLotti With {.Owner = frm}
        ' The button caption keeps its leading spaces exactly as written.
        new_Form_InsSerialiLotti.btnAggiungiAlDoc.Text = "         Seleziona"

        new_Form_InsSerialiLotti.txtLottoSeriale.Enabled = False
        new_Form_InsSerialiLotti.txtDataProdLotto.Enabled = False
        new_Form_InsSerialiLotti.txtDataScadenza.Enabled = False
        new_Form_InsSerialiLotti.dteDataScad.Enabled = False
        new_Form_InsSerialiLotti.dteDataProd.Enabled = False
        new_Form_InsSerialiLotti.txtQta.Enabled = False
        new_Form_InsSerialiLotti.lblmagazzino.Visible = False
        new_Form_InsSerialiLotti.cmbMagazzino.Visible = False

        ' Initialisation runs after the controls are locked. It receives the article, its
        ' typology, the document type, the warehouse, the quantity, the movement and assembly ids,
        ' the show-all flag and the current lot/serial with its dates.
        new_Form_InsSerialiLotti.InizializzaFormPerSeriale(intIDart, intIDTipologiaArt, intIDTipoDoc, intIDMag, qta, idmovimento, idassemblato, bitVisTuttiIMovim, strLottoSeriale, strDataScadenza, strDataProdLotto)
        new_Form_InsSerialiLotti.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the payments export window modelessly. Show returns at once, so the caller carries on
    ''' while the export window stays open above it.
    ''' </summary>
    Public Sub ApriEsportaPrimaNotaPagamenti(frm As Form, DSDatiDaEsportare As DataSet, intNumrecord As Integer, strCondizAND As String, bitEsportaPerSelezione As Boolean)
        Dim new_frmEsportaPrimaNotaPagamenti As New FrmEspPrimaNotaPagamenti With {
            .Owner = frm
        }
        new_frmEsportaPrimaNotaPagamenti.Inizializza(frm, DSDatiDaEsportare, intNumrecord, strCondizAND)
        ' The selection flag is assigned after Inizializza has run, so Inizializza sees the
        ' field's earlier value; it is in place only from here on.
        new_frmEsportaPrimaNotaPagamenti._bitEsportaPerSelezione = bitEsportaPerSelezione
        new_frmEsportaPrimaNotaPagamenti.Show()
    End Sub

    ''' <summary>
    ''' Opens the items export window modelessly; Inizializza receives the caller, the data to
    ''' export, the record count and the filter condition before it is shown.
    ''' </summary>
    Public Sub ApriEsportaArticoli(frm As Form, DSDatiDaEsportare As DataSet, intNumrecord As Integer, strcondiz As String)
        Dim new_frmEsportaArticoli As New FrmEsportaArticoli With {
            .Owner = frm
        }
        new_frmEsportaArticoli.Inizializza(frm, DSDatiDaEsportare, intNumrecord, strcondiz)
        new_frmEsportaArticoli.Show()
    End Sub

    ''' <summary>
    ''' Opens the print-choice window for one document modelessly, with its number and id given to
    ''' Inizializza first.
    ''' </summary>
    Public Sub ApriSceltaStampaFattDaVB(frm As Form, strNumDoc As String, intIDDoc As Integer)
        Dim new_FrmSceltaStampaFattDaVB As New FrmSceltaStampaFattDaVB With {
            .Owner = frm
        }
        new_FrmSceltaStampaFattDaVB.Inizializza(frm, strNumDoc, intIDDoc)
        new_FrmSceltaStampaFattDaVB.Show()
    End Sub


    ''' <summary>
    ''' Opens the printer choice modally. The document type, the collection of documents and the
    ''' production-date flag go to Inizializzaoform before the window is shown.
    ''' </summary>
    Public Sub ApriSceltaStampante(frm As Form, intIDTipoDOc As Integer, collectionDoc As Collection, intDataProdLottoUgualeDataDoc As Integer)
        Dim new_SelStampante As New SelStampante With {.Owner = frm}
        new_SelStampante.Inizializzaoform(intIDTipoDOc, collectionDoc, intDataProdLottoUgualeDataDoc)
        new_SelStampante.ShowDialog()
    End Sub

    ''' <summary>
    ''' No owner is set. VisualizzaDati loads the article and the document's registry id before the
    ''' modal show.
    ''' </summary>
    Public Sub visInfoDettArticolo(intIDarticolo As Integer, intIDAnagraficaINdoc As Integer)
        Dim new_FormInfoArticolo As New FormInfoArticolo
        new_FormInfoArticolo.VisualizzaDati(intIDarticolo, intIDAnagraficaINdoc)
        new_FormInfoArticolo.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the lot/serial list modelessly. The caller's Name is passed along with the article
    ''' data so that the list knows which window opened it.
    ''' </summary>
    Public Sub visElencoSerialiLotto(frm As Form, intIDart As Integer, intIDTipologiaArt As Integer, intIDTipoDoc As Integer, strDescrArt As String)
        Dim new_Form_ElencoLottiSeriali As New Form_ElencoLottiSeriali With {.Owner = frm}
        new_Form_ElencoLottiSeriali.InizializzaForm(intIDart, intIDTipologiaArt, intIDTipoDoc, strDescrArt, frm.Name)
        new_Form_ElencoLottiSeriali.Show()
        ' Show returns immediately, so this call runs after the list is already on screen rather
        ' than before it appears.
        new_Form_ElencoLottiSeriali.CalcolaQtaimpegata()
    End Sub

    ''' <summary>
    ''' InizializzaForm receives only the warehouse, the quantity, the caller and the document id.
    ''' The article, document-type and typology ids therefore have to be placed in the form's public
    ''' fields beforehand.
    ''' </summary>
    Public Sub visCaricaSerialiLotto(frm As Form, intIDart As Integer, intIDTipologiaArt As Integer, intIDTipoDoc As Integer, intIDMag As Integer, qta As Single, intIDDoc As Integer)
        'VALORI DELL'ARTICOLO DA VARIARE CON LA FUNZIONE SELEZIONE DA CARICOMAGAZZ (TAB Unita Di Misura)
        Dim new_Form_InsSerialiLotti As New Form_CaricaSerialiLotti With {.Owner = frm}

        ' These three assignments must stay ahead of InizializzaForm, because it runs with
        ' whatever these fields hold at that moment.
        new_Form_InsSerialiLotti.intID_Art = intIDart
        new_Form_InsSerialiLotti.intID_TipoDoc = intIDTipoDoc
        new_Form_InsSerialiLotti.intID_TipologiaArt = intIDTipologiaArt
        new_Form_InsSerialiLotti.InizializzaForm(intIDMag, qta, frm, intIDDoc)
        new_Form_InsSerialiLotti.ShowDialog()
    End Sub

    ''' <summary>
    ''' Does the same as visCaricaSerialiLotto, then marks the document row numRiga.
    ''' IdentificaRigaDatagrid is called only after InizializzaForm has run.
    ''' </summary>
    Public Sub visCaricaSerialiLottoSuRiga(frm As Form, intIDart As Integer, intIDTipologiaArt As Integer, intIDTipoDoc As Integer, intIDMag As Integer, qta As Single, numRiga As Integer, intIDDoc As Integer)
        'VALORI DELL'ARTICOLO DA VARIARE CON LA FUNZIONE SELEZIONE DA CARICOMAGAZZ (TAB Unita Di Misura)
        Dim new_Form_InsSerialiLotti As New Form_CaricaSerialiLotti With {.Owner = frm}

        new_Form_InsSerialiLotti.intID_Art = intIDart
        new_Form_InsSerialiLotti.intID_TipoDoc = intIDTipoDoc
        new_Form_InsSerialiLotti.intID_TipologiaArt = intIDTipologiaArt
        new_Form_InsSerialiLotti.InizializzaForm(intIDMag, qta, frm, intIDDoc)
        new_Form_InsSerialiLotti.IdentificaRigaDatagrid(numRiga)
        new_Form_InsSerialiLotti.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the lot date window modally. It serves both expiry and production dates; only the
    ''' label changes between them.
    ''' </summary>
    Public Sub visInsDataScadLotto(frm As Form, intIDart As Integer, intIDTipologiaArt As Integer, intIDTipoDoc As Integer, intIDMag As Integer, strLottoSeriale As String, numriga As Integer, tipodiData As String, intiDDoc As Integer)

        Dim new_InsDataScadLotto As New InsDataScadLotto With {.Owner = frm}
        ' The comparison is exact and case-sensitive. Only "DataProduzione" relabels the date
        ' field; any other value, such as "DataScadenza", keeps the label from the designer.
        If (tipodiData = "DataProduzione") Then
            new_InsDataScadLotto.lblTipoData.Text = "Data Prod. Lotto"
        End If
        new_InsDataScadLotto.InizializzaForm(intIDart, intIDTipologiaArt, intIDTipoDoc, intIDMag, strLottoSeriale, numriga, intiDDoc)
        new_InsDataScadLotto.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the delivery destinations window modally with no owner.
    ''' </summary>
    Public Sub ApriDestinazioneMerce(intIDCliente As Integer)
        Dim new_FormDestinazioneMerce As New Form_DestinazioneMerce
        ' The integer id is written into the label as text by implicit conversion (42 becomes
        ' "42") before VisualizzaDati loads the destinations.
        new_FormDestinazioneMerce.lblIDCliente.Text = intIDCliente
        new_FormDestinazioneMerce.VisualizzaDati(intIDCliente)
        new_FormDestinazioneMerce.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the price-list generator modally. The list id and the row number go into two text
    ''' boxes by implicit conversion, then FiltraListino receives the calculation settings: base
    ''' price, automatic update, markup percentage, fixed markup and discount.
    ''' </summary>
    Public Sub ApriFormImpostaListino(frm As Form, intIDListino As Integer, bitMOdalitaManuale As Boolean, intIDPrzBase As Integer, bitAggAutomPrzBase As Boolean, numRiga As Integer, intIDArt As Integer, intIDCodIva As Integer, percRic As Decimal, ricImportoFisso As Decimal, bitPrzBaseSelezionato As Boolean, valSconto As Single)
        Dim new_frmGeneraPrzListino As New FrmGeneraPrzListino
        new_frmGeneraPrzListino.Owner = frm
        new_frmGeneraPrzListino.txtIDListino.Text = intIDListino
        new_frmGeneraPrzListino.txtNumRiga.Text = numRiga
        new_frmGeneraPrzListino.FiltraListino(intIDListino, bitMOdalitaManuale, intIDPrzBase, bitAggAutomPrzBase, intIDArt, intIDCodIva, percRic, ricImportoFisso, bitPrzBaseSelezionato, valSconto)
        new_frmGeneraPrzListino.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the municipalities list modally. It presets the search text only when Len2 of
    ''' strCOmune is non-zero; otherwise the list starts unfiltered.
    ''' </summary>
    Public Sub FiltraElencoComuni(frm As Form, strCOmune As String)
        Dim new_ElencoComuni As New Elenco_ComuniRegistrati
        new_ElencoComuni.Owner = frm
        new_ElencoComuni.Text = My.Application.Info.Title & " - Elenco Comuni Registrati"
        If Len2(strCOmune) <> 0 Then
            new_ElencoComuni.strCOmune = strCOmune
        End If
        new_ElencoComuni.ShowDialog()
        ' ShowDialog has returned by this point, so this Focus call runs after the list window has
        ' closed.
        new_ElencoComuni.txtCercaComune.Focus()
    End Sub

    ''' <summary>
    ''' Same list as FiltraElencoComuni, with no preset search.
    ''' </summary>
    Public Sub visElencoComuni(frm As Form)
        Dim new_ElencoComuni As New Elenco_ComuniRegistrati
        new_ElencoComuni.Owner = frm
        new_ElencoComuni.Text = My.Application.Info.Title & " - Elenco Comuni Registrati"
        new_ElencoComuni.ShowDialog()
    End Sub

    ''' <summary>
    ''' This and the following lookup-table openers all work the same way: build the dialog with the
    ''' application title in front of a fixed caption, then show it modally with no owner.
    ''' </summary>
    Public Sub visAspettoBeni()
        Dim new_Dlg As New DlgAspettoBeni With {.Text = My.Application.Info.Title & " - Aspetto dei Colli"}
        new_Dlg.ShowDialog()
    End Sub

    Public Sub visCategoria()
        Dim new_Dlg As New DlgCategoriaArticoli With {.Text = My.Application.Info.Title & " - Categoria Articoli"}
        new_Dlg.ShowDialog()
    End Sub

    Public Sub visCausale()
        Dim new_Dlg As New DlgCausaleTrasporto With {.Text = My.Application.Info.Title & " - Causale Trasporto"}
        new_Dlg.ShowDialog()
    End Sub

    Public Sub visTipoDestinazione()
        Dim new_Dlg As New Form_TipoDestinazione With {.Text = My.Application.Info.Title & " - Tipo Destinazione"}
        new_Dlg.ShowDialog()
    End Sub

    Public Sub visSpedizioneAMezzo()
        Dim new_Dlg As New DlgSpedizioneAMezzo With {.Text = My.Application.Info.Title & " - Spedizione a Mezzo"}
        new_Dlg.ShowDialog()
    End Sub

    Public Sub visUM()
        Dim new_frmUM As New DlgUnitàMisura With {.Text = My.Application.Info.Title & " - Unità di Misura"}
        new_frmUM.ShowDialog()
    End Sub

    Public Sub visPorto()
        Dim new_Dlg As New DlgPorto With {.Text = My.Application.Info.Title & " - Porto"}
        new_Dlg.ShowDialog()
    End Sub

    Public Sub visStati()
        Dim new_Dlg As New DlgCodiciStati With {.Text = My.Application.Info.Title & " - Elenco Stati-Codici ISO"}
        new_Dlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' The numbering dialog gets the same title treatment as the other lookup tables.
    ''' </summary>
    Public Sub visNumSec()
        Dim new_Dlg As New dlsNumFatture With {.Text = My.Application.Info.Title & " - Numerazione Secondaria"}
        new_Dlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' The notes dialog opens with its insert button hidden, so from this entry point the footer
    ''' notes list can be browsed and edited but nothing is inserted.
    ''' </summary>
    Public Sub visNotePiePagina()
        Dim new_Dlg As New DlgNotePieDiPagina With {.Text = My.Application.Info.Title & " - Voci Note piè di pagina"}
        new_Dlg.btnInserisci.Visible = False
        new_Dlg.ShowDialog()
    End Sub


    ''' <summary>
    ''' Same as visNotePiePagina, for the extra document notes, again with the insert button hidden.
    ''' </summary>
    Public Sub visNoteDoc()
        Dim new_Dlg As New DlgNoteDocumenti With {.Text = My.Application.Info.Title & " - Voci Note Aggiuntive"}
        new_Dlg.btnInserisci.Visible = False
        new_Dlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the full articles list modally over frm.
    ''' </summary>
    Public Sub visElencoArticoli(frm As Form)
        Dim new_Elenco_Articoli As New Elenco_Articoli
        new_Elenco_Articoli.Owner = frm
        new_Elenco_Articoli.Text = My.Application.Info.Title & " - Elenco Articoli"
        new_Elenco_Articoli.txtDescrizione.Focus()
        ' Only a caller named FrmAnagrafiche gets the confirm button relabelled; every other
        ' caller keeps the designer caption.
        If frm.Name = "FrmAnagrafiche" Then
            new_Elenco_Articoli.btnConferma.Text = "Conferma"
        End If
        new_Elenco_Articoli.ShowDialog()
    End Sub


    ''' <summary>
    ''' Opens the compact article picker modally. DocAttivo receives the document type, the code and
    ''' description to search for, and the category before the title is set.
    ''' </summary>
    Public Sub visElencoArticoli_Small(frm As Form, intTipoDocumento As Integer, strCodArt As String, strDescrizione As String, intIDcateg As Integer)
        Dim new_selArt As New SelArticoliSmall With {.Owner = frm}
        new_selArt.DocAttivo(intTipoDocumento, strCodArt, strDescrizione, intIDcateg)
        new_selArt.Text = My.Application.Info.Title & " - Elenco Articoli"

        new_selArt.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the picker of component articles for production modally. Inizializza receives the
    ''' caller and the id of the container article.
    ''' </summary>
    Public Sub visElencoArticoliPerProduzione(frm As Form, inIDArtContenitore As Integer)
        Dim new_selArt As New selElemArtProd With {.Owner = frm}
        new_selArt.Inizializza(frm, inIDArtContenitore)
        new_selArt.Text = My.Application.Info.Title & " - Elenco Articoli per Produzione"

        new_selArt.ShowDialog()
    End Sub


    ''' <summary>
    ''' Opens the article selection for a document modally. DocAttivo gets the document type,
    ''' whether prices include VAT, the price list and the search texts.
    ''' </summary>
    Public Sub visArtInSelArt(frm As Form, intTipoDocumento As Integer, bitPrezziIvato As Boolean, intIDlistino As Integer, strCodArt As String, strDescrizione As String, intIDAnagraficaINdoc As Integer)
        Dim new_selArt As New selezionaArt
        new_selArt.Owner = frm
        new_selArt.DocAttivo(intTipoDocumento, bitPrezziIvato, intIDlistino, strCodArt, strDescrizione)
        new_selArt.Text = My.Application.Info.Title & " - Elenco Articoli"
        ' In Visual Basic, a string compared with Nothing is compared as an empty string, so ""
        ' counts as no code. When both a code and a description are given, the code box takes the
        ' focus.
        If strCodArt <> Nothing Then
            new_selArt.txtCodArticolo.Focus()
        ElseIf strDescrizione <> Nothing Then
            new_selArt.txtDescrizione.Focus()
        End If
        ' The registry id of the document's customer or supplier is stored after DocAttivo and
        ' before the dialog opens.
        new_selArt.valintIDAnagraficaINdoc = intIDAnagraficaINdoc
        new_selArt.ShowDialog()
    End Sub
    Public Sub OpenInfo()
    End Sub

    ''' <summary>
    ''' Closes the Avvio windows that are currently open.
    ''' </summary>
    Public Sub closeAvvio()
        For i As Integer = Application.OpenForms.Count - 1 To 0 Step -1
            If TypeOf Application.OpenForms(i) Is Avvio Then Application.OpenForms(i).Close()
        Next
    End Sub


    ''' <summary>
    ''' Opens the user login modally over frm.
    ''' </summary>
    Public Sub visLogin(frm As Form)
        Dim new_LoginUtente As New LoginUtente With {.Owner = frm}
        new_LoginUtente.ShowDialog()
    End Sub

    ''' <summary>
    ''' The connection string is handed to the administrator login through its strConnSql field
    ''' before the modal show.
    ''' </summary>
    Public Sub visLoginAmministratore(frm As Form, strConnSql As String)
        Dim new_LoginAmministratore As New LoginAmministratore With {.Owner = frm, .strConnSql = strConnSql}
        new_LoginAmministratore.ShowDialog()
    End Sub

    Public Sub visNuovaNota()
        Dim new_NuovaNota As New NuovaNota With {.Text = My.Application.Info.Title & " - Inserimento Nuovo Promemoria"}
        new_NuovaNota.ShowDialog()
    End Sub

    ''' <summary>
    ''' The title ends with "Anno:" followed by the year of DataNow, converted to an integer and
    ''' then to text.
    ''' </summary>
    Public Sub VISServiziOfferti()
        Dim new_DlgElencoServizi As New DlgElencoServizi With {.Text = My.Application.Info.Title & " - Servizi / Interventi - Anno:" & Convert.ToInt32(DataNow.Year).ToString}
        new_DlgElencoServizi.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the VAT deadline dialog for one quarter. The quarter's description goes into one label
    ''' and its number, as text, into lblID, before the modal show.
    ''' </summary>
    Public Sub VisImpostaScadTrim(intTrim As Integer, strDescrTrim As String)
        Dim new_DlgImpostaScadenzeIVA As New DlgImpostaScadenzeIVA
        new_DlgImpostaScadenzeIVA.lblTrimestre.Text = strDescrTrim
        new_DlgImpostaScadenzeIVA.lblID.Text = Convert.ToString(intTrim)
        new_DlgImpostaScadenzeIVA.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same year-stamped title as the other yearly windows; opens the manual article entry modally
    ''' with no document attached.
    ''' </summary>
    Public Sub VisInserimentoManualeArticoli()
        Dim new_InsArticoliManuale As New InsArticoliManuale With {.Text = My.Application.Info.Title & " - Articoli Inserimento Manuale - Anno:" & Convert.ToInt32(DataNow.Year).ToString}
        new_InsArticoliManuale.ShowDialog()
    End Sub

    ''' <summary>
    ''' The print settings are initialised before the barcode data, then the barcode window opens
    ''' modally with the article id, its description and the barcode already chosen.
    ''' </summary>
    Public Sub visCreaBarcodeArticoli(frm As Form, intIDArt As Integer, strDescrizione As String, strBarcodeSelezionato As String)
        Dim new_Form_frmBarcode As New frmBarcode With {.Owner = frm, .Text = My.Application.Info.Title & " - Crea e Stampa Barcode "}
        new_Form_frmBarcode.InizializzaParametriStampa()
        new_Form_frmBarcode.InizializzaBarcode(frm, intIDArt, strDescrizione, strBarcodeSelezionato)

        new_Form_frmBarcode.ShowDialog()
    End Sub
    ''' <summary>
    ''' Builds labels from the articles of a document detail: the DataSet and the table go to
    ''' InizializzaBarcodeDaArticoliInDettDocumento after the print settings are loaded.
    ''' </summary>
    Public Sub visCreaEtichetteDaCaricoMag(frm As Form, ds As DataSet, dt As DataTable)
        Dim new_Form_frmBarcode As New frmBarcode With {.Owner = frm, .Text = My.Application.Info.Title & " - Crea e Stampa Barcode "}
        new_Form_frmBarcode.InizializzaParametriStampa()
        new_Form_frmBarcode.InizializzaBarcodeDaArticoliInDettDocumento(ds, dt)
        new_Form_frmBarcode.ShowDialog()
    End Sub

    ''' <summary>
    ''' Does the same as visCreaEtichetteDaCaricoMag, but also passes the invoice date, the supplier
    ''' and the document id through the initializer, so they are set before either initialisation
    ''' call runs.
    ''' </summary>
    Public Sub visCreaEtichetteDaCaricoMag_CodAcquisto(frm As Form, ds As DataSet, dt As DataTable, _DataFattura As DateTime, intIDFornitore As Integer, intIDFattura As Integer)
        Dim new_Form_frmBarcode As New frmBarcode With {.Owner = frm, .Text = My.Application.Info.Title & " - Crea e Stampa Barcode ", ._DataFattura = _DataFattura, ._IDFornitore = intIDFornitore, ._intIDDoc = intIDFattura}
        new_Form_frmBarcode.InizializzaParametriStampa()
        new_Form_frmBarcode.InizializzaBarcodeDaArticoliInDettDocumento(ds, dt)
        new_Form_frmBarcode.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same as the purchase-code variant, except _StampaEtichetteBuono is True; only this entry
    ''' point sets that flag.
    ''' </summary>
    Public Sub visCreaEtichetteDaGestioneBuoni(frm As Form, ds As DataSet, dt As DataTable, _DataFattura As DateTime, intIDFornitore As Integer, intIDFattura As Integer)
        Dim new_Form_frmBarcode As New frmBarcode With {.Owner = frm, .Text = My.Application.Info.Title & " - Crea e Stampa Barcode ", ._DataFattura = _DataFattura, ._IDFornitore = intIDFornitore, ._intIDDoc = intIDFattura, ._StampaEtichetteBuono = True}
        new_Form_frmBarcode.InizializzaParametriStampa()
        new_Form_frmBarcode.InizializzaBarcodeDaArticoliInDettDocumento(ds, dt)
        new_Form_frmBarcode.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens a transfer entry modally. popolaComboBox always runs first. When registra is True a
    ''' new entry is started for frm; when it is False the entry intIDPrimaNotaC is loaded for
    ''' viewing.
    ''' </summary>
    Public Sub visGiroconto(frm As Form, intIDPrimaNotaC As Integer, registra As Boolean)
        Dim new_Giroconto As New Giroconto With {.Owner = frm}
        Dim str As String
        new_Giroconto.popolaComboBox()

        If registra Then
            str = "- Nuovo Giroconto -"
            new_Giroconto.NuovoMovimento(frm)
        Else
            str = "- Dettaglio Giroconto -"
            new_Giroconto.VisualizzaMovimentocontabile(intIDPrimaNotaC)
        End If
        ' The application title is joined straight onto str with no space, giving the application
        ' title, then "- Nuovo Giroconto - Anno:" and the year of DataNow.
        new_Giroconto.Text = My.Application.Info.Title &
            str & " Anno:" & Convert.ToInt32(DataNow.Year).ToString

        new_Giroconto.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same flow as visGiroconto for ordinary accounting entries. Here the viewing branch also
    ''' hands frm to VisualizzaMovimentocontabile.
    ''' </summary>
    Public Sub visMovimContabile(frm As Form, intIDPrimaNotaC As Integer, registra As Boolean)
        Dim new_MovimContab As New NuovoMovimentoContabile With {.Owner = frm}
        Dim str As String
        new_MovimContab.popolaComboBox()

        If registra Then
            str = "- Nuova scrittura contabile -"
            new_MovimContab.NuovoMovimento(frm)
        Else
            str = "- Dettaglio scrittura contabile -"
            new_MovimContab.VisualizzaMovimentocontabile(intIDPrimaNotaC, frm)
        End If
        new_MovimContab.Text = My.Application.Info.Title &
            str & " Anno:" & Convert.ToInt32(DataNow.Year).ToString

        new_MovimContab.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the services list for a document modally. The combos are filled for the account type
    ''' first, then Visualizza loads the services of that document type, document id, form name and
    ''' date.
    ''' </summary>
    Public Sub visElencoServizi(frm As Form, intIDDocAttivo As Integer, intIDTipoDoc As Integer, strTipoLogiaconto As String, strNomeForm As String, DataDoc As DateTime)
        Dim new_DlgElencoServizi As New DlgElencoServizi With {.Owner = frm, .Text = My.Application.Info.Title & " - Interventi / Servizi Offerti "}

        new_DlgElencoServizi.PopolaComboBox(strTipoLogiaconto)
        new_DlgElencoServizi.Visualizza(intIDTipoDoc, intIDDocAttivo, strNomeForm, DataDoc)

        new_DlgElencoServizi.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens manual article entry for an existing document modally. Visualizza receives the
    ''' document, its type, the customer and the year id.
    ''' </summary>
    Public Sub InsLiberoArticoli(frm As Form, intIDDocAttico As Integer, intIDTipoDoc As Integer, strTipoLogiaConto As String, intIDCliente As Integer, intIDAnnoDOc As Integer)
        Dim new_InsArticoliManuale As New InsArticoliManuale With {.Owner = frm, .Text = My.Application.Info.Title & " - Inserimento Libero "}

        new_InsArticoliManuale.Visualizza(intIDDocAttico, intIDTipoDoc, intIDCliente, intIDAnnoDOc)

        new_InsArticoliManuale.ShowDialog()
    End Sub

    ''' <summary>
    ''' The warehouse combo is filled first, so that assigning SelectedValue can find the matching
    ''' warehouse. The article id is stored before FiltraUbicazione loads the locations of that
    ''' article in that warehouse.
    ''' </summary>
    Public Sub visUbicazione(frm As Form, intIDMag As Integer, intIDArt As Integer)
        Dim new_Dlg As New DlgUbicazione With {.Owner = frm}
        new_Dlg.PopolaCmbMagazzino()
        new_Dlg.cmbMagazzino.SelectedValue = intIDMag
        new_Dlg.intIDart = intIDArt
        new_Dlg.FiltraUbicazione(intIDArt, intIDMag)
        new_Dlg.Text = My.Application.Info.Title & " - Ubicazione In Magazzino"
        new_Dlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the client export modally. DatiEsportazione receives the data, the selected clients,
    ''' whether to export the filtered set and the contact type.
    ''' </summary>
    Public Sub visEsportaClienti(frm As Form, selDati As DataSet, clientiSel As Collection, EsportaFiltrati As Boolean, strTipoContatto As String)
        Dim new_FrmEsportaClienti As New FrmEsportaClienti With {.Owner = frm, .Text = My.Application.Info.Title & " - Esporta Clienti"}

        new_FrmEsportaClienti.DatiEsportazione(selDati, clientiSel, EsportaFiltrati, strTipoContatto)
        new_FrmEsportaClienti.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the users/employees picker modally; Visualizza receives the caller and the active
    ''' document type.
    ''' </summary>
    Public Sub visSelUtente(frm As Form, intIDTipoDocAttivo As Integer)
        Dim new_Form As New SelezionaUtenti With {.Owner = frm, .Text = My.Application.Info.Title & " - Elenco Utenti/Dipendenti"}
        new_Form.Visualizza(frm, intIDTipoDocAttivo)
        new_Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' This names list opens modelessly with Show, unlike the document variant below, which is
    ''' modal.
    ''' </summary>
    Public Sub visElencoNominativi(frm As Form, intIDTipoDocAttivo As Integer, intTipoContatto As Integer)
        Dim new_Form As New Form_ElencoAnagrafica With {.Owner = frm, .Text = My.Application.Info.Title & " - Elenco Nominativi"}
        new_Form.Visualizza(frm, intIDTipoDocAttivo, intTipoContatto)
        new_Form.Show()
    End Sub

    ''' <summary>
    ''' Opens the names search for a document modally. For certain document types it first checks
    ''' the user's privilege and returns silently, showing nothing, if it is missing.
    ''' </summary>
    Public Sub visElencoNominativiPerDoc(frm As Form, intIDTipoDocAttivo As Integer, intTipoContatto As Integer)
        Dim new_Form As New Form_RicercaNominativi

        'VERIFICAZIONI PRIVILEGI CON QUESTA SELECT CASE IN CASO DI UTENTE LIMITATO
        'DEFINISCE QUALI DOCUMENTI POSSONO ESSERE VISUALIZZATI IN BASE AL TIPO SELEZIONATO
        Select Case intIDTipoDocAttivo
            ' Both Case branches do the same thing, and the document type is mapped to its
            ' privilege by VerificaPrivilegiAperturaDocVendita. Types not listed, such as 3 or 9,
            ' skip the check and open directly.
            Case 1, 2, 5, 6, 7, 8, 12
                If VerificaPrivilegiAperturaDocVendita(intIDTipoDocAttivo) = False Then
                    Exit Sub
                End If
            Case 4, 10, 11, 13, 14
                If VerificaPrivilegiAperturaDocVendita(intIDTipoDocAttivo) = False Then
                    Exit Sub
                End If
        End Select

        new_Form.Owner = frm
        new_Form.Text = My.Application.Info.Title & " - Elenco Nominativi"
        new_Form.Visualizza(frm, intIDTipoDocAttivo, intTipoContatto)
        new_Form.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same search window as visElencoNominativiPerDoc, opened modally with no privilege check, for
    ''' picking names in the list of documents to include.
    ''' </summary>
    Public Sub visElencoNominativiInElencoDocDaIncludere(frm As Form, intIDTipoDocAttivo As Integer, intTipoContatto As Integer)
        Dim new_Form As New Form_RicercaNominativi With {.Owner = frm, .Text = My.Application.Info.Title & " - Elenco Nominativi"}

        new_Form.Visualizza(frm, intIDTipoDocAttivo, intTipoContatto)
        new_Form.ShowDialog()
    End Sub


    ''' <summary>
    ''' Needs privilege 3. The form is built before the check, and if the check fails it is never
    ''' shown and the call simply ends.
    ''' </summary>
    Public Sub ApriArticoloInAnagarafica(frm As Form, intIDArt As Integer)

        Dim new_Form As New Form_Articoli
        If verificaPrivilegi(3, intIDUtenteConnesso) Then
            new_Form.Text = "Anagrafica Articoli - " & My.Application.Info.Title
            new_Form.Owner = frm
            ' AttivaFiltroInCmb stays 0 while the combos are filled and is set back to 1 before
            ' the article is loaded, so the warehouse setup and FIltraArticolo run with it at 1.
            new_Form.AttivaFiltroInCmb = 0
            new_Form.PopolaComboBox()
            new_Form.AttivaFiltroInCmb = 1
            new_Form.ImpostazioniInizialiMagazzino(intIDArt)
            new_Form.FIltraArticolo(intIDArt)
            new_Form.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' For a new article the flag stays 0 through PulisciCampi, the warehouse setup with id 0 and
    ''' NuovoArticolo, and becomes 1 only just before the modal show.
    ''' </summary>
    Public Sub NuovoArticoloInAnagrafica(frm As Form)
        Dim new_Form As New Form_Articoli
        If verificaPrivilegi(3, intIDUtenteConnesso) Then
            new_Form.Text = "Anagrafica Articoli - " & My.Application.Info.Title
            new_Form.Owner = frm
            new_Form.AttivaFiltroInCmb = 0
            new_Form.PopolaComboBox()
            new_Form.PulisciCampi()
            new_Form.ImpostazioniInizialiMagazzino(0)
            new_Form.NuovoArticolo()
            new_Form.AttivaFiltroInCmb = 1
            new_Form.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Same setup as NuovoArticoloInAnagrafica. Afterwards it records the document type, puts the
    ''' typed code into the code box and sets bitInserimentoDaDoc, all after NuovoArticolo has run.
    ''' </summary>
    Public Sub RegistraEInserisciArticoloInDocumento(frm As Form, intTipoDocumento As Integer, strCodArt As String)
        Dim new_Form As New Form_Articoli
        If verificaPrivilegi(3, intIDUtenteConnesso) Then
            new_Form.Text = "Anagrafica Articoli - " & My.Application.Info.Title
            new_Form.Owner = frm
            new_Form.AttivaFiltroInCmb = 0
            new_Form.PopolaComboBox()
            new_Form.PulisciCampi()
            new_Form.ImpostazioniInizialiMagazzino(0)
            new_Form.NuovoArticolo()
            new_Form.AttivaFiltroInCmb = 1
            new_Form.intTipoDocAttivo = intTipoDocumento
            new_Form.txtCodArticolo.Text = strCodArt
            new_Form.bitInserimentoDaDoc = True
            new_Form.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Always checks privilege 1, whatever TipoContatto is, then opens a blank registry record of
    ''' that contact type modally.
    ''' </summary>
    Public Sub NuovoInAnagrafica(frm As Form, TipoContatto As Integer)
        Dim new_Form As New FrmAnagrafiche(0)
        If verificaPrivilegi(1, intIDUtenteConnesso) Then
            new_Form.intIDTipoContatto = TipoContatto
            new_Form.Owner = frm
            new_Form.PopolaComboBox()
            new_Form.NuovoNominativo()
            new_Form.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Quick registration of a new name from a document. Contact type 1 needs privilege 1 and type
    ''' 2 needs privilege 2; any other type opens nothing.
    ''' </summary>
    Public Sub ApriRegRapidaNOminativo(frm As Form, intIDTipoDoc As Integer, intIDTipoContatto As Integer, bitRegistra As Boolean, intIDAnagrafica As Integer)
        If intIDTipoContatto = 1 Then
            If verificaPrivilegi(1, intIDUtenteConnesso) Then
                ' The caller's Name goes into frmNomeFormAttivo and intRegRapidaInDoc is set to 1.
                ' The registry list button is hidden and the save-and-insert button shown, so the
                ' record is saved back into the calling document.
                Dim new_Form As New FrmAnagrafiche(0) With {.intRegRapidaInDoc = 1, .intIDTipoContatto = intIDTipoContatto,
                                                            .intIDTipoDoc = intIDTipoDoc, .Owner = frm, .frmNomeFormAttivo = frm.Name,
                                                            .Text = "Anagrafica Clienti - Registra e Inserisci - " & My.Application.Info.Title}
                new_Form.btnApriElencoAnagrafica.Visible = False

                new_Form.PopolaComboBox()
                new_Form.NuovoNominativo()
                new_Form.btnSalvaEInserisci.Visible = True
                new_Form.ShowDialog()
            End If
        ElseIf intIDTipoContatto = 2 Then
            ' In this branch the form is built before the privilege check, whereas in the client
            ' branch it is built inside the check; either way nothing is shown without the
            ' privilege.
            Dim new_Form As New FrmAnagrafiche(0)
            If verificaPrivilegi(2, intIDUtenteConnesso) Then
                new_Form.intRegRapidaInDoc = 1
                new_Form.intIDTipoContatto = intIDTipoContatto
                new_Form.intIDTipoDoc = intIDTipoDoc
                new_Form.Text = "Anagrafica Fornitori - Registra e Inserisci - " & My.Application.Info.Title
                new_Form.Owner = frm
                new_Form.frmNomeFormAttivo = frm.Name
                new_Form.btnApriElencoAnagrafica.Visible = False
                new_Form.PopolaComboBox()
                new_Form.NuovoNominativo()
                new_Form.btnSalvaEInserisci.Visible = True
                new_Form.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Edits the document's client in the registry window, with privilege 1. New, delete and copy
    ''' are both disabled and hidden, so only saving remains.
    ''' </summary>
    Public Sub ModificaClienteInDocumento(frm As Form, intIDCl As Integer)
        Dim new_Form As New FrmAnagrafiche(0)
        If verificaPrivilegi(1, intIDUtenteConnesso) Then
            new_Form.Text = "Anagrafica Clienti - " & My.Application.Info.Title
            new_Form.Owner = frm
            new_Form.intIDTipoContatto = 1
            new_Form.frmNomeFormAttivo = frm.Name
            new_Form.btnApriElencoAnagrafica.Visible = False

            new_Form.btnNuovoCL.Enabled = False
            new_Form.btnEliminaCL.Enabled = False
            new_Form.btnCopiaInArchivi.Enabled = False

            new_Form.btnNuovoCL.Visible = False
            new_Form.btnEliminaCL.Visible = False
            new_Form.btnCopiaInArchivi.Visible = False
            ' Order matters here. Registra takes the position of the hidden delete button, and the
            ' next line reads Registra's position after that move, so both buttons end up at the
            ' former delete position.
            new_Form.btnRegistraCL.Location = New Point(new_Form.btnEliminaCL.Location.X, new_Form.btnEliminaCL.Location.Y)
            new_Form.btnSalvaEInserisci.Location = New Point(new_Form.btnRegistraCL.Location.X, new_Form.btnRegistraCL.Location.Y)
            ' The combos are filled before FIltraDatiAnagrafica loads the client, then the window
            ' opens modally.
            new_Form.PopolaComboBox()
            new_Form.FIltraDatiAnagrafica(intIDCl)
            new_Form.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Same as ModificaClienteInDocumento for suppliers: contact type 2, privilege 2, the same
    ''' buttons hidden and the same two moves.
    ''' </summary>
    Public Sub ModificaFornitoreInDocumento(frm As Form, intIDFOrn As Integer)

        Dim new_Form As New FrmAnagrafiche(0)
        If verificaPrivilegi(2, intIDUtenteConnesso) Then
            new_Form.Text = "Anagrafica Fornitori - " & My.Application.Info.Title
            new_Form.Owner = frm
            new_Form.intIDTipoContatto = 2
            new_Form.frmNomeFormAttivo = frm.Name
            new_Form.btnApriElencoAnagrafica.Visible = False

            new_Form.btnNuovoCL.Enabled = False
            new_Form.btnEliminaCL.Enabled = False
            new_Form.btnCopiaInArchivi.Enabled = False

            new_Form.btnNuovoCL.Visible = False
            new_Form.btnEliminaCL.Visible = False
            new_Form.btnCopiaInArchivi.Visible = False
            new_Form.btnRegistraCL.Location = New Point(new_Form.btnEliminaCL.Location.X, new_Form.btnEliminaCL.Location.Y)
            new_Form.btnSalvaEInserisci.Location = New Point(new_Form.btnRegistraCL.Location.X, new_Form.btnRegistraCL.Location.Y)

            new_Form.PopolaComboBox()
            new_Form.FIltraDatiAnagrafica(intIDFOrn)
            new_Form.ShowDialog()
        End If
    End Sub


    ''' <summary>
    ''' The smart-edition check comes first and ends the call with a message. Only after that is
    ''' privilege 5 checked; if it is missing, nothing is shown.
    ''' </summary>
    Public Sub NuovoAgenteInAnagrafica(frm As Form)
        If DisabilitaPerSmart() Then
            MessageBox.Show("Anagrafica Agenti non disponibile per la versione smart", "Funzione non attiva", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim new_Form As New Form_Agenti
        If verificaPrivilegi(5, intIDUtenteConnesso) Then
            new_Form.Text = "Anagrafica Agenti di vendita - " & My.Application.Info.Title
            new_Form.Owner = frm
            new_Form.PopolaComboBox()
            new_Form.NuovoNominativo()
            new_Form.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Same checks as NuovoAgenteInAnagrafica, then FIltraDatiAgente loads the agent before the
    ''' modal show.
    ''' </summary>
    Public Sub ApriAgenteInAnagarafica(frm As Form, intIDAgente As Integer, nRigaCorr As Integer)
        If DisabilitaPerSmart() Then
            MessageBox.Show("Anagrafica Agenti non disponibile per la versione smart", "Funzione non attiva", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim new_Form As New Form_Agenti
        If verificaPrivilegi(5, intIDUtenteConnesso) Then
            new_Form.Text = "Anagrafica Agenti di vendita - " & My.Application.Info.Title
            new_Form.Owner = frm
            new_Form.PopolaComboBox()
            new_Form.FIltraDatiAgente(intIDAgente)
            new_Form.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Opens the carriers list modally with the panel for adding a carrier to a document hidden.
    ''' </summary>
    Public Sub ApriVettore(frm As Form, strIDAnagrafica As String)
        Dim new_Form As New frmVettore
        new_Form.Owner = frm
        new_Form.Text = "Elenco Vettori - " & My.Application.Info.Title
        new_Form.panAggInDoc.Visible = False


        ' A Nothing or empty id skips the filter and lists all carriers. Text that is not a number
        ' makes Convert.ToInt32 throw a FormatException.
        If strIDAnagrafica <> Nothing Then
            Dim intIDAnagrafica As Integer = Convert.ToInt32(strIDAnagrafica)
            new_Form.FiltraNominativo(intIDAnagrafica)
        End If

        new_Form.ShowDialog()
    End Sub
    ''' <summary>
    ''' The current row number goes to the FrmAnagrafiche constructor; after privilege 1 passes, the
    ''' client is loaded and the window opens modally.
    ''' </summary>
    Public Sub ApriClienteInAnagarafica(frm As Form, intIDCl As Integer, nRigaCorr As Integer)
        Dim new_Form As New FrmAnagrafiche(nRigaCorr)
        If verificaPrivilegi(1, intIDUtenteConnesso) Then
            new_Form.intIDTipoContatto = 1
            new_Form.Text = "Anagrafica Clienti - " & My.Application.Info.Title
            new_Form.Owner = frm
            new_Form.PopolaComboBox()
            new_Form.FIltraDatiAnagrafica(intIDCl)
            new_Form.ShowDialog()
        End If
    End Sub


    ''' <summary>
    ''' Same as ApriClienteInAnagarafica with contact type 2 and privilege 2.
    ''' </summary>
    Public Sub ApriFornitoreInAnagarafica(frm As Form, intIDFOrn As Integer, nRigaCorr As Integer)
        Dim new_Form As New FrmAnagrafiche(nRigaCorr)
        If verificaPrivilegi(2, intIDUtenteConnesso) Then
            new_Form.intIDTipoContatto = 2
            new_Form.Text = "Anagrafica Fornitori - " & My.Application.Info.Title
            new_Form.Owner = frm
            new_Form.PopolaComboBox()
            new_Form.FIltraDatiAnagrafica(intIDFOrn)
            new_Form.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Needs privilege 4; opens the users registry modally.
    ''' </summary>
    Public Sub visUtenti()
        Try
            Dim new_Form_Utenti As New Form_Utenti
            If verificaPrivilegi(4, intIDUtenteConnesso) = False Then Exit Sub
            new_Form_Utenti.Text = My.Application.Info.Title & " - Anagrafica Utenti"
            new_Form_Utenti.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the VAT codes table modally over frm.
    ''' </summary>
    Public Sub visCodiciIva(frm As Form)
        Dim new_Dlg As New DlgCodiciIva With {.Owner = frm, .Text = My.Application.Info.Title & " - Codici IVA"}
        new_Dlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the payment methods list modally over frm.
    ''' </summary>
    Public Sub visModPagamento(frm As Form)
        Dim new_Elenco_ModPagamento As New Elenco_ModPagamento With {.Owner = frm, .Text = My.Application.Info.Title & " - Modalità di Pagamento"}
        new_Elenco_ModPagamento.ShowDialog()
    End Sub

    ''' <summary>
    ''' This dialog has no Owner. The caller goes into FormChiamante instead, and VisualizzaDati
    ''' loads the account type before that field is set.
    ''' </summary>
    Public Sub visTipoConto(strTipologiaConto As String, frm As Form)
        Dim new_DlgTipoConto As New DlgTipoConto
        new_DlgTipoConto.VisualizzaDati(strTipologiaConto)
        new_DlgTipoConto.FormChiamante = frm
        new_DlgTipoConto.Text = My.Application.Info.Title & " - Contabilità - Tipologia Conto"
        new_DlgTipoConto.ShowDialog()
    End Sub

    ''' <summary>
    ''' FiltraBanches receives both the caller and the registry id before the modal show, so the
    ''' list opens already filtered to that registry.
    ''' </summary>
    Public Sub visElencoBanche(frm As Form, intIDAnagrafica As Integer)
        Dim new_Dlg As New DlgBanche With {.Owner = frm, .Text = My.Application.Info.Title & " - Elenco Banche "}
        new_Dlg.FiltraBanche(frm, intIDAnagrafica)
        new_Dlg.ShowDialog()
    End Sub


    Public Sub visDescrizioneListini()
        Dim new_Dlg As New DlgDescrizioneListini With {.Text = My.Application.Info.Title & " - Descrizione Listini"}
        new_Dlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' Warehouses table opens modally with no owner, like the other lookup tables.
    ''' </summary>
    Public Sub visTabMagazzini()
        Dim new_Dlg As New ElencoMagazzini With {.Text = My.Application.Info.Title & " - Tabella Magazzini"}
        new_Dlg.ShowDialog()
    End Sub

    Public Sub visGestioneBuoni()
        Dim new_Dlg As New frmGestioneBuoni With {.Text = My.Application.Info.Title & " - Gestione Buoni"}
        new_Dlg.ShowDialog()
    End Sub


    ''' <summary>
    ''' Opens a new sales document of the given type modelessly after the type-based privilege
    ''' check. There is no already-open test, so several document windows can be open at once.
    ''' </summary>
    Public Sub NuovoDocumentoDiVendita(frm As Form, intIDTipoDoc As Integer, strCodiceDoc As String)
        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) Then

            Dim new_FormDoc As New Form_Documenti With {.Owner = frm}
            new_FormDoc.SelezionaTipoDoc(intIDTipoDoc, strCodiceDoc)
            new_FormDoc.NuovoDocumento()
            new_FormDoc.Show()
        End If
    End Sub

    ''' <summary>
    ''' Registra is False, so the window loads document intIDDoc for viewing. PulisciCampi runs
    ''' before VIsualizzaDocumento fills it.
    ''' </summary>
    Public Sub ApriDocumentoDiVendita(frm As Form, intIDDoc As Integer, intIDTipoDoc As Integer, strCodiceDoc As String)
        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) Then
            Dim new_FormDoc As New Form_Documenti With {.Owner = frm, .Registra = False}
            new_FormDoc.SelezionaTipoDoc(intIDTipoDoc, strCodiceDoc)
            new_FormDoc.PulisciCampi()
            new_FormDoc.VIsualizzaDocumento(intIDDoc)
            new_FormDoc.Show()
        End If
    End Sub

    ''' <summary>
    ''' Copies document intIDDoc into a new one of the same type for the customer or supplier
    ''' intIDAnagrafica. The first check uses the type's privilege, and types with no mapping there
    ''' pass it. Each branch then opens its own form modally with Registra True.
    ''' </summary>
    Public Sub DuplicaDocumentoDiVendita(frm As Form, intIDDoc As Integer, intIDAnagrafica As Integer, intIDTipoDoc As Integer, strCodiceDoc As String)

        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) Then
            Select Case intIDTipoDoc
                Case 9 'SE DOC FATTURA D'ACQUISTO NON DEVO FARE NULLA
                ' These types reach SelezionaTipoDoc with Nothing as the document code, while
                ' types 2, 6 and 7 pass strCodiceDoc.
                Case 1, 4, 5, 12, 14 'se documento RIBA(1) / Ordine a Fornitori(4)/ Preventivi(5)/Registrazione Cassa(12)/
                    Dim new_FormDoc As New Form_Documenti With {.Owner = frm, .Registra = True}
                    new_FormDoc.SelezionaTipoDoc(intIDTipoDoc, Nothing)
                    new_FormDoc.NuovoDocumento()
                    ' Order: new empty document, then customer data, then transport data read from
                    ' the original, then the detail rows, then the shipping data.
                    new_FormDoc.FiltraDatiCliente(intIDAnagrafica)
                    ' NUOVO CODICE PER DUPLICARE ANCHE I CAMPI DI DESTINAZIONE MERCE
                    new_FormDoc.CaricaDatiInskTrasporto(intIDDoc)
                    ' The original's id is concatenated into the WHERE text, so id 57 gives WHERE
                    ' IDDocumento = '57'. The resulting rows are inserted into the new document by
                    ' the next call.
                    Dim m_DsDoc As DataSet = ModSQL_TabDocumentoDettaglio.SQL_DSTabDocumentoDettaglio("WHERE IDDocumento = '" & intIDDoc & "'", "IDRiga")
                    new_FormDoc.SQL_InsDettagliDocIncluso(m_DsDoc, intIDDoc, intIDTipoDoc, "", True)
                    new_FormDoc.DuplicaDatiSpedizione(intIDDoc)
                    new_FormDoc.ShowDialog()
                Case 2, 6, 7 ' Ft Vendita(2) / Not. Cred. (6) / (7) Ft. Differita
                    Dim new_FormDoc As New Form_Documenti With {.Owner = frm, .Registra = True}


                    new_FormDoc.SelezionaTipoDoc(intIDTipoDoc, strCodiceDoc)
                    new_FormDoc.NuovoDocumento()
                    new_FormDoc.FiltraDatiCliente(intIDAnagrafica)
                    ' NUOVO CODICE PER DUPLICARE ANCHE I CAMPI DI DESTINAZIONE MERCE
                    new_FormDoc.CaricaDatiInskTrasporto(intIDDoc)
                    Dim m_DsDoc As DataSet = ModSQL_TabDocumentoDettaglio.SQL_DSTabDocumentoDettaglio("WHERE IDDocumento = '" & intIDDoc & "'", "IDRiga")
                    new_FormDoc.SQL_InsDettagliDocIncluso(m_DsDoc, intIDDoc, intIDTipoDoc, "", True)
                    new_FormDoc.DuplicaDatiSpedizione(intIDDoc)
                    new_FormDoc.ShowDialog()
                ' Which window opens depends on the stored touch-mode setting read through
                ' _VisStatoCheckBox. The touch screen loads the original and then turns it into a
                ' duplicate with NuovoDocumentoDuplicato.
                Case 8 ' Documento di Vendita Al Banco
                    If _VisStatoCheckBox("chkModalitàTouch", "") Then
                        Dim new_VBTouch_Screen As New VBTouch_Screen With {.Owner = frm, .Registra = True}
                        new_VBTouch_Screen.ValorizzaNumCol()
                        new_VBTouch_Screen.Inizializza(intIDTipoDoc)
                        new_VBTouch_Screen.PulisciCampi()
                        new_VBTouch_Screen.SQLVIsualizzaDocumento(intIDDoc)
                        new_VBTouch_Screen.NuovoDocumentoDuplicato()
                        new_VBTouch_Screen.Text = My.Application.Info.Title & " - Documento di Vendita al Banco - Anno:" & Convert.ToInt32(DataNow.Year).ToString
                        new_VBTouch_Screen.ShowDialog()
                    Else
                        Dim new_FormDoc As New Form_Documenti With {.Owner = frm, .Registra = True}

                        new_FormDoc.SelezionaTipoDoc(intIDTipoDoc, strCodiceDoc)
                        new_FormDoc.NuovoDocumento()
                        ' On this path the original's id is also written into txtIDDoc of the new
                        ' document, by implicit conversion to text.
                        new_FormDoc.txtIDDoc.Text = intIDDoc
                        new_FormDoc.FiltraDatiCliente(intIDAnagrafica)
                        ' NUOVO CODICE PER DUPLICARE ANCHE I CAMPI DI DESTINAZIONE MERCE
                        new_FormDoc.CaricaDatiInskTrasporto(intIDDoc)
                        Dim m_DsDoc As DataSet = ModSQL_TabDocumentoDettaglio.SQL_DSTabDocumentoDettaglio("WHERE IDDocumento = '" & intIDDoc & "'", "IDRiga")
                        new_FormDoc.SQL_InsDettagliDocIncluso(m_DsDoc, intIDDoc, intIDTipoDoc, "", True)
                        new_FormDoc.DuplicaDatiSpedizione(intIDDoc)

                        new_FormDoc.ShowDialog()
                    End If
                ' For types 10 and 15 the code is the same: supplier data and detail rows are
                ' copied, but no transport or shipping data.
                Case 10
                    Dim new_Form_FattCaricoMagazzino As New Form_FattCaricoMagazzino With {.Owner = frm, .Registra = True, .intTipoDocumento = intIDTipoDoc}
                    new_Form_FattCaricoMagazzino.SelezionaTipoDoc()
                    new_Form_FattCaricoMagazzino.NuovoDocumento()
                    new_Form_FattCaricoMagazzino.FiltraDatiFornitore(intIDAnagrafica)
                    Dim m_DsDoc As DataSet = ModSQL_TabDocumentoDettaglio.SQL_DSTabDocumentoDettaglio("WHERE IDDocumento = '" & intIDDoc & "'", "IDRiga")
                    new_Form_FattCaricoMagazzino.SQL_InsDettagliDocIncluso(m_DsDoc, intIDDoc, intIDTipoDoc, "", True)
                    new_Form_FattCaricoMagazzino.ShowDialog()
                Case 15
                    Dim new_Form_FattCaricoMagazzino As New Form_FattCaricoMagazzino With {.Owner = frm, .Registra = True, .intTipoDocumento = intIDTipoDoc}
                    new_Form_FattCaricoMagazzino.SelezionaTipoDoc()
                    new_Form_FattCaricoMagazzino.NuovoDocumento()
                    new_Form_FattCaricoMagazzino.FiltraDatiFornitore(intIDAnagrafica)
                    Dim m_DsDoc As DataSet = ModSQL_TabDocumentoDettaglio.SQL_DSTabDocumentoDettaglio("WHERE IDDocumento = '" & intIDDoc & "'", "IDRiga")
                    new_Form_FattCaricoMagazzino.SQL_InsDettagliDocIncluso(m_DsDoc, intIDDoc, intIDTipoDoc, "", True)
                    new_Form_FattCaricoMagazzino.ShowDialog()
                ' Type 11 checks its privilege again through the shared field and copies the
                ' supplier, the rows and the shipping data.
                Case 11
                    Dim new_Form_DDTFornitori As New Form_DDTFornitori
                    intTipoDocumento = 11
                    If VerificaPrivilegiAperturaDocVendita(intTipoDocumento) Then
                        new_Form_DDTFornitori.Owner = frm
                        new_Form_DDTFornitori.Registra = True
                        new_Form_DDTFornitori.TipoDoc(intTipoDocumento)
                        new_Form_DDTFornitori.NuovoDocumento()
                        new_Form_DDTFornitori.FiltraDatiFornitore(intIDAnagrafica)
                        new_Form_DDTFornitori.Text = My.Application.Info.Title & " - Registraz. D.D.T. di acquisto da Fornitore - Anno:" & Convert.ToInt32(DataNow.Year).ToString
                        Dim m_DsDoc As DataSet = ModSQL_TabDocumentoDettaglio.SQL_DSTabDocumentoDettaglio("WHERE IDDocumento = '" & intIDDoc & "'", "IDRiga")
                        new_Form_DDTFornitori.SQL_InsDettagliDocIncluso(m_DsDoc, intIDDoc, intIDTipoDoc, "", True)
                        new_Form_DDTFornitori.DuplicaDatiSpedizione(intIDDoc)
                        new_Form_DDTFornitori.ShowDialog()
                    End If
                ' Type 3 copies nothing row by row. It loads the original with
                ' SQLVIsualizzaDocumento(intIDDoc, True), converts it with NuovoDocumentoDuplicato
                ' and then reloads the supplier.
                Case 3
                    Dim new_Form_RegFatture As New Form_RegFatture
                    intTipoDocumento = 3
                    If VerificaPrivilegiAperturaDocVendita(intTipoDocumento) Then
                        new_Form_RegFatture.Owner = frm
                        new_Form_RegFatture.TipoDoc(intTipoDocumento)
                        new_Form_RegFatture.PopolaComboBox()
                        new_Form_RegFatture.PulisciCampi()
                        new_Form_RegFatture.SQLVIsualizzaDocumento(intIDDoc, True)
                        new_Form_RegFatture.NuovoDocumentoDuplicato()
                        new_Form_RegFatture.FiltraDatiFornitore(intIDAnagrafica)

                        new_Form_RegFatture.ShowDialog()
                    End If
                ' Type 13 follows the same load-then-duplicate pattern as type 3, with the
                ' supplier credit-note form.
                Case 13
                    intTipoDocumento = 13
                    If VerificaPrivilegiAperturaDocVendita(intTipoDocumento) Then
                        Dim new_Form_RegNCredito As New Form_RegNCreditoForn With {.Owner = frm}
                        new_Form_RegNCredito.TipoDoc(intTipoDocumento)
                        new_Form_RegNCredito.PopolaComboBox()
                        new_Form_RegNCredito.PulisciCampi()
                        new_Form_RegNCredito.VIsualizzaDocumento(intIDDoc, True)
                        new_Form_RegNCredito.NuovoDocumentoDuplicato()
                        new_Form_RegNCredito.FiltraDatiFornitore(intIDAnagrafica)
                        new_Form_RegNCredito.ShowDialog()
                    End If
                ' Type 16 opens the supplier DDT form under the customer-return title. The
                ' privilege is checked as type 11, while the rows are inserted with the original
                ' type 16.
                Case 16
                    intTipoDocumento = 11
                    If VerificaPrivilegiAperturaDocVendita(intTipoDocumento) Then
                        Dim new_Form_DDTFornitori As New Form_DDTFornitori With {.Owner = frm, .Registra = True}
                        new_Form_DDTFornitori.TipoDoc(intIDTipoDoc)
                        new_Form_DDTFornitori.NuovoDocumento()
                        new_Form_DDTFornitori.FiltraDatiFornitore(intIDAnagrafica)
                        new_Form_DDTFornitori.Text = My.Application.Info.Title & " - Registraz. Doc. Reso da Cliente / D.D.T. Ricevuto - Anno:" & Convert.ToInt32(DataNow.Year).ToString
                        Dim m_DsDoc As DataSet = ModSQL_TabDocumentoDettaglio.SQL_DSTabDocumentoDettaglio("WHERE IDDocumento = '" & intIDDoc & "'", "IDRiga")
                        new_Form_DDTFornitori.SQL_InsDettagliDocIncluso(m_DsDoc, intIDDoc, intIDTipoDoc, "", True)
                        new_Form_DDTFornitori.ShowDialog()
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Same as NuovoDocumentoDiVendita, but DocFattElettronica is set to 1 through the initializer,
    ''' so it is already in place when SelezionaTipoDoc and NuovoDocumento run.
    ''' </summary>
    Public Sub NuovaFatturaElettronica(frm As Form, intIDTipoDoc As Integer, strCodiceDoc As String)
        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) Then

            Dim new_FormDoc As New Form_Documenti With {.Owner = frm, .DocFattElettronica = 1}
            new_FormDoc.SelezionaTipoDoc(intIDTipoDoc, strCodiceDoc)
            new_FormDoc.NuovoDocumento()
            new_FormDoc.Show()
        End If
    End Sub

    ''' <summary>
    ''' Opens the name categories table modally over frm.
    ''' </summary>
    Public Sub ApriCategoriaNominativo(frm As Form)
        Dim new_Dlg As New DlgCategoriaClienti With {.Owner = frm}
        new_Dlg.ShowDialog()
    End Sub


    ''' <summary>
    ''' Opens the document archive for one type modelessly; ApriTipoArchivio runs before it is
    ''' shown.
    ''' </summary>
    Public Sub ApriArchivioDoc(frm As Form, intIDTipoDoc As Integer)
        Dim new_ArchivioDocumenti As New ArchivioDocumenti With {.Owner = frm}
        new_ArchivioDocumenti.ApriTipoArchivio(intIDTipoDoc)
        new_ArchivioDocumenti.Show()
    End Sub

    ''' <summary>
    ''' Same pattern as ApriArchivioDoc, for the export form.
    ''' </summary>
    Public Sub ApriFormExportDatev(frm As Form, intIDTipoDoc As Integer)
        Dim new_FrmEsportaDocXDatev As New FrmEsportaDocXDatev With {.Owner = frm}
        new_FrmEsportaDocXDatev.ApriTipoArchivio(intIDTipoDoc)
        new_FrmEsportaDocXDatev.Show()
    End Sub

    ''' <summary>
    ''' Customer returns use the same Form_DDTFornitori form as supplier DDTs. The already-open test
    ''' therefore checks the same form name as NuovoDDTDaFornitore, so an open window of either kind
    ''' blocks a new one of the other.
    ''' </summary>
    Public Sub NuovoResoDaCliente(frm As Form, intIDTipoDoc As Integer)

        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) Then
            ' Form_DDTFornitori here is Visual Basic's default instance of the form, read only for
            ' its Name.
            If VerificaFormAperto(Form_DDTFornitori.Name) Then
                MessageBox.Show("Doc. Reso da Cliente / D.D.T. Ricevuto già aperto!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim new_Form_DDTFornitori As New Form_DDTFornitori With {.Owner = frm}
            new_Form_DDTFornitori.TipoDoc(intIDTipoDoc)
            new_Form_DDTFornitori.Text = My.Application.Info.Title & " - Registraz. Doc. Reso da Cliente / D.D.T. Ricevuto - Anno:" & Convert.ToInt32(DataNow.Year).ToString
            new_Form_DDTFornitori.NuovoDocumento()
            new_Form_DDTFornitori.Show()
        End If
    End Sub

    ''' <summary>
    ''' Opens an existing return for viewing with Registra False. There is no privilege or
    ''' already-open check; PulisciCampi clears the fields before the document is loaded.
    ''' </summary>
    Public Sub ApriResoDaCliente(frm As Form, intIDDoc As Integer, intIDTipoDoc As Integer)
        Dim new_Form_DDTFornitori As New Form_DDTFornitori With {.Owner = frm, .Registra = False}
        new_Form_DDTFornitori.TipoDoc(intIDTipoDoc)
        new_Form_DDTFornitori.Text = My.Application.Info.Title & " - Registraz. Doc. Reso da Cliente / D.D.T. Ricevuto - Anno:" & Convert.ToInt32(DataNow.Year).ToString
        new_Form_DDTFornitori.PulisciCampi()

        new_Form_DDTFornitori.SQLVIsualizzaDocumento(intIDDoc)
        new_Form_DDTFornitori.Show()
    End Sub

    ''' <summary>
    ''' Sets the shared type to 11, checks the DDT privilege and opens bill intIDBollaFornitori for
    ''' viewing, modelessly.
    ''' </summary>
    Public Sub ApriDDTDaFornitore(frm As Form, intIDBollaFornitori As Integer)
        Dim new_Form_DDTFornitori As New Form_DDTFornitori
        intTipoDocumento = 11
        If VerificaPrivilegiAperturaDocVendita(intTipoDocumento) Then
            new_Form_DDTFornitori.Owner = frm
            new_Form_DDTFornitori.Registra = False
            new_Form_DDTFornitori.TipoDoc(intTipoDocumento)
            new_Form_DDTFornitori.Text = My.Application.Info.Title & " - Registraz. D.D.T. di acquisto da Fornitore - Anno:" & Convert.ToInt32(DataNow.Year).ToString
            new_Form_DDTFornitori.PulisciCampi()

            new_Form_DDTFornitori.SQLVIsualizzaDocumento(intIDBollaFornitori)
            new_Form_DDTFornitori.Show()
        End If
    End Sub

    ''' <summary>
    ''' New supplier DDT: privilege for type 11, then the already-open test. The title is set before
    ''' NuovoDocumento and the window opens modelessly.
    ''' </summary>
    Public Sub NuovoDDTDaFornitore(frm As Form)
        intTipoDocumento = 11
        If VerificaPrivilegiAperturaDocVendita(intTipoDocumento) Then
            If VerificaFormAperto(Form_DDTFornitori.Name) Then
                MessageBox.Show("Form Reg. D.D.T. Acquisto già aperto!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim new_Form_DDTFornitori As New Form_DDTFornitori With {.Owner = frm}
            new_Form_DDTFornitori.TipoDoc(intTipoDocumento)
            new_Form_DDTFornitori.Text = My.Application.Info.Title & " - Registraz. D.D.T. di acquisto da Fornitore - Anno:" & Convert.ToInt32(DataNow.Year).ToString
            new_Form_DDTFornitori.NuovoDocumento()
            new_Form_DDTFornitori.Show()
        End If
    End Sub

    ''' <summary>
    ''' Opens an existing stock-loading invoice for viewing. intTipoDocumento is set on the form
    ''' before SelezionaTipoDoc, which takes no arguments and so uses that field.
    ''' </summary>
    Public Sub ApriRegFattCarico(frm As Form, intIDFattura As Integer, intIDTipoDoc As Integer)
        Dim new_Form_FattCaricoMagazzino As New Form_FattCaricoMagazzino
        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) Then
            new_Form_FattCaricoMagazzino.Owner = frm
            new_Form_FattCaricoMagazzino.Registra = False
            new_Form_FattCaricoMagazzino.intTipoDocumento = intIDTipoDoc
            new_Form_FattCaricoMagazzino.SelezionaTipoDoc()

            new_Form_FattCaricoMagazzino.PulisciCampi()
            new_Form_FattCaricoMagazzino.SQLVIsualizzaDocumento(intIDFattura)
            new_Form_FattCaricoMagazzino.Show()
        End If
    End Sub

    ''' <summary>
    ''' The menu to include loading invoices is hidden for type 10 and shown for type 14; any other
    ''' type keeps the visibility set in the designer.
    ''' </summary>
    Public Sub NuovoRegFattCarico(frm As Form, intIDTipoDoc As Integer)
        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) Then
            If VerificaFormAperto(Form_FattCaricoMagazzino.Name) Then
                MessageBox.Show("Form Reg. Fattura con Carico Magazzino già aperto!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim new_Form_FattCaricoMagazzino As New Form_FattCaricoMagazzino

            new_Form_FattCaricoMagazzino.Owner = frm
            new_Form_FattCaricoMagazzino.intTipoDocumento = intIDTipoDoc
            new_Form_FattCaricoMagazzino.SelezionaTipoDoc()
            If intIDTipoDoc = 10 Then
                new_Form_FattCaricoMagazzino.Mnu_IncludiFattCaricoMag.Visible = False
            ElseIf intIDTipoDoc = 14 Then
                new_Form_FattCaricoMagazzino.Mnu_IncludiFattCaricoMag.Visible = True
            End If
            new_Form_FattCaricoMagazzino.NuovoDocumento()
            new_Form_FattCaricoMagazzino.Show()

        End If

    End Sub

    ''' <summary>
    ''' Sets the shared type to 3 and opens supplier invoice intIDRegFatt modelessly. The False
    ''' argument marks it as a normal view rather than a duplicate.
    ''' </summary>
    Public Sub ApriFatturaFornitore(frm As Form, intIDRegFatt As Integer)
        Dim new_Form_RegFatture As New Form_RegFatture
        intTipoDocumento = 3
        If VerificaPrivilegiAperturaDocVendita(intTipoDocumento) Then
            new_Form_RegFatture.Owner = frm
            new_Form_RegFatture.TipoDoc(intTipoDocumento)

            new_Form_RegFatture.PopolaComboBox()
            new_Form_RegFatture.PulisciCampi()

            new_Form_RegFatture.SQLVIsualizzaDocumento(intIDRegFatt, False)
            new_Form_RegFatture.Show()
        End If
    End Sub

    ''' <summary>
    ''' New supplier invoice with privilege 11; the window is refused with a message if a
    ''' supplier-invoice form is already open.
    ''' </summary>
    Public Sub NuovaFatturaFornitore(frm As Form)
        intTipoDocumento = 3
        If VerificaPrivilegiAperturaDocVendita(intTipoDocumento) Then
            If VerificaFormAperto(Form_RegFatture.Name) Then
                MessageBox.Show("Form Reg. Fattura da Fornitore già aperto!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim new_Form_RegFatture As New Form_RegFatture With {.Owner = frm}
            new_Form_RegFatture.TipoDoc(intTipoDocumento)
            new_Form_RegFatture.PopolaComboBox()
            new_Form_RegFatture.PulisciCampi()
            new_Form_RegFatture.NuovoDocumento()
            new_Form_RegFatture.Show()
        End If
    End Sub

    ''' <summary>
    ''' Sets the shared type to 13, which maps to privilege 7, and opens supplier credit note
    ''' intIDRegNC for viewing, modelessly.
    ''' </summary>
    Public Sub ApriRegNotaAccFornitore(frm As Form, intIDRegNC As Integer)
        intTipoDocumento = 13
        If VerificaPrivilegiAperturaDocVendita(intTipoDocumento) Then
            Dim new_Form_RegNC_F As New Form_RegNCreditoForn With {.Owner = frm}
            new_Form_RegNC_F.TipoDoc(intTipoDocumento)

            new_Form_RegNC_F.PopolaComboBox()
            new_Form_RegNC_F.PulisciCampi()

            new_Form_RegNC_F.VIsualizzaDocumento(intIDRegNC, False)

            new_Form_RegNC_F.Show()
        End If
    End Sub

    ''' <summary>
    ''' New supplier credit note: combos filled and fields cleared before NuovoDocumento, then shown
    ''' modelessly.
    ''' </summary>
    Public Sub NuovaRegNotaAccFornitore(frm As Form)
        intTipoDocumento = 13
        If VerificaPrivilegiAperturaDocVendita(intTipoDocumento) Then
            If VerificaFormAperto(Form_RegNCreditoForn.Name) Then
                MessageBox.Show("Form Reg. Nota Di Credito da Fornitore!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim new_Form_RegNC_F As New Form_RegNCreditoForn With {.Owner = frm}
            new_Form_RegNC_F.TipoDoc(intTipoDocumento)

            new_Form_RegNC_F.PopolaComboBox()
            new_Form_RegNC_F.PulisciCampi()

            new_Form_RegNC_F.NuovoDocumento()

            new_Form_RegNC_F.Show()
        End If

    End Sub

    ''' <summary>
    ''' New counter sale. The licence code is read and trimmed and _GenCod runs before the privilege
    ''' check, so both happen even when the check fails.
    ''' </summary>
    Public Sub NuovaVenditaBanco(frm As Form, _ModalitàForm As String)
        intTipoDocumento = 8
        Dim LinceseFull As String = Trim(_LeggiCodAttivazLicenza())
        _GenCod()
        If VerificaPrivilegiAperturaDocVendita(intTipoDocumento) Then
            Dim bitVersioneTestoSV As Boolean
            ' Matching any of the four licence constants gives False; any other code gives True.
            ' For example, a licence equal to VersioneSmartConModuloSV with touch mode requested
            ' opens neither window below.
            Select Case LinceseFull
                Case VersioneFullSenzaModuli
                    bitVersioneTestoSV = False
                Case VersioneFullConModuloSV
                    bitVersioneTestoSV = False
                Case VersioneSmartSenzaModuli
                    bitVersioneTestoSV = False
                Case VersioneSmartConModuloSV
                    bitVersioneTestoSV = False
                Case Else
                    bitVersioneTestoSV = True
            End Select
            ' The touch screen opens only for "ModalitàTouch" when the flag is True. The document
            ' form opens for "ModalitàDoc". Any other mode string opens nothing.
            If _ModalitàForm = "ModalitàTouch" And bitVersioneTestoSV = True Then
                Dim new_VBTouch_Screen As New VBTouch_Screen With {.Owner = frm}
                new_VBTouch_Screen.ValorizzaNumCol()
                new_VBTouch_Screen.Inizializza(intTipoDocumento)
                new_VBTouch_Screen.NuovoDocumento()
                new_VBTouch_Screen.Text = My.Application.Info.Title & " - Documento di Vendita al Banco - Anno:" & Convert.ToInt32(DataNow.Year).ToString 'AGGIUNTO ANNO DINAMICO - 11/01/2022
                new_VBTouch_Screen.Show()
            ElseIf _ModalitàForm = "ModalitàDoc" Then
                Dim new_FormDoc As New Form_Documenti With {.Owner = frm}
                new_FormDoc.SelezionaTipoDoc(intTipoDocumento, "")
                new_FormDoc.NuovoDocumento()
                new_FormDoc.Show()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens an existing counter sale. The touch or document choice comes from the stored
    ''' touch-mode setting, not from a parameter, and the licence test works as in
    ''' NuovaVenditaBanco.
    ''' </summary>
    Public Sub ApriVenditaBanco(frm As Form, intIDVenditaABanco As Integer)

        intTipoDocumento = 8
        Dim LinceseFull As String = Trim(_LeggiCodAttivazLicenza())
        _GenCod()

        If VerificaPrivilegiAperturaDocVendita(intTipoDocumento) Then
            Dim bitVersioneTestoSV As Boolean

            Select Case LinceseFull
                Case VersioneFullSenzaModuli
                    bitVersioneTestoSV = False
                Case VersioneFullConModuloSV
                    bitVersioneTestoSV = False
                Case VersioneSmartSenzaModuli
                    bitVersioneTestoSV = False
                Case VersioneSmartConModuloSV
                    bitVersioneTestoSV = False
                Case Else
                    bitVersioneTestoSV = True
            End Select

            If _VisStatoCheckBox("chkModalitàTouch", "") And bitVersioneTestoSV = True Then
                ' Only the touch path refuses to open when its window is already open; the
                ' document-form path below has no such test.
                If VerificaFormAperto(VBTouch_Screen.Name) Then
                    MessageBox.Show("Form Reg. Vendita a Banco già aperto!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                Dim new_VBTouch_Screen As New VBTouch_Screen
                new_VBTouch_Screen.Owner = frm
                new_VBTouch_Screen.ValorizzaNumCol()
                new_VBTouch_Screen.Inizializza(intTipoDocumento)
                new_VBTouch_Screen.PulisciCampi()
                new_VBTouch_Screen.SQLVIsualizzaDocumento(intIDVenditaABanco)
                new_VBTouch_Screen.Text = My.Application.Info.Title & " - Documento di Vendita al Banco - Anno:" & Convert.ToInt32(DataNow.Year).ToString


                '---------------------------------------------
                '  AGGIUNTA 7 luglio 2023 per fare in modo che si apra in modalità di consultazione
                If frm.Name = "Form_Scadenzario" Or frm.Name = "SituazionePagamenti" Then
                    ' Only these two caller names trigger this. Callers with any other name get
                    ' the default tab with the New button visible.
                    new_VBTouch_Screen.TabConfigurazione.SelectedIndex = 2
                    new_VBTouch_Screen.btnNuovo.Visible = False
                End If
                new_VBTouch_Screen.Show()
            Else
                Dim new_FormDoc As New Form_Documenti
                new_FormDoc.Owner = frm
                new_FormDoc.Registra = False  'VARIABILE FONDAMENTALE PER NON FARE MODIFICARE UN RECORD APERTO!
                new_FormDoc.SelezionaTipoDoc(intTipoDocumento, "")
                new_FormDoc.PulisciCampi()

                new_FormDoc.VIsualizzaDocumento(intIDVenditaABanco)

                '---------------------------------------------
                '  AGGIUNTA 7 luglio 2023 per fare in modo che si apra in modalità di consultazione
                If frm.Name = "Form_Scadenzario" Or frm.Name = "SituazionePagamenti" Then
                    ' The same two caller names switch the document form to tab 2 and hide New.
                    new_FormDoc.TabControl1.SelectedIndex = 2
                    new_FormDoc.btnNuovo.Visible = False
                End If
                new_FormDoc.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Needs privilege 17. If a form named Form_Movimenti is already open, the new instance is
    ''' simply never shown.
    ''' </summary>
    Public Sub visMovimenti()
        Dim new_Frm As New Form_Movimenti
        If verificaPrivilegi(17, intIDUtenteConnesso) Then
            new_Frm.Text = My.Application.Info.Title & " - Movimenti Magazzino"
            If VerificaFormAperto("Form_Movimenti") = False Then new_Frm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Needs privilege 20. The open test uses the literal name "Carico", and when it is already
    ''' open the call returns with no message. Combos, fields and the article load run in that order
    ''' before the modal show.
    ''' </summary>
    Public Sub visCarico(frm As Form, intIDArt As Integer, intIDCl As Integer, intIDForn As Integer)
        If verificaPrivilegi(20, intIDUtenteConnesso) Then
            If VerificaFormAperto("Carico") = False Then
                Dim new_Carico As New Carico With {.Owner = frm}
                new_Carico.PopolaComboBox()
                new_Carico.PulisciCampi()
                new_Carico.VIsualizzaArticolo(intIDArt, intIDCl, intIDForn)
                new_Carico.ShowDialog()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same as visCarico for unloading, with privilege 21 and the name "Scarica".
    ''' </summary>
    Public Sub visSCarica(frm As Form, intIDArt As Integer, intIDCl As Integer, intIDForn As Integer)
        If verificaPrivilegi(21, intIDUtenteConnesso) Then
            If VerificaFormAperto("Scarica") = False Then
                Dim new_Carico As New Scarica With {.Owner = frm}
                new_Carico.PopolaComboBox()
                new_Carico.PulisciCampi()
                new_Carico.VIsualizzaArticolo(intIDArt, intIDCl, intIDForn)
                new_Carico.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' No privilege check. The warehouse combo is filled before FiltraArticolo selects the article,
    ''' then the window opens modally.
    ''' </summary>
    Public Sub visRettificaQta(frm As Form, intIDArt As Integer)
        Dim new_RettificaGiacenza As New RettificaGiacenza With {.Owner = frm, .Text = My.Application.Info.Title & " - Rettifica Giacenza"}
        new_RettificaGiacenza.PopolaCmbMagazzino()
        new_RettificaGiacenza.FiltraArticolo(frm, intIDArt)
        new_RettificaGiacenza.ShowDialog()
    End Sub

    ''' <summary>
    ''' Needs privilege 18; the inventory window opens modelessly with no already-open test.
    ''' </summary>
    Public Sub visInventario()
        Dim new_Form_Inventario As Frm_Inventario
        If verificaPrivilegi(18, intIDUtenteConnesso) Then
            new_Form_Inventario = New Frm_Inventario With {.Text = My.Application.Info.Title & " - Inventario"}
            new_Form_Inventario.Show()
        End If
    End Sub

    ''' <summary>
    ''' Opens the low-stock list modelessly with no privilege or already-open check.
    ''' </summary>
    Public Sub visArticoliInEsaurimento()
        Dim new_Form_SituazioniScorte As Form_SituazioniScorte
        new_Form_SituazioniScorte = New Form_SituazioniScorte With {.Text = My.Application.Info.Title & " - Articoli in esaurimento"}
        new_Form_SituazioniScorte.Show()
    End Sub

    ''' <summary>
    ''' Needs privilege 22. CaricaDatiSchedaCorrente loads the company data before the window is
    ''' shown modelessly.
    ''' </summary>
    Public Sub visAzienda(frm As Form)
        If verificaPrivilegi(22, intIDUtenteConnesso) = False Then Exit Sub

        Dim new_Form_Impostazioni As New Form_Impostazioni With {.Owner = frm, .Text = My.Application.Info.Title & " - Anagrafica Azienda"}

        new_Form_Impostazioni.CaricaDatiSchedaCorrente()
        new_Form_Impostazioni.Show()
    End Sub


    ''' <summary>
    ''' Needs privilege 24. The title carries the year of DataNow.
    ''' </summary>
    Public Sub VisElencoProvvigioni()
        If verificaPrivilegi(24, intIDUtenteConnesso) = False Then Exit Sub


        Dim new_Form_ElencoProvvigioni As New Form_ElencoProvvigioni With {.Text = My.Application.Info.Title & " - Elenco Provvigioni - Anno:" & Convert.ToInt32(DataNow.Year).ToString}
        new_Form_ElencoProvvigioni.ShowDialog()
    End Sub

    ''' <summary>
    ''' Needs privilege 25; opens the email window modally over frm.
    ''' </summary>
    Public Sub visInviaEmail(frm As Form)
        If verificaPrivilegi(25, intIDUtenteConnesso) = False Then Exit Sub


        Dim new_frm As New frmInviaEmail With {.Owner = frm}
        new_frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Needs privilege 26; the reminders window opens modally with no owner.
    ''' </summary>
    Public Sub visMemo()
        If verificaPrivilegi(26, intIDUtenteConnesso) = False Then Exit Sub


        Dim new_Memo As New Memo With {.Text = My.Application.Info.Title & " - Promemoria"}
        new_Memo.ShowDialog()
    End Sub

    ''' <summary>
    ''' No privilege check. The registry id and contact type go in through the initializer before
    ''' the modal show.
    ''' </summary>
    Public Sub visPromemoriaConti(frm As Form, intTipoContatto As Integer, intIDAnagrafica As Integer)


        Dim new_PromemoriaConti As New PromemoriaConti With {.Owner = frm, .Text = My.Application.Info.Title & " - Promemoria Conti", .intIDAnagrafica = intIDAnagrafica, .intIDTipoContatto = intTipoContatto}
        new_PromemoriaConti.ShowDialog()
    End Sub

    ''' <summary>
    ''' Needs privilege 28.
    ''' </summary>
    Public Sub visPrimaNotaIva()
        If verificaPrivilegi(28, intIDUtenteConnesso) = False Then Exit Sub


        Dim new_PrimaNotaIVA As New PrimaNotaIVA With {.Text = My.Application.Info.Title & " - Prima Nota IVA"}
        new_PrimaNotaIVA.ShowDialog()
    End Sub

    ''' <summary>
    ''' Needs privilege 27, the same one as visContiPredefiniti.
    ''' </summary>
    Public Sub visPrimaNotaContabile()
        If verificaPrivilegi(27, intIDUtenteConnesso) = False Then Exit Sub


        Dim new_PrimaNotaContabile As New PrimaNotaContabile With {.Text = My.Application.Info.Title & " - Prima Nota Contabile"}
        new_PrimaNotaContabile.ShowDialog()
    End Sub


    ''' <summary>
    ''' The default accounts window is governed by the same privilege 27 as the accounting journal.
    ''' </summary>
    Public Sub visContiPredefiniti(frm As Form)
        If verificaPrivilegi(27, intIDUtenteConnesso) = False Then Exit Sub

        Dim new_frmContiPredefiniti As New frmContiPredefiniti With {.Owner = frm}
        new_frmContiPredefiniti.ShowDialog()
    End Sub

    ''' <summary>
    ''' Needs privilege 29; the title carries the year of DataNow.
    ''' </summary>
    Public Sub visScadenzarioIVA()
        If verificaPrivilegi(29, intIDUtenteConnesso) = False Then Exit Sub


        Dim new_ScadenzarioIVA As New ScadenzarioIVA With {.Text = My.Application.Info.Title & " - Scadenzario IVA - Anno:" & Convert.ToInt32(DataNow.Year).ToString}
        new_ScadenzarioIVA.ShowDialog()
    End Sub

    ''' <summary>
    ''' Needs privilege 30, shared with visScadPagamenti. The summary always opens with contact type
    ''' 1.
    ''' </summary>
    Public Sub visRiepilogoDocEntrateUscite()
        If verificaPrivilegi(30, intIDUtenteConnesso) = False Then Exit Sub
        Dim new_Form_RiepilogoSaldo As New Form_RiepilogoSaldo With {.intIDTipoContatto = 1, .Text = My.Application.Info.Title & " - Elenco Documenti Entrate / Uscite"}
        new_Form_RiepilogoSaldo.ShowDialog()


    End Sub

    ''' <summary>
    ''' Needs the same privilege 30 as the income/expense summary.
    ''' </summary>
    Public Sub visScadPagamenti()
        If verificaPrivilegi(30, intIDUtenteConnesso) = False Then Exit Sub

        Dim new_Form_SituazPagam As New SituazionePagamenti With {.Text = My.Application.Info.Title & " - Scadenze Pagamenti"}
        new_Form_SituazPagam.ShowDialog()
    End Sub

    ''' <summary>
    ''' Maps a document type to its privilege number. The result starts as True and becomes False
    ''' only when the mapped privilege is missing. Types 6 and 13 both use privilege 7; a type with
    ''' no Case here, such as 4 or 14, always returns True.
    ''' </summary>
    Public Function VerificaPrivilegiAperturaDocVendita(intIDTipoDOc As Integer) As Boolean
        VerificaPrivilegiAperturaDocVendita = True
        Select Case intIDTipoDOc
            Case 1 '= RIBA VISUALIZZA 
                If verificaPrivilegi(8, intIDUtenteConnesso) = False Then
                    VerificaPrivilegiAperturaDocVendita = False
                End If
            Case 2 '= FATTURA VENDITA VISUALIZZA
                If verificaPrivilegi(6, intIDUtenteConnesso) = False Then
                    VerificaPrivilegiAperturaDocVendita = False
                End If
            Case 6 ' NOTA DI CREDITO
                If verificaPrivilegi(7, intIDUtenteConnesso) = False Then
                    VerificaPrivilegiAperturaDocVendita = False
                End If
            Case 13 ' NOTA DI CREDITO FORNITORI
                If verificaPrivilegi(7, intIDUtenteConnesso) = False Then
                    VerificaPrivilegiAperturaDocVendita = False
                End If
            Case 8 '= DOCUMENTI AL BANCO
                If verificaPrivilegi(14, intIDUtenteConnesso) = False Then
                    VerificaPrivilegiAperturaDocVendita = False
                End If
            Case 12 '= REGISTRAZ. DI CASSA
                If verificaPrivilegi(15, intIDUtenteConnesso) = False Then
                    VerificaPrivilegiAperturaDocVendita = False
                End If
            Case 5 '= PREVENTIVI
                If verificaPrivilegi(12, intIDUtenteConnesso) = False Then
                    VerificaPrivilegiAperturaDocVendita = False
                End If
            Case 3 '= FATTURE DA FORNITORI
                If verificaPrivilegi(11, intIDUtenteConnesso) = False Then
                    VerificaPrivilegiAperturaDocVendita = False
                End If
            Case 10 ' FATTURA DI REGISTRAZIONE MAGAZZINO
                If verificaPrivilegi(10, intIDUtenteConnesso) = False Then
                    VerificaPrivilegiAperturaDocVendita = False
                End If
            Case 11 ' D.D.T. DI ACQUISTO DA FORNITORE
                If verificaPrivilegi(9, intIDUtenteConnesso) = False Then
                    VerificaPrivilegiAperturaDocVendita = False
                End If
        End Select

    End Function

    'VERIFICA PER INTERVENTI
    Public Sub ApriElencoDocDaIncludere(frm As Form, intIDAnagrafica As Integer, intTipoDoc_Contenitore As Integer, intTipoDoc_daIncludere As Integer)
        ' Opens the list of documents to include in a container document, modally. The button for
        ' choosing a name is shown only when the type to include is 5 or 6.
        Dim new_ElencoDocDaIncludere As New ElencoDocDaIncludere With {.Owner = frm}
        new_ElencoDocDaIncludere.TipoDocContenitore(intTipoDoc_Contenitore, intTipoDoc_daIncludere, intIDAnagrafica)
        If intTipoDoc_daIncludere = 5 Then
            new_ElencoDocDaIncludere.btnSelNominativo.Visible = True
        ElseIf intTipoDoc_daIncludere = 6 Then
            new_ElencoDocDaIncludere.btnSelNominativo.Visible = True
        Else
            new_ElencoDocDaIncludere.btnSelNominativo.Visible = False
        End If

        new_ElencoDocDaIncludere.ShowDialog()
    End Sub

    ''' <summary>
    ''' The document-type combo is disabled, so the invoice is generated only from the types passed
    ''' in; the generate button is shown for this entry point.
    ''' </summary>
    Public Sub GeneraFatturaDaDoc(frm As Form, intIDAnagrafica As Integer, intTipoDoc_Contenitore As Integer, intTipoDoc_daIncludere As Integer)
        Dim new_Form_GeneraFattura As New FrmGeneraFattura With {.Owner = frm}
        new_Form_GeneraFattura.TipoDocContenitore(intTipoDoc_Contenitore, intTipoDoc_daIncludere, intIDAnagrafica)
        new_Form_GeneraFattura.btnGeneraFatt.Visible = True
        new_Form_GeneraFattura.cmbTipoDoc.Enabled = False
        new_Form_GeneraFattura.ShowDialog()
    End Sub

    ''' <summary>
    ''' The row number goes in through the initializer, so it is already set when FiltraDati loads
    ''' the supplier, the credit note and the amount to offset.
    ''' </summary>
    Public Sub ApriFormStornaInFatturaForn(frm As Form, intID_Fornitore As Integer, strFornitore As String, strDescrizioneNotaAcc As String, intIDNotaAcc As Integer, valImportoDaStonare As Decimal, dataFattura As Date, numRiga As Integer)
        Dim new_Form_StornaInFatt As New Form_StornaInFatturaForn With {.Owner = frm, ._numRiga = numRiga}
        new_Form_StornaInFatt.FiltraDati(intID_Fornitore, strFornitore, strDescrizioneNotaAcc, intIDNotaAcc, valImportoDaStonare, dataFattura)
        new_Form_StornaInFatt.ShowDialog()
    End Sub


    ''' <summary>
    ''' Both email flags are set through the initializer, so they are in place before
    ''' ValorizzaVariabili receives the document data.
    ''' </summary>
    Public Sub visRegDocPDF(frm As Form, intIDTipoDoc As Integer, intIDDoc As Integer, TipoFattura As String, TipoDDt As String, TipoPreventivo As String, bitStampaPrzIvati As Boolean, collectionSelectDoc As Collection, intDataProdLottoUgualeDataDoc As Integer, bitInviaEmailDopoPdf As Boolean, bitInviaEmailAlCommercialista As Boolean)
        'NOTA: bitStampaPrzIvati viene passato solo a VB da parte di Garsavia2 !!!!
        Dim new_SelPathFilePDF As New SelPathFilePDF With {.Owner = frm, .bitInviaEmailDopoPdf = bitInviaEmailDopoPdf, .bitInviaEmailAlCommercialista = bitInviaEmailAlCommercialista}
        new_SelPathFilePDF.ValorizzaVariabili(intIDTipoDoc, intIDDoc, TipoFattura, TipoDDt, TipoPreventivo, bitStampaPrzIvati, collectionSelectDoc, intDataProdLottoUgualeDataDoc)

        new_SelPathFilePDF.ShowDialog()
    End Sub


    ''' <summary>
    ''' The multiple-send variant passes the list of documents and the single-name flag. It does not
    ''' set bitInviaEmailAlCommercialista.
    ''' </summary>
    Public Sub visRegDocPDF_Multiplo(frm As Form, intIDTipoDoc As Integer, intIDDoc As Integer, TipoFattura As String, TipoDDt As String, TipoPreventivo As String, bitStampaPrzIvati As Boolean, collectionSelectDoc As Collection, intDataProdLottoUgualeDataDoc As Integer, bitInviaEmailDopoPdf As Boolean, _DSElencoDocInvioMultiplo As DataSet, _bitUnicoNominativo As Boolean)
        'NOTA: bitStampaPrzIvati viene passato solo a VB da parte di Garsavia2 !!!!
        Dim new_SelPathFilePDF As New SelPathFilePDF With {.Owner = frm, ._bitUnicoNominativo = _bitUnicoNominativo,
                                                            .bitInviaEmailDopoPdf = bitInviaEmailDopoPdf,
                                                            ._DSElencoDocInvioMultiplo = _DSElencoDocInvioMultiplo}
        new_SelPathFilePDF.ValorizzaVariabili(intIDTipoDoc, intIDDoc, TipoFattura, TipoDDt, TipoPreventivo, bitStampaPrzIvati, collectionSelectDoc, intDataProdLottoUgualeDataDoc)

        new_SelPathFilePDF.ShowDialog()
    End Sub

    ''' <summary>
    ''' Visualizza loads the expenses of this document type and account type before the modal show.
    ''' </summary>
    Public Sub VisSpese(frm As Form, intIDTipoDoc As Integer, strTipologiaConto As String)
        Dim New_DlgSpese As New DlgSpese With {.Owner = frm, .Text = My.Application.Info.Title & " - Spese Documento"}
        New_DlgSpese.Visualizza(intIDTipoDoc, strTipologiaConto)
        New_DlgSpese.ShowDialog()
    End Sub

    ''' <summary>
    ''' Refuses a second deadlines window with a message. Otherwise it shows the window and only
    ''' then runs FiltraScadenze, because Show returns at once.
    ''' </summary>
    Public Sub ApriScadenze(frm As Form)
        If VerificaFormAperto(Form_Scadenzario.Name) Then
            MessageBox.Show("Elenco Scadenze già aperto!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim new_Form_Scadenza As New Form_Scadenzario With {.Owner = frm}
        new_Form_Scadenza.Show()
        new_Form_Scadenza.FiltraScadenze()
    End Sub

    Public Sub visTaglie(frm As Form)
        Dim new_DlgTaglie As New DlgTaglie With {.Owner = frm, .Text = My.Application.Info.Title & " - Elenco Taglie"}
        new_DlgTaglie.ShowDialog()
    End Sub

    ''' <summary>
    ''' The selected elements and the source table go in through the initializer before the modal
    ''' copy window opens.
    ''' </summary>
    Public Sub visCopiaInArchivi(frm As Form, _tabOrigine As String, _ElemSelezionati As Collection)
        Dim new_CopiaInArchivi As New CopiaInArchivi With {.Owner = frm, .CollElemSelezionati = _ElemSelezionati, .TabOrigine = _tabOrigine}
        new_CopiaInArchivi.ShowDialog()
    End Sub

    ''' <summary>
    ''' Checks privilege 20 directly instead of the type mapping. It shares the
    ''' Form_FattCaricoMagazzino name test with NuovoRegFattCarico and NuovoDocScarico_NonFiscale,
    ''' so any of those windows being open blocks it.
    ''' </summary>
    Public Sub NuovoMovCaricoNonFiscale(frm As Form, intIDTipoDoc As Integer)
        If verificaPrivilegi(20, intIDUtenteConnesso) Then
            If VerificaFormAperto(Form_FattCaricoMagazzino.Name) Then
                MessageBox.Show("Documento già aperto!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim new_Form_FattCaricoMagazzino As New Form_FattCaricoMagazzino With {.Owner = frm, .intTipoDocumento = intIDTipoDoc}
            new_Form_FattCaricoMagazzino.SelezionaTipoDoc()
            new_Form_FattCaricoMagazzino.NuovoDocumento()
            new_Form_FattCaricoMagazzino.Show()
        End If


    End Sub

    ''' <summary>
    ''' Opens an existing non-fiscal loading document for viewing; the privilege comes from the type
    ''' mapping of intIDTipoDoc.
    ''' </summary>
    Public Sub ApriMovCaricoNonFiscale(frm As Form, intIDDoc As Integer, intIDTipoDoc As Integer)
        Dim new_Form_FattCaricoMagazzino As New Form_FattCaricoMagazzino
        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) Then
            new_Form_FattCaricoMagazzino.Owner = frm
            new_Form_FattCaricoMagazzino.Registra = False
            new_Form_FattCaricoMagazzino.intTipoDocumento = intIDTipoDoc
            new_Form_FattCaricoMagazzino.SelezionaTipoDoc()

            new_Form_FattCaricoMagazzino.PulisciCampi()
            new_Form_FattCaricoMagazzino.SQLVIsualizzaDocumento(intIDDoc)
            new_Form_FattCaricoMagazzino.Show()
        End If

    End Sub

    ''' <summary>
    ''' The document id and Registra are placed in the form's fields, and no load method is called
    ''' here before Show, so the form works from those fields.
    ''' </summary>
    Public Sub ApriDocSpostamentoMagazzino(frm As Form, intIDDoc As Integer, bitRegistra As Boolean)
        Dim new_FormSpostaTraMagazzini As New FormSpostaTraMagazzini
        If verificaPrivilegi(20, intIDUtenteConnesso) Then
            new_FormSpostaTraMagazzini.Owner = frm
            new_FormSpostaTraMagazzini.intIDDocumento = intIDDoc
            new_FormSpostaTraMagazzini.Registra = bitRegistra
            new_FormSpostaTraMagazzini.Text = My.Application.Info.Title & " - Documento Spostamente Merce tra Magazzini"
            new_FormSpostaTraMagazzini.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same as NuovoMovCaricoNonFiscale for unloading documents, with the same privilege and the
    ''' same open test.
    ''' </summary>
    Public Sub NuovoDocScarico_NonFiscale(frm As Form, intIDTipoDoc As Integer)
        If verificaPrivilegi(20, intIDUtenteConnesso) Then
            If VerificaFormAperto(Form_FattCaricoMagazzino.Name) Then
                MessageBox.Show("Documento già aperto!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim new_Form_FattCaricoMagazzino As New Form_FattCaricoMagazzino With {.Owner = frm, .intTipoDocumento = intIDTipoDoc}
            new_Form_FattCaricoMagazzino.SelezionaTipoDoc()
            new_Form_FattCaricoMagazzino.NuovoDocumento()
            new_Form_FattCaricoMagazzino.Show()
        End If


    End Sub

    ''' <summary>
    ''' Same as ApriMovCaricoNonFiscale for unloading documents.
    ''' </summary>
    Public Sub ApriDocScarico_NonFiscale(frm As Form, intIDDoc As Integer, intIDTipoDoc As Integer)
        Dim new_Form_FattCaricoMagazzino As New Form_FattCaricoMagazzino
        If VerificaPrivilegiAperturaDocVendita(intIDTipoDoc) Then
            new_Form_FattCaricoMagazzino.Owner = frm
            new_Form_FattCaricoMagazzino.Registra = False
            new_Form_FattCaricoMagazzino.intTipoDocumento = intIDTipoDoc
            new_Form_FattCaricoMagazzino.SelezionaTipoDoc()

            new_Form_FattCaricoMagazzino.PulisciCampi()
            new_Form_FattCaricoMagazzino.SQLVIsualizzaDocumento(intIDDoc)
            new_Form_FattCaricoMagazzino.Show()
        End If

    End Sub

    ''' <summary>
    ''' Opens the drivers list modally with the panel for adding a driver to a document hidden.
    ''' </summary>
    Public Sub ApriSkAutisti(frm As Form)
        Dim new_frmAutisti As New frmAutisti With {.Owner = frm, .Text = "Elenco Autisti - " & My.Application.Info.Title}
        new_frmAutisti.panAggInDoc.Visible = False
        new_frmAutisti.ShowDialog()
    End Sub

    ''' <summary>
    ''' Uses a literal form name for the open test. The vehicle id is not passed to the window,
    ''' which opens modelessly.
    ''' </summary>
    Public Sub ApriElencoVeicoli(frm As Form, intIDVeicolo As Integer)
        If VerificaFormAperto("frmElencoVeicoli") Then
            MessageBox.Show("Scheda Elenco Veicoli già aperta!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim new_frmElencoVeicoli As New frmElencoVeicoli With {.Owner = frm}

        new_frmElencoVeicoli.Show()
    End Sub

    ''' <summary>
    ''' Same single-window pattern: a message if it is already open, otherwise a modeless show owned
    ''' by frm.
    ''' </summary>
    Public Sub ApriItinerarioSpedizioni(frm As Form)
        If VerificaFormAperto(frmItinerarioSpedizioni.Name) Then
            MessageBox.Show("Scheda Itinerario Spedizioni già aperta!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim new_frmItinerarioSpedizioni As New frmItinerarioSpedizioni With {.Owner = frm}
        new_frmItinerarioSpedizioni.Show()
    End Sub

    ''' <summary>
    ''' Same single-window pattern for vehicle deadlines.
    ''' </summary>
    Public Sub ApriElencoScadenzeVeicoli(frm As Form)
        If VerificaFormAperto(frmElencoScadenzeVeicoli.Name) Then
            MessageBox.Show("Scheda Scadenze Veicoli già aperta!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim new_frmElencoScadenzeVeicoli As New frmElencoScadenzeVeicoli With {.Owner = frm}
        new_frmElencoScadenzeVeicoli.Show()
    End Sub


    ''' <summary>
    ''' Same single-window pattern for cost-centre totals.
    ''' </summary>
    Public Sub ApriTotaliCentriDICosto(frm As Form)
        If VerificaFormAperto(frmTotaliPerCentriCosto.Name) Then
            MessageBox.Show("Scheda Totali per centri di costo già aperta!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim new_frmTotaliPerCentriCosto As New frmTotaliPerCentriCosto With {.Owner = frm}

        new_frmTotaliPerCentriCosto.Show()
    End Sub


End Module
