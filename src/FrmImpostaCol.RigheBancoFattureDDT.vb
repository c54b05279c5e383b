Partial Public Class FrmImpostaCol
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the grid for counter sales: 18 fixed rows (indices 0 to 17), then up to six more that
    ''' depend on licence and features, each tick taken from _MostraColInVBanco. Cells are written
    ''' at the counter indiceRiga, not at the index Rows.Add returns, so the grid must be empty on
    ''' entry and only one ImpostaRighe method may fill it; otherwise captions overwrite earlier
    ''' rows and the appended rows stay blank.
    ''' </summary>
    Public Sub ImpostaRighe_VenditaABanco()
        ' Index of the row about to be written; it always equals the number of rows added so far,
        ' because every Rows.Add is paired with exactly one increment after its two assignments.
        Dim indiceRiga As Integer = 0

        ' Row 0 is addressed with the literal 0, which matches indiceRiga only because the counter
        ' was just set to 0.
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", 0).Value() = "Codice Art."
        ' The box starts from whatever _MostraColInVBanco returns for this key, not from a fixed
        ' default, so reopening the list reflects the lookup's current answer.
        dgElenco.Item("col_Abilita", 0).Value() = _MostraColInVBanco("vis_CodArticolo")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Categoria"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_categoria")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Aliq. IVA"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_AliquotaIVA")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Listino"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_ModListino")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        ' Prezzo Listino Vendita, and Importo further down, appear only in the counter-sale list;
        ' the other three methods never add them.
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Prezzo Listino Vendita"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_PrzListinoVendita")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        ' The five discount rows sit at indices 5 to 9 here, after Codice Art., Categoria, Aliq.
        ' IVA, Listino and Prezzo Listino Vendita.
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Sconto 1"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_Sconto1")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Sconto 2"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_Sconto2")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Sconto 3"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_Sconto3")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Sconto 4"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_Sconto4")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Sconto 5"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_Sconto5")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Tot. Imponibile"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_TotaleImponibile")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Tot. Imposta"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_TotaleImposta")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Prezzo Acquisto"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_prezzoAcquisto")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Magazzino"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_Magazzino")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Movimenta Magazzino"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_ScaricaMagazzino")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Giacenza"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_Giacenza")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Importo"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_Importo")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        ' Last unconditional row, index 17; after its increment indiceRiga is 18, where the first
        ' gated row goes.
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Prezzo Unitario Scontato"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_PrzUnitScontato")
        indiceRiga = indiceRiga + 1

        ' Everything below is added only when DisabilitaPerSmart returns False. With it True the
        ' grid ends at 18 rows; with it False and both inner features active it reaches 24, that
        ' is 18 plus one commission row, one size/colour row and four lot rows.
        If ModuloAttivaLicenza.DisabilitaPerSmart() = False Then
            dgElenco.Rows.Add()
            dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Provvig."
            dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_Provv")
            indiceRiga = indiceRiga + 1

            ' The size/colour row needs ModuloTaglieEColori to equal exactly 1; with any other
            ' value it is skipped and the lot rows below move up one index.
            If ModuloTaglieEColori = 1 Then
                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Taglie e Colori"
                dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_TagliaColore")
                indiceRiga = indiceRiga + 1
            End If

            ' Lot rows are added as a block of four or not at all, so their order never changes:
            ' serial/lot, expiry date, production date, reference supplier.
            If _GestLottiSeriali() = True Then
                dgElenco.Rows.Add()
                ' Visual Basic strings have no escape sequences, so the backslash appears
                ' literally in the caption.
                dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Seriale\Lotto"
                dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_SerialeLotto")
                indiceRiga = indiceRiga + 1

                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Data Scadenza Lotto"
                dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_DataScadLotto")
                indiceRiga = indiceRiga + 1

                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Data Produzione Lotto"
                dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_DataProdLotto")
                indiceRiga = indiceRiga + 1

                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Fornitore di Riferim."
                dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInVBanco("vis_NomeFornitoreRif")
                indiceRiga = indiceRiga + 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the invoice list on the same counter pattern, with the same empty-grid precondition,
    ''' but takes ticks from _MostraColInFattureV. Compared with counter sales it adds Num. Colli,
    ''' Storico Prezzi, an optional cost-centre row, Num. Protocollo and Data Ricevuta, and it has
    ''' no Prezzo Listino Vendita or Importo.
    ''' </summary>
    Public Sub ImpostaRighe_FattureImm_e_Acc()
        Dim indiceRiga As Integer = 0

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", 0).Value() = "Codice Art."
        ' The vis_ keys match those of the counter-sale list, but they go to a different lookup,
        ' so the tick for the same key can differ between document types.
        dgElenco.Item("col_Abilita", 0).Value() = _MostraColInFattureV("vis_CodArticolo")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Categoria"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_categoria")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Num. Colli"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_NumColli")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Aliq. IVA"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_AliquotaIVA")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Listino"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_ModListino")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Sconto 1"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_Sconto1")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Sconto 2"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_Sconto2")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Sconto 3"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_Sconto3")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Sconto 4"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_Sconto4")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Sconto 5"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_Sconto5")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        ' Storico Prezzi is index 10, the last of the eleven rows added before the cost-centre
        ' test.
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Storico Prezzi"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_StoricoPrezzi")
        indiceRiga = indiceRiga + 1

        ' A database query on TAB_PARAMETRI reads the cost-centre flag each time the list is
        ' built. When it is True, CentroDiCosto takes index 11 and Tot. Imponibile moves to 12;
        ' when False, Tot. Imponibile is 11. Because every later row shifts by one, a row is
        ' identified by its caption, not by a fixed position.
        If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI") = True Then
            dgElenco.Rows.Add()
            dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "CentroDiCosto"
            dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_CentroDiCosto")
            indiceRiga = indiceRiga + 1
        End If

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Tot. Imponibile"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_TotaleImponibile")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Tot. Imposta"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_TotaleImposta")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Prezzo Acquisto"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_prezzoAcquisto")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Magazzino"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_Magazzino")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Movimenta Magazzino"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_ScaricaMagazzino")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Giacenza"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_Giacenza")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        ' Num. Protocollo and Data Ricevuta are added only in this invoice list.
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Num. Protocollo"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_colNumProtocollo")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Data Ricevuta"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_colDataRicevuta")
        indiceRiga = indiceRiga + 1

        ' Same licence and feature gating as the counter-sale list; the nested size/colour and lot
        ' rows exist only inside this check.
        If ModuloAttivaLicenza.DisabilitaPerSmart() = False Then
            dgElenco.Rows.Add()
            dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Provvig."
            dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_Provv")
            indiceRiga = indiceRiga + 1

            If ModuloTaglieEColori = 1 Then
                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Taglie e Colori"
                dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_TagliaColore")
                indiceRiga = indiceRiga + 1
            End If

            If _GestLottiSeriali() = True Then
                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Seriale\Lotto"
                dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_SerialeLotto")
                indiceRiga = indiceRiga + 1

                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Data Scadenza Lotto"
                dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_DataScadLotto")
                indiceRiga = indiceRiga + 1

                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Data Produzione Lotto"
                dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_DataProdLotto")
                indiceRiga = indiceRiga + 1

                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Fornitore di Riferim."
                dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_NomeFornitoreRif")
                indiceRiga = indiceRiga + 1
            End If
        End If

        ' Prezzo Unitario Scontato is added after the gated block, so in this list it is always
        ' the last row whatever the licence and features. In the counter-sale and DDT lists it
        ' comes before the gated rows.
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Prezzo Unitario Scontato"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInFattureV("vis_PrzUnitScontato")
        indiceRiga = indiceRiga + 1
    End Sub


    ''' <summary>
    ''' Builds the delivery-note list with ticks from _MostraColInDDT. Its rows follow the invoice
    ''' list up to Giacenza but without Num. Protocollo and Data Ricevuta, and Prezzo Unitario
    ''' Scontato comes before the licence-gated rows instead of after them. The grid must start
    ''' empty, as for the other lists.
    ''' </summary>
    Public Sub ImpostaRighe_DDT()
        Dim indiceRiga As Integer = 0

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", 0).Value() = "Codice Art."
        dgElenco.Item("col_Abilita", 0).Value() = _MostraColInDDT("vis_CodArticolo")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Categoria"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_categoria")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Num. Colli"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_NumColli")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Aliq. IVA"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_AliquotaIVA")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Listino"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_ModListino")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Sconto 1"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_Sconto1")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Sconto 2"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_Sconto2")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Sconto 3"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_Sconto3")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Sconto 4"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_Sconto4")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Sconto 5"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_Sconto5")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Storico Prezzi"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_StoricoPrezzi")
        indiceRiga = indiceRiga + 1

        ' Same parameter query as in the invoice list, run again on each call; when the flag is
        ' True, the cost-centre row pushes every later row down one index.
        If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI") = True Then
            dgElenco.Rows.Add()
            dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "CentroDiCosto"
            dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_CentroDiCosto")
            indiceRiga = indiceRiga + 1
        End If

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Tot. Imponibile"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_TotaleImponibile")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Tot. Imposta"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_TotaleImposta")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Prezzo Acquisto"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_prezzoAcquisto")
        indiceRiga = indiceRiga + 1
        ' This Rows.Add creates the row that the Magazzino assignments after the empty line write
        ' into; the gap does not separate two rows.
        dgElenco.Rows.Add()

        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Magazzino"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_Magazzino")
        indiceRiga = indiceRiga + 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Movimenta Magazzino"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_ScaricaMagazzino")
        indiceRiga = indiceRiga + 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Giacenza"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_Giacenza")
        indiceRiga = indiceRiga + 1

        ' Without a cost centre this row is index 17, with one it is 18; the gated rows start
        ' right after it.
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Prezzo Unitario Scontato"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_PrzUnitScontato")
        indiceRiga = indiceRiga + 1

        If ModuloAttivaLicenza.DisabilitaPerSmart() = False Then
            ' As with Magazzino above, this Rows.Add belongs to the % Provvig. assignments that
            ' follow the empty line.
            dgElenco.Rows.Add()

            dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Provvig."
            dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_Provv")
            indiceRiga = indiceRiga + 1

            ' Size/colour and lot rows keep the same nesting as in the other lists, so they never
            ' appear when DisabilitaPerSmart returns True.
            If ModuloTaglieEColori = 1 Then
                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Taglie e Colori"
                dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_TagliaColore")
                indiceRiga = indiceRiga + 1
            End If

            If _GestLottiSeriali() = True Then
                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Seriale\Lotto"
                dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_SerialeLotto")
                indiceRiga = indiceRiga + 1

                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Data Scadenza Lotto"
                dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_DataScadLotto")
                indiceRiga = indiceRiga + 1

                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Data Produzione Lotto"
                dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_DataProdLotto")
                indiceRiga = indiceRiga + 1

                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Fornitore di Riferim."
                dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDT("vis_NomeFornitoreRif")
                indiceRiga = indiceRiga + 1
            End If
        End If
    End Sub


    ''' <summary>
    ''' Builds the list for returns to suppliers with ticks from _MostraColInDDTResoAFornitore. It
    ''' has no Listino row, and Movimenta Magazzino, Giacenza and Prezzo Unitario Scontato come
    ''' after the licence-gated rows, so their indices depend on which gated rows were added. The
    ''' grid must start empty, as for the other three methods.
    ''' </summary>
    Public Sub ImpostaRighe_DocResoAFornitore()
        Dim indiceRiga As Integer = 0

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", 0).Value() = "Codice Art."
        dgElenco.Item("col_Abilita", 0).Value() = _MostraColInDDTResoAFornitore("vis_CodArticolo")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Categoria"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_categoria")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Num. Colli"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_NumColli")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Aliq. IVA"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_AliquotaIVA")
        indiceRiga = indiceRiga + 1
        ' With no Listino row, the five discounts sit at indices 4 to 8 and Storico Prezzi at 9.
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Sconto 1"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_Sconto1")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Sconto 2"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_Sconto2")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Sconto 3"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_Sconto3")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Sconto 4"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_Sconto4")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Sconto 5"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_Sconto5")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Storico Prezzi"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_StoricoPrezzi")
        indiceRiga = indiceRiga + 1

        ' When the cost-centre flag is True, CentroDiCosto is index 10 and Magazzino ends at 14;
        ' otherwise Magazzino is 13.
        If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI") = True Then
            dgElenco.Rows.Add()
            dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "CentroDiCosto"
            dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_CentroDiCosto")
            indiceRiga = indiceRiga + 1
        End If

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Tot. Imponibile"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_TotaleImponibile")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Tot. Imposta"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_TotaleImposta")
        indiceRiga = indiceRiga + 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Prezzo Acquisto"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_prezzoAcquisto")
        indiceRiga = indiceRiga + 1
        ' Row for Magazzino; its cells are set by the assignments after the empty line.
        dgElenco.Rows.Add()

        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Magazzino"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_Magazzino")
        indiceRiga = indiceRiga + 1

        ' Here the gated block sits between Magazzino and three trailing rows. With no cost
        ' centre, DisabilitaPerSmart False, ModuloTaglieEColori 1 and lot management on, the gated
        ' rows take indices 14 to 19 and Movimenta Magazzino lands at 20. With DisabilitaPerSmart
        ' True it lands at 14.
        If ModuloAttivaLicenza.DisabilitaPerSmart() = False Then
            dgElenco.Rows.Add()
            dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "% Provvig."
            dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_Provv")
            indiceRiga = indiceRiga + 1

            If ModuloTaglieEColori = 1 Then
                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Taglie e Colori"
                dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_TagliaColore")
                indiceRiga = indiceRiga + 1
            End If

            If _GestLottiSeriali() = True Then
                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Seriale\Lotto"
                dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_SerialeLotto")
                indiceRiga = indiceRiga + 1

                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Data Scadenza Lotto"
                dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_DataScadLotto")
                indiceRiga = indiceRiga + 1

                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Data Produzione Lotto"
                dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_DataProdLotto")
                indiceRiga = indiceRiga + 1

                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Fornitore di Riferim."
                dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_NomeFornitoreRif")
                indiceRiga = indiceRiga + 1
            End If
        End If

        ' These three closing rows are always added, whatever the gating above, so this list, like
        ' the invoice list, always ends with Prezzo Unitario Scontato.
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Movimenta Magazzino"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_ScaricaMagazzino")
        indiceRiga = indiceRiga + 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Giacenza"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_Giacenza")
        indiceRiga = indiceRiga + 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", indiceRiga).Value() = "Prezzo Unitario Scontato"
        dgElenco.Item("col_Abilita", indiceRiga).Value() = _MostraColInDDTResoAFornitore("vis_PrzUnitScontato")
        ' The final increment leaves indiceRiga equal to the number of rows added; nothing reads
        ' it before the method returns.
        indiceRiga = indiceRiga + 1
    End Sub


End Class
