Imports System.Drawing.Printing
Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes the agent's commission for the open document from the form's text boxes and the
    ''' dgDettagli grid. txtTipoCalcoloProvv picks one of three modes: category rules read from
    ''' TabCategoriaDettProvvigione, one agent percentage for the whole document, or per-article
    ''' percentages. Row percentages go into the nCol_Provv column, formatted to two decimals, and
    ''' each mode writes its own total text box. Rows whose IDTipologiaArt is 99 are left out of the
    ''' percentage work. _PROVV_IMPOST_IN_TABELLA decides whether rule or table percentages replace
    ''' the rows' own values.
    ''' </summary>
    Public Sub CalcolaProvvigioni()
        Dim I As Integer
        Dim PercValue As Decimal
        ' ValTotProvv, TotProvvigione, TotProvvigioneSconto and TotProvvigioneMerci are separate
        ' running sums for the four per-row percentage conditions, so each condition reports only
        ' the rows it counted.
        Dim ValTotProvv As Decimal
        Dim RigaIniziale As Integer
        Dim TotProvvigioneMerci As Decimal = 0
        Dim TotProvvigione As Decimal = 0
        Dim TotProvvigioneSconto As Decimal = 0
        Dim TipoCalcolo As String
        Dim CondizioneProvv As String
        Dim CalcolaProvvSu As String
        ' Running total of fixed amounts, shared by all four 'Importo Fisso' conditions.
        ' rTotProvvFissaDaAggiungere holds only the current row's amount times quantity.
        Dim TotProvvFissaDaAggiungere As Decimal
        ' Holds the agent ID. It is used only as IDAgente in the per-article lookup.
        Dim idHashCatProvv As Integer
        Dim rTotProvvFissaDaAggiungere As Decimal
        Dim valRigaSconto As Decimal
        ' One row counter per grid loop. Each starts at zero and is not reset during the call, so
        ' a percentage loop whose counter has already reached RowCount runs no rows when a later
        ' rule with the same condition reaches it. The four fixed-amount loops share E_RowFisso,
        ' which each fixed-amount rule sets back to zero, so every such rule walks all the rows.
        Dim E_RowIntNoCond As Integer
        Dim E_RowIntImporto As Integer
        Dim E_RowRigaNoCond As Integer
        Dim E_RowRigaImporto As Integer
        Dim E_RowRigaSconto As Integer
        Dim E_RowRigaCateg As Integer
        Dim E_RowFisso As Integer
        Dim E_RowAgente As Integer
        Dim E_RowArticolo As Integer

        ' With no agent on the document there is no commission to work out. The return comes
        ' before anything is reset, so existing totals and the _PROVV_IMPOST_IN_TABELLA flag stay
        ' as they were.
        If VerificaLunghezzaNulla.Len2(Me.txtIDAgente.Text) = 0 Then Exit Sub
        ' Convert.ToInt32 throws FormatException if the field holds non-numeric text.
        idHashCatProvv = Convert.ToInt32(Me.txtIDAgente.Text)

        ' The same early return applies when no calculation mode is set, and the totals are left
        ' untouched.
        If VerificaLunghezzaNulla.Len2(Me.txtTipoCalcoloProvv.Text) = 0 Then Exit Sub
        TipoCalcolo = Trim(Me.txtTipoCalcoloProvv.Text)
        ' All three totals are zeroed and the fixed-amount column is hidden before a mode is
        ' chosen, so figures from a previous mode or call don't remain. Only the mode that runs
        ' writes its total back, and only an 'Importo Fisso' rule shows the column again.
        Me.txtCalcTotProvvPerCategorie.Text = FormatNumber(0, SQL_intNumDecTotDoc)
        Me.txtCalcTotProvvSuInteroDoc.Text = FormatNumber(0, SQL_intNumDecTotDoc)
        Me.txtCalcTotProvvFissaAdOgniArt.Text = FormatNumber(0, SQL_intNumDecTotDoc)
        Me.dgDettagli.Columns("col_ProvvigioneFissa").Visible = False
        Select Case TipoCalcolo
            ' In category mode, every enabled rule of the document's commission category is
            ' applied in the order the query returns them.
            Case "CategorieProvv"

                Dim CodTmC As String = Trim(Me.txtCodCategProvv.Text)
                ' With no category code the method leaves with all totals at zero.
                If VerificaLunghezzaNulla.Len2(CodTmC) = 0 Then Exit Sub

                Dim IdCatMerci As Integer
                Dim rsCatProvv As DataSet = New DataSet

                ' Loads the enabled rules for the category; single quotes in the code are doubled
                ' so it fits inside the SQL string literal. If no rows match, the For loop doesn't
                ' run and the category total stays at zero.
                rsCatProvv = cl._DataSet("SELECT * FROM TabCategoriaDettProvvigione WHERE CodCateg='" & Replace(CodTmC, "'", "''") & "' AND Abilitato = 'True'", "TabCategoriaDettProvvigione")

                For I = 0 To rsCatProvv.Tables(0).Rows.Count - 1
                    ' TipoCalcolo is reused to hold the rule's own type. The outer Select Case has
                    ' already evaluated it, so overwriting it here does not change which mode
                    ' runs.
                    TipoCalcolo = rsCatProvv.Tables(0).Rows(I)("TipoCalcolo")
                    CondizioneProvv = rsCatProvv.Tables(0).Rows(I)("CondizioneProvvig")
                    Select Case TipoCalcolo
                        Case "Percentuale"

                            ' A percentage rule applies either to the whole document's imponibile
                            ' or row by row.
                            CalcolaProvvSu = rsCatProvv.Tables(0).Rows(I)("CalcoloProvvSu").ToString
                            Select Case CalcolaProvvSu
                                Case "Intero Documento"
                                    Select Case CondizioneProvv
                                        Case "Nessuna Condizione"
                                            ' valRigaSconto and IdCatMerci are cleared because
                                            ' this condition checks neither a discount nor a
                                            ' category.
                                            valRigaSconto = 0
                                            IdCatMerci = 0
                                            ' The text is converted to Decimal with the current
                                            ' culture; non-numeric text throws
                                            ' InvalidCastException.
                                            Dim ImportoImp As Decimal = Me.txtTotImponibile.Text
                                            Dim PercProvv As Decimal = rsCatProvv.Tables(0).Rows(I)("PercProvvigDaApplicare")
                                            ' The whole-document commission comes from one call on
                                            ' the total imponibile, not from summing rows.
                                            Dim ProvvAgenteTotDoc As Decimal = CalcTotProvvigione(ImportoImp, PercProvv)
                                            If (intTipoDocumento = eTipoDoc.notediAccredito) Then ProvvAgenteTotDoc = ProvvAgenteTotDoc * -1
                                            Me.txtCalcTotProvvPerCategorie.Text = FormatNumber(ProvvAgenteTotDoc, SQL_intNumDecTotDoc)
                                            ' This loop only sets row percentages. The total has
                                            ' already been worked out above, so row values changed
                                            ' here do not alter it.
                                            Do Until E_RowIntNoCond = Me.dgDettagli.RowCount
                                                If CInt(Me.dgDettagli.Item(Me.ncol_IDTipologiaArt, E_RowIntNoCond).Value()) <> 99 Then
                                                    ' When _PROVV_IMPOST_IN_TABELLA is set, the rule
                                                    ' percentage overwrites every eligible row.
                                                    ' Otherwise each row keeps its own value, read back
                                                    ' and reformatted to two decimals, so 7.5 shows as
                                                    ' 7.50.
                                                    If _PROVV_IMPOST_IN_TABELLA Then
                                                        Me.dgDettagli.Item(nCol_Provv, E_RowIntNoCond).Value = FormatNumber(PercProvv, 2)
                                                    Else
                                                        PercProvv = Me.dgDettagli.Item(nCol_Provv, E_RowIntNoCond).Value
                                                        Me.dgDettagli.Item(nCol_Provv, E_RowIntNoCond).Value = FormatNumber(PercProvv, 2)
                                                    End If
                                                End If
                                                E_RowIntNoCond += 1
                                            Loop
                                        Case "Se Importo Tot. Imponibile Documento è Maggiore / Uguale a"
                                            valRigaSconto = 0
                                            IdCatMerci = 0
                                            Dim ImportoImp As Decimal = Me.txtTotImponibile.Text
                                            Dim ImportoImpCondiz As Decimal = rsCatProvv.Tables(0).Rows(I)("ValTotImportoCondiz")
                                            ' Below the threshold, Exit Select leaves only the
                                            ' innermost Select Case, so this rule sets nothing and
                                            ' the For loop moves to the next rule. Equal values
                                            ' pass: an imponibile of 1000 against a threshold of
                                            ' 1000 applies the rule.
                                            If ImportoImp < ImportoImpCondiz Then
                                                Exit Select
                                            End If
                                            Dim PercProvv As Decimal = rsCatProvv.Tables(0).Rows(I)("PercProvvigDaApplicare")
                                            Dim ProvvAgenteTotDoc As Decimal = CalcTotProvvigione(ImportoImp, PercProvv)
                                            If (intTipoDocumento = eTipoDoc.notediAccredito) Then ProvvAgenteTotDoc = ProvvAgenteTotDoc * -1
                                            Me.txtCalcTotProvvPerCategorie.Text = FormatNumber(ProvvAgenteTotDoc, SQL_intNumDecTotDoc)
                                            ' Updates the rows the same way as the no-condition
                                            ' branch; the total above is already fixed.
                                            Do Until E_RowIntImporto = Me.dgDettagli.RowCount
                                                If CInt(Me.dgDettagli.Item(Me.ncol_IDTipologiaArt, E_RowIntImporto).Value()) <> 99 Then
                                                    If _PROVV_IMPOST_IN_TABELLA Then
                                                        Me.dgDettagli.Item(nCol_Provv, E_RowIntImporto).Value = FormatNumber(PercProvv, 2)
                                                    Else
                                                        PercProvv = Me.dgDettagli.Item(nCol_Provv, E_RowIntImporto).Value
                                                        Me.dgDettagli.Item(nCol_Provv, E_RowIntImporto).Value = FormatNumber(PercProvv, 2)
                                                    End If
                                                End If
                                                E_RowIntImporto += 1
                                            Loop
                                    End Select
                                ' Row-level percentage rules build the commission from each row's
                                ' imponibile instead of from the document total.
                                Case "Riga Documento"
                                    Select Case CondizioneProvv
                                        Case "Nessuna Condizione"
                                            valRigaSconto = 0
                                            IdCatMerci = 0
                                            ' Each row's commission is worked out on its own
                                            ' imponibile and percentage, then added to the sum.
                                            Do Until E_RowRigaNoCond = Me.dgDettagli.RowCount
                                                RigaIniziale = Me.dgDettagli.Item(nCol_IDarticolo, E_RowRigaNoCond).Value()
                                                If CInt(Me.dgDettagli.Item(Me.ncol_IDTipologiaArt, E_RowRigaNoCond).Value()) <> 99 Then
                                                    ' The rule percentage is reloaded on every row
                                                    ' because the else branch below replaces PercValue
                                                    ' with the current row's own value.
                                                    PercValue = rsCatProvv.Tables(0).Rows(I)("PercProvvigDaApplicare")
                                                    If _PROVV_IMPOST_IN_TABELLA Then
                                                        Me.dgDettagli.Item(nCol_Provv, E_RowRigaNoCond).Value = FormatNumber(PercValue, 2)
                                                    Else
                                                        PercValue = Me.dgDettagli.Item(nCol_Provv, E_RowRigaNoCond).Value
                                                        Me.dgDettagli.Item(nCol_Provv, E_RowRigaNoCond).Value = FormatNumber(PercValue, 2)
                                                    End If
                                                    Dim TotCalCInteroImp2 As Decimal = Me.dgDettagli.Item(nCol_TotImponibile, E_RowRigaNoCond).Value
                                                    ' With the flag off, the row's own percentage is
                                                    ' used, so rows with different percentages each
                                                    ' count at their own rate.
                                                    ValTotProvv = ValTotProvv + CalcTotProvvigione(TotCalCInteroImp2, PercValue)
                                                End If
                                                E_RowRigaNoCond += 1
                                            Loop
                                            ' When intTipoDocumento is 12 the sum is negated
                                            ' before display, so 35.00 becomes -35.00.
                                            If (intTipoDocumento = eTipoDoc.notediAccredito) Then ValTotProvv = ValTotProvv * -1
                                            Me.txtCalcTotProvvPerCategorie.Text = FormatNumber(ValTotProvv, SQL_intNumDecTotDoc)
                                        Case "Se Importo Tot. Imponibile Documento è Maggiore / Uguale a"
                                            valRigaSconto = 0
                                            IdCatMerci = 0
                                            Dim ImportoImp As Decimal = Me.txtTotImponibile.Text
                                            Dim ImportoImpCondiz As Decimal = rsCatProvv.Tables(0).Rows(I)("ValTotImportoCondiz")
                                            ' The threshold is checked at document level, but the
                                            ' commission is then summed row by row rather than
                                            ' taken on the total.
                                            If ImportoImp < ImportoImpCondiz Then
                                                Exit Select
                                            End If
                                            Do Until E_RowRigaImporto = Me.dgDettagli.RowCount
                                                RigaIniziale = Me.dgDettagli.Item(nCol_IDarticolo, E_RowRigaImporto).Value()
                                                If CInt(Me.dgDettagli.Item(Me.ncol_IDTipologiaArt, E_RowRigaImporto).Value()) <> 99 Then
                                                    PercValue = rsCatProvv.Tables(0).Rows(I)("PercProvvigDaApplicare")
                                                    If _PROVV_IMPOST_IN_TABELLA Then
                                                        Me.dgDettagli.Item(nCol_Provv, E_RowRigaImporto).Value = FormatNumber(PercValue, 2)
                                                    Else
                                                        PercValue = Me.dgDettagli.Item(nCol_Provv, E_RowRigaImporto).Value
                                                        Me.dgDettagli.Item(nCol_Provv, E_RowRigaImporto).Value = FormatNumber(PercValue, 2)
                                                    End If
                                                    Dim TotCalCInteroImp2 As Decimal = Me.dgDettagli.Item(nCol_TotImponibile, E_RowRigaImporto).Value
                                                    TotProvvigione = TotProvvigione + CalcTotProvvigione(TotCalCInteroImp2, PercValue)
                                                End If
                                                E_RowRigaImporto += 1
                                            Loop
                                            If (intTipoDocumento = eTipoDoc.notediAccredito) Then TotProvvigione = TotProvvigione * -1
                                            Me.txtCalcTotProvvPerCategorie.Text = FormatNumber(TotProvvigione, SQL_intNumDecTotDoc)
                                        Case "Se Sconto Riga Documento è Maggiore / Uguale a"
                                            ' Threshold for Sconto1, compared on each row.
                                            valRigaSconto = rsCatProvv.Tables(0).Rows(I)("ValScontoRigaCondiz")
                                            Do Until E_RowRigaSconto = Me.dgDettagli.RowCount
                                                Dim valSconto As Decimal = Me.dgDettagli.Item(nCol_Sconto1, E_RowRigaSconto).Value()
                                                If CInt(Me.dgDettagli.Item(Me.ncol_IDTipologiaArt, E_RowRigaSconto).Value()) <> 99 Then
                                                    Dim PercProvv As Decimal = rsCatProvv.Tables(0).Rows(I)("PercProvvigDaApplicare")
                                                    If _PROVV_IMPOST_IN_TABELLA Then
                                                        Me.dgDettagli.Item(nCol_Provv, E_RowRigaSconto).Value = FormatNumber(PercProvv, 2)
                                                    Else
                                                        PercProvv = Me.dgDettagli.Item(nCol_Provv, E_RowRigaSconto).Value
                                                        Me.dgDettagli.Item(nCol_Provv, E_RowRigaSconto).Value = FormatNumber(PercProvv, 2)
                                                    End If
                                                    ' Every eligible row gets its percentage written,
                                                    ' but only rows with Sconto1 at or above the
                                                    ' threshold add to the total. With a threshold of
                                                    ' 10, a row at 10 counts and one at 9.5 does not.
                                                    If valSconto >= valRigaSconto Then
                                                        Me.dgDettagli.Item(nCol_Provv, E_RowRigaSconto).Value = FormatNumber(PercProvv, 2)
                                                        Dim ImportoImp As Decimal = Me.dgDettagli.Item(nCol_TotImponibile, E_RowRigaSconto).Value
                                                        TotProvvigioneSconto = TotProvvigioneSconto + CalcTotProvvigione(ImportoImp, PercProvv)
                                                    End If
                                                End If
                                                E_RowRigaSconto += 1
                                            Loop
                                            If (intTipoDocumento = eTipoDoc.notediAccredito) Then TotProvvigioneSconto = TotProvvigioneSconto * -1
                                            Me.txtCalcTotProvvPerCategorie.Text = FormatNumber(TotProvvigioneSconto, SQL_intNumDecTotDoc)

                                        Case "Se Categoria Merce è uguale a"
                                            ' The category to compare against each row's
                                            ' nCol_IDCategorie value.
                                            IdCatMerci = rsCatProvv.Tables(0).Rows(I)("IDCategoriaArt")
                                            Do Until E_RowRigaCateg = Me.dgDettagli.RowCount
                                                Dim idCategMerce As Integer = Me.dgDettagli.Item(nCol_IDCategorie, E_RowRigaCateg).Value
                                                If CInt(Me.dgDettagli.Item(Me.ncol_IDTipologiaArt, E_RowRigaCateg).Value()) <> 99 Then
                                                    Dim PercProvv As Decimal = rsCatProvv.Tables(0).Rows(I)("PercProvvigDaApplicare")
                                                    If _PROVV_IMPOST_IN_TABELLA Then
                                                        Me.dgDettagli.Item(nCol_Provv, E_RowRigaCateg).Value = FormatNumber(PercProvv, 2)
                                                    Else
                                                        PercProvv = Me.dgDettagli.Item(nCol_Provv, E_RowRigaCateg).Value
                                                        Me.dgDettagli.Item(nCol_Provv, E_RowRigaCateg).Value = FormatNumber(PercProvv, 2)
                                                    End If
                                                    ' As with the discount rule, all eligible rows get a
                                                    ' percentage, but only rows in the matching category
                                                    ' add to TotProvvigioneMerci.
                                                    If idCategMerce = IdCatMerci Then
                                                        Me.dgDettagli.Item(nCol_Provv, E_RowRigaCateg).Value = FormatNumber(PercProvv, 2)
                                                        Dim totImponib As Decimal = Me.dgDettagli.Item(nCol_TotImponibile, E_RowRigaCateg).Value
                                                        TotProvvigioneMerci = TotProvvigioneMerci + CalcTotProvvigione(totImponib, PercProvv)
                                                    End If
                                                End If
                                                E_RowRigaCateg += 1
                                            Loop
                                            If (intTipoDocumento = eTipoDoc.notediAccredito) Then TotProvvigioneMerci = TotProvvigioneMerci * -1
                                            Me.txtCalcTotProvvPerCategorie.Text = FormatNumber(TotProvvigioneMerci, SQL_intNumDecTotDoc)
                                    End Select
                            End Select
                        ' Fixed-amount rules pay a per-article amount from ARTICOLI times quantity
                        ' instead of a percentage. These loops do not check IDTipologiaArt.
                        Case "Importo Fisso"
                            ' Shows the fixed-amount column that was hidden at the start.
                            Me.dgDettagli.Columns("col_ProvvigioneFissa").Visible = True
                            E_RowFisso = 0
                            Select Case CondizioneProvv
                                Case "Nessuna Condizione"
                                    valRigaSconto = 0
                                    IdCatMerci = 0
                                    Do Until E_RowFisso = Me.dgDettagli.RowCount
                                        Dim qta As Decimal = Me.dgDettagli.Item(nCol_Quantità, E_RowFisso).Value()
                                        Dim idArt As Integer = Me.dgDettagli.Item(nCol_IDarticolo, E_RowFisso).Value()
                                        ' Fetches ImportoProvvigione for the row's article, with
                                        ' one query per row.
                                        rTotProvvFissaDaAggiungere = cl._sqlScalar_dbl("SELECT ImportoProvvigione FROM ARTICOLI WHERE IDArticolo = " & CStr(idArt) & "")
                                        Me.dgDettagli.Item("col_ProvvigioneFissa", E_RowFisso).Value = rTotProvvFissaDaAggiungere
                                        rTotProvvFissaDaAggiungere = Me.dgDettagli.Item("col_ProvvigioneFissa", E_RowFisso).Value
                                        ' The row amount is the article amount times quantity:
                                        ' 2.50 with quantity 4 adds 10.00 to the running total.
                                        rTotProvvFissaDaAggiungere = rTotProvvFissaDaAggiungere * qta
                                        TotProvvFissaDaAggiungere = TotProvvFissaDaAggiungere + rTotProvvFissaDaAggiungere
                                        Me.dgDettagli.Item("col_ProvvigioneFissa", E_RowFisso).Value = rTotProvvFissaDaAggiungere
                                        E_RowFisso += 1
                                    Loop
                                    ' For intTipoDocumento 12 the fixed total is shown negated, in the
                                    ' same way as the percentage sums.
                                    Me.txtCalcTotProvvPerCategorie.Text = FormatNumber(If(intTipoDocumento = eTipoDoc.notediAccredito, -TotProvvFissaDaAggiungere, TotProvvFissaDaAggiungere), SQL_intNumDecTotDoc)
                                Case "Se Importo Tot. Imponibile Documento è Maggiore / Uguale a"

                                    valRigaSconto = 0
                                    IdCatMerci = 0
                                    ' Converts the text in the same way as the percentage branches
                                    ' and throws on non-numeric input.
                                    Dim ImportoImp As Decimal = Me.txtTotImponibile.Text
                                    Dim ImportoImpCondiz As Decimal = rsCatProvv.Tables(0).Rows(I)("ValTotImportoCondiz")

                                    '#####MODIFICA SE IMPORTO A DOC È LIVELLO SU TABELLA ICONDIZIONI VALORIZZATO LANCIo IL CALCOLO PER LE RIGHE FINO ALLA FINE#########
                                    If ImportoImp >= ImportoImpCondiz Then
                                        ' If the threshold isn't met, the loop is skipped and the
                                        ' value shown is whatever TotProvvFissaDaAggiungere
                                        ' already holds. That is zero unless an earlier fixed rule
                                        ' in this call added to it.
                                        Do Until E_RowFisso = Me.dgDettagli.RowCount
                                            Dim qta As Decimal = Me.dgDettagli.Item(nCol_Quantità, E_RowFisso).Value()

                                            Dim idArt As Integer = Me.dgDettagli.Item(nCol_IDarticolo, E_RowFisso).Value()
                                            rTotProvvFissaDaAggiungere = cl._sqlScalar_dbl("SELECT ImportoProvvigione FROM ARTICOLI WHERE IDArticolo = " & CStr(idArt) & "")
                                            Me.dgDettagli.Item("col_ProvvigioneFissa", E_RowFisso).Value = rTotProvvFissaDaAggiungere
                                            rTotProvvFissaDaAggiungere = Me.dgDettagli.Item("col_ProvvigioneFissa", E_RowFisso).Value
                                            rTotProvvFissaDaAggiungere = rTotProvvFissaDaAggiungere * qta
                                            TotProvvFissaDaAggiungere = TotProvvFissaDaAggiungere + rTotProvvFissaDaAggiungere
                                            Me.dgDettagli.Item("col_ProvvigioneFissa", E_RowFisso).Value = rTotProvvFissaDaAggiungere
                                            E_RowFisso += 1
                                        Loop
                                    End If
                                    Me.txtCalcTotProvvPerCategorie.Text = FormatNumber(If(intTipoDocumento = eTipoDoc.notediAccredito, -TotProvvFissaDaAggiungere, TotProvvFissaDaAggiungere), SQL_intNumDecTotDoc)

                                Case "Se Sconto Riga Documento è Maggiore / Uguale a"

                                    IdCatMerci = 0
                                    valRigaSconto = rsCatProvv.Tables(0).Rows(I)("ValScontoRigaCondiz")
                                    ' Rows below the discount threshold are passed over without a
                                    ' lookup, and their fixed cell is left as it was.
                                    Do Until E_RowFisso = Me.dgDettagli.RowCount
                                        Dim valSconto As Decimal = Me.dgDettagli.Item(nCol_Sconto1, E_RowFisso).Value()
                                        If valSconto >= valRigaSconto Then
                                            Dim qta As Decimal = Me.dgDettagli.Item(nCol_Quantità, E_RowFisso).Value()

                                            Dim idArt As Integer = Me.dgDettagli.Item(nCol_IDarticolo, E_RowFisso).Value()
                                            rTotProvvFissaDaAggiungere = cl._sqlScalar_dbl("SELECT ImportoProvvigione FROM ARTICOLI WHERE IDArticolo = " & CStr(idArt) & "")
                                            Me.dgDettagli.Item("col_ProvvigioneFissa", E_RowFisso).Value = rTotProvvFissaDaAggiungere
                                            rTotProvvFissaDaAggiungere = Me.dgDettagli.Item("col_ProvvigioneFissa", E_RowFisso).Value
                                            rTotProvvFissaDaAggiungere = rTotProvvFissaDaAggiungere * qta
                                            TotProvvFissaDaAggiungere = TotProvvFissaDaAggiungere + rTotProvvFissaDaAggiungere
                                            Me.dgDettagli.Item("col_ProvvigioneFissa", E_RowFisso).Value = rTotProvvFissaDaAggiungere
                                        End If
                                        E_RowFisso += 1
                                    Loop
                                    Me.txtCalcTotProvvPerCategorie.Text = FormatNumber(If(intTipoDocumento = eTipoDoc.notediAccredito, -TotProvvFissaDaAggiungere, TotProvvFissaDaAggiungere), SQL_intNumDecTotDoc)
                                Case "Se Categoria Merce è uguale a"
                                    valRigaSconto = 0
                                    ' Only rows whose category equals IDCategoriaArt are looked up
                                    ' and added to the total.
                                    IdCatMerci = rsCatProvv.Tables(0).Rows(I)("IDCategoriaArt")
                                    Do Until E_RowFisso = Me.dgDettagli.RowCount
                                        Dim idCateg As Integer = Me.dgDettagli.Item(nCol_IDCategorie, E_RowFisso).Value()
                                        If idCateg = IdCatMerci Then
                                            Dim qta As Decimal = Me.dgDettagli.Item(nCol_Quantità, E_RowFisso).Value()

                                            Dim idArt As Integer = Me.dgDettagli.Item(nCol_IDarticolo, E_RowFisso).Value()
                                            rTotProvvFissaDaAggiungere = cl._sqlScalar_dbl("SELECT ImportoProvvigione FROM ARTICOLI WHERE IDArticolo = " & CStr(idArt) & "")
                                            Me.dgDettagli.Item("col_ProvvigioneFissa", E_RowFisso).Value = rTotProvvFissaDaAggiungere
                                            rTotProvvFissaDaAggiungere = Me.dgDettagli.Item("col_ProvvigioneFissa", E_RowFisso).Value
                                            rTotProvvFissaDaAggiungere = rTotProvvFissaDaAggiungere * qta
                                            TotProvvFissaDaAggiungere = TotProvvFissaDaAggiungere + rTotProvvFissaDaAggiungere
                                        End If
                                        E_RowFisso += 1
                                    Loop
                                    Me.txtCalcTotProvvPerCategorie.Text = FormatNumber(If(intTipoDocumento = eTipoDoc.notediAccredito, -TotProvvFissaDaAggiungere, TotProvvFissaDaAggiungere), SQL_intNumDecTotDoc)
                            End Select
                    End Select
                Next I

            ' In agent mode, the single percentage from txtProvviggione applies to the whole
            ' document and is copied to every eligible row.
            Case "ProvvFissaAgente"
                '#############PROVVIGIONE FISSA AD AGENTE MA SU TUTTO IL DOCUMENTO MERCI/SERVIZI#######################
                Dim ProvvFissaAgenteTot As Decimal
                ' An empty percentage field counts as zero.
                If VerificaLunghezzaNulla.Len2(Me.txtProvviggione.Text) = 0 Then
                    ProvvFissaAgenteTot = 0
                Else
                    ProvvFissaAgenteTot = Me.txtProvviggione.Text
                End If

                ' The commission is worked out once on the document's total imponibile, not by
                ' summing rows.
                Dim ProvvAgenteTotDoc As Decimal = CalcTotProvvigione(Me.txtTotImponibile.Text, ProvvFissaAgenteTot)
                If (intTipoDocumento = eTipoDoc.notediAccredito) Then ProvvAgenteTotDoc = ProvvAgenteTotDoc * -1
                ' The result goes into txtCalcTotProvvSuInteroDoc, which is kept separate from the
                ' category total.
                Me.txtCalcTotProvvSuInteroDoc.Text = FormatNumber(ProvvAgenteTotDoc, SQL_intNumDecTotDoc)

                'Metto lo stresso importo Provvigione Fissa in tutte le righe articoli merce/servizi
                Do Until E_RowAgente = Me.dgDettagli.RowCount
                    ' The agent percentage replaces every eligible row's percentage; the flag
                    ' plays no part in this mode.
                    If CInt(Me.dgDettagli.Item(Me.ncol_IDTipologiaArt, E_RowAgente).Value()) <> 99 Then
                        Me.dgDettagli.Item(nCol_Provv, E_RowAgente).Value = FormatNumber(ProvvFissaAgenteTot, 2)
                    End If
                    E_RowAgente += 1
                Loop

            ' In per-article mode, each eligible row uses its own percentage. When that value is
            ' empty or zero and the flag is set, it uses the agent's percentage for that article
            ' from ARTICOLI_AGENTE instead.
            Case "ProvvPerArticolo"
                Dim idArt As Integer
                Dim ProvvArtAg As Decimal
                Dim TotImp As Decimal
                Dim val As Decimal = 0


                ' Rows with IDTipologiaArt 99 are skipped and add nothing to the sum.
                Do Until E_RowArticolo = Me.dgDettagli.RowCount
                    Dim condDoc As Integer = Me.dgDettagli.Item(Me.ncol_IDTipologiaArt, E_RowArticolo).Value()
                    'provvig, totimponibile, idArticolo
                    If condDoc <> 99 Then
                        idArt = Me.dgDettagli.Item(nCol_IDarticolo, E_RowArticolo).Value()
                        TotImp = Me.dgDettagli.Item(nCol_TotImponibile, E_RowArticolo).Value()

                        ' A nonzero row percentage always takes precedence over the table value.
                        If VerificaLunghezzaNulla.Len2(Me.dgDettagli.Item(nCol_Provv, E_RowArticolo).Value()) = 0 OrElse Me.dgDettagli.Item(nCol_Provv, E_RowArticolo).Value = 0 Then
                            If (_PROVV_IMPOST_IN_TABELLA) Then
                                ' The lookup is keyed by both agent and article, so the same
                                ' article can carry different rates for different agents.
                                ProvvArtAg = cl._sqlScalar_dbl("SELECT percProvv From ARTICOLI_AGENTE WHERE IDAgente= " & CStr(idHashCatProvv) & " AND IDArticolo = " & CStr(idArt) & "")
                            Else
                                ProvvArtAg = CDec(Me.dgDettagli.Item(nCol_Provv, E_RowArticolo).Value())
                            End If
                        Else
                            ProvvArtAg = CDec(Me.dgDettagli.Item(nCol_Provv, E_RowArticolo).Value())
                        End If

                        ' Each row's imponibile and percentage go through CalcTotProvvigione, and
                        ' the results are summed.
                        val = val + CalcTotProvvigione(TotImp, ProvvArtAg)


                        If condDoc <> 99 Then
                            ' Writes back the percentage that was used, so a table value fetched
                            ' above now appears on the row.
                            Me.dgDettagli.Item(nCol_Provv, E_RowArticolo).Value = FormatNumber(ProvvArtAg, 2)
                        End If
                    End If
                    E_RowArticolo += 1
                Loop

                If (intTipoDocumento = eTipoDoc.notediAccredito) Then val = val * -1
                ' The per-article sum goes into its own text box, separate from the other two
                ' totals.
                Me.txtCalcTotProvvFissaAdOgniArt.Text = FormatNumber(val, SQL_intNumDecTotDoc)
        End Select

        ' Clearing the flag after each completed call means the next call keeps the rows' own
        ' percentages unless the flag is set again beforehand. The early returns above exit before
        ' this line and leave the flag as it was.
        _PROVV_IMPOST_IN_TABELLA = False

    End Sub

End Class
