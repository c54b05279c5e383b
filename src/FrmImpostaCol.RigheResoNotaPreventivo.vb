Partial Public Class FrmImpostaCol
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads every flag through _MostraColonna, passing the same second argument "16" for every
    ''' key. Fourteen rows are always added, plus 1 when cost centres are on, plus 1 for sizes and
    ''' colours when the licence check passes, plus 3 more when lots or serials are also managed,
    ''' giving 14 to 19 rows. Unlike the other three lists, sizes and colours here depend only on
    ''' the licence check, and the stock rows come before the licence block.
    ''' </summary>
    Public Sub ImpostaRighe_DDTResoDaCliente()
        ' idx holds the index of the row about to be written. Rows.Add appends at the end, so idx
        ' matches the new row only if the grid started empty and idx is incremented exactly once
        ' per added row. A block that adds a row but skips the increment makes the next block
        ' overwrite it.
        Dim idx As Integer = 0
        dgElenco.Rows.Add()
        ' The first row is written at the literal index 0 rather than idx, which holds the same
        ' value here because idx was just set to 0.
        dgElenco.Item("col_NomeColonna", 0).Value = "Codice Art."
        dgElenco.Item("col_Abilita", 0).Value = Mod_CreaFileConfig._MostraColonna("vis_CodArticolo", "16")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Categoria"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileConfig._MostraColonna("vis_categoria", "16")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Aliq. IVA"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileConfig._MostraColonna("vis_AliquotaIVA", "16")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "% Sconto 1"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileConfig._MostraColonna("vis_Sconto1", "16")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "% Sconto 2"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileConfig._MostraColonna("vis_Sconto2", "16")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "% Sconto 3"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileConfig._MostraColonna("vis_Sconto3", "16")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "% Sconto 4"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileConfig._MostraColonna("vis_Sconto4", "16")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "% Sconto 5"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileConfig._MostraColonna("vis_Sconto5", "16")
        idx += 1

        ' The CentriDiCosto flag from TAB_PARAMETRI decides whether a cost-centre row is offered.
        ' It is read again on every call, so the list follows the current parameter. With the flag
        ' off, idx stays at 8 and "Tot. Imponibile" lands on row 8. With it on, the cost-centre
        ' row takes row 8 and "Tot. Imponibile" moves to row 9.
        Dim cdc As Boolean = cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI")
        If cdc = True Then
            dgElenco.Rows.Add()
            dgElenco.Item("col_NomeColonna", idx).Value = "CentroDiCosto"
            dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileConfig._MostraColonna("vis_CentroDiCosto", "16")
            idx += 1
        End If

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Tot. Imponibile"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileConfig._MostraColonna("vis_TotaleImponibile", "16")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Tot. Imposta"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileConfig._MostraColonna("vis_TotaleImposta", "16")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Magazzino"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileConfig._MostraColonna("vis_Magazzino", "16")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Movimenta Magazzino"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileConfig._MostraColonna("vis_ScaricaMagazzino", "16")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Giacenza"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileConfig._MostraColonna("vis_Giacenza", "16")
        idx += 1

        ' When DisabilitaPerSmart returns True the whole block is skipped. This hides the
        ' sizes-and-colours row and all lot rows whatever _GestLottiSeriali would return.
        If Not ModuloAttivaLicenza.DisabilitaPerSmart() Then
            dgElenco.Rows.Add()
            dgElenco.Item("col_NomeColonna", idx).Value = "Taglie e Colori"
            dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileConfig._MostraColonna("vis_TagliaColore", "16")
            idx += 1

            ' The three lot rows are nested inside the licence block, so they need both the
            ' licence check to pass and _GestLottiSeriali to return True.
            If _GestLottiSeriali() = True Then
                dgElenco.Rows.Add()
                ' Visual Basic string literals have no escape sequences, so the label shows a
                ' literal backslash between the two words.
                dgElenco.Item("col_NomeColonna", idx).Value = "Seriale\Lotto"
                dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileConfig._MostraColonna("vis_SerialeLotto", "16")
                idx += 1

                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", idx).Value = "Data Scadenza Lotto"
                dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileConfig._MostraColonna("vis_DataScadLotto", "16")
                idx += 1

                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", idx).Value = "Data Produzione Lotto"
                dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileConfig._MostraColonna("vis_DataProdLotto", "16")
                idx += 1
            End If

        End If

        ' This row is added after every conditional block, so its index runs from 13 when no
        ' optional rows were added to 18 when all five were (cost centre, sizes and colours, and
        ' three lot rows).
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Prezzo Unitario Scontato"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileConfig._MostraColonna("vis_PrzUnitScontato", "16")
        idx += 1

    End Sub

    ''' <summary>
    ''' Reads every flag through _MostraColInFattAcq, passing only the key. Sizes and colours here
    ''' also require ModuloTaglieEColori to equal 1. The stock rows Magazzino, Movimenta Magazzino
    ''' and Giacenza come after the licence block, so the order differs from the delivery-note list.
    ''' The list runs from 14 to 19 rows.
    ''' </summary>
    Public Sub ImpostaRighe_RegFattCarico()
        Dim idx As Integer = 0
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", 0).Value = "Codice Art."
        dgElenco.Item("col_Abilita", 0).Value = Mod_CreaFileCfgRegFattCarico._MostraColInFattAcq("vis_CodArticolo")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Categoria"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgRegFattCarico._MostraColInFattAcq("vis_categoria")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Aliq. IVA"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgRegFattCarico._MostraColInFattAcq("vis_AliquotaIVA")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "% Sconto 1"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgRegFattCarico._MostraColInFattAcq("vis_Sconto1")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "% Sconto 2"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgRegFattCarico._MostraColInFattAcq("vis_Sconto2")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "% Sconto 3"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgRegFattCarico._MostraColInFattAcq("vis_Sconto3")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "% Sconto 4"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgRegFattCarico._MostraColInFattAcq("vis_Sconto4")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "% Sconto 5"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgRegFattCarico._MostraColInFattAcq("vis_Sconto5")
        idx += 1

        ' Same cost-centre check as in the delivery-note list, tested as a plain Boolean. This
        ' gives the same result as the comparison with True used there. With it off, "Tot.
        ' Imponibile" is row 8; with it on, row 9.
        Dim cdc As Boolean = cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI")
        If cdc Then
            dgElenco.Rows.Add()
            dgElenco.Item("col_NomeColonna", idx).Value = "CentroDiCosto"
            dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgRegFattCarico._MostraColInFattAcq("vis_CentroDiCosto")
            idx += 1
        End If

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Tot. Imponibile"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgRegFattCarico._MostraColInFattAcq("vis_TotaleImponibile")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Tot. Imposta"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgRegFattCarico._MostraColInFattAcq("vis_TotaleImposta")
        idx += 1

        ' When the licence check fails, neither the sizes-and-colours row nor any lot row appears.
        ' "Magazzino" then falls to row 10 or 11, depending only on the cost-centre flag.
        If Not ModuloAttivaLicenza.DisabilitaPerSmart() Then

            ' The sizes-and-colours row requires the global module value to equal exactly 1. Any
            ' other value, including 0, leaves it out, while the lot rows below can still be
            ' added.
            If VariabiliGlobali.ModuloTaglieEColori = 1 Then
                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", idx).Value = "Taglie e Colori"
                dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgRegFattCarico._MostraColInFattAcq("vis_TagliaColore")
                idx += 1
            End If

            'Lotti/Scadenze
            If _GestLottiSeriali() = True Then
                ' The lot rows need the licence check and _GestLottiSeriali, but not the
                ' sizes-and-colours module, so they can appear without the row above.
                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", idx).Value = "Seriale\Lotto"
                dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgRegFattCarico._MostraColInFattAcq("vis_SerialeLotto")
                idx += 1

                dgElenco.Rows.Add()
                'SCADENZA LOTTO FLAG VISIBILE
                dgElenco.Item("col_NomeColonna", idx).Value = "Data Scadenza Lotto"
                dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgRegFattCarico._MostraColInFattAcq("vis_DataScadLotto")
                idx += 1

                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", idx).Value = "Data Produzione Lotto"
                dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgRegFattCarico._MostraColInFattAcq("vis_DataProdLotto")
                idx += 1
            End If
        End If

        ' Because the stock rows follow the licence block, their indexes move with it. "Magazzino"
        ' sits anywhere from row 10 (nothing optional) to row 15 (cost centre, sizes and colours,
        ' and three lot rows).
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Magazzino"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgRegFattCarico._MostraColInFattAcq("vis_Magazzino")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Movimenta Magazzino"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgRegFattCarico._MostraColInFattAcq("vis_ScaricaMagazzino")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Giacenza"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgRegFattCarico._MostraColInFattAcq("vis_Giacenza")
        idx += 1

        ' The last row, at index 13 to 18, mirrors the final row of the delivery-note list.
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Prezzo Unitario Scontato"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgRegFattCarico._MostraColInFattAcq("vis_PrzUnitScontato")
        idx += 1

    End Sub

    ''' <summary>
    ''' Reads every flag through _MostraColInFattureNC, passing only the key. Compared with the
    ''' first two lists, it adds Listino, Storico Prezzi and Prezzo Acquisto rows and a
    ''' licence-gated "% Provvig." row. Seventeen rows are always added, plus 1 for cost centres,
    ''' plus 1 for commission when the licence passes, plus 1 for sizes and colours when the module
    ''' value is also 1, plus 4 lot rows when lots are managed, giving 17 to 24.
    ''' </summary>
    Public Sub ImpostaRighe_NotaAccredito()
        Dim idx As Integer = 0
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", 0).Value = "Codice Art."
        dgElenco.Item("col_Abilita", 0).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_CodArticolo")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Categoria"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_categoria")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Aliq. IVA"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_AliquotaIVA")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Listino"
        ' The label and the key are independent strings, so "Listino" pairs with "vis_ModListino".
        ' Changing the label leaves the saved setting untouched, while changing the key reads a
        ' different setting.
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_ModListino")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "% Sconto 1"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_Sconto1")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "% Sconto 2"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_Sconto2")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "% Sconto 3"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_Sconto3")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "% Sconto 4"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_Sconto4")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "% Sconto 5"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_Sconto5")
        idx += 1

        dgElenco.Rows.Add()
        ' "Storico Prezzi" sits at row 9 in every case, since no conditional row comes before it.
        dgElenco.Item("col_NomeColonna", idx).Value = "Storico Prezzi"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_StoricoPrezzi")
        idx += 1

        ' With cost centres off, "Tot. Imponibile" is row 10; with them on, row 11. Every later
        ' fixed row shifts by the same amount.
        Dim cdc As Boolean = cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI")
        If cdc Then
            dgElenco.Rows.Add()
            dgElenco.Item("col_NomeColonna", idx).Value = "CentroDiCosto"
            dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_CentroDiCosto")
            idx += 1
        End If

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Tot. Imponibile"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_TotaleImponibile")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Tot. Imposta"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_TotaleImposta")
        idx += 1

        dgElenco.Rows.Add()
        ' The purchase-price row is fixed here, at row 12 or 13 depending on cost centres.
        dgElenco.Item("col_NomeColonna", idx).Value = "Prezzo Acquisto"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_prezzoAcquisto")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Magazzino"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_Magazzino")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Movimenta Magazzino"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_ScaricaMagazzino")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Giacenza"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_Giacenza")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Prezzo Unitario Scontato"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_PrzUnitScontato")
        idx += 1

        ' The licence block sits at the end of this list. Turning it off only drops rows from the
        ' tail and leaves the indexes of all earlier rows unchanged.
        If Not ModuloAttivaLicenza.DisabilitaPerSmart() Then
            dgElenco.Rows.Add()
            ' The commission row needs only the licence check, not the sizes-and-colours module or
            ' lot management.
            dgElenco.Item("col_NomeColonna", idx).Value = "% Provvig."
            dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_Provv")
            idx += 1

            ' As in the purchase-invoice list, sizes and colours need the module value to equal
            ' exactly 1 on top of the licence check.
            If VariabiliGlobali.ModuloTaglieEColori = 1 Then
                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", idx).Value = "Taglie e Colori"
                dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_TagliaColore")
                idx += 1
            End If
            'Lotti/Scadenze/ecc...
            If _GestLottiSeriali() = True Then
                ' Lot rows start right after commission, or after sizes and colours when that row
                ' was added.
                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", idx).Value = "Seriale\Lotto"
                dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_SerialeLotto")
                idx += 1

                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", idx).Value = "Data Scadenza Lotto"
                dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_DataScadLotto")
                idx += 1

                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", idx).Value = "Data Produzione Lotto"
                dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_DataProdLotto")
                idx += 1
                'FORNITORE DI RIFERIMENTO
                dgElenco.Rows.Add()
                ' The reference-supplier row sits inside the lot block, so it is offered only when
                ' lot or serial management is on. The Rows.Add just above must stay paired with
                ' this write, or the write would target a row index that does not exist yet.
                dgElenco.Item("col_NomeColonna", idx).Value = "Fornitore di Riferim."
                dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgNC._MostraColInFattureNC("vis_NomeFornitoreRif")
                idx += 1


            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads every flag through _MostraColInPrev, passing only the key. It follows the credit-note
    ''' list but has no "Movimenta Magazzino" row, so it runs from 16 to 23 rows. The licence-gated
    ''' rows again come last.
    ''' </summary>
    Public Sub ImpostaRighe_PreventivoVendita()
        Dim idx As Integer = 0
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", 0).Value = "Codice Art."
        dgElenco.Item("col_Abilita", 0).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_CodArticolo")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Categoria"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_categoria")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Aliq. IVA"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_AliquotaIVA")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Listino"
        ' As in the credit-note list, the "Listino" label pairs with the key "vis_ModListino".
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_ModListino")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "% Sconto 1"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_Sconto1")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "% Sconto 2"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_Sconto2")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "% Sconto 3"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_Sconto3")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "% Sconto 4"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_Sconto4")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "% Sconto 5"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_Sconto5")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Storico Prezzi"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_StoricoPrezzi")
        idx += 1

        ' With the flag off, "Prezzo Acquisto" lands on row 12; with it on, row 13. The earlier
        ' rows keep their positions either way.
        Dim cdc As Boolean = cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI")
        If cdc Then
            dgElenco.Rows.Add()
            dgElenco.Item("col_NomeColonna", idx).Value = "CentroDiCosto"
            dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_CentroDiCosto")
            idx += 1
        End If

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Tot. Imponibile"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_TotaleImponibile")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Tot. Imposta"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_TotaleImposta")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Prezzo Acquisto"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_prezzoAcquisto")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Magazzino"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_Magazzino")
        idx += 1

        ' No stock-movement row is offered for quotes, so "Giacenza" directly follows "Magazzino".
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Giacenza"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_Giacenza")
        idx += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", idx).Value = "Prezzo Unitario Scontato"
        dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_PrzUnitScontato")
        idx += 1

        ' When the licence check fails, the list ends at "Prezzo Unitario Scontato", which is row
        ' 15 or 16 depending only on cost centres.
        If Not ModuloAttivaLicenza.DisabilitaPerSmart() Then
            dgElenco.Rows.Add()
            dgElenco.Item("col_NomeColonna", idx).Value = "% Provvig."
            dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_Provv")
            idx += 1

            If VariabiliGlobali.ModuloTaglieEColori = 1 Then
                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", idx).Value = "Taglie e Colori"
                dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_TagliaColore")
                idx += 1
            End If
            'Lotti/Scadenze/Seriali/ecc...
            If _GestLottiSeriali() = True Then
                ' This block is reached only when both the licence check and _GestLottiSeriali
                ' pass. It adds four rows, ending with the reference supplier.
                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", idx).Value = "Seriale\Lotto"
                dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_SerialeLotto")
                idx += 1

                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", idx).Value = "Data Scadenza Lotto"
                dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_DataScadLotto")
                idx += 1

                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", idx).Value = "Data Produzione Lotto"
                dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_DataProdLotto")
                idx += 1
                'FORNITORE DI RIFERIMENTO
                dgElenco.Rows.Add()
                ' As in the credit-note list, the reference-supplier row is tied to lot management
                ' rather than offered on its own, and it is the last row whenever it appears.
                dgElenco.Item("col_NomeColonna", idx).Value = "Fornitore di Riferim."
                dgElenco.Item("col_Abilita", idx).Value = Mod_CreaFileCfgPREV._MostraColInPrev("vis_NomeFornitoreRif")
                idx += 1


            End If
        End If
    End Sub

End Class
