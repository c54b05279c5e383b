Partial Public Class FrmImpostaCol
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' *************************************************
    ''' PARTE def. nuove colonne per ordini a fornitore
    ''' *************************************************
    ''' </summary>
    Public Sub ImpostaRighe_OrdineAlFornitore()


        ' Builds the column list for supplier orders and reads every state through
        ' _MostraColInOrdineAcq with that column's vis_ key. riga always holds the index of the
        ' row the next assignments target. The method writes by this counter, not by the index
        ' Rows.Add returns, so it assumes the grid starts with no data rows. On a grid that
        ' already has rows, the labels and states would land on the old rows and the new ones
        ' would stay empty.
        Dim riga As Integer = 0

        '============================================
        ' IMPOSTA PULSANTI DI SCELTA COLONNE
        '============================================

        ' Codice Art. 
        dgElenco.Rows.Add()
        ' The first row is addressed as 0 directly; riga is still 0 here and is first advanced
        ' before Categoria.
        dgElenco("col_NomeColonna", 0).Value = "Codice Art."
        dgElenco("col_Abilita", 0).Value = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_CodArticolo") ' vis_CodArticolo.Text

        ' Categoria
        riga += 1
        ' Every later entry follows the same three steps: advance riga, add a row, then write
        ' label and state at riga. Dropping the increment would overwrite the previous row's cells
        ' and leave the new row blank.
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Categoria"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_categoria") ' vis_categoria.Text

        ' Aliq. IVA
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Aliq. IVA"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_AliquotaIVA")  ' vis_AliquotaIVA.Text

        ' Sconto1
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "% Sconto 1"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_Sconto1")  ' vis_Sconto1.Text

        ' Sconto2
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "% Sconto 2"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_Sconto2")  ' vis_Sconto2.Text

        ' Sconto3
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "% Sconto 3"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_Sconto3")  ' vis_Sconto3.Text

        ' Sconto4
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "% Sconto 4"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_Sconto4") ' vis_Sconto4.Text

        ' Sconto5
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "% Sconto 5"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_Sconto5")  ' vis_Sconto5.Text

        ' Storico Prezzi 
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Storico Prezzi"
        ' After this row riga is 8, so the nine rows from Codice Art. to Storico Prezzi are always
        ' present, whatever the licence or module settings.
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_StoricoPrezzi")  ' vis_StoricoPrezzi.Text

        ' Centro di costo
        riga += 1
        ' riga was advanced before the test, so it already names the next free index whether or
        ' not the cost-centre row is added. When the check is true, the row takes that index and
        ' riga moves on inside the block; when it is false, nothing is added and the next row
        ' reuses the index. Example: with the check true, CentroDiCosto is row 9 and Tot.
        ' Imponibile row 10; with it false, Tot. Imponibile is row 9.
        If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI") Then
            dgElenco.Rows.Add()
            dgElenco("col_NomeColonna", riga).Value = "CentroDiCosto"
            dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_CentroDiCosto")  ' vis_CentroDiCosto.Text
            riga += 1
        End If


        ' Tot. Imponibile
        dgElenco.Rows.Add()
        ' No increment comes before this row because both branches of the cost-centre block leave
        ' riga on the next free index. An extra riga += 1 here would address a row that does not
        ' exist yet.
        dgElenco("col_NomeColonna", riga).Value = "Tot. Imponibile"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_TotaleImponibile")  ' vis_TotaleImponibile.Text

        ' Tot. Imposta 
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Tot. Imposta"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_TotaleImposta")  ' vis_TotaleImposta.Text

        ' Prezzo Acquisto
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Prezzo Acquisto"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_prezzoAcquisto") '   vis_prezzoAcquisto.Text

        ' Magazzino 
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Magazzino"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_Magazzino") '   vis_Magazzino.Text


        ' Giacenza 
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Giacenza"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_Giacenza") '   vis_Giacenza.Text


        ' Prezzo Unitario Scontato
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Prezzo Unitario Scontato" '  vis_PrzUnitScontato.Text
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_PrzUnitScontato") '  vis_PrzUnitScontato.Text

        ' Provvigione 
        riga += 1
        ' Everything from here on needs DisabilitaPerSmart() to return False. When it returns
        ' True, no commission, size/colour or lot rows are added, even if those modules are
        ' active. The increment made just before the test then has no effect, because nothing else
        ' is added.
        If ModuloAttivaLicenza.DisabilitaPerSmart() = False Then ' *** Categorie Merceologiche + Licenza *** 
            dgElenco.Rows.Add()
            dgElenco("col_NomeColonna", riga).Value = "% Provvig." '  '  vis_Provv.Text
            dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_Provv") '  '  vis_Provv.Text

            ' 06/02/2019 
            ' Tag e Col
            riga += 1
            ' The size/colour row is added only when ModuloTaglieEColori is exactly 1; any other
            ' value skips it. riga already points past the commission row, so it is the next free
            ' index either way, and it advances again only when this row is added.
            If VariabiliGlobali.ModuloTaglieEColori = 1 Then
                dgElenco.Rows.Add()
                dgElenco("col_NomeColonna", riga).Value = "Taglie e Colori"
                dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_TagliaColore") '   vis_TagliaColore.Text
                riga += 1
            End If

            ' 03/10/2019  Seriale\Lotto 
            If Mod_CreaFileConfig._GestLottiSeriali() Then
                ' Seriale\Lotto 
                dgElenco.Rows.Add()
                ' This row and the three after it (lot expiry date, lot production date and
                ' reference supplier) are added together, only when _GestLottiSeriali() is true.
                ' Each is written at riga and then advances it by one.
                dgElenco("col_NomeColonna", riga).Value = "Seriale\Lotto"
                dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_SerialeLotto") '  vis_SerialeLotto.Text
                riga += 1

                'DataScadenzaLotto
                dgElenco.Rows.Add()
                dgElenco("col_NomeColonna", riga).Value = "Data Scadenza Lotto"
                dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_DataScadLotto") ' vis_DataScadLotto.Text
                riga += 1

                'DataProduzioneLotto
                dgElenco.Rows.Add()
                dgElenco("col_NomeColonna", riga).Value = "Data Produzione Lotto"
                dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_DataProdLotto") '  vis_DataProdLotto.Text
                riga += 1

                ' Fornitore di Riferimento
                dgElenco.Rows.Add()
                ' The reference supplier row belongs to the lot group, so it never appears when
                ' lot and serial management is off, even though its label is not about lots.
                dgElenco("col_NomeColonna", riga).Value = "Fornitore di Riferim."
                dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDACQ._MostraColInOrdineAcq("vis_NomeFornitoreRif") '  vis_NomeFornitoreRif.Text
                ' Worked total: with cost centres on, DisabilitaPerSmart False,
                ' ModuloTaglieEColori 1 and lots on, the list ends with 22 rows, indices 0 to 21.
                ' With every optional check off it ends with 15 rows, and riga finishes one past
                ' the last index in both cases.
                riga += 1
            End If

        End If
    End Sub

    ''' <summary>
    ''' ******************************************
    ''' PARTE def. nuove colonne per ordini al cliente
    ''' ******************************************
    ''' </summary>
    Public Sub ImpostaRighe_OrdineAlCliente()


        ' Builds the column list for customer orders with the same counter scheme and the same
        ' empty-grid assumption as the supplier method. States are read through
        ' _MostraColInOrdineV. Compared with supplier orders, it adds Num. Colli and Listino near
        ' the top.
        Dim riga As Integer = 0

        '============================================
        ' IMPOSTA PULSANTI DI SCELTA COLONNE
        '============================================

        ' Codice Art. 
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", 0).Value = "Codice Art."
        dgElenco("col_Abilita", 0).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_CodArticolo") ' vis_CodArticolo.Text

        ' Categoria
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Categoria"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_categoria") ' vis_categoria.Text


        ' Num. Colli 
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Num. Colli"
        ' Num. Colli sits at index 2 here, so every later row has a higher index than the same
        ' label has in the supplier list.
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_NumColli") '   vis_NumColli.Text

        ' Aliq. IVA
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Aliq. IVA"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_AliquotaIVA")  ' vis_AliquotaIVA.Text

        ' Listino
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Listino"
        ' The Listino row is read under the key vis_ModListino, not a key named after its label.
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_ModListino")  ' vis_ModListino.Text

        ' Sconto1
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "% Sconto 1"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_Sconto1")  ' vis_Sconto1.Text

        ' Sconto2
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "% Sconto 2"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_Sconto2")  ' vis_Sconto2.Text

        ' Sconto3
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "% Sconto 3"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_Sconto3")  ' vis_Sconto3.Text

        ' Sconto4
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "% Sconto 4"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_Sconto4") '  vis_Sconto4.Text

        ' Sconto5
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "% Sconto 5"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_Sconto5")  ' vis_Sconto5.Text

        ' Storico Prezzi 
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Storico Prezzi"
        ' After Storico Prezzi riga is 10: eleven rows are always present, two more than for
        ' supplier orders because of Num. Colli and Listino.
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_StoricoPrezzi")  ' vis_StoricoPrezzi.Text

        ' Centro di costo
        riga += 1
        ' Same cost-centre rule as above: when the check is true, CentroDiCosto takes index 11 and
        ' Tot. Imponibile 12; when it is false, Tot. Imponibile takes 11.
        If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI") Then
            dgElenco.Rows.Add()
            dgElenco("col_NomeColonna", riga).Value = "CentroDiCosto"
            dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_CentroDiCosto")  ' vis_CentroDiCosto.Text
            riga += 1
        End If


        ' Tot. Imponibile
        dgElenco.Rows.Add()
        ' No increment here, for the same reason as in the supplier list: the cost-centre block
        ' has already left riga on the next free index.
        dgElenco("col_NomeColonna", riga).Value = "Tot. Imponibile"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_TotaleImponibile")  ' vis_TotaleImponibile.Text

        ' Tot. Imposta 
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Tot. Imposta"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_TotaleImposta")  ' vis_TotaleImposta.Text

        ' Prezzo Acquisto
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Prezzo Acquisto"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_prezzoAcquisto") '   vis_prezzoAcquisto.Text

        ' Magazzino 
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Magazzino"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_Magazzino") '   vis_Magazzino.Text


        ' Giacenza 
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Giacenza"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_Giacenza") '   vis_Giacenza.Text


        ' Prezzo Unitario Scontato
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Prezzo Unitario Scontato" '  vis_PrzUnitScontato.Text
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_PrzUnitScontato") '  vis_PrzUnitScontato.Text

        ' Provvigione
        riga += 1

        ' Same licence gate as for supplier orders: when DisabilitaPerSmart() is True, the
        ' commission, size/colour and lot rows are all left out.
        If ModuloAttivaLicenza.DisabilitaPerSmart() = False Then
            dgElenco.Rows.Add()
            dgElenco("col_NomeColonna", riga).Value = "% Provvig." '  ' vis_Provv.Text
            dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_Provv") '  vis_Provv.Text

            ' 06/02/2019 
            ' Tag e Col
            riga += 1
            ' Added only when ModuloTaglieEColori equals 1; riga advances only inside the block,
            ' so the lot rows follow without a gap.
            If VariabiliGlobali.ModuloTaglieEColori = 1 Then
                dgElenco.Rows.Add()
                dgElenco("col_NomeColonna", riga).Value = "Taglie e Colori"
                dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_TagliaColore") '   vis_TagliaColore.Text
                riga += 1
            End If


            ' 03/10/2019  Seriale\Lotto 
            If Mod_CreaFileConfig._GestLottiSeriali() Then
                ' Seriale\Lotto 
                dgElenco.Rows.Add()
                ' The lot group adds four rows in a fixed order (serial/lot, expiry date,
                ' production date, reference supplier), each advancing riga after it is written.
                dgElenco("col_NomeColonna", riga).Value = "Seriale\Lotto"
                dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_SerialeLotto") '  vis_SerialeLotto.Text
                riga += 1

                'DataScadenzaLotto
                dgElenco.Rows.Add()
                dgElenco("col_NomeColonna", riga).Value = "Data Scadenza Lotto"
                dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_DataScadLotto") ' vis_DataScadLotto.Text
                riga += 1

                'DataProduzioneLotto
                dgElenco.Rows.Add()
                dgElenco("col_NomeColonna", riga).Value = "Data Produzione Lotto"
                dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_DataProdLotto") '  vis_DataProdLotto.Text
                riga += 1

                ' Fornitore di Riferimento
                dgElenco.Rows.Add()
                dgElenco("col_NomeColonna", riga).Value = "Fornitore di Riferim."
                dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgORDVEN._MostraColInOrdineV("vis_NomeFornitoreRif") '  vis_NomeFornitoreRif.Text
                ' Worked total: at least 17 rows (indices 0 to 16) with every optional check off,
                ' and at most 24 (indices 0 to 23) with all of them on.
                riga += 1
            End If
        End If


    End Sub
    ''' <summary>
    ''' Builds the column list for fiscal receipts with the same counter scheme, again assuming an
    ''' empty grid. Every state is read through _MostraColonna with the column's key and the same
    ''' second argument "9". Compared with the order lists, only three discount rows are offered;
    ''' there is no Num. Colli; and a Movimenta Magazzino row is added.
    ''' </summary>
    Public Sub ImpostaRighe_RicFiscale()

        Dim riga As Integer = 0

        '============================================
        ' IMPOSTA PULSANTI DI SCELTA COLONNE
        '============================================

        ' Codice Art. 
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", 0).Value = "Codice Art."
        ' Row 0 is written by its literal index, as in the other lists; riga is first advanced
        ' before Categoria.
        dgElenco("col_Abilita", 0).Value = Mod_CreaFileConfig._MostraColonna("vis_CodArticolo", "9") 'vis_CodArticoloRic.Checked

        ' Categoria
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Categoria"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileConfig._MostraColonna("vis_categoria", "9") ' vis_categoriaRic.Checked

        ' Aliq. IVA
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Aliq. IVA"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileConfig._MostraColonna("vis_AliquotaIVA", "9") 'vis_AliquotaIVARic.Checked

        ' Listino
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Listino"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileConfig._MostraColonna("vis_ModListino", "9") 'vis_ModListinoRic.Checked

        ' Sconto1
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "% Sconto 1"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileConfig._MostraColonna("vis_Sconto1", "9") 'vis_Sconto1Ric.Checked

        ' Sconto2
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "% Sconto 2"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileConfig._MostraColonna("vis_Sconto2", "9") 'vis_Sconto2Ric.Checked

        ' Sconto3
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "% Sconto 3"
        ' After the next row (Storico Prezzi) riga is 7, so eight rows always come first here.
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileConfig._MostraColonna("vis_Sconto3", "9") 'vis_Sconto3Ric.Checked

        ' Storico Prezzi 
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Storico Prezzi"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileConfig._MostraColonna("vis_StoricoPrezzi", "9") 'vis_StoricoPrezziRic.Checked

        ' Centro di costo
        riga += 1
        ' When the cost-centre check is true, CentroDiCosto takes index 8 and Tot. Imponibile 9;
        ' otherwise Tot. Imponibile takes 8.
        If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI") Then
            dgElenco.Rows.Add()
            dgElenco("col_NomeColonna", riga).Value = "CentroDiCosto"
            dgElenco("col_Abilita", riga).Value = Mod_CreaFileConfig._MostraColonna("vis_CentroDiCosto", "9") 'vis_CentroDiCostoRic.Checked
            riga += 1
        End If


        ' Tot. Imponibile
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Tot. Imponibile"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileConfig._MostraColonna("vis_TotaleImponibile", "9") 'vis_TotaleImponibileRic.Checked 

        ' Tot. Imposta 
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Tot. Imposta"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileConfig._MostraColonna("vis_TotaleImposta", "9") '  vis_TotaleImpostaRic.Checked 

        ' Prezzo Acquisto
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Prezzo Acquisto"
        ' This row reads vis_prezzoAcquisto through _MostraColonna with "9", like every other row
        ' in this list, not through a dedicated function.
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileConfig._MostraColonna("vis_prezzoAcquisto", "9") '  vis_CostoRic.Checked 

        ' Magazzino 
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Magazzino"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileConfig._MostraColonna("vis_Magazzino", "9") ' vis_MagazzinoRic.Checked

        ' Movimenta Magazzino 
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Movimenta Magazzino"
        ' The state of Movimenta Magazzino is read under the key vis_ScaricaMagazzino, so the
        ' label and the key do not share a name. Searching for the label text will not lead to the
        ' setting.
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileConfig._MostraColonna("vis_ScaricaMagazzino", "9") ' vis_ScGiaRic.Checked

        ' Giacenza 
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Giacenza"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileConfig._MostraColonna("vis_Giacenza", "9") '   vis_GiacenzaRic.Checked

        ' Prezzo Unitario Scontato
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Prezzo Unitario Scontato" '  vis_PrzUnitScontato.Text
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileConfig._MostraColonna("vis_PrzUnitScontato", "9") 'vis_PrzUnitScontatoRic.Checked 


        ' Provvigione 
        riga += 1
        ' When DisabilitaPerSmart() returns True, the list stops at Prezzo Unitario Scontato and
        ' no commission, size/colour or lot rows follow.
        If ModuloAttivaLicenza.DisabilitaPerSmart() = False Then ' *** Categorie Merceologiche + Licenza *** 

            dgElenco.Rows.Add()
            dgElenco("col_NomeColonna", riga).Value = "% Provvig." '  ' vis_Provv.Text
            dgElenco("col_Abilita", riga).Value = Mod_CreaFileConfig._MostraColonna("vis_Provv", "9")   '   vis_ProvvRic.Checked 

            ' 06/02/2019 
            ' Tag e Col
            riga += 1
            ' The size/colour row needs ModuloTaglieEColori to equal 1 as well as the licence gate
            ' above.
            If VariabiliGlobali.ModuloTaglieEColori = 1 Then
                dgElenco.Rows.Add()
                dgElenco("col_NomeColonna", riga).Value = "Taglie e Colori"
                dgElenco("col_Abilita", riga).Value = Mod_CreaFileConfig._MostraColonna("vis_TagliaColore", "9") 'vis_TColRic.Checked 
                riga += 1
            End If

            ' 02/10/2019  Seriale\Lotto 
            If Mod_CreaFileConfig._GestLottiSeriali() Then

                ' Seriale\lotto
                dgElenco.Rows.Add()
                ' The four lot rows need both the licence gate and _GestLottiSeriali() to be true,
                ' and they are always added as a block.
                dgElenco("col_NomeColonna", riga).Value = "Seriale\Lotto"
                dgElenco("col_Abilita", riga).Value = Mod_CreaFileConfig._MostraColonna("vis_SerialeLotto", "9")   ' vis_SerialeLotto_Ric.Checked
                riga += 1

                'DataScadenzaLotto
                dgElenco.Rows.Add()
                dgElenco("col_NomeColonna", riga).Value = "Data Scadenza Lotto"
                dgElenco("col_Abilita", riga).Value = Mod_CreaFileConfig._MostraColonna("vis_DataScadLotto", "9")  ' vis_DataScadLotto_Ric.Checked
                riga += 1

                'DataProduzioneLotto
                dgElenco.Rows.Add()
                dgElenco("col_NomeColonna", riga).Value = "Data Produzione Lotto"
                dgElenco("col_Abilita", riga).Value = Mod_CreaFileConfig._MostraColonna("vis_DataProdLotto", "9") '  vis_DataProdLotto_Ric.Checked
                riga += 1

                ' Fornitore di Riferimento
                dgElenco.Rows.Add()
                dgElenco("col_NomeColonna", riga).Value = "Fornitore di Riferim."
                dgElenco("col_Abilita", riga).Value = Mod_CreaFileConfig._MostraColonna("vis_NomeFornitoreRif", "9") '  vis_NomeFornitoreRif_Ric.Checked
                ' Worked total: 15 rows (indices 0 to 14) with every optional check off, and 22
                ' (indices 0 to 21) with all on.
                riga += 1
            End If
        End If

    End Sub

    ''' <summary>
    ''' ImpostaRighe_FatturaProforma
    ''' *** NUOVE COLONNE PROFORMA ***
    ''' </summary>
    Public Sub ImpostaRighe_FatturaProforma()

        ' Builds the column list for proforma invoices with the same counter scheme and empty-grid
        ' assumption. States come from _MostraColInFattProforma by key, with one exception for
        ' Prezzo Acquisto. This list has five discount rows, Listino, and Movimenta Magazzino.
        Dim riga As Integer = 0

        '============================================
        ' IMPOSTA PULSANTI DI SCELTA COLONNE
        '============================================

        ' Codice Art. 
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", 0).Value = "Codice Art."
        dgElenco("col_Abilita", 0).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_CodArticolo")

        ' Categoria
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Categoria"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_categoria")

        ' Aliq. IVA
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Aliq. IVA"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_AliquotaIVA")

        ' Listino
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Listino"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_ModListino")

        ' Sconto1
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "% Sconto 1"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_Sconto1")


        ' Sconto2
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "% Sconto 2"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_Sconto2")

        ' Sconto3
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "% Sconto 3"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_Sconto3")


        ' Sconto4
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "% Sconto 4"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_Sconto4")

        ' Sconto5
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "% Sconto 5"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_Sconto5")

        ' Storico Prezzi 
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Storico Prezzi"
        ' After this row riga is 9: ten rows, Codice Art. through Storico Prezzi, are always
        ' present.
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_StoricoPrezzi")

        ' Centro di costo
        riga += 1
        ' When the cost-centre check is true, CentroDiCosto takes index 10 and Tot. Imponibile 11;
        ' otherwise Tot. Imponibile takes 10.
        If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI") Then
            dgElenco.Rows.Add()
            dgElenco("col_NomeColonna", riga).Value = "CentroDiCosto"
            dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_CentroDiCosto")
            riga += 1
        End If

        ' Tot. Imponibile
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Tot. Imponibile"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_TotaleImponibile")

        ' Tot. Imposta 
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Tot. Imposta"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_TotaleImposta")


        ' Prezzo Acquisto 
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Prezzo Acquisto"
        ' This is the only row in the four lists whose state is not looked up by a key string.
        ' _MostraColPrzAcqInFattProforma() takes no argument, so there is no key here to edit for
        ' this row.
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColPrzAcqInFattProforma()


        ' Magazzino 
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Magazzino"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_Magazzino")

        ' Movimenta Magazzino 
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Movimenta Magazzino"
        ' As for fiscal receipts, Movimenta Magazzino is read under the key vis_ScaricaMagazzino.
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_ScaricaMagazzino")


        ' Giacenza 
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Giacenza"
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_Giacenza")

        ' Prezzo Unitario Scontato
        riga += 1
        dgElenco.Rows.Add()
        dgElenco("col_NomeColonna", riga).Value = "Prezzo Unitario Scontato" '  vis_PrzUnitScontato.Text
        dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_PrzUnitScontato")


        ' Provvigione
        riga += 1

        ' The same licence gate decides whether the commission row and everything after it appear.
        If ModuloAttivaLicenza.DisabilitaPerSmart() = False Then
            dgElenco.Rows.Add()
            dgElenco("col_NomeColonna", riga).Value = "% Provvig."
            dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_Provv")


            ' 06/02/2019 
            ' Tag e Col
            riga += 1
            ' The size/colour row is added only when ModuloTaglieEColori is 1, and riga advances
            ' only when it is.
            If VariabiliGlobali.ModuloTaglieEColori = 1 Then
                dgElenco.Rows.Add()
                dgElenco("col_NomeColonna", riga).Value = "Taglie e Colori"
                dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_TagliaColore")
                riga += 1
            End If

            ' 02/10/2019  Seriale\Lotto 
            If Mod_CreaFileConfig._GestLottiSeriali() Then

                ' Seriale\lotto
                dgElenco.Rows.Add()
                ' The four lot rows are added together only when _GestLottiSeriali() is true.
                dgElenco("col_NomeColonna", riga).Value = "Seriale\Lotto"
                dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_SerialeLotto")
                riga += 1

                'DataScadenzaLotto
                dgElenco.Rows.Add()
                dgElenco("col_NomeColonna", riga).Value = "Data Scadenza Lotto"
                dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_DataScadLotto")
                riga += 1

                'DataProduzioneLotto
                dgElenco.Rows.Add()
                dgElenco("col_NomeColonna", riga).Value = "Data Produzione Lotto"
                dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_DataProdLotto")
                riga += 1

                ' Fornitore di Riferimento
                dgElenco.Rows.Add()
                dgElenco("col_NomeColonna", riga).Value = "Fornitore di Riferim."
                dgElenco("col_Abilita", riga).Value = Mod_CreaFileCfgFattProforma._MostraColInFattProforma("vis_NomeFornitoreRif")
                ' Worked total: 17 rows (indices 0 to 16) with every optional check off, and 24
                ' (indices 0 to 23) with cost centres, licence, size/colour and lots all enabled.
                riga += 1
            End If
        End If
    End Sub


End Class
