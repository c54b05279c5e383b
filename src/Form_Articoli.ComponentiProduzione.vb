Imports GalsaNor.ModSQL_TabArticoli_Prod
Imports GalsaNor.Mod_FunzioniSQL
Imports ClosedXML.Excel
Imports System.Security.Cryptography

Partial Public Class Form_Articoli
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies every row of dgElementiArtAss into ARTICOLI_PROD under the assembled article
    ''' intIDArt, with one SQL_RegistraInTabARTICOLI_PROD call per row. Cells are read by column
    ''' index in the same layout InserisciArtProd writes: 2 component ID, 3 code, 4 description, 5
    ''' required quantity, 6 supplier price, 8 VAT code, 9 purchase account, 12 category, 13
    ''' typology. Nothing here deletes old rows. btnQtaDaProdurre_Click therefore removes the
    ''' previous list first when one exists.
    ''' </summary>
    Public Sub RegistraElementiProdAssemblato(ByVal intIDArt As Integer)

        '' CAMPI TABELLA  Art_Prod
        'IDArticoloProdotto int Not NULL,
        'CodArticoloProd nvarchar(100) Null,
        'DescrizioneProd nvarchar(255) Null,
        'QuantitaProd real Null,
        'PrezzoFornitoreProd decimal (18,3) Null,
        'PrezzoFornitoreIvaProd decimal(18,3) Null,
        'IDCodIvaProd int Null,
        'IDContoAcq int Null,
        'QuantitaDispProd real Null,
        'IDCategoriaProd int Null,
        'IDTipologiaProd int Null,
        'NomeFornitoreProd nvarchar(255) NULL

        Dim intIDArticoloProdotto As Integer
        Dim strCodArticoloProd As String
        Dim strDescrizioneProd As String
        Dim valQtaRichiestaProd As Single
        Dim prezzoFornitoreProd As Decimal
        Dim intIDCodIvaProd As Integer
        Dim intIDContoAcq As Integer
        Dim intIDCategoriaProd As Integer
        Dim intIDTIpologiaProd As Integer
        Dim prezzoFornitoreIvatoProd As Decimal


        Dim i As Integer = 0

        ' The loop stops when i reaches RowCount. An empty grid runs it zero times and writes
        ' nothing.
        Do While i <> dgElementiArtAss.RowCount

            ' Cells are assigned through implicit conversion. An empty or non-numeric cell in a
            ' numeric column throws here, and the rows already written for earlier indices stay in
            ' the table.
            intIDArticoloProdotto = dgElementiArtAss.Item(2, i).Value
            strCodArticoloProd = dgElementiArtAss.Item(3, i).Value
            strDescrizioneProd = dgElementiArtAss.Item(4, i).Value
            valQtaRichiestaProd = dgElementiArtAss.Item(5, i).Value
            prezzoFornitoreProd = dgElementiArtAss.Item(6, i).Value
            prezzoFornitoreIvatoProd = dgElementiArtAss.Item(7, i).Value
            intIDCodIvaProd = dgElementiArtAss.Item(8, i).Value
            intIDContoAcq = dgElementiArtAss.Item(9, i).Value
            intIDCategoriaProd = dgElementiArtAss.Item(12, i).Value
            intIDTIpologiaProd = dgElementiArtAss.Item(13, i).Value

            SQL_RegistraInTabARTICOLI_PROD(intIDArt, intIDArticoloProdotto, strCodArticoloProd, strDescrizioneProd, valQtaRichiestaProd, prezzoFornitoreProd, intIDCodIvaProd, 0, 0, intIDContoAcq, intIDCategoriaProd, intIDTIpologiaProd)

            i = i + 1
        Loop

    End Sub

    ''' <summary>
    ''' Sets the Assemblato flag of one ARTICOLI row. The Boolean is concatenated as text, so it
    ''' goes into the statement as 'True' or 'False', which SQL Server converts to 1 or 0 for a bit
    ''' column. Each call opens and closes its own connection.
    ''' </summary>
    Public Sub ImpostaStatoAssemblato(ByVal intIDArt As Integer, ByVal bitAssemblato As Boolean)
        Dim strSQL As String
        Dim cn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        cn.Open()
        strSQL = "UPDATE ARTICOLI  SET [Assemblato] = '" & bitAssemblato & "' WHERE IDArticolo = " & intIDArt & ""

        Dim cmd As New SqlClient.SqlCommand(strSQL, cn)
        cmd.ExecuteNonQuery()
        cn.Close()
    End Sub

    ''' <summary>
    ''' Fills txtDescrLottiSeriali with a fixed Italian explanation of serial-number articles and
    ''' lot/expiry articles. It takes no input and reads no data.
    ''' </summary>
    Sub desc()
        Me.txtDescrLottiSeriali.Text = "ARTICOLI CON NUMERO SERIALE – ARTICOLI CON LOTTO E SCADENZA" & vbCrLf &
                          "Questi articoli hanno una caratteristica che li accomuna: il numero seriale o numero di lotto ed una data di scadenza. " & vbCrLf &
                          "Tutti i telefonini, ad esempio, hanno il codice Imei che li identifica univocamente, un pacco di pasta Barilla ha sulla confezione un numero che indica il lotto di produzione e la data di scadenza. " & vbCrLf &
                          "Questi due semplici esempi rappresentano due famiglie di articoli: gli articoli con numero seriale e gli articoli con lotto e scadenza." & vbCrLf &
                          " Ogni volta che compri o vendi un articolo con seriale o con lotto e scadenza, devi indicare il numero seriale o lotto in modo da poter tracciare con assoluta certezza i movimenti dell’articolo: " & vbCrLf &
                          "saprai esattamente quando hai comprato e venduto un telefonino, saprai esattamente quali cartoni di pasta Barilla stanno per scadere."

    End Sub

    ''' <summary>
    ''' Paired focus handlers highlight each free-field text box through the shared YellowColor
    ''' helper while it has focus, and restore it with WhiteColor when focus leaves.
    ''' </summary>
    Private Sub txtCampoLibero1_GotFocus(sender As Object, e As EventArgs) Handles txtCampoLibero1.GotFocus
        Call YellowColor(txtCampoLibero1)
    End Sub

    Private Sub txtCampoLibero1_LostFocus(sender As Object, e As EventArgs) Handles txtCampoLibero1.LostFocus
        Call WhiteColor(txtCampoLibero1)
    End Sub

    Private Sub txtCampoLibero2_GotFocus(sender As Object, e As EventArgs) Handles txtCampoLibero2.GotFocus
        Call YellowColor(txtCampoLibero2)
    End Sub

    Private Sub txtCampoLibero2_LostFocus(sender As Object, e As EventArgs) Handles txtCampoLibero2.LostFocus
        Call WhiteColor(txtCampoLibero2)
    End Sub
    ''' <summary>
    ''' Opens the account picker restricted to revenue ("Ricavo") accounts, then treats
    ''' intElementoSel as the chosen ID and loads it into the sales-account fields. Any exception is
    ''' caught and ignored, so a failed lookup leaves the fields unchanged.
    ''' </summary>
    Private Sub btnContoVendita_Click(sender As Object, e As EventArgs) Handles btnContoVendita.Click
        Try

            Call AperturaForm.visTipoConto("Ricavo", Me)
            If intElementoSel <> 0 Or intElementoSel <> Nothing Then
                Call _TextContoVendita(intElementoSel)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors btnContoVendita_Click with cost ("Costo") accounts, and fills the purchase-account
    ''' fields through _TextContoAcquisti instead.
    ''' </summary>
    Private Sub btnContoAcquisto_Click(sender As Object, e As EventArgs) Handles btnContoAcquisto.Click
        Try

            Call AperturaForm.visTipoConto("Costo", Me)
            If intElementoSel <> 0 Or intElementoSel <> Nothing Then
                Call _TextContoAcquisti(intElementoSel)
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Loads the default sales account through _TextContoVendita, the same path a manual pick uses.
    ''' All five sales fields are therefore filled the same way in both cases.
    ''' </summary>
    Public Sub ImpostaControPartitaVenditaPredef()
        ' ID Vendita Merce default
        Dim IDContoVendita As Integer

        IDContoVendita = cl.idVenditaMerce
        Call _TextContoVendita(IDContoVendita)
    End Sub
    ''' <summary>
    ''' Loads the default purchase account through _TextContoAcquisti, the same path used after a
    ''' manual pick with btnContoAcquisto.
    ''' </summary>
    Public Sub ImpostaControPartitaAcqPredef()
        ' ID Acquisto Merce default
        Dim IDContoAcquisto As Integer

        IDContoAcquisto = cl.idAcquistoMerce
        Call _TextContoAcquisti(IDContoAcquisto)
    End Sub
    ''' <summary>
    ''' Shows one Tab_TipoConto row in the sales-account fields: the ID, a code joined as CodConto1
    ''' &amp; "." &amp; CodConto2, the description, the counterpart code and the typology. For
    ''' example, CodConto1 "58" and CodConto2 "10" display as "58.10". Each field comes from its own
    ''' scalar query on the same ID, so this costs five round trips per call.
    ''' </summary>
    Private Sub _TextContoVendita(ByVal intID As Integer)
        Dim intpt2 As String
        Dim intpt1 As String

        txtIDContoVendita.Text = intID
        intpt1 = Convert.ToString(cl.sqlScalar_str("SELECT CodConto1 FROM Tab_TipoConto WHERE IDTipoConto = " & intID))
        intpt2 = Convert.ToString(cl.sqlScalar_str("SELECT CodConto2 FROM Tab_TipoConto WHERE IDTipoConto = " & intID))


        txtCodContoVen.Text = intpt1 & "." & intpt2
        txtContoVendita.Text = Trim(cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = " & intID))
        txtCodContropartitaVend.Text = Trim(cl.sqlScalar_str("SELECT CodContropartita FROM Tab_TipoConto WHERE IDTipoConto = " & intID))
        txtTipologiaVend.Text = Trim(cl.sqlScalar_str("SELECT Tipologia FROM Tab_TipoConto WHERE IDTipoConto = " & intID))


    End Sub
    ''' <summary>
    ''' Purchase-side twin of _TextContoVendita. It runs the same five Tab_TipoConto queries and
    ''' fills txtIDcontoAcq, txtCodContoAcq, txtContoAcq, txtCodContropartitaAcq and
    ''' txtTipologiaAcq.
    ''' </summary>
    Private Sub _TextContoAcquisti(ByVal intID As Integer)
        Dim intpt2 As String
        Dim intpt1 As String

        txtIDcontoAcq.Text = intID
        intpt1 = Convert.ToString(cl.sqlScalar_str("SELECT CodConto1 FROM Tab_TipoConto WHERE IDTipoConto = " & intID))
        intpt2 = Convert.ToString(cl.sqlScalar_str("SELECT CodConto2 FROM Tab_TipoConto WHERE IDTipoConto = " & intID))

        txtCodContoAcq.Text = intpt1 & "." & intpt2
        txtContoAcq.Text = Trim(cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = " & intID))
        txtCodContropartitaAcq.Text = Trim(cl.sqlScalar_str("SELECT CodContropartita FROM Tab_TipoConto WHERE IDTipoConto = " & intID))
        txtTipologiaAcq.Text = Trim(cl.sqlScalar_str("SELECT Tipologia FROM Tab_TipoConto WHERE IDTipoConto = " & intID))

    End Sub
    ''' <summary>
    ''' Drops the search-field menu just under the label. X comes from the label, and Y is
    ''' PanRicerca's top plus the label height. For example, a label at X 12, a panel at Y 40 and a
    ''' label height of 20 show the menu at (12, 60) relative to the form.
    ''' </summary>
    Private Sub lblRicercaPer_Click(sender As Object, e As EventArgs) Handles lblRicercaPer.Click
        Dim Pos_X As Integer
        Dim Pos_Y As Integer
        Dim int_Htcell As Integer

        Pos_X = lblRicercaPer.Location.X
        Pos_Y = PanRicerca.Location.Y
        int_Htcell = lblRicercaPer.Height
        Pos_Y = Pos_Y + int_Htcell

        ContextMenuRicerca.Show(Me, Pos_X, Pos_Y)

    End Sub

    ''' <summary>
    ''' Switches the active search field. The first step flips the clicked item's check mark. For
    ''' the three known captions, the Select Case then checks exactly one of items 0–2, so the menu
    ''' acts as a radio group. The search text is cleared, and an open dlgArticoli is closed and
    ''' reopened through VisualizzaFormDlg.
    ''' </summary>
    Private Sub ContextMenuRicerca_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ContextMenuRicerca.ItemClicked

        If CType(e.ClickedItem, ToolStripMenuItem).Checked Then
            CType(e.ClickedItem, ToolStripMenuItem).Checked = False
        Else
            CType(e.ClickedItem, ToolStripMenuItem).Checked = True
        End If

        Dim ObjMenuItems As ToolStripItemCollection
        txtRicerca.Text = Nothing

        ' Matching uses the item's display text, so a renamed caption no longer hits its case. The
        ' index assignments also rely on the menu order Codice Articolo, Descrizione, Cod. Barre.
        Select Case e.ClickedItem.ToString
            Case "Codice Articolo"
                ObjMenuItems = ContextMenuRicerca.Items
                txtRicerca.Visible = True

                CType(ObjMenuItems.Item(0), ToolStripMenuItem).Checked = True
                CType(ObjMenuItems.Item(1), ToolStripMenuItem).Checked = False
                CType(ObjMenuItems.Item(2), ToolStripMenuItem).Checked = False

                lblRicerca.Text = "Codice Articolo"

            Case "Descrizione"
                ObjMenuItems = ContextMenuRicerca.Items
                txtRicerca.Visible = True

                CType(ObjMenuItems.Item(0), ToolStripMenuItem).Checked = False
                CType(ObjMenuItems.Item(1), ToolStripMenuItem).Checked = True
                CType(ObjMenuItems.Item(2), ToolStripMenuItem).Checked = False

                lblRicerca.Text = "Descrizione"

            Case "Cod. Barre"
                ObjMenuItems = ContextMenuRicerca.Items
                txtRicerca.Visible = True

                CType(ObjMenuItems.Item(0), ToolStripMenuItem).Checked = False
                CType(ObjMenuItems.Item(1), ToolStripMenuItem).Checked = False
                CType(ObjMenuItems.Item(2), ToolStripMenuItem).Checked = True

                ' The label shows "Codice a barre", a longer wording than the "Cod. Barre" caption
                ' this case matches.
                lblRicerca.Text = "Codice a barre"


        End Select

        If VerificaFormAperto("dlgArticoli") Then
            Call ChiusuraForm_PerNome("dlgArticoli")
            VisualizzaFormDlg()
        End If

    End Sub

    ''' <summary>
    ''' Applies "N" plus a configured decimal count to the supplier-cost grid columns. With 3 price
    ''' decimals the format is "N3", so 12.5 shows as 12.500. Prices and the loaded quantity use
    ''' SQL_intNumDecPrz and SQL_intNumDecQta, and the five discount columns use _NumDecSconti.
    ''' </summary>
    Public Sub FormattaDgDettagliCostiFornitori()

        With dgCostiFornitori

            PrzAcquistoNoSconto_CostiFornitore.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            PrezzoUnitario_CostiFornitore.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            Sconto1_CostiFornitore.DefaultCellStyle.Format = "N" & _NumDecSconti()
            Sconto2_CostiFornitore.DefaultCellStyle.Format = "N" & _NumDecSconti()
            Sconto3_CostiFornitore.DefaultCellStyle.Format = "N" & _NumDecSconti()
            Sconto4_costiFornitore.DefaultCellStyle.Format = "N" & _NumDecSconti()
            Sconto5_costiFornitore.DefaultCellStyle.Format = "N" & _NumDecSconti()
            Caricato_CostiFornitore.DefaultCellStyle.Format = "N" & SQL_intNumDecQta()

        End With

    End Sub
    ''' <summary>
    ''' Sets the display formats of the sales/purchase history columns: unit price with the price
    ''' decimal count, and loaded and unloaded quantities with the quantity decimal count.
    ''' </summary>
    Public Sub FormattaDgDettaglivendite()

        With dgCostiFornitori

            PrezzoUnitario_VenditeEAcquisti.DefaultCellStyle.Format = "N" & SQL_intNumDecPrz()
            Scaricato_VenditeEAcquisti.DefaultCellStyle.Format = "N" & SQL_intNumDecQta()
            Caricato_VenditeEAcquisti.DefaultCellStyle.Format = "N" & SQL_intNumDecQta()

        End With

    End Sub
    ' FORM DI PRODUZIONE ARTICOLI
    Private Sub btnVisualizzaElementi_Click(sender As Object, e As EventArgs) Handles btnVisualizzaElementi.Click

        ' An empty article ID, meaning the article is not saved yet, is passed to the component
        ' picker as 0. Any other text must parse as an integer, or Convert.ToInt32 throws.
        If Len2(txtIDArticolo.Text) = 0 Then
            intIDArticolo = 0
        Else
            intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)

        End If

        Call AperturaForm.visElencoArticoliPerProduzione(Me, intIDArticolo)

        ' Once the picker closes, the final-cost button is enabled only if the component grid
        ' holds at least one row.
        If dgElementiArtAss.RowCount > 0 Then
            btnAggCostoProdFinale.Enabled = True
        Else
            btnAggCostoProdFinale.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Appends one component row to dgElementiArtAss. Column 0 is always 0, column 1 takes the
    ''' form-level intIDArticolo, columns 2–10 and 12–14 take the arguments, and column 11 holds the
    ''' computed shortage. A row with component ID 0 gets a shortage of 0, and CalcolaTotaliDett
    ''' counts it as an additional production cost rather than as an article.
    ''' </summary>
    Public Sub InserisciArtProd(ByVal intIDArtProd As Integer, ByVal strCodArtProd As String, ByVal strDescrArtProd As String, ByVal valQtaRichiesta As Single, ByVal prezzoFornProd As Decimal, ByVal IDCodIVA_ART_Prod As Integer, ByVal intIDCOntoAcq As Integer,
                              ByVal prezzoFornIvato As Decimal, ByVal valQtaDisp As Single, ByVal intIDCategoriaProd As Integer, ByVal intIDTipologia As Integer, ByVal strFornitore As String)
        Dim valDifferenza As Single
        Dim intRighiEsist As Integer = 0

        ' Rows.Add appends at the end, so the RowCount read just before it is the index of the new
        ' row.
        intRighiEsist = dgElementiArtAss.RowCount
        dgElementiArtAss.Rows.Add()

        dgElementiArtAss.Item(0, intRighiEsist).Value = 0
        dgElementiArtAss.Item(1, intRighiEsist).Value = intIDArticolo
        dgElementiArtAss.Item(2, intRighiEsist).Value = intIDArtProd
        dgElementiArtAss.Item(3, intRighiEsist).Value = strCodArtProd
        dgElementiArtAss.Item(4, intRighiEsist).Value = strDescrArtProd
        dgElementiArtAss.Item(5, intRighiEsist).Value = valQtaRichiesta
        dgElementiArtAss.Item(6, intRighiEsist).Value = prezzoFornProd
        dgElementiArtAss.Item(7, intRighiEsist).Value = prezzoFornIvato
        dgElementiArtAss.Item(8, intRighiEsist).Value = IDCodIVA_ART_Prod
        dgElementiArtAss.Item(9, intRighiEsist).Value = intIDCOntoAcq
        dgElementiArtAss.Item(10, intRighiEsist).Value = valQtaDisp
        dgElementiArtAss.Item(12, intRighiEsist).Value = intIDCategoriaProd
        dgElementiArtAss.Item(13, intRighiEsist).Value = intIDTipologia
        dgElementiArtAss.Item(14, intRighiEsist).Value = strFornitore

        ' Shortage is required minus available, floored at zero. Required 5 with 3 available gives
        ' 2 to order, while 7 available gives 0.
        If intIDArtProd <> 0 Then
            If valQtaDisp < valQtaRichiesta Then
                valDifferenza = valQtaRichiesta - valQtaDisp
            Else
                valDifferenza = 0
            End If
        Else
            valDifferenza = 0
        End If

        dgElementiArtAss.Item(11, intRighiEsist).Value = valDifferenza

        ' Totals are recomputed after each insertion, so the footer fields always reflect the grid
        ' as it now stands.
        dgElementiArtAss.Refresh()
        Call FormattaCellaPrezziEQta()
        Call CalcolaTotaliDett()

    End Sub
    Private Sub btnRicalcola_Click(sender As Object, e As EventArgs) Handles btnRicalcola.Click
        Call CalcolaTotaliDett()
    End Sub
    ''' <summary>
    ''' Rebuilds every footer total from the grid, reading cells by column name through F_ValCella.
    ''' For each row, net = quantity × supplier price and VAT = net × rate / 100, with the rate from
    ''' SQL_RicavaAliqIva. For example, 4 × 2.50 at 22 gives net 10.00 and VAT 2.20. The net total
    ''' covers all rows. Rows with a component ID feed the article cost and the three quantity
    ''' totals, while rows with ID 0 feed the additional-costs total only.
    ''' </summary>
    Public Sub CalcolaTotaliDett()
        Dim QtaRichiesta As Single
        Dim QtaDaOrdinare As Single
        Dim QtaDisponibile As Single
        Dim PrezzoFornitore As Decimal
        Dim intIDcodiceIva As Integer
        Dim valAliquotaIVA As Decimal
        Dim valIVArigo As Decimal
        Dim valTotImportoNC As Decimal
        Dim valTotIVANC As Decimal
        Dim valScontoXcento As Decimal
        Dim valScontoNCTestata As Decimal
        Dim valTotCostoArticoli As Decimal
        Dim valTotCostiAggProd As Decimal
        Dim totalecostoIvato As Decimal
        Dim totaleCostoIvatoNoAgg As Decimal

        Dim valTotQtaMancante As Single
        Dim valTotQtaRichiesta As Single
        Dim valTotQtaDisp As Single
        Dim IDArtProd As Integer

        Dim i As Integer = 0

        valTotImportoNC = 0
        valTotIVANC = 0
        valTotCostoArticoli = 0
        valTotCostiAggProd = 0
        valScontoXcento = 0
        valTotQtaRichiesta = 0
        valTotQtaMancante = 0
        valTotQtaDisp = 0

        Do While i <> dgElementiArtAss.RowCount

            IDArtProd = F_ValCella(dgElementiArtAss, "IDArtProd", i)

            ' An empty quantity, shortage, availability or price cell counts as 0, so blank rows
            ' add nothing to any total.
            If Len2(F_ValCella(dgElementiArtAss, "Quantità", i)) = 0 Then
                QtaRichiesta = 0
            Else
                QtaRichiesta = Convert.ToSingle(F_ValCella(dgElementiArtAss, "Quantità", i))
            End If
            If Len2(F_ValCella(dgElementiArtAss, "QtaDaOrdinare", i)) = 0 Then
                QtaDaOrdinare = 0
            Else
                QtaDaOrdinare = Convert.ToSingle(F_ValCella(dgElementiArtAss, "QtaDaOrdinare", i))
            End If
            If Len2(F_ValCella(dgElementiArtAss, "QtaDisponibile", i)) = 0 Then
                QtaDisponibile = 0
            Else
                QtaDisponibile = Convert.ToSingle(F_ValCella(dgElementiArtAss, "QtaDisponibile", i))
            End If
            If Len2(F_ValCella(dgElementiArtAss, "PrezzoFornitore", i)) = 0 Then
                PrezzoFornitore = 0
            Else
                PrezzoFornitore = Convert.ToDecimal(F_ValCella(dgElementiArtAss, "PrezzoFornitore", i))
            End If

            ' The VAT code cell has no empty check, and the rate is fetched with one database
            ' query per row.
            intIDcodiceIva = Convert.ToInt32(F_ValCella(dgElementiArtAss, "IDCodiceIva", i))

            valAliquotaIVA = SQL_RicavaAliqIva(intIDcodiceIva)
            'HO ELIMINATO LA FUNZIONE DI CALCOLO SCONTI

            totaleCostoIvatoNoAgg = QtaRichiesta * PrezzoFornitore
            Dim TotaleIVA As Decimal = (totaleCostoIvatoNoAgg * valAliquotaIVA) / 100
            valIVArigo = TotaleIVA

            valTotIVANC = valTotIVANC + valIVArigo
            valTotImportoNC = valTotImportoNC + totaleCostoIvatoNoAgg


            '=========== calcolo totali quantità richiesta ========='

            If IDArtProd <> 0 Then
                ' Only real components add to the required, missing and available totals, so
                ' additional cost lines never change the quantity figures.
                valTotCostoArticoli = valTotCostoArticoli + (QtaRichiesta * PrezzoFornitore)
                valTotQtaRichiesta = valTotQtaRichiesta + QtaRichiesta
                valTotQtaMancante = valTotQtaMancante + QtaDaOrdinare
                valTotQtaDisp = valTotQtaDisp + QtaDisponibile
            Else
                valTotCostiAggProd = valTotCostiAggProd + (QtaRichiesta * PrezzoFornitore)
            End If

            i = i + 1

        Loop

        valScontoNCTestata = (valTotImportoNC * valScontoXcento) / 100
        valTotImportoNC = valTotImportoNC - valScontoNCTestata

        totalecostoIvato = valTotImportoNC + valTotIVANC

        ' Money totals use the configured price decimals. The three quantity totals always show
        ' one decimal, so 3 displays as 3.0 in the current culture's format.
        txtTotImportoNC.Text = FormatNumber(valTotImportoNC, SQL_intNumDecPrz)
        txtTotCostiAggiuntiviProduzione.Text = FormatNumber(valTotCostiAggProd, SQL_intNumDecPrz)
        txtTotCostiArticoliProduzione.Text = FormatNumber(valTotCostoArticoli, SQL_intNumDecPrz)
        txtTotQtaMancante.Text = FormatNumber(valTotQtaMancante, 1)
        txtTotQtaRichiesta.Text = FormatNumber(valTotQtaRichiesta, 1)
        txtTotQtaDisp.Text = FormatNumber(valTotQtaDisp, 1)

        ' Applies the same enable rule used after the picker, so removing the last component
        ' disables the final-cost button.
        If dgElementiArtAss.RowCount > 0 Then
            btnAggCostoProdFinale.Enabled = True
        Else
            btnAggCostoProdFinale.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Totals are recomputed here as well. They are therefore refreshed even when the deletion is
    ''' declined or the grid is already empty.
    ''' </summary>
    Private Sub btnEliminaComp_Click(sender As Object, e As EventArgs) Handles btnEliminaComp.Click
        Call EliminaElementoProdAss()
        Call CalcolaTotaliDett()
    End Sub

    ''' <summary>
    ''' Deletes the row holding the current cell, but only after a Yes to the confirmation. An empty
    ''' grid returns silently without asking.
    ''' </summary>
    Public Sub EliminaElementoProdAss()
        If dgElementiArtAss.RowCount = 0 Then Exit Sub

        If MessageBox.Show("Vuoi eliminare l'elemento selezionato?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim intRow As Integer = dgElementiArtAss.CurrentCell.RowIndex

            dgElementiArtAss.Rows.RemoveAt(intRow)
            Call CalcolaTotaliDett()
        End If

    End Sub

    ''' <summary>
    ''' Typed input accepts only digits and Backspace (character code 8). Decimal separators and the
    ''' minus sign are rejected, so a typed quantity is a whole non-negative number.
    ''' </summary>
    Private Sub txtQtaDaProdurre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtaDaProdurre.KeyPress
        If Not IsNumeric(e.KeyChar) And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Stores the serial/lot and the expiry and production dates for the article being produced in
    ''' form-level fields. btnQtaDaProdurre_Click reads them after the serial/lot dialog closes.
    ''' InserimentoOK is the flag that lets production continue. If anything throws, all four fields
    ''' are reset and an error is shown, so a failure counts as not inserted. The string overload
    ''' below converts its dates with ToNullableDate and delegates here.
    ''' </summary>
    Sub valorizzaVariabileLottiSerialiDiProduzione(strSerialeLotto As String, DataScadenza As Date?, DataProduzione As Date?, InserimentoOK As Boolean)
        Try
            strSerialeLottoArtInProduzione = SafeText(strSerialeLotto).Trim
            DataScadenzaArtInProduzione = DataScadenza
            DataProduzioneArtInProduzione = DataProduzione
            bitInserimentoOKSerialiLottiInProduzione = InserimentoOK
        Catch ex As Exception
            MessageBox.Show("Errore durante la valorizzazione dei lotti/seriali di produzione." & vbCrLf & ex.Message, "Produzione articoli", MessageBoxButtons.OK, MessageBoxIcon.Error)
            strSerialeLottoArtInProduzione = ""
            DataScadenzaArtInProduzione = Nothing
            DataProduzioneArtInProduzione = Nothing
            bitInserimentoOKSerialiLottiInProduzione = False
        End Try
    End Sub

    ' =======================
    '  Overload per chiamate dal form seriali/lotti
    ' =======================
    Sub valorizzaVariabileLottiSerialiDiProduzione(strSerialeLotto As String, strDataScadenza As String, strDataProduzione As String, InserimentoOK As Boolean)
        ' Riusa la logica centralizzata di conversione/validazione date
        valorizzaVariabileLottiSerialiDiProduzione(strSerialeLotto, ToNullableDate(strDataScadenza), ToNullableDate(strDataProduzione), InserimentoOK)
    End Sub


    ''' <summary>
    ''' Runs a production. It resets the serial/lot state, requires a saved article with at least
    ''' one component, and rewrites that article's component list in ARTICOLI_PROD from the grid
    ''' before reloading the grid from the database. It then collects serials or lots where the
    ''' typology asks for them and gets confirmation. Finally it records the stock movement, starts
    ''' a background stock load, and optionally asks for the serials of serial/lot components.
    ''' </summary>
    Private Sub btnQtaDaProdurre_Click(sender As Object, e As EventArgs) Handles btnQtaDaProdurre.Click

        ' Clearing these first means values left over from an earlier production cannot pass the
        ' InserimentoOK check after the dialog.
        bitCaricaSeriali = False
        strSerialeLottoArtInProduzione = Nothing
        DataScadenzaArtInProduzione = Nothing
        DataProduzioneArtInProduzione = Nothing
        bitInserimentoOKSerialiLottiInProduzione = False
        If Len2(txtIDArticolo.Text) = 0 Then
            MessageBoxAutoClose.Show("Registrare prima l'Articolo!", "Attenzione")
            Exit Sub
        End If

        intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)
        If dgElementiArtAss.RowCount = 0 Then
            MessageBoxAutoClose.Show("Nessun elemento inserito!", "Attenzione")
            Exit Sub
        End If

        'Registro o aggiorno la lista di articoli/seriali/lotti ect
        If SQL_VerifEsistIDArtInARTICOLI_PROD(intIDArticolo) = False Then

            ' No saved list exists yet, so the grid rows are inserted directly. The grid is then
            ' reloaded from the table, so it shows exactly what was stored.
            Call RegistraElementiProdAssemblato(intIDArticolo)

            Call dgElementiArtAss.Rows.Clear()
            Call FiltraArtAssemblXIDArticolo(intIDArticolo)

        Else
            ' An existing list is deleted before re-inserting, so saving replaces the stored
            ' components instead of adding to them.
            Call ModSQL_TabArticoli_Prod.SQL_EliminaInArticolo_Prod(intIDArticolo)

            Call RegistraElementiProdAssemblato(intIDArticolo)

            Call dgElementiArtAss.Rows.Clear()
            Call FiltraArtAssemblXIDArticolo(intIDArticolo)

        End If
        ' The article's typology decides the serial/lot step. Typology 3 allows a quantity of at
        ' most 1 and then opens the dialog. Typology 2 opens the dialog for the requested
        ' quantity. Any other typology skips the dialog. When the dialog does not set the OK flag,
        ' the handler stops before any stock change.
        Dim IntTipol As Integer = SQL_RicavaIDTipologiaArticolo(intIDArticolo)

        ' se L'articolo che andrà in produzione contiene un seriale non posso assemblarlo più di 1
        If IntTipol = 3 Then
            ' A quantity above 1, or one that is not a number, is reset to "1" and the handler
            ' stops, so the user has to click again to produce.
            Dim dblQtaDaProdurre As Double
            If Not Double.TryParse(txtQtaDaProdurre.Text, dblQtaDaProdurre) OrElse dblQtaDaProdurre > 1 Then
                MessageBoxAutoClose.Show("Non è possibile produrre più di un articolo se il prodotto finito ha un numero seriale!", "Attenzione")
                txtQtaDaProdurre.Text = "1"
                txtQtaDaProdurre.Focus()
                Exit Sub
            Else
                'inserisco il lotto/seriale
                Call AperturaForm.visInserisciSerialiLottiInProduzione(Me, intIDArticolo, IntTipol, txtQtaDaProdurre.Text)
                If bitInserimentoOKSerialiLottiInProduzione = False Then Exit Sub
            End If


        ElseIf IntTipol = 2 Then ' se L'articolo che andrà in produzione è un seriale
            Call AperturaForm.visInserisciSerialiLottiInProduzione(Me, intIDArticolo, IntTipol, txtQtaDaProdurre.Text)
            If bitInserimentoOKSerialiLottiInProduzione = False Then Exit Sub
        End If

        ' effettuo il caricamento di magazzino !!!

        Dim Risposta As String
        ' If the user confirms and the quantity text is empty, the rest of the block is skipped
        ' and no message appears.
        Risposta = MessageBox.Show("Hai scelto di produrre N. " & txtQtaDaProdurre.Text & " pezzi " & vbCrLf & " " & vbCrLf & "Confermi l'operazione?", "Conferma esecuzione", MessageBoxButtons.YesNo)

        If Risposta = vbYes Then

            If Len2(txtQtaDaProdurre.Text) <> 0 Then
                ' Records the production movement for the typed quantity (for example "5" becomes
                ' 5.0), then reloads the sales/purchase history for this article.
                Call InsMovProdottoAssemblato(Convert.ToSingle(txtQtaDaProdurre.Text))

                Call FiltraRapportoVenditeAcqXIDArt(intIDArticolo)

                ' Chooses between the two background workers. CaricaMagBackup runs only when
                ' USB_Serv_Backup_Active and USB_Drive_Backup_IsGone are both true and the
                ' article's colBACK bit is set. Every other case uses CaricoMag. A worker that is
                ' already busy is not restarted, so this click starts no second load.
                If clUSB.USB_Serv_Backup_Active Then
                    Dim BitEsisteArtUsb As Boolean = cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo)
                    If clUSB.USB_Drive_Backup_IsGone And BitEsisteArtUsb = True Then
                        If BackgroundWorker_CaricaMagBackup.IsBusy <> True Then
                            ' Start the asynchronous operation.
                            BackgroundWorker_CaricaMagBackup.RunWorkerAsync()
                        End If
                    Else
                        If BackgroundWorker_CaricoMag.IsBusy <> True Then
                            ' Start the asynchronous operation.
                            BackgroundWorker_CaricoMag.RunWorkerAsync()
                        End If
                    End If
                Else
                    If BackgroundWorker_CaricoMag.IsBusy <> True Then
                        ' Start the asynchronous operation.
                        BackgroundWorker_CaricoMag.RunWorkerAsync()
                    End If
                End If

                ' The workers run asynchronously, so this grid reload and the messages below can
                ' happen before the stock load has finished.
                Call dgElementiArtAss.Rows.Clear()
                Call FiltraArtAssemblXIDArticolo(intIDArticolo)
                ' bitCaricaSeriali was set to False at the start of this handler. The
                ' component-serial prompt therefore appears only if the flag became True during
                ' this run.
                If bitCaricaSeriali = True Then
                    Dim RispostaArticoloAssemblatoSeriali As String
                    RispostaArticoloAssemblatoSeriali = MessageBox.Show("Il seguente articolo assemblato ha tra i componenti articoli seriali o lotti con scandeze." & vbCrLf & "Vuoi inserire ora i seriali da scaricare?? ", "Conferma esecuzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

                    If RispostaArticoloAssemblatoSeriali = vbYes Then

                        ' Prepares the component-serial dialog. The production code field is
                        ' read-only, the dialog is filtered to the assembled article's ID with the
                        ' period filter hidden, and it is bound to the MovimentazioneArticoli
                        ' member. It is shown modally, so the success message waits until it
                        ' closes.
                        Dim FormInserisciSeriali As New FormInsLottiSerialiArtAssembl
                        FormInserisciSeriali.Text = "Componenti con seriali dell'articolo: " & txtDescrizione.Text
                        FormInserisciSeriali.dgMovimenti.AutoGenerateColumns = False
                        FormInserisciSeriali.txtCodProduzione.Text = intCodProduzione
                        FormInserisciSeriali.txtCodProduzione.Enabled = False
                        FormInserisciSeriali.idassemblato = intIDArticolo
                        FormInserisciSeriali.txtIDArticolo.Text = intIDArticolo
                        FormInserisciSeriali.gr_FiltraPeriodo.Visible = False
                        Dim FiltraPerIDArt As Boolean = True
                        FormInserisciSeriali.FiltraRecord(FiltraPerIDArt)
                        FormInserisciSeriali.dgMovimenti.DataMember = "MovimentazioneArticoli"
                        FormInserisciSeriali.ShowDialog()
                    ElseIf RispostaArticoloAssemblatoSeriali = vbNo Then
                        ' Declining the serial entry ends the handler here, after the stock
                        ' movement has already been recorded and without the success notice.
                        MessageBoxAutoClose.Show("Seriali non inseriti!", "Attenzione")
                        Exit Sub
                    End If
                End If
                ' Reached only after a confirmed production with a non-empty quantity, and only
                ' when no serial prompt was declined.
                MessageBoxAutoClose.Show("Operazione effettuata correttamente!", "Attenzione")



                Exit Sub
            End If
        ElseIf Risposta = vbNo Then
            ' Declining the confirmation leaves stock untouched, but the component list saved
            ' earlier in this handler stays written.
            MessageBoxAutoClose.Show("Operazione non effettuta!", "Attenzione")
            Exit Sub
        End If

    End Sub


End Class
