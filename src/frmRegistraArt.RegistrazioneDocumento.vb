Imports System.Data.SqlClient
Imports System.ComponentModel.Design
Imports System.Security.Cryptography
Imports System.Text
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Imports ClosedXML.Excel
Imports System.Net.Mail
Imports System.ServiceProcess
Imports Bukimedia.PrestaSharp.Factories
Imports Bukimedia.PrestaSharp.Entities
Imports Bukimedia.PrestaSharp.Entities.AuxEntities
Imports Bukimedia.PrestaSharp.Extensions
Imports Bukimedia.PrestaSharp.XmlSerialization
Imports Newtonsoft.Json
Imports System.Drawing.Drawing2D


Partial Public Class frmRegistraArt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Imports one electronic invoice file. It reads the supplier, totals, dates, number and
    ''' payment data from the XML by tag path, then saves a new document and its lines from the
    ''' dgArticoli grid. If no ANAGRAFICA row matches the supplier's VAT number, it opens a
    ''' prefilled registry form and returns without saving anything, so the import has to be run
    ''' again once the supplier exists. Otherwise the header is saved first, and its new ID, kept in
    ''' _ultimoIDFattura, links every line written in the grid loop. Warehouse movements and stock
    ''' totals are posted only for document type 10.
    ''' </summary>
    Public Sub RegistraDoc(ByVal sNOmeFIle As String)

        '*************************
        txtIDDocReg.Clear()
        '..pulisce l'ulimocampo di lav sucessivo
        _ultimoIDFattura = 0

        '*********************
        Dim eID_Magazzino As Integer
        Dim eSpeseTrasporto As Decimal
        Dim eIDDocumento As Integer

        Dim eIDTipoDoc As Integer

        '***************************


        If VerificaLunghezzaNulla.Len2(cmbMagazzino.Text) = 0 Then
            ' An empty warehouse combo means warehouse 0; otherwise its SelectedValue is used. The
            ' same warehouse is given to the header and, through eID_MAG, to every detail line.
            eID_Magazzino = 0
        Else
            eID_Magazzino = Convert.ToInt32(cmbMagazzino.SelectedValue)
        End If

        eSpeseTrasporto = 0

        ' The services option forces type 3 and also writes _intTipoDoc, so the form field and the
        ' local type agree for the rest of the import. Otherwise the type already held in
        ' _intTipoDoc is kept.
        If opzFatturaServizi.Checked = True Then
            eIDTipoDoc = 3
            _intTipoDoc = 3
        Else
            eIDTipoDoc = _intTipoDoc
        End If

        Dim eIDCassa As String
        ' The cash register identifier is saved on the document and later used to find the ID of
        ' the document just inserted. Both uses must see the same trimmed value.
        eIDCassa = Trim(_IdentificativoCASSA())


        '****************
        Dim eIDCatCliente As Integer
        Dim eEstero As Boolean
        eEstero = False
        '******
        Dim eDichIVA As Boolean
        eDichIVA = False

        '******************
        Dim eProgDoc As Integer
        eProgDoc = 0

        '*****************
        If VerificaLunghezzaNulla.Len2(cmbMagazzino.Text) = 0 Then
            eID_Magazzino = 0
        Else
            eID_Magazzino = Convert.ToInt32(cmbMagazzino.SelectedValue)
        End If
        Dim eIDTipoContatto As Integer
        ' This fixed contact type 2 goes to the registry form and to the document. It is separate
        ' from IDTipoContatto, which is read from the supplier's own record once the supplier is
        ' found.
        eIDTipoContatto = 2

        Dim sTagCod As String
        sTagCod = "FatturaElettronicaHeader/CedentePrestatore/DatiAnagrafici/IdFiscaleIVA"
        Dim ePIVAFornitore As String
        ' _RicavaValoreTag_ takes the file, the element name and the parent path. Under
        ' IdFiscaleIVA, the IdCodice element holds the VAT code without the IdPaese country part,
        ' and that code is the key used to find the supplier.
        ePIVAFornitore = _RicavaValoreTag_(sNOmeFIle, "IdCodice", sTagCod)

        Dim eCodFiscale As String
        sTagCod = "FatturaElettronicaHeader/CedentePrestatore/DatiAnagrafici"
        eCodFiscale = _RicavaValoreTag_(sNOmeFIle, "CodiceFiscale", sTagCod)

        Dim IDAnagrafica As Integer
        IDAnagrafica = 0

        ' Apostrophes are doubled so that a quote inside the value stays inside the SQL literal.
        ' The If below treats a result of 0 as a supplier that is not in the archive.
        IDAnagrafica = cl._sqlScalar_int("SELECT IDAnagrafica FROM ANAGRAFICA WHERE Piva ='" & Replace(ePIVAFornitore, "'", "''") & "'", Nothing)

        Dim IDTipoContatto As Integer

        Dim eNome As String
        Dim eCognome As String
        Dim Nominativo As String

        Dim eRagSociale As String
        sTagCod = "FatturaElettronicaHeader/CedentePrestatore/DatiAnagrafici/Anagrafica"
        eRagSociale = _RicavaValoreTag_(sNOmeFIle, "Denominazione", sTagCod)

        ' An invoice without Denominazione is from a natural person, so the name is built as
        ' Cognome then Nome: Cognome "X" and Nome "Y" give "X Y". Otherwise the company name is
        ' used both as eRagSociale and as Nominativo.
        If VerificaLunghezzaNulla.Len2(eRagSociale) = 0 Then
            eNome = _RicavaValoreTag_(sNOmeFIle, "Nome", sTagCod)
            eCognome = _RicavaValoreTag_(sNOmeFIle, "Cognome", sTagCod)
            Nominativo = eCognome & " " & eNome
            eRagSociale = Nominativo
        Else
            Nominativo = eRagSociale
        End If

        '***************


        Dim eIndirizzo As String
        sTagCod = "FatturaElettronicaHeader/CedentePrestatore/Sede"
        eIndirizzo = _RicavaValoreTag_(sNOmeFIle, "Indirizzo", sTagCod)

        Dim eCittà As String
        sTagCod = "FatturaElettronicaHeader/CedentePrestatore/Sede"
        eCittà = _RicavaValoreTag_(sNOmeFIle, "Comune", sTagCod)

        Dim ePaese As String
        sTagCod = "FatturaElettronicaHeader/CedentePrestatore/Sede"
        ' ePaese and ePaeseDest both read the same Nazione element. The document is therefore
        ' saved with the supplier's seat as both its main and its destination country.
        ePaese = _RicavaValoreTag_(sNOmeFIle, "Nazione", sTagCod)

        Dim eCAP As String
        sTagCod = "FatturaElettronicaHeader/CedentePrestatore/Sede"
        eCAP = _RicavaValoreTag_(sNOmeFIle, "CAP", sTagCod)

        Dim ePaeseDest As String
        sTagCod = "FatturaElettronicaHeader/CedentePrestatore/Sede"
        ePaeseDest = _RicavaValoreTag_(sNOmeFIle, "Nazione", sTagCod)

        '**************************
        Dim eCodUfficioPA As String
        sTagCod = "FatturaElettronicaHeader/DatiTrasmissione"
        ' CodiceDestinatario and PECDestinatario, like the transmitter's telephone and email
        ' below, are used only to prefill the registry form when the supplier is new.
        eCodUfficioPA = _RicavaValoreTag_(sNOmeFIle, "CodiceDestinatario", sTagCod)
        '**************
        Dim ePEC As String
        sTagCod = "FatturaElettronicaHeader/DatiTrasmissione"
        ePEC = _RicavaValoreTag_(sNOmeFIle, "PECDestinatario", sTagCod)
        '************
        Dim eTelefono As String
        sTagCod = "FatturaElettronicaHeader/DatiTrasmissione/ContattiTrasmittente"
        eTelefono = _RicavaValoreTag_(sNOmeFIle, "Telefono", sTagCod)

        Dim eEmail As String
        sTagCod = "FatturaElettronicaHeader/DatiTrasmissione/ContattiTrasmittente"
        eEmail = _RicavaValoreTag_(sNOmeFIle, "Email", sTagCod)

        '********************************ESISTE ANAGRAFICA
        '*************************

        If IDAnagrafica <> 0 Then

            ' The supplier's own IDTipologia is passed to the document next to the fixed contact
            ' type.
            IDTipoContatto = cl._sqlScalar_int("SELECT IDTipologia FROM ANAGRAFICA WHERE Piva ='" & Replace(ePIVAFornitore, "'", "''") & "'", Nothing)

        Else
            ' A missing supplier stops the import. The message is followed, when privileges allow,
            ' by a registry form opened directly in new-record mode.
            MessageBoxAutoClose.Show("Fornitore non presente in archivio." & vbNewLine & _
                                     "Registrare il nuovo fornitore.", "Attenzione")
            Dim frmAnag As FrmAnagrafiche
            frmAnag = New FrmAnagrafiche(0)

            ' The registry form opens only when verificaPrivilegi(2, intIDUtenteConnesso) returns
            ' True. Either way the method returns afterwards without saving a document.
            If Mod_SQL_UTENTI.verificaPrivilegi(2, intIDUtenteConnesso) = True Then
                frmAnag.intRegRapidaInDoc = 0
                frmAnag.intIDTipoContatto = eIDTipoContatto
                frmAnag.intIDTipoDoc = eIDTipoDoc
                '***************
                frmAnag.Text = "Anagrafica Fornitori" & " - " & "Registra e Inserisci" & " - " & My.Application.Info.Title
                frmAnag.Owner = Me
                frmAnag.frmNomeFormAttivo = Me.Name
                frmAnag.btnApriElencoAnagrafica.Visible = False
                frmAnag.PopolaComboBox()
                frmAnag.NuovoNominativo()
                frmAnag.btnSalvaEInserisci.Visible = True

                '**********************************
                If VerificaLunghezzaNulla.Len2(eCognome) <> 0 Then
                    frmAnag.cmbTipologiaSoggetto.Text = "Persona Fisica"
                    frmAnag.FiltraTipologiaNominativo()
                    frmAnag.txtCognome.Text = eCognome
                    frmAnag.txtNome.Text = eNome

                ElseIf VerificaLunghezzaNulla.Len2(eRagSociale) <> 0 And VerificaLunghezzaNulla.Len2(eCognome) <> 0 Then
                    frmAnag.cmbTipologiaSoggetto.Text = "Ditta Individuale"
                    frmAnag.txtRagSocialeCL.Text = eCognome & " " & eNome
                    frmAnag.txtCognome.Text = eCognome
                    frmAnag.txtNome.Text = eNome
                Else
                    frmAnag.txtRagSocialeCL.Text = Nominativo
                End If

                frmAnag.txtPIVACL.Text = ePIVAFornitore
                frmAnag.txtCFCL.Text = eCodFiscale
                frmAnag.txtIndirizzoCL.Text = eIndirizzo
                frmAnag.txtCAPCL.Text = eCAP
                frmAnag.txtCittà.Text = eCittà
                ' The province code is looked up in gComuni by both city name and CAP. The pair
                ' narrows the match where one city name appears more than once.
                frmAnag.txtPrCL.Text = cl.sqlScalar_str("SELECT Sigla FROM gComuni WHERE Nome ='" & Replace(eCittà, "'", "''") & "' AND CAP ='" & Replace(eCAP, "'", "''") & "'")

                frmAnag.txtCodUfficioPA.Text = eCodUfficioPA
                frmAnag.txtPEC.Text = ePEC

                frmAnag.txtTelefonoCL.Text = eTelefono
                frmAnag.txtEmailCL.Text = eEmail

                '******************
                frmAnag.btnNuovoCL.Enabled = False
                frmAnag.btnCopiaInArchivi.Enabled = False
                frmAnag.btnSalvaEInserisci.Enabled = False
                frmAnag.btnEliminaCL.Enabled = False
                frmAnag.btnInviaEmail.Enabled = False
                frmAnag.Memo.Enabled = False
                '**********************
                frmAnag.ShowDialog()


            End If
            ' Nothing has been written yet at this point, so returning leaves no partial document
            ' behind.
            Exit Sub

        End If
        '**************************
        Dim eCodFiscaleDest As String
        Dim eCalcoloRitDoc As Integer
        Dim eNumeroDDTDest As String
        Dim eEmailDest As String
        Dim eRifAvviso As String
        Dim eRiferimento As String
        Dim eOrdine As String
        Dim eDataDDtDest As String
        Dim eCodiceCommessa As String
        Dim eCodStatoDoc As Integer

        '***************
        Dim eSconto As Decimal
        Dim eScontoValore As Decimal
        Dim eValoreRitAcc As Decimal
        Dim eSCONTO_VALORE_PERC As Decimal
        Dim eSCONTO_DISCOUNT_R As Decimal
        Dim eTotaleImpReg As Decimal

        ' Fields that the XML does not provide are set to neutral values (empty strings, zero, no
        ' discount), so the long save call below always gets defined arguments.
        eCalcoloRitDoc = 0
        eNumeroDDTDest = ""
        eEmailDest = ""
        eRifAvviso = ""
        eRiferimento = ""
        eOrdine = ""
        eDataDDtDest = Nothing
        eCodiceCommessa = ""
        eCodStatoDoc = 0
        eSconto = 0
        eScontoValore = 0
        eValoreRitAcc = 0
        eSCONTO_VALORE_PERC = 0
        eSCONTO_DISCOUNT_R = 0
        eTotaleImpReg = 0

        '********************ImportoTotaleDocumento
        Dim eTotaleImporto As Decimal
        Dim eTotaleDocTOT As Decimal
        sTagCod = "FatturaElettronicaBody/DatiGenerali/DatiGeneraliDocumento"
        Dim sImportoTotaleDoc As String = _RicavaValoreTag_(sNOmeFIle, "ImportoTotaleDocumento", sTagCod)
        ' The dot is turned into a comma before Convert.ToDecimal, which parses with the current
        ' culture. Where the comma is the decimal separator, "1220.50" becomes "1220,50" and then
        ' 1220.50. eTotaleImporto and eTotaleDocTOT always hold the same total.
        eTotaleImporto = Convert.ToDecimal(sImportoTotaleDoc.Replace(".", ","))
        eTotaleDocTOT = Convert.ToDecimal(sImportoTotaleDoc.Replace(".", ","))

        '*********
        Dim eImponibileImporto As String
        sTagCod = "FatturaElettronicaBody/DatiBeniServizi/DatiRiepilogo"
        ' The header's taxable amount and VAT are taken from the DatiRiepilogo element of the XML,
        ' not summed from the grid lines, and they are parsed the same dot-to-comma way.
        eImponibileImporto = _RicavaValoreTag_(sNOmeFIle, "ImponibileImporto", sTagCod)
        Dim eTotImportoIva As String = _RicavaValoreTag_(sNOmeFIle, "Imposta", sTagCod)

        Dim ImponibileImporto As Decimal
        ImponibileImporto = Convert.ToDecimal(eImponibileImporto.Replace(".", ","))
        Dim eTotaleImpIva As Decimal
        eTotaleImpIva = Convert.ToDecimal(eTotImportoIva.Replace(".", ","))

        '*********************
        Dim eImportoTotDoc As Decimal
        Dim eImportoTotDocSenzaRitAcc As Decimal
        Dim eDichIVADoc As Boolean

        Dim eRitAcconto As Decimal
        Dim eValoreRitAccPerc As Decimal

        eImportoTotDoc = eTotaleImporto

        eImportoTotDocSenzaRitAcc = 0
        eDichIVADoc = False
        '*********************RITENUTE D'ACCONTO
        eRitAcconto = 0
        eValoreRitAccPerc = 0
        ' A rate typed in txtAliquotaRitenuta turns on the withholding. The rate becomes
        ' eRitAcconto and the taxable share is set to 100 percent. With an empty box both stay 0.
        If VerificaLunghezzaNulla.Len2(txtAliquotaRitenuta.Text) <> 0 Then
            eRitAcconto = Convert.ToDecimal(txtAliquotaRitenuta.Text.Replace(".", ","))
            eValoreRitAccPerc = 100
        End If


        '**************************************
        Dim eSpeseVarie As Decimal
        Dim ePercSpeseVarie As Decimal
        Dim eSpeseTraspDoc As Decimal

        eSpeseVarie = 0
        ePercSpeseVarie = 0
        eSpeseTraspDoc = 0

        '**************************************
        Dim TipoPagamento As String
        Dim eDescrPagamentoPA As String
        Dim eID_tipoPagamento As Integer
        Dim ePagamento As String

        ' The XML payment code is read from the file named by the form field _sNOmeFIle, under
        ' DettaglioPagamento.
        TipoPagamento = _RicavaValoreTag_(_sNOmeFIle, "ModalitaPagamento", "FatturaElettronicaBody/DatiPagamento/DettaglioPagamento")

        '****************************
        eDescrPagamentoPA = cl.sqlScalar_str("SELECT descrizione FROM TabCodificaFattPA WHERE Codifica = '" & Replace(TipoPagamento, "'", "''") & "'")

        '********DESCRIZIONE ESTRATTA DA FATTPA
        '*****************************************
        If VerificaLunghezzaNulla.Len2(eDescrPagamentoPA) <> 0 Then
            ' The XML code is first translated to a description through TabCodificaFattPA, and
            ' that description is then matched against TipoPagamento to find the local payment
            ' method and its text.
            eID_tipoPagamento = cl._sqlScalar_int("SELECT IDModPagamento FROM TabModalitaPagamento WHERE TipoPagamento = '" & Replace(eDescrPagamentoPA, "'", "''") & "'", Nothing)
            ePagamento = cl.sqlScalar_str("SELECT descrizione FROM TabModalitaPagamento WHERE TipoPagamento = '" & Replace(eDescrPagamentoPA, "'", "''") & "'")
        End If

        '*****************************************
        If eID_tipoPagamento = 0 Then
            ' When no method was matched, the supplier's default IDModPagamento from ANAGRAFICA
            ' and its description are used instead.
            eID_tipoPagamento = cl._sqlScalar_int("SELECT IDModPagamento FROM ANAGRAFICA WHERE IDAnagrafica ='" & IDAnagrafica & "'", Nothing)
            ePagamento = cl.sqlScalar_str("SELECT descrizione FROM TabModalitaPagamento WHERE IDModPagamento ='" & eID_tipoPagamento & "'")
        End If

        ' Whatever the lookups above found, the document is saved with the method and text
        ' currently selected in cmbPagamento.
        eID_tipoPagamento = cmbPagamento.SelectedValue
        ePagamento = cmbPagamento.Text


        Dim eOra As DateTime = Now()
        Dim HH As String = eOra.Hour.ToString("00")
        Dim mm As String = eOra.Minute.ToString("00")
        Dim ss As String = eOra.Second.ToString("00")

        ' Hour, minute and second are joined with zero padding, so 09:05:03 stays "09:05:03" in
        ' dteOra. That text is then saved as the document time.
        dteOra.Text = HH & ":" & mm & ":" & ss

        Dim eOraDoc As String
        eOraDoc = dteOra.Text

        eIDCatCliente = SQL_RecuperaIDCategoriaCliente(IDAnagrafica)

        '**************
        Dim eIDBanca As Integer
        eIDBanca = cl._sqlScalar_int("SELECT IDBanca  FROM TabBanche  WHERE  (Predefinito = 'True')", Nothing)

        Dim eAnticiIVAFatt As Boolean
        ' The flag returned by _MostraPrzIvatiInFattCarico is stored on the document header.
        eAnticiIVAFatt = _MostraPrzIvatiInFattCarico()

        '***********DATA REGISTRAZIONE : dt carico in MAG e data doc possono essere differenti
        Dim dataRegDoc As Date
        ' The registration date comes from the form and can differ from the supplier's invoice
        ' date. It sets the numbering year and the warehouse movement date, while the XML Data is
        ' stored as the document date.
        dataRegDoc = dteDataRegDoc.Text

        Dim eDataRegistrazione As String
        eDataRegistrazione = dataRegDoc.ToShortDateString()

        Dim eDataFattura As Date

        ' The XML Data string is assigned to a Date by implicit conversion, then turned back into
        ' a short date string for the save call and for the price-date check.
        eDataFattura = _RicavaValoreTag_(sNOmeFIle, "Data", "FatturaElettronicaBody/DatiGenerali/DatiGeneraliDocumento")

        Dim eDataDocumento As String
        eDataDocumento = eDataFattura.ToShortDateString()

        Dim eAnnoFattura As Integer
        ' The year comes from the registration date, not the invoice date, so an invoice
        ' registered in a later year is numbered in that later year.
        eAnnoFattura = dataRegDoc.Year

        Dim eSuffisso As String
        eSuffisso = Nothing
        '***************
        Dim eNumFattura2 As String


        eNumFattura2 = _RicavaValoreTag_(sNOmeFIle, "Numero", "FatturaElettronicaBody/DatiGenerali/DatiGeneraliDocumento")

        Dim eNumeroDoc2 As String

        ' SQL_NuovoNumeroDoc supplies the internal number for this year, suffix and type. The
        ' supplier's own number (eNumFattura2) is stored separately.
        eNumeroDoc2 = SQL_NuovoNumeroDoc(eAnnoFattura, eSuffisso, eIDTipoDoc)

        ' eSuffisso is Nothing and Trim(Nothing) returns "" in VB, so the progressive is just the
        ' trimmed number: "57" gives "57".
        Dim eProgressivoDoc2 As String = Trim(eNumeroDoc2) & Trim(eSuffisso)


        Dim eNuemroDDt As String = ""
        Dim eDataDDt As String = ""
        Dim eRifAvvisoChiusuraConsegna As String = ""

        Dim eSoggettoADocRitAcc As Integer = 0


        ' The arguments are positional, so their order must match SQL_RegistraNuovoDoc exactly.
        ' The supplier's name, address, city, country and CAP are passed twice, once for the
        ' holder and once for the destination, and the number string must convert to Int32.
        SQL_RegistraNuovoDoc(eIDTipoDoc, "", IDAnagrafica, eIDTipoContatto, IDTipoContatto, Trim(Nominativo), Trim(eIndirizzo),
                             Trim(eCittà), Trim(ePaese), Trim(eCAP), Trim(ePaeseDest), Trim(ePIVAFornitore), Trim(eCodFiscaleDest), Trim(Nominativo),
                             Trim(eIndirizzo), Trim(eCittà), Trim(ePaese), Trim(eCAP), Trim(ePaeseDest), eCalcoloRitDoc,
                             Convert.ToInt32(Trim(eNumeroDoc2)), eSuffisso, eProgressivoDoc2, eAnnoFattura, CDate(eDataRegistrazione),
                             ePagamento, "", "", "", "", "", eRiferimento, eSpeseTraspDoc, ImponibileImporto, eTotaleImpIva, eTotaleDocTOT, eTotaleImporto,
                             eOrdine, Trim(eNumeroDDTDest), ToNullableDate(eDataDDtDest), eCodiceCommessa, eID_tipoPagamento,
                             intIDUtenteConnesso, eCodStatoDoc, Trim(eRifAvviso), eSpeseVarie, ePercSpeseVarie, Trim(eEmailDest), eSconto,
                             eScontoValore, eRitAcconto, eValoreRitAccPerc, eValoreRitAcc, eSCONTO_VALORE_PERC, eSCONTO_DISCOUNT_R, eImportoTotDocSenzaRitAcc,
                             eImportoTotDoc, eTotaleImpReg, eDichIVADoc, eNumFattura2, CDate(eDataDocumento),
                             "", Nothing, eIDCassa, eOraDoc, False, eIDCatCliente, eEstero, eDichIVA, eProgDoc,
                             "", eIDBanca, eID_Magazzino, 0, eSpeseTrasporto, 0, eAnticiIVAFatt, eNuemroDDt, eDataDDt, eRifAvvisoChiusuraConsegna, eSoggettoADocRitAcc, "")


        '*******************************ULTIMO ID INSERITO
        eIDDocumento = SQL_UltimoIDDocRegistrato(eIDTipoDoc, eIDCassa)
        ' The new document's ID is read back by type and cash register right after the insert, and
        ' every line and movement below is attached to it through _ultimoIDFattura.
        _ultimoIDFattura = eIDDocumento

        Dim Prezzo As String
        Dim Quantita As String
        Dim eTipoArt As Integer
        Dim TipoLinea As Single
        Dim eLordoSconti As Decimal
        Dim eDataMovimento As Date
        Dim eNumFattForn As String
        Dim eOPERAZ As String
        Dim eMovimentaMag As Boolean

        Prezzo = ""
        Quantita = ""
        eTipoArt = 0
        TipoLinea = 0
        eLordoSconti = 0
        ' Warehouse movements are dated at the registration date, not at the invoice date.
        eDataMovimento = dteDataRegDoc.Text
        eNumFattForn = Trim(eNumFattura2)
        eOPERAZ = "CARICO"

        If opzMovimentaMagazzino.Checked = True Then
            eMovimentaMag = True
        Else
            eMovimentaMag = False
        End If

        Dim eCarica As Boolean
        Dim eScarica As Boolean

        ' The movement direction is decided once for the whole document. Types 10, 15 and 13 load
        ' stock and type 21 unloads it, but only when opzMovimentaMagazzino is checked. Any other
        ' type leaves both flags False.
        If eIDTipoDoc = 10 Or eIDTipoDoc = 15 Then '''''''''''''ACQ
            eCarica = eMovimentaMag
            eScarica = False
        ElseIf eIDTipoDoc = 21 Then '''''''''''''VEND
            eCarica = False
            eScarica = eMovimentaMag
        ElseIf eIDTipoDoc = 13 Then
            eCarica = eMovimentaMag
            eScarica = False
        End If

        Dim eCalcoloRit As Boolean
        Dim eCodArticoloForn As String
        Dim eCodArticolo As String
        Dim eDescArticolo As String
        Dim eIDArticolo As Integer
        Dim eIDCategoria As Integer
        Dim eNomeCategoria As String
        Dim eRagioneSociale As String
        Dim eID_MAG As Integer
        Dim ePrezzoUnit As Decimal
        Dim eQtaDaOrd As Decimal
        Dim ePercIVA As Decimal
        Dim eIDAliquotaIVA As Integer
        Dim eSconto1 As Decimal
        Dim eSconto2 As Decimal
        Dim eSconto3 As Decimal
        Dim eSconto4 As Decimal
        Dim eSconto5 As Decimal
        Dim eCodBarre As String
        Dim eCodUnimisura As String
        Dim eImportoProdotto As Decimal
        Dim eImpostaRiga As Decimal
        Dim eImponibileRiga As Decimal

        Dim eNumerolinea As Integer
        Dim eCostoUnitRiga As Decimal
        Dim eProvvigioneAG As Decimal
        Dim eIDDocVend As Integer
        Dim eIDRigaDocVend As Integer
        Dim eCodLotto As String
        Dim eDataScadLotto As String
        Dim eNumLotto As Integer
        Dim eIDCommessa As Integer
        Dim eSerialeDoc As String
        Dim eRiferDDt As String
        Dim eCodAssegnato As Integer
        Dim eDataConsegna As String
        Dim eQta_PrimaVend As Decimal
        Dim eNumCostoCORev As Decimal
        Dim eProgressBar As Integer
        Dim eDestinazione As String


        ' Each grid row becomes one document line. Rows were filled earlier with the XML lines and
        ' any matched article ID, and the loop can write a new article ID back into the row.
        For Each riga As DataGridViewRow In dgArticoli.Rows
            '**********
            Dim eSfuso As Boolean = riga.Cells("seleziona").Value
            eCalcoloRit = riga.Cells("Col_CalcRitAcconto").Value

            If eIDTipoDoc = 13 Then
                eSfuso = False
            End If

            '*************************************parametri da passare al nuovo articolo
            eCodArticoloForn = riga.Cells("ColCodArticoloForn").Value
            eCodArticolo = riga.Cells("colCodArticolo").Value
            Dim nLinea As String = riga.Cells("colNumLinea").Value
            eDescArticolo = riga.Cells("colDescrizione").Value
            Prezzo = riga.Cells("colPrezzo").Value
            Quantita = riga.Cells("colQuantità").Value

            '****************
            Dim strColAliquotaIva As String = riga.Cells("colAliquotaIva").Value
            '************

            eTipoArt = RIcavaIDTipologiaArt(riga.Cells("colTipologia").Value)

            '**********************
            eIDArticolo = riga.Cells("colIDarticolo").Value
            ' The category and its name are looked up from the article already linked to the row,
            ' and are used for a new article, the purchase price update and the detail line.
            eIDCategoria = cl._sqlScalar_int("SELECT IDcategorie FROM ARTICOLI WHERE IDArticolo = '" & eIDArticolo & "'", Nothing)
            eNomeCategoria = cl.sqlScalar_str("SELECT categoria FROM CATEGORIE WHERE IDcategorie = '" & eIDCategoria & "'")

            '******************

            eRagioneSociale = Nominativo
            eID_MAG = eID_Magazzino
            ' The grid price is net of VAT and is parsed as it stands, without the dot-to-comma
            ' step used for the XML totals.
            ePrezzoUnit = Convert.ToDecimal(Prezzo) 'Prezzo senza IVA
            eQtaDaOrd = Convert.ToDecimal(Quantita)
            ePercIVA = Convert.ToDecimal(strColAliquotaIva.Replace(".", ","))
            ' The rate is truncated to a whole number to find the VAT code: "22.00" becomes 22.00
            ' and then 22, which is matched against AliquotaIva. CInt rounds half to even, so 5.5
            ' gives 6.
            eIDAliquotaIVA = cl._sqlScalar_int("SELECT IDCodiceIva FROM TabellaCodiciIva WHERE (AliquotaIva = '" & CInt(ePercIVA) & "')", Nothing)
            '**********************SCONTI
            If VerificaLunghezzaNulla.Len2(riga.Cells("colSconto1").Value) = 0 Then
                eSconto1 = 0
            Else
                eSconto1 = riga.Cells("colSconto1").Value
            End If

            If VerificaLunghezzaNulla.Len2(riga.Cells("colSconto2").Value) = 0 Then
                eSconto2 = 0
            Else
                eSconto2 = riga.Cells("colSconto2").Value
            End If

            If VerificaLunghezzaNulla.Len2(riga.Cells("colSconto3").Value) = 0 Then
                eSconto3 = 0
            Else
                eSconto3 = riga.Cells("colSconto3").Value
            End If


            If VerificaLunghezzaNulla.Len2(riga.Cells("colSconto4").Value) = 0 Then
                eSconto4 = 0
            Else
                eSconto4 = riga.Cells("colSconto4").Value
            End If

            If VerificaLunghezzaNulla.Len2(riga.Cells("colSconto5").Value) = 0 Then
                eSconto5 = 0
            Else
                eSconto5 = riga.Cells("colSconto5").Value
            End If

            '*************
            Dim eImportoRiga2 As Decimal = CalcImportXQtaESconti(ePrezzoUnit, 1, eSconto1, eSconto2, eSconto3, eSconto4, eSconto5)

            eCodBarre = ""

            Dim eCostoListino0 As Decimal
            Dim eCostoListino1 As Decimal
            Dim eCostoListino2 As Decimal
            Dim eCostoListino3 As Decimal
            Dim eCostoListino4 As Decimal
            Dim eCostoListino5 As Decimal
            Dim eCostoListino6 As Decimal
            Dim eCostoListino7 As Decimal
            Dim eCostoListino8 As Decimal
            Dim eCostoListino9 As Decimal

            Dim eIVAObsoleta As Boolean = False
            Dim eCostoMedioCaricoDeposito As Single = 0
            Dim eposizioneDoganale As String = ""
            Dim eIDContoAcq As Integer
            ' The purchase and sale accounts come from TAB_PARAMETRI for every row. The purchase
            ' account also goes on the detail line.
            Dim eIDContoVend As Integer = cl._sqlScalar_int("SELECT IDContoVend FROM TAB_PARAMETRI", Nothing)
            eIDContoAcq = cl._sqlScalar_int("SELECT IDContoAcq FROM TAB_PARAMETRI", Nothing)
            '**************
            Dim eQta_x_Confezione As Single = 0

            ' New articles always get unit "KG" and measure code "PZ", whatever the XML line says.
            Dim eUnita As String = "KG"
            Dim eNoStatistiche As Boolean = False
            Dim eNoQuantitaNeg As Boolean = False
            Dim eValoreBolloDefault As Decimal
            eValoreBolloDefault = 0

            '***************
            Dim eDescTessutoIT As String = ""
            Dim eCodMarca As String = ""

            Dim eSconto1_NEW As Decimal = eSconto1
            Dim eSconto2_NEW As Decimal = eSconto2
            Dim eSconto3_NEW As Decimal = eSconto3
            Dim eSconto4_NEW As Decimal = eSconto4
            Dim eSconto5_NEW As Decimal = eSconto5

            '*********************************
            eCodUnimisura = "PZ"
            '************************

            Dim eIDOrdineCollegato As Integer
            Dim eCodOrdine As String
            Dim eDataOrdine As String
            Dim eIDRigaOrdine As Integer
            Dim eIDDocCollegato As Integer

            ' Articles are created or updated only for selected rows, while the purchase price
            ' update below also runs for unselected rows.
            If eSfuso = True Then

                If eIDArticolo = 0 Then

                    ' A row without an article ID creates a new article with the row's codes,
                    ' description, VAT code, discounted cost and discounts. The call returns the
                    ' new ID.
                    Dim _IDArticolo As Integer = ModSQL_ARTICOLI.SQL_Registra_ARTICOLO(eTipoArt, Trim(eCodArticolo), "", Trim(eCodArticoloForn), eIDCategoria, Trim(eDescArticolo),
                        eCodUnimisura, eIDAliquotaIVA, 0, eImportoRiga2, Modulo_IvaPredefinita.CalcoloIVA(eImportoRiga2, eIDAliquotaIVA), eCodBarre, eposizioneDoganale,
                        0, eIVAObsoleta, "", "", Trim(eCodMarca),
                        eCostoMedioCaricoDeposito, eIDContoAcq, eIDContoVend, "", "", eImportoProdotto, 0, eSconto1_NEW, eSconto2_NEW, eSconto3_NEW, eDescTessutoIT, ePercIVA, CDec(eQta_x_Confezione), eUnita, 0, "", 0, 0, eNoStatistiche,
                        eNoQuantitaNeg, eValoreBolloDefault, False, 0, False, 0, "", 0, "", "", 0, 0, eSconto4_NEW, eSconto5_NEW, 0, 0, 0, 0, False, False, "")


                    '*************************SCRITTURA IN TAB BARCODEVARIANTI
                    Sql_InserisciInTabBARCODE_VARIANTI_Articoli(_IDArticolo, eCodBarre)

                    ' All ten list prices of a new article start equal to the discounted unit
                    ' cost.
                    eCostoListino0 = eImportoRiga2
                    eCostoListino1 = eImportoRiga2
                    eCostoListino2 = eImportoRiga2
                    eCostoListino3 = eImportoRiga2
                    eCostoListino4 = eImportoRiga2
                    eCostoListino5 = eImportoRiga2
                    eCostoListino6 = eImportoRiga2
                    eCostoListino7 = eImportoRiga2
                    eCostoListino8 = eImportoRiga2
                    eCostoListino9 = eImportoRiga2

                    InserisciListini(_IDArticolo, eIDAliquotaIVA, eImportoRiga2, eCostoListino0, eCostoListino1, eCostoListino2,
                                             eCostoListino3, eCostoListino4, eCostoListino5, eCostoListino6, eCostoListino7, eCostoListino8, eCostoListino9)
                    eIDArticolo = _IDArticolo

                    ' Writing the new ID back into the row lets the detail line and the price
                    ' update use it, and the note marks the row as now present in the archive.
                    riga.Cells("colIDarticolo").Value = eIDArticolo

                    riga.Cells("colNote").Value = "PRESENTE"

                Else
                    Dim CampiAgg As New StringBuilder()
                    Dim SqlArticoli As String

                    ' The supplier code is always updated. The product code and description are
                    ' added to the SET list only when their checkbox is ticked.
                    If chkAggCodiceProdotto.Checked Then

                        CampiAgg.Append(",[CodiceArticolo]= @CodiceArticolo ")

                    End If

                    If chkAggDescrizProdotto.Checked Then
                        CampiAgg.Append(",[Descrizione]= @Descrizione ")

                    End If

                    ' Each optional field starts with a comma so it can follow CodiceFornitore
                    ' directly. Substring(0) returns the whole text unchanged.
                    SqlArticoli = "UPDATE ARTICOLI  SET [CodiceFornitore]= @CodiceFornitore " & _
                    CampiAgg.ToString().Substring(0) & _
                    " WHERE IDArticolo = '" & eIDArticolo & "'"

                    Using sqlCn As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)

                        Dim sqlCmd As New System.Data.SqlClient.SqlCommand(SqlArticoli, sqlCn)

                        ' A missing supplier code is saved as an empty string. Parameters are
                        ' added under the same checkbox tests as the SET clauses, so every
                        ' placeholder has a value.
                        If eCodArticoloForn Is Nothing Then
                            sqlCmd.Parameters.AddWithValue("@CodiceFornitore", "")
                        Else
                            sqlCmd.Parameters.AddWithValue("@CodiceFornitore", Trim(eCodArticoloForn))
                        End If

                        If chkAggCodiceProdotto.Checked = True Then
                            sqlCmd.Parameters.AddWithValue("@CodiceArticolo", Trim(eCodArticolo))
                        End If

                        If chkAggDescrizProdotto.Checked = True Then

                            sqlCmd.Parameters.AddWithValue("@Descrizione", Trim(eDescArticolo))
                        End If

                        sqlCn.Open()
                        sqlCmd.ExecuteNonQuery()
                    End Using

                    ' For an existing article, list prices are overwritten with the discounted
                    ' cost only when chkAggListini is ticked.
                    If chkAggListini.Checked = True Then

                        eCostoListino0 = eImportoRiga2
                        eCostoListino1 = eImportoRiga2
                        eCostoListino2 = eImportoRiga2
                        eCostoListino3 = eImportoRiga2
                        eCostoListino4 = eImportoRiga2
                        eCostoListino5 = eImportoRiga2
                        eCostoListino6 = eImportoRiga2
                        eCostoListino7 = eImportoRiga2
                        eCostoListino8 = eImportoRiga2
                        eCostoListino9 = eImportoRiga2
                        AggiornaListini(eIDArticolo, eIDAliquotaIVA, eImportoRiga2, eCostoListino0, eCostoListino1, eCostoListino2, eCostoListino3,
                                                eCostoListino4, eCostoListino5, eCostoListino6, eCostoListino7, eCostoListino8, eCostoListino9)

                    End If
                End If

            End If
            '################################################################################################
            If opzAggPrzForn.Checked = True Then

                ' This finds the latest supplier-invoice date among loaded lines (Carica = 1) of
                ' this article. It sets whether this invoice is recent enough to change the
                ' purchase price.
                Dim sSQL_PassaggioDati As String = "SELECT  MAX(TabDocumenti.DataFattFornitore) AS MAXData " & _
                 "FROM TabDocumenti_Dettaglio INNER JOIN TabDocumenti ON TabDocumenti_Dettaglio.IDDocumento = TabDocumenti.IDDocumento " & _
                 "WHERE (TabDocumenti_Dettaglio.Carica = 1) AND (IDarticolo = '" & eIDArticolo & "')"

                Dim eConfrontoDate As Integer
                Dim sDataMAX As String = cl.sqlScalar_str(sSQL_PassaggioDati)

                ' With no earlier loaded line the comparison is forced to 1, so the price is
                ' always updated for an article's first purchase.
                If sDataMAX <> "" Then
                    Dim eDataFattOLD As Date = FormattaDataISO(sDataMAX)
                    eConfrontoDate = Date.Compare(FormattaDataISO(eDataDocumento), eDataFattOLD)
                Else
                    eConfrontoDate = 1
                End If

                ' The price is skipped only when this invoice is older than the latest one on
                ' record. An equal date gives 0 and still updates.
                If eConfrontoDate <> -1 Then

                    AggiornaPrzAcquisto(eIDArticolo, eImportoRiga2, eCodArticolo, eDescArticolo, eIDCategoria, _
                                 eTipoArt, IDAnagrafica, eSconto1, eSconto2, eSconto3, eSconto4_NEW, eSconto5_NEW)

                End If
            End If

            '***********************************************
            eIDOrdineCollegato = 0
            eCodOrdine = Nothing
            eDataOrdine = Nothing
            eIDRigaOrdine = 0
            eIDDocCollegato = 0

            eImpostaRiga = 0
            eImponibileRiga = 0

            ' A zero quantity is priced as 1, so the line keeps a non-zero taxable amount.
            If eQtaDaOrd = 0 Then
                eImponibileRiga = CalcImportXQtaESconti(ePrezzoUnit, 1, eSconto1, eSconto2, eSconto3, eSconto4, eSconto5)
            Else
                eImponibileRiga = CalcImportXQtaESconti(ePrezzoUnit, eQtaDaOrd, eSconto1, eSconto2, eSconto3, eSconto4, eSconto5)
            End If

            ' The line's VAT is computed from its VAT code and its discounted taxable amount.
            eImpostaRiga = CalcImpostaRiga(eIDAliquotaIVA, eImponibileRiga)

            ' Type 10 writes a full goods line with stock flags, warehouse and article. Types 3
            ' and 13 write only an amount line into the invoice-payment detail, and other types
            ' write nothing.
            If eIDTipoDoc = 10 Then
                SQL_RegistraDettagliDoc(_ultimoIDFattura, eIDTipoDoc, eProgressivoDoc2, eCodArticolo, eDescArticolo, eNomeCategoria, eCodUnimisura, ePercIVA,
                                        eQtaDaOrd, eNumerolinea, ePrezzoUnit, 0, eSconto1, eSconto2, eSconto3, eImpostaRiga, eImponibileRiga, eIDArticolo,
                                        eIDAliquotaIVA, eAnnoFattura, eIDCategoria, eCostoUnitRiga, ePrezzoUnit, eProvvigioneAG, eCalcoloRit, eID_MAG,
                                        eIDContoAcq, eIDDocVend, eIDRigaDocVend, eScarica, eCarica, eCodLotto, ToNullableDate(eDataScadLotto), eTipoArt, 0,
                                        eNumLotto, eIDCommessa, eSerialeDoc, eRiferDDt, eCodAssegnato, eRagioneSociale, ToNullableDate(eDataConsegna),
                                        eQta_PrimaVend, eNumCostoCORev, eProgDoc, False, TipoLinea, 0, 0, False, False, eLordoSconti, eSconto4, eSconto5,
                                        IDAnagrafica, "", "", eIDOrdineCollegato, eCodOrdine, ToNullableDate(eDataOrdine), eIDRigaOrdine, 0, 0, 0, 0, 0, eIDDocCollegato)
            ElseIf eIDTipoDoc = 3 Then
                SQl_InsertInTabRegFatturaPagamenti_Dettaglio(_ultimoIDFattura, eImponibileRiga, eIDAliquotaIVA, ePercIVA, eDescArticolo, ImponibileImporto,
                                                             eImpostaRiga, eIDContoAcq, eCalcoloRit, 0, 0, eProgDoc)
            ElseIf eIDTipoDoc = 13 Then
                SQl_InsertInTabRegFatturaPagamenti_Dettaglio(_ultimoIDFattura, eImponibileRiga, eIDAliquotaIVA, ePercIVA, eDescArticolo, ImponibileImporto,
                                                             eImpostaRiga, eIDContoAcq, eCalcoloRit, 0, 0, 0)
            End If

        Next

        ' Movements and stock recalculation run only for type 10, so eOPERAZ is always "CARICO"
        ' here.
        If eIDTipoDoc = 10 Then
            If eIDTipoDoc = 10 Then
                eOPERAZ = "CARICO"
            ElseIf eIDTipoDoc = 15 Then
                eOPERAZ = "CARICO"
            ElseIf eIDTipoDoc = 21 Then
                eOPERAZ = "SCARICO"
            End If

            eDestinazione = DSFiltraDescrDocumento(eIDTipoDoc) & " N° " & Trim(eNumFattForn) & " (" & Trim(Nominativo) & ")  del " & eDataDocumento

            ' Movements are posted from the lines just saved under _ultimoIDFattura, so this call
            ' must come after the loop.
            procedAggMovimenti(_ultimoIDFattura, eOPERAZ, eCodAssegnato, eRagioneSociale, eDestinazione, eProgressBar, eIDTipoContatto, eDataMovimento, eIDTipoDoc, eNumFattForn, eDataDocumento)
            '********************************
            If opzAggPrzForn.Checked = True Then
                ' When purchase prices were updated, the routine that also recalculates average
                ' cost is run. Otherwise only total stock is refreshed.
                SQL_AggiornaGiacenzaECostoMedio()
            Else
                SQL_AggiornaGiacenzaTotale()
            End If
        End If
        '***********************************NON DEVE STAMPARE DOCUMENTO DI TRASPORTO

        txtIDDocReg.Text = _ultimoIDFattura
        ' The new document's ID is shown with a link to open it, and the import button is disabled
        ' so the same file is not registered twice.
        If VerificaLunghezzaNulla.Len2(txtIDDocReg.Text) <> 0 Then
            txtIDDocReg.Visible = True
            lnkVisDocRegistrato.Visible = True
            btnImporta.Enabled = False
        Else
            txtIDDocReg.Visible = False
            lnkVisDocRegistrato.Visible = False
            btnImporta.Enabled = True
        End If


    End Sub

End Class
