Imports GalsaNor.ModSQL_TabDocumentoDettaglio
Imports GalsaNor.Mod_FunzioniSQL


Partial Public Class Form_Documenti
    Inherits Form


    ''' <summary>
    ''' Walks every row of the dgDettagli grid, reads each column into local variables with a
    ''' default for empty cells, and saves the row through SQL_RegistraDettagliDoc under document
    ''' intIDDoc. When _Serv_Backup_Active is set, it also writes a stock movement and refreshes
    ''' stock for each row. After the loop it renumbers the rows and writes movements for the whole
    ''' document when backup mode is off. It then refreshes stock levels and committed quantities,
    ''' and rewrites movement prices for articles that are priced from a tax-deduction price list.
    ''' </summary>
    Public Sub ScriviNeiDettagli(intIDDoc As Integer)

        ' Set once per row by the document-type switch further down and passed to
        ' SQL_RegistraDettagliDoc. It is never read after the loop.
        Dim AskTipoDocumento As Boolean

        ' Collects the IDs of articles whose row has the stock flag set, but only while PrestaShop
        ' sync is active. After the loop the list goes to SQL_AggiornaGiacenzaArticolo. ArrayList
        ' does not remove duplicates, so an article that appears on two rows is added twice.
        Dim intIDArticoloLista As New ArrayList
        ' Filled only when intTipoDocumento is 5, with every non-zero article ID, and passed to
        ' AggiornaQTAImpegnata once all rows are saved.
        Dim intIDArticoloTemp As New ArrayList

        ' Only the date part is kept, so every movement written by this method carries the
        ' document date with no time of day.
        Dim data_documento As Date = DataDoc.Value.Date


        Dim CodArticolo As String
        Dim TipoCat As String
        Dim TipoSottoCat As String
        Dim TipoMarca As String
        Dim Descrizione As String
        Dim UnitàM As String
        Dim NumColli As Single
        Dim Quantità As Decimal
        Dim Listino As Integer
        Dim PrezzoU As Decimal
        Dim Sconto1 As Decimal
        Dim Sconto2 As Decimal
        Dim Sconto3 As Decimal
        Dim Sconto4 As Decimal
        Dim Sconto5 As Decimal
        Dim TotImponibile As Decimal
        Dim Imposta As Decimal
        Dim IDArticolo As Integer
        Dim Anno As Integer
        Dim IDcategoria As Integer
        Dim IDCodIva As Integer
        Dim AliquotaIva As Decimal
        Dim ProvvArticolo As Decimal
        Dim ProvvigioneFissa As Decimal
        Dim PercRic As Decimal
        Dim PrezzoAcquisto As Decimal

        Dim CalcolaRitAcconto As Boolean
        Dim ScaricaMagazz As Boolean


        Dim IDMagazzino As Integer

        Dim IDTipoConto As Integer
        Dim IDDocInc As Integer
        Dim IDTipoDocInc As Integer


        ' Scratch decimals reused for many columns. Each If/Else sets them in both branches, so no
        ' value carries over from one column or row to the next.
        Dim un As Decimal
        Dim convertiData As Decimal

        Dim strCodiceLotto As String
        Dim datScadenza As Nullable(Of Date)
        Dim TipologiaArticolo As Integer

        Dim strTaglia As String
        Dim strColore As String
        Dim IDTaglia As Integer
        Dim IDColore As Integer
        Dim datProdLotto As Nullable(Of Date)
        Dim datDataRicevuta As Nullable(Of Date)
        Dim QtaConseg As Decimal
        Dim QtaDaConseg As Decimal
        Dim idCentroCosto As Integer
        Dim VetturaLibera As Boolean
        Dim CaricaMagazz As Boolean
        Dim ImportoCompenso As Decimal
        Dim CompensoSaldato As Boolean
        Dim NewIDAnag As Integer
        Dim TotaleImponibileRicavo As Decimal
        Dim InVisione As Boolean
        Dim IDOrigineDDT As Integer
        Dim IDOrigineOrdine As Integer
        Dim NRiga As Integer
        Dim NPos As Integer
        Dim IDUtenteCreazDocum As Integer

        ' The connected user is stored as the creator of every movement that this call writes.
        IDUtenteCreazDocum = intIDUtenteConnesso

        Dim vNomeInterloc As String
        vNomeInterloc = Trim(txtNomInModifica.Text)

        ' Movement description built from the document name, the joined number parts and the date.
        ' For example, number " 15 ", suffix "A" and an empty cmbNr2 give "… N° 15A del " followed
        ' by the date in dd/MM/yyyy form.
        Dim InfoMovDoc As String = strNomeDocumento & " N° " & Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text) & " del " & DataDoc.Value.ToString("dd/MM/yyyy")

        ' An empty field and the text "0" both mean no counterpart. intIDAnagrafica is a
        ' form-level field, so this overwrites shared state that the movement calls after the loop
        ' also read.
        If VerificaLunghezzaNulla.Len2(txtIDAnagrafica.Text) = 0 Or txtIDAnagrafica.Text = "0" Then
            intIDAnagrafica = 0
        Else
            intIDAnagrafica = Convert.ToInt32(txtIDAnagrafica.Text)
        End If

        If intIDAnagrafica = 0 Then
            ' With no counterpart, the contact-type lookup is skipped and 0 is passed wherever
            ' NewIDAnag is used.
            NewIDAnag = 0
        Else
            NewIDAnag = SQL_RicavaTipoContatto(intIDAnagrafica)
        End If

        Dim nrdoc As String

        ' The same joined number used in InfoMovDoc, without the name and date. It is stored on
        ' every detail row.
        nrdoc = Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text)


        Dim NRigaDet As Integer
        ' Grid row index. It is advanced near the bottom of the loop body.
        NRigaDet = 0

        ' Runs once per grid row until the index equals RowCount. With an empty grid the body
        ' never runs, but the document-level updates after the loop still do.
        While NRigaDet <> dgDettagli.RowCount

            ' IDRiga and Col_nPos are checked only for DBNull. A missing row ID or position is
            ' saved as 0.
            If Not IsDBNull(dgDettagli("IDRiga", NRigaDet).Value) Then
                NRiga = dgDettagli("IDRiga", NRigaDet).Value
            Else
                NRiga = 0
            End If

            If Not IsDBNull(dgDettagli("Col_nPos", NRigaDet).Value) Then
                NPos = dgDettagli("Col_nPos", NRigaDet).Value
            Else
                NPos = 0
            End If


            ' Text columns follow one pattern: when VerificaLunghezzaNulla.Len2 reports zero
            ' length the variable gets an empty string, otherwise it gets the cell value.
            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_CodArticolo, NRigaDet).Value) = 0 Then
                CodArticolo = ""
            Else
                CodArticolo = dgDettagli.Item(nCol_CodArticolo, NRigaDet).Value
            End If


            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_categoria, NRigaDet).Value) = 0 Then
                TipoCat = ""
            Else
                TipoCat = dgDettagli.Item(nCol_categoria, NRigaDet).Value
            End If


            If VerificaLunghezzaNulla.Len2(dgDettagli.Item("col_SottoCategoria", NRigaDet).Value) = 0 Then
                TipoSottoCat = ""
            Else
                TipoSottoCat = dgDettagli.Item("col_SottoCategoria", NRigaDet).Value
            End If


            If VerificaLunghezzaNulla.Len2(dgDettagli.Item("col_Marca", NRigaDet).Value) = 0 Then
                TipoMarca = ""
            Else
                TipoMarca = dgDettagli.Item("col_Marca", NRigaDet).Value
            End If



            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_Descrizione, NRigaDet).Value) = 0 Then
                Descrizione = ""
            Else
                Descrizione = dgDettagli.Item(nCol_Descrizione, NRigaDet).Value
            End If


            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_UnitàM, NRigaDet).Value) = 0 Then
                UnitàM = ""
            Else
                UnitàM = dgDettagli.Item(nCol_UnitàM, NRigaDet).Value
            End If


            ' Numeric columns follow the same pattern with 0 as the default. The cell value is
            ' converted implicitly to the variable's type.
            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_Quantità, NRigaDet).Value) = 0 Then
                Quantità = 0
            Else
                Quantità = dgDettagli.Item(nCol_Quantità, NRigaDet).Value
            End If

            ' An empty price-list cell defaults to list 1, not 0. This value is also used later to
            ' look up the tax-deduction prices.
            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_Listino, NRigaDet).Value) = 0 Then
                Listino = 1
            Else
                Listino = dgDettagli.Item(nCol_Listino, NRigaDet).Value
            End If

            'COLONNA  Prezzo unitario     '      PREZZO U
            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_PrzUnit4dec, NRigaDet).Value) = 0 Then
                convertiData = 0
            Else
                convertiData = dgDettagli.Item(nCol_PrzUnit4dec, NRigaDet).Value
            End If
            PrezzoU = convertiData

            ' Only the first three discounts are passed to the movement calls. All five are passed
            ' to SQL_RegistraDettagliDoc.
            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_Sconto1, NRigaDet).Value) = 0 Then
                un = 0
            Else
                un = dgDettagli.Item(nCol_Sconto1, NRigaDet).Value
            End If
            Sconto1 = un

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_Sconto2, NRigaDet).Value) = 0 Then
                un = 0
            Else
                un = dgDettagli.Item(nCol_Sconto2, NRigaDet).Value
            End If
            Sconto2 = un


            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_Sconto3, NRigaDet).Value) = 0 Then
                un = 0
            Else
                un = dgDettagli.Item(nCol_Sconto3, NRigaDet).Value
            End If
            Sconto3 = un


            If VerificaLunghezzaNulla.Len2(dgDettagli.Item("Sconto4", NRigaDet).Value) = 0 Then
                un = 0
            Else
                un = dgDettagli.Item("Sconto4", NRigaDet).Value
            End If
            Sconto4 = un


            If VerificaLunghezzaNulla.Len2(dgDettagli.Item("Sconto5", NRigaDet).Value) = 0 Then
                un = 0
            Else
                un = dgDettagli.Item("Sconto5", NRigaDet).Value
            End If
            Sconto5 = un


            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_TotImponibile, NRigaDet).Value) = 0 Then
                un = 0
            Else
                un = dgDettagli.Item(nCol_TotImponibile, NRigaDet).Value
            End If
            TotImponibile = un


            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_TotImposta, NRigaDet).Value) = 0 Then
                un = 0
            Else
                un = dgDettagli.Item(nCol_TotImposta, NRigaDet).Value
            End If
            Imposta = un

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_IDarticolo, NRigaDet).Value) = 0 Then
                IDArticolo = 0
            Else
                IDArticolo = dgDettagli.Item(nCol_IDarticolo, NRigaDet).Value
            End If


            ' Unlike most columns, the year has no empty-cell default, so the cell must hold a
            ' value that converts to Integer.
            Anno = dgDettagli.Item(nCol_Anno, NRigaDet).Value


            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_IDCategorie, NRigaDet).Value) = 0 Then
                IDcategoria = 0
            Else
                IDcategoria = dgDettagli.Item(nCol_IDCategorie, NRigaDet).Value
            End If

            'COLONNA IDCodiceIva
            IDCodIva = dgDettagli.Item(nCol_IDCodIva, NRigaDet).Value

            'RICAVIAMO LA ALIQUOTA IVA
            AliquotaIva = SQL_RicavaAliqIva(IDCodIva)


            'ProvvArticolo
            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_Provv, NRigaDet).Value) = 0 Then
                convertiData = 0
            Else
                convertiData = dgDettagli.Item(nCol_Provv, NRigaDet).Value
            End If
            ProvvArticolo = convertiData

            'PercRic
            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_percentRic, NRigaDet).Value) = 0 Then
                convertiData = 0
            Else
                convertiData = dgDettagli.Item(nCol_percentRic, NRigaDet).Value
            End If
            PercRic = convertiData

            ' prz ACQ UNITARIO

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_prezzoAcquisto, NRigaDet).Value) = 0 Then
                convertiData = 0
            Else
                convertiData = dgDettagli.Item(nCol_prezzoAcquisto, NRigaDet).Value
            End If
            PrezzoAcquisto = convertiData

            'calcola rit acconto
            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_CalcRitAcconto, NRigaDet).Value) = 0 Then
                CalcolaRitAcconto = False
            Else
                CalcolaRitAcconto = dgDettagli.Item(nCol_CalcRitAcconto, NRigaDet).Value
            End If


            ' Read by column name instead of an index constant. A renamed grid column breaks this
            ' read at run time.
            If VerificaLunghezzaNulla.Len2(dgDettagli.Item("colIDMagazzino", NRigaDet).Value) = 0 Then
                IDMagazzino = 0
            Else
                IDMagazzino = dgDettagli.Item("colIDMagazzino", NRigaDet).Value
            End If


            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_IDTipoConto, NRigaDet).Value) = 0 Then
                IDTipoConto = 0
            Else
                IDTipoConto = dgDettagli.Item(nCol_IDTipoConto, NRigaDet).Value
            End If


            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_IDDocIncluso, NRigaDet).Value) = 0 Then
                IDDocInc = 0
            Else
                IDDocInc = dgDettagli.Item(nCol_IDDocIncluso, NRigaDet).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_IDTipoDocIncluso, NRigaDet).Value) = 0 Then
                IDTipoDocInc = 0
            Else
                IDTipoDocInc = dgDettagli.Item(nCol_IDTipoDocIncluso, NRigaDet).Value
            End If

            'scarica magazzino
            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(nCol_ScaricaMagazzino, NRigaDet).Value) = 0 Then
                ScaricaMagazz = False
            Else
                ScaricaMagazz = dgDettagli.Item(nCol_ScaricaMagazzino, NRigaDet).Value
            End If


            'provv.FISSA
            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(ncol_ProvvigioneFissa, NRigaDet).Value) = 0 Then
                convertiData = 0
            Else
                convertiData = dgDettagli.Item(ncol_ProvvigioneFissa, NRigaDet).Value
            End If
            ProvvigioneFissa = convertiData

            ' codice lotto
            If Not IsDBNull(dgDettagli.Item(ncol_SerialeLotto, NRigaDet).Value) Then
                strCodiceLotto = dgDettagli.Item(ncol_SerialeLotto, NRigaDet).Value
            Else
                strCodiceLotto = Nothing
            End If

            ' Empty or DBNull date cells become Nothing through ToNullableDate, so no placeholder
            ' date is stored.
            datScadenza = ToNullableDate(dgDettagli.Item(ncol_DataScadLotto, NRigaDet).Value)


            datProdLotto = ToNullableDate(dgDettagli.Item(nCol_DataProdLotto, NRigaDet).Value)


            datDataRicevuta = ToNullableDate(dgDettagli.Item("colDataRicevuta", NRigaDet).Value)

            If Not IsDBNull(dgDettagli.Item(ncol_NumColli, NRigaDet).Value) Then
                NumColli = dgDettagli.Item(ncol_NumColli, NRigaDet).Value
            Else
                NumColli = 0
            End If

            ' Despite its name, this defaults to 0 and is passed as the IDDicIntento value. The
            ' next two variables carry the protocol number and the colIDBuono value into
            ' SQL_RegistraDettagliDoc.
            Dim valIntDefaultNull As Integer
            If Not IsDBNull(dgDettagli.Item("colIDDicIntento", NRigaDet).Value) Then
                valIntDefaultNull = dgDettagli.Item("colIDDicIntento", NRigaDet).Value
            Else
                valIntDefaultNull = 0
            End If
            Dim valStringDefaultNul As String
            If Not IsDBNull(dgDettagli.Item("colNumProtocollo", NRigaDet).Value) Then
                valStringDefaultNul = dgDettagli.Item("colNumProtocollo", NRigaDet).Value
            Else
                valStringDefaultNul = ""
            End If
            Dim valIntDefaultZero As Integer


            If Not IsDBNull(dgDettagli.Item("colIDBuono", NRigaDet).Value) Then
                valIntDefaultZero = dgDettagli.Item("colIDBuono", NRigaDet).Value
            Else
                valIntDefaultZero = 0
            End If


            Dim valIntDefaultZeroFormato As Integer
            If Not IsDBNull(dgDettagli.Item("colIDFormato", NRigaDet).Value) Then
                valIntDefaultZeroFormato = dgDettagli.Item("colIDFormato", NRigaDet).Value
            Else
                valIntDefaultZeroFormato = 0
            End If

            Dim varIDFornRif As Integer
            ' The reference-supplier ID defaults to 0 when empty. The supplier name defaults to
            ' an empty string when the cell is DBNull.
            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(ncol_IdFornRif, NRigaDet).Value) = 0 Then
                varIDFornRif = 0
            Else
                varIDFornRif = dgDettagli.Item(ncol_IdFornRif, NRigaDet).Value
            End If
            Dim varStrFornRif As String = ""
            If Not IsDBNull(dgDettagli.Item(ncol_NomeFornRif, NRigaDet).Value) Then
                varStrFornRif = dgDettagli.Item(ncol_NomeFornRif, NRigaDet).Value
            End If

            Dim varProduzione As Integer
            If VerificaLunghezzaNulla.Len2(dgDettagli.Item("colCodProduzione", NRigaDet).Value) = 0 Then
                varProduzione = 0
            Else
                varProduzione = dgDettagli.Item("colCodProduzione", NRigaDet).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(ncol_IDTipologiaArt, NRigaDet).Value) = 0 Then
                TipologiaArticolo = 0
            Else
                TipologiaArticolo = dgDettagli.Item(ncol_IDTipologiaArt, NRigaDet).Value
            End If

            If Not IsDBNull(dgDettagli.Item(ncol_Taglia, NRigaDet).Value) Then
                strTaglia = dgDettagli.Item(ncol_Taglia, NRigaDet).Value
            Else
                strTaglia = ""
            End If
            If Not IsDBNull(dgDettagli.Item(ncol_Colore, NRigaDet).Value) Then
                strColore = dgDettagli.Item(ncol_Colore, NRigaDet).Value
            Else
                strColore = ""
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(ncol_IDTaglia, NRigaDet).Value) = 0 Then
                IDTaglia = 0
            Else
                IDTaglia = dgDettagli.Item(ncol_IDTaglia, NRigaDet).Value
            End If

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(ncol_IDColore, NRigaDet).Value) = 0 Then
                IDColore = 0
            Else
                IDColore = dgDettagli.Item(ncol_IDColore, NRigaDet).Value
            End If


            ' Delivered and still-to-deliver quantities are copied from the grid as they are.
            ' Nothing here checks that they add up to Quantità.
            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(ncol_QtaConsegnata, NRigaDet).Value) = 0 Then
                un = 0
            Else
                un = dgDettagli.Item(ncol_QtaConsegnata, NRigaDet).Value
            End If
            QtaConseg = un

            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(ncol_QtaDaConsegnare, NRigaDet).Value) = 0 Then
                un = 0
            Else
                un = dgDettagli.Item(ncol_QtaDaConsegnare, NRigaDet).Value
            End If
            QtaDaConseg = un

            'id centro di costo
            If VerificaLunghezzaNulla.Len2(dgDettagli.Item(ncol_IDCentroDiCosto, NRigaDet).Value) = 0 Then
                idCentroCosto = 0
            Else
                idCentroCosto = dgDettagli.Item(ncol_IDCentroDiCosto, NRigaDet).Value
            End If


            ' Chooses how the stock flag is used by document type. For type 12 (load),
            ' ScaricaMagazz True gives CaricaMagazz True and AskTipoDocumento False. For type 14,
            ' VetturaLibera is True and AskTipoDocumento takes the flag. Every other type behaves
            ' like 14 but with VetturaLibera False.
            If intTipoDocumento = eTipoDoc.notediAccredito Then 'carico
                VetturaLibera = False
                CaricaMagazz = ScaricaMagazz
                AskTipoDocumento = False
            ElseIf intTipoDocumento = eTipoDoc.DocumentoDiTrasportoFornitore Then
                VetturaLibera = True
                CaricaMagazz = False
                AskTipoDocumento = ScaricaMagazz
            Else
                VetturaLibera = False
                CaricaMagazz = False
                AskTipoDocumento = ScaricaMagazz
            End If


            'importo compenso
            If VerificaLunghezzaNulla.Len2(dgDettagli.Item("col_ImportoCompenso", NRigaDet).Value) = 0 Then
                ImportoCompenso = 0
            Else
                ImportoCompenso = dgDettagli.Item("col_ImportoCompenso", NRigaDet).Value
            End If

            'compenso saldato
            If VerificaLunghezzaNulla.Len2(dgDettagli.Item("col_CompSaldato", NRigaDet).Value) = 0 Then
                CompensoSaldato = False
            Else
                CompensoSaldato = dgDettagli.Item("col_CompSaldato", NRigaDet).Value
            End If

            'totale imponibile ricavo
            If VerificaLunghezzaNulla.Len2(dgDettagli.Item("TotImponibileRicavo", NRigaDet).Value) = 0 Then
                TotaleImponibileRicavo = 0
            Else
                TotaleImponibileRicavo = dgDettagli.Item("TotImponibileRicavo", NRigaDet).Value
            End If

            'in visione
            If Not IsDBNull(dgDettagli.Item("Col_InVisione", NRigaDet).Value) Then
                InVisione = dgDettagli.Item("Col_InVisione", NRigaDet).Value
            Else
                InVisione = False
            End If

            'COLONNA idOrigineDDT
            If Not IsDBNull(dgDettagli.Item("IDOrigineDDT", NRigaDet).Value) Then
                IDOrigineDDT = dgDettagli.Item("IDOrigineDDT", NRigaDet).Value
            Else
                IDOrigineDDT = 0
            End If


            'COLONNA idOrigineOrdine
            If Not IsDBNull(dgDettagli.Item("IDOrigineOrdine", NRigaDet).Value) Then
                IDOrigineOrdine = dgDettagli.Item("IDOrigineOrdine", NRigaDet).Value
            Else
                IDOrigineOrdine = 0
            End If


            ' Saves the row with literal 0 in two argument positions, and passes the row's own ID
            ' (NRiga) and position (NPos) last. The post-loop price fix-up reads back what this
            ' call stores.
            SQL_RegistraDettagliDoc(intIDDoc, intTipoDocumento, nrdoc, CodArticolo, Descrizione, TipoCat, UnitàM, AliquotaIva, Quantità, Listino, PrezzoU, 0, Sconto1, Sconto2, Sconto3, Imposta, TotImponibile, IDArticolo, IDCodIva, Anno, IDcategoria, PercRic, PrezzoAcquisto, ProvvArticolo, CalcolaRitAcconto, IDMagazzino, IDTipoConto, IDDocInc, IDTipoDocInc, AskTipoDocumento, CaricaMagazz, strCodiceLotto, datScadenza, TipologiaArticolo, 0, IDTaglia, IDColore, strTaglia, strColore, varIDFornRif, varStrFornRif, datProdLotto, QtaConseg, QtaDaConseg, idCentroCosto, VetturaLibera, NumColli, ProvvigioneFissa, ImportoCompenso, CompensoSaldato, InVisione, TotaleImponibileRicavo, Sconto4, Sconto5, intIDAnagrafica, TipoMarca, TipoSottoCat, valIntDefaultNull, valStringDefaultNul, datDataRicevuta, valIntDefaultZero, varProduzione, IDOrigineDDT, IDOrigineOrdine, NRiga, NPos, valIntDefaultZeroFormato)


            ' In backup mode each row writes its own movement here. Outside backup mode movements
            ' are written once for the whole document by procedAggMovimenti after the loop, so the
            ' two paths never both run.
            If _Serv_Backup_Active Then

                Dim vstrscarCarico As Boolean

                ' The article's colBACK bit picks the target. When it is True the movement and
                ' stock refresh go through clUSB, otherwise through the local functions.
                vstrscarCarico = cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI where IDArticolo = " & IDArticolo & "")


                Dim strscarCarico As String
                Dim varQtaCarico As Decimal
                Dim varQtaScarico As Decimal
                Dim IDDocInclu As Integer

                ' Only type 12 loads stock, using the row quantity as it is. Every other type
                ' unloads, and its quantity goes through the unit-of-measure conversion, so for
                ' example 2 boxes can become a different number of base units.
                If intTipoDocumento = eTipoDoc.notediAccredito Then

                    strscarCarico = "CARICO"

                    varQtaCarico = Quantità
                    varQtaScarico = 0


                Else

                    strscarCarico = "SCARICO"

                    varQtaCarico = 0
                    varQtaScarico = CalcolaQuantitaScaricoMagazzinoConConversioneUM(IDArticolo, Quantità)

                End If

                ' The movement always gets 0 as the included-document ID, whatever IDDocInc the
                ' row holds.
                IDDocInclu = 0


                Dim contoDestinatario As String
                ' The destination is the warehouse column's text, not the IDMagazzino read
                ' earlier.
                contoDestinatario = dgDettagli.Item(nCol_Magazzino, NRigaDet).Value

                Dim tipologiaConto As String

                ' The account type is looked up from IDTipoConto once per row and passed as
                ' tipologiaConto.
                tipologiaConto = SQL_RicavaTipologiaConto(IDTipoConto)

                If vstrscarCarico = True Then

                    ' The argument list matches the local call below, so both targets receive
                    ' identical movement data.
                    clUSB.SQL_InserisciMovimentiInMagazzino(data_documento, IDcategoria, TipoCat, IDArticolo, CodArticolo, Descrizione, intIDAnagrafica, vNomeInterloc, varQtaCarico, varQtaScarico, PrezzoAcquisto, InfoMovDoc,
                                            Anno, PercRic, Listino, intIDDoc, intTipoDocumento, IDDocInclu, IDMagazzino, IDUtenteCreazDocum,
                                        IDCodIva, AliquotaIva, IDTipoConto, strscarCarico, strCodiceLotto, datScadenza, TipologiaArticolo,
                                        Sconto1, Sconto2, Sconto3, 0, Nothing, Nothing, Nothing, contoDestinatario, NewIDAnag, tipologiaConto, 0, IDTaglia, IDColore, strTaglia, strColore,
                                        intIDAnagrafica, vNomeInterloc, datProdLotto, False, "", valIntDefaultZeroFormato)

                    ' Stock and average cost are recomputed right after the insert, so they
                    ' include this row's movement before the next row is handled.
                    clUSB.SQL_AggiornaGiacenzaPerIDArticolo(IDArticolo)

                    clUSB.SQL_AggiornaCostoMedio(IDArticolo)


                Else

                    ' Same movement as above but written locally. The average cost here is updated
                    ' through SQL_AggiornaCostoMedioInTabArticoli rather than
                    ' clUSB.SQL_AggiornaCostoMedio.
                    SQL_InserisciMovimentiInMagazzino(data_documento, IDcategoria, TipoCat, IDArticolo, CodArticolo, Descrizione, intIDAnagrafica, vNomeInterloc, varQtaCarico, varQtaScarico, PrezzoAcquisto, InfoMovDoc,
                                                Anno, PercRic, Listino, intIDDoc, intTipoDocumento, IDDocInclu, IDMagazzino, IDUtenteCreazDocum,
                                            IDCodIva, AliquotaIva, IDTipoConto, strscarCarico, strCodiceLotto, datScadenza, TipologiaArticolo,
                                            Sconto1, Sconto2, Sconto3, 0, Nothing, Nothing, Nothing, contoDestinatario, NewIDAnag, tipologiaConto, 0, IDTaglia, IDColore, strTaglia, strColore,
                                            intIDAnagrafica, vNomeInterloc, datProdLotto, False, "", valIntDefaultZeroFormato)

                    SQL_AggiornaGiacenzaPerIDArticolo(IDArticolo)

                    SQL_AggiornaCostoMedioInTabArticoli(IDArticolo)

                End If

            End If

            ' The index moves on before the sync blocks, which only use values already read for
            ' this row. This line must stay inside the loop or the While never ends.
            NRigaDet = NRigaDet + 1

            If _ServAttivoPrestaShop = 1 Then

                ' The sync state is reset for every row's article, including rows with IDArticolo
                ' 0. Only rows with the stock flag and a real article are queued for the stock
                ' update.
                ReimpStatoSincrPrestaShop(IDArticolo)
                If ScaricaMagazz = True And IDArticolo <> 0 Then
                    intIDArticoloLista.Add(IDArticolo)
                End If
            End If

            If intTipoDocumento = eTipoDoc.OrdiniCliente Then

                If IDArticolo <> 0 Then
                    intIDArticoloTemp.Add(IDArticolo)
                End If
            End If
        End While


        ' Runs after every row is saved, so that it sees the complete set of rows for the
        ' document.
        AggiornaIDRiga()

        Dim strTipomovim As String


        ' One movement type for the whole document, using the same rule as in the loop: only type
        ' 12 counts as a load.
        If intTipoDocumento = eTipoDoc.notediAccredito Then 'carico
            strTipomovim = "CARICO"
        Else
            strTipomovim = "SCARICO"

        End If

        'SCRITTURA tabella movimenti  di magazzino
        If _Serv_Backup_Active = False Then

            ' Writes the document's movements in one pass outside backup mode, using the
            ' counterpart and description built before the loop.
            procedAggMovimenti(intIDDoc, strTipomovim, intIDAnagrafica, vNomeInterloc, InfoMovDoc, IDUtenteCreazDocum, NewIDAnag, data_documento)

        End If


        If _ServAttivoPrestaShop = 1 Then

            ' With PrestaShop sync on, only the queued articles are refreshed, and the backup flag
            ' is passed along. Otherwise a full stock recalculation runs, but only outside backup
            ' mode, where the loop has not already refreshed each article.
            SQL_AggiornaGiacenzaArticolo(intIDArticoloLista, _Serv_Backup_Active)
        Else

            If _Serv_Backup_Active = False Then
                SQL_AggiornaGiacenzaTotale()
            End If
        End If

        ' Runs on every save, after the stock refreshes above, so it acts on the newly computed
        ' levels.
        SQL_AggiornaaZeroArticoliConQtaNegativa()

        If intTipoDocumento = eTipoDoc.OrdiniCliente Then

            ' Committed quantities are recomputed only for type 5 documents and only for the
            ' articles collected in the loop.
            AggiornaQTAImpegnata(intIDArticoloTemp)

        End If

        Dim DataSet1 As New DataSet
        ' Reloads the rows just saved for this document, leaving out article types 5 and 99. It
        ' must stay after the loop, because it reads what SQL_RegistraDettagliDoc wrote.
        DataSet1 = cl._DataSet("SELECT * FROM TabDocumenti_Dettaglio WHERE (IDTipologiaArticolo <> 5 AND IDTipologiaArticolo <> 99) AND IDDocumento = " & intIDDoc & "", "TabDocumenti_Dettaglio")


        Dim a As Integer
        Dim b As Integer
        Dim c As Integer

        Dim IDArtRiga As Integer
        Dim IDListinoRiga As Integer
        Dim Sconto1Riga As Decimal
        Dim Sconto2Riga As Decimal
        Dim Sconto3Riga As Decimal
        Dim Sconto4Riga As Decimal
        Dim Sconto5Riga As Decimal
        Dim QuantitaRiga As Decimal
        Dim ArticoloScaricaDetrFiscale As Boolean
        Dim ListiniScaricaDetrFisc As DataSet
        Dim PrezzoUnitario As Decimal
        Dim PrzUnitarioIvato As Decimal

        Dim ImportoTotale As Decimal
        Dim ImportoTotalePerc As Decimal
        Dim ImpostaTotale As Decimal
        Dim ImportoTotIvato As Decimal

        For a = 0 To DataSet1.Tables(0).Rows.Count - 1
            ' Values are read straight from the database row with implicit conversion, so DBNull
            ' in any of these columns raises an error.
            IDArtRiga = DataSet1.Tables(0).Rows(a).Item("IDarticolo")

            IDListinoRiga = DataSet1.Tables(0).Rows(a).Item("Listino")
            Sconto1Riga = DataSet1.Tables(0).Rows(a).Item("Sconto1")
            Sconto2Riga = DataSet1.Tables(0).Rows(a).Item("Sconto2")
            Sconto3Riga = DataSet1.Tables(0).Rows(a).Item("Sconto3")
            Sconto4Riga = DataSet1.Tables(0).Rows(a).Item("Sconto4")
            Sconto5Riga = DataSet1.Tables(0).Rows(a).Item("Sconto5")
            QuantitaRiga = DataSet1.Tables(0).Rows(a).Item("Quantità")
            ' Reuses IDCodIva from the grid loop. It now holds this database row's VAT code for
            ' the tax calculation below.
            IDCodIva = DataSet1.Tables(0).Rows(a).Item("IDCodiceIva")

            Dim DataSET2 As New DataSet
            ' One query per detail row. Normally it returns the single matching article, or none
            ' if the ID does not exist.
            DataSET2 = cl._DataSet("SELECT * FROM ARTICOLI WHERE IDArticolo = " & IDArtRiga & "", "ARTICOLI")

            For b = 0 To DataSET2.Tables(0).Rows.Count - 1
                Dim SoggDetrfisc As Boolean
                SoggDetrfisc = DataSET2.Tables(0).Rows(b).Item("SoggDetrFiscale")
                ArticoloScaricaDetrFiscale = DataSET2.Tables(0).Rows(b).Item("ScaricaPrzListinoConDetrFisc")

                ' Prices are rewritten only when the article is both subject to tax deduction and
                ' set to unload at the deduction price list.
                If SoggDetrfisc = True And ArticoloScaricaDetrFiscale = True Then
                    ListiniScaricaDetrFisc = SQL_TabListiniPrezzi(IDArtRiga, IDListinoRiga)

                    Dim Update2 As String

                    ' When the price-list query returns several rows, the last row's Prezzo and
                    ' PrezzoIvato are used.
                    For c = 0 To ListiniScaricaDetrFisc.Tables(0).Rows.Count - 1
                        PrezzoUnitario = ListiniScaricaDetrFisc.Tables(0).Rows(c).Item("Prezzo")
                        PrzUnitarioIvato = ListiniScaricaDetrFisc.Tables(0).Rows(c).Item("PrezzoIvato")
                    Next
                    If ListiniScaricaDetrFisc.Tables(0).Rows.Count = 0 Then Continue For

                    ' The total is rebuilt from the list price rather than the document price,
                    ' applying the row's quantity and all five discounts. For example, if the list
                    ' price differs from the grid price, the movement ends up valued at the list
                    ' price.
                    ImportoTotale = CalcImportXQtaESconti(PrezzoUnitario, QuantitaRiga, Sconto1Riga, Sconto2Riga, Sconto3Riga, Sconto4Riga, Sconto5Riga)

                    ' VAT is computed from the row's VAT code on the discounted total. The gross
                    ' total is that total plus the VAT.
                    ImpostaTotale = CalcImpostaRiga(IDCodIva, ImportoTotale)

                    ' This copy is what gets written to [ImportoTotale].
                    ImportoTotalePerc = ImportoTotale

                    ImportoTotIvato = CalcImportoTotaleRiga(ImportoTotale, ImpostaTotale)


                    ' The filter matches by document, article and detail row, so the same article
                    ' on two rows, for example with quantities 2 and 5, keeps each row's totals on
                    ' its own movement.
                    Update2 = "UPDATE MovimentazioneArticoli SET " &
                   "[PrezzoUnitario] = @PrezzoUnitario " &
                    ",[PrzUnitarioIvato] = @PrzUnitarioIvato " &
                   ",[ImportoTotale] = @ImportoTotale " &
                      ",[ImportoTotIvato] = @ImportoTotIvato " &
                    " WHERE IDDocumento = " & intIDDoc & " AND IDArticolo = " & IDArtRiga & " AND IDDettDoc = @IDDettDoc"

                    'eseguo la query
                    Using connection As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
                        ' The prices go in as parameters. The document and article IDs are part of
                        ' the command text built above.
                        Dim cmd1 As New SqlClient.SqlCommand(Update2, connection)

                        cmd1.Parameters.AddWithValue("@PrezzoUnitario", PrezzoUnitario)
                        cmd1.Parameters.AddWithValue("@PrzUnitarioIvato", PrzUnitarioIvato)
                        cmd1.Parameters.AddWithValue("@ImportoTotale", ImportoTotalePerc)
                        cmd1.Parameters.AddWithValue("@ImportoTotIvato", ImportoTotIvato)
                        cmd1.Parameters.AddWithValue("@IDDettDoc", DataSet1.Tables(0).Rows(a).Item("IDRiga"))

                        connection.Open()
                        ' The affected-row count is only written to the console. A count of zero
                        ' does not stop the save.
                        Dim rowsAffected As Integer = cmd1.ExecuteNonQuery()
                        Console.WriteLine("RowsAffected: {0}", rowsAffected)
                        connection.Close()
                    End Using

                End If
            Next

        Next
    End Sub

End Class
