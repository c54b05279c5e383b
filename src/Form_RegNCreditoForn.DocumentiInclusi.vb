Imports System.Data.SqlClient
Imports GalsaNor.ModuloFormAperti
Imports GalsaNor.Mod_FunzioniSQL
Imports System.Security.Cryptography
Imports Zen.Barcode
Imports Bukimedia.PrestaSharp.Factories
Imports GalsaNor.ModSQL_AggDocumenti
Imports ClosedXML
Imports System.Runtime.InteropServices

Partial Public Class Form_RegNCreditoForn
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Filters keystrokes in the withholding percentage box. A rejected key has its character
    ''' replaced by Chr(0), so the TextBox inserts nothing.
    ''' </summary>
    Private Sub txtPercRitAcconto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPercRitAcconto.KeyPress
        ' controllo sulla digitazione dei numeri
        Dim Codice As Int16 = Asc(e.KeyChar)
        ' Digits, backspace, code 24, dot and comma pass this test. Any other code below the digit
        ' range becomes 0.
        If Codice < 48 And Codice <> 24 And Codice <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then Codice = 0
        If Codice > 57 Then
            Codice = 0
        End If
        ' A typed dot is turned into a comma, so both keys enter the same decimal separator.
        If e.KeyChar = "." Then
            Codice = 44
        End If
        ' A comma is refused as the first character. It is also refused when the text already has
        ' a comma after position 0, so "12,5" cannot become "12,5,".
        If txtPercRitAcconto.TextLength = 0 And Codice = 44 Then Codice = 0
        If Codice = 44 And txtPercRitAcconto.Text.IndexOf(",") > 0 Then Codice = 0
        e.KeyChar = Chr(Codice)
    End Sub

    Private Sub btnRifFattura_Click(sender As Object, e As EventArgs) Handles btnRifFattura.Click
        ' Without a supplier ID there is nothing to search, so no list of invoices is opened.
        If Len2(Me.txtIDFornitore.Text) = 0 Then
            Exit Sub
        End If
        ApriElencoDocDaIncludere(Me, Me.txtIDFornitore.Text, intTipoDocumento, 3) '3 = fattura da fornitore (Form_RegFatture)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Scans dgDocInclusi for a row whose included document ID (column 1) and type (column 2) both
    ''' match. It returns True on the first match; when nothing matches, it ends without an explicit
    ''' return value.
    ''' </summary>
    Function VerificaInsDocInDoc(ByVal intIDDocIncluso As Integer, ByVal intIDTipoDocIncluso As Integer)
        Dim k As Integer
        For k = 0 To Me.dgDocInclusi.RowCount - 1
            If Me.dgDocInclusi(1, k).Value = intIDDocIncluso And Me.dgDocInclusi(2, k).Value = intIDTipoDocIncluso Then
                Return True
            End If
        Next
    End Function

    ''' <summary>
    ''' Appends one row to dgDocInclusi for a linked document. Columns 0 to 11 hold the reference
    ''' ID, the included ID and type, name, description, number, date, customer, supplier, this
    ''' note's ID and type, and the VAT-inclusive amount.
    ''' </summary>
    Public Sub InserisciRifDocIncluso(ByVal intIDRifDoc As Integer, ByVal intIDDocIncluso As Integer, ByVal intIDTipoDocIncluso As Integer,
                                      ByVal strNominativo As String, ByVal strDescrDocIncluso As String, ByVal strNumDocIncluso As String,
                                      ByVal strDataDocIncluso As String, ByVal intIDCl As Integer, ByVal intIDForn As Integer,
                                      ByVal ImpIvatoDOc As Decimal, ByVal valAcconto As Decimal)

        Dim intIDDocMaindaAggiornare As Integer
        Dim intIDTipoDocMaindaAggiornare As Integer

        ' txtIDFattura must already hold an integer, or Convert.ToInt32 throws before any row is
        ' added. This ID and intTipoDocumento mark this note as the document the included one
        ' updates.
        intIDDocMaindaAggiornare = Convert.ToInt32(Me.txtIDFattura.Text)
        intIDTipoDocMaindaAggiornare = Me.intTipoDocumento


        'Join tra documenti inclusi
        Dim intNRow As Integer = Me.dgDocInclusi.RowCount
        Me.dgDocInclusi.Rows.Add()
        Me.dgDocInclusi(0, intNRow).Value = intIDRifDoc
        Me.dgDocInclusi(1, intNRow).Value = intIDDocIncluso
        Me.dgDocInclusi(2, intNRow).Value = intIDTipoDocIncluso
        Me.dgDocInclusi(3, intNRow).Value = strNominativo
        Me.dgDocInclusi(4, intNRow).Value = strDescrDocIncluso
        Me.dgDocInclusi(5, intNRow).Value = strNumDocIncluso
        Me.dgDocInclusi(6, intNRow).Value = strDataDocIncluso
        Me.dgDocInclusi(7, intNRow).Value = intIDCl
        Me.dgDocInclusi(8, intNRow).Value = intIDForn
        Me.dgDocInclusi(9, intNRow).Value = intIDDocMaindaAggiornare
        Me.dgDocInclusi(10, intNRow).Value = intIDTipoDocMaindaAggiornare
        Me.dgDocInclusi(11, intNRow).Value = ImpIvatoDOc
        ' The down-payment box is overwritten on every call, not summed. The last linked
        ' document's value wins. "N" gives two decimals with the current culture's separators.
        Me.txtAcconto.Text = String.Format("{0:N}", valAcconto)
        Exit Sub
    End Sub


    Private Sub dgDocInclusi_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDocInclusi.CellClick

        Dim nColonna As Integer
        Dim nRiga As Integer

        Dim IDDocIncluSo As Integer
        Dim IDTipoDocIncluso As Integer

        Try
            If Me.dgDocInclusi.Rows.Count = 0 Then
                Exit Sub
            End If

            Dim colonnaCorrente As DataGridViewCell = Me.dgDocInclusi.CurrentCell

            ' proprietà read-only
            nColonna = colonnaCorrente.ColumnIndex
            nRiga = colonnaCorrente.RowIndex

            Me.dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect

            ' Only a click on column 12 removes a document, and only if the cell being clicked is
            ' the selected Elimina cell. Clicks elsewhere only refresh the totals below.
            If nColonna = 12 Then
                If Me.dgDocInclusi.Rows(nRiga).Cells("Elimina").Selected = True Then

                    ' The ID and type are read before RemoveAt. After removal the row index points
                    ' at a different row.
                    IDDocIncluSo = Me.dgDocInclusi(1, nRiga).Value
                    IDTipoDocIncluso = Me.dgDocInclusi(2, nRiga).Value

                    Me.dgDocInclusi.Rows.RemoveAt(nRiga)

                    Dim k As Integer
                    k = 0
                    ' Marks every detail row tagged with the removed document's ID and type. This
                    ' includes the heading row from InsIntestazInDettagli, so the document's lines
                    ' and its heading disappear together.
                    Do
                        If Me.dgDettagli("col_IDDocIncluso", k).Value = IDDocIncluSo And Me.dgDettagli("col_IDTipoDocIncluso", k).Value = IDTipoDocIncluso Then
                            Me.dgDettagli.Rows(k).Selected = True
                        End If
                        k = k + 1
                    Loop Until k = Me.dgDettagli.RowCount

                    'CICLO PER CANCELLARE LE RIGHE SELEZIONATE
                    Dim row As DataGridViewRow

                    For Each row In Me.dgDettagli.SelectedRows
                        Dim riga As Integer = row.Index
                        Me.dgDettagli.Rows.RemoveAt(riga)
                    Next

                End If
            End If
            Me.dgDettagli.SelectionMode = DataGridViewSelectionMode.CellSelect

            ' With no detail lines left, the instalments are cleared, so the check below skips the
            ' recalculation.
            If Me.dgDettagli.RowCount = 0 Then
                Me.dgRatePagamenti.Rows.Clear()
            End If

            ' Totals are recalculated only while instalment rows exist. In registration mode the
            ' instalments are then rebuilt with InserisciRateInCollection.
            If Me.dgRatePagamenti.RowCount <> 0 Then
                CalcoloTotali()

                If Registra = True Then
                    InserisciRateInCollection()
                End If

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Adds a description-only row that heads one included document's lines. Amount, VAT code and
    ''' account type are 0 and withholding is False, so the row adds nothing to the totals. It
    ''' carries the included ID and type, so removing the document removes this row too.
    ''' </summary>
    Sub InsIntestazInDettagli(ByVal intIDDocIncluso As Integer, ByVal intIDTipoDocIncluso As Integer, ByVal strDescrizioneDocIncluso As String)
        Dim intNRow As Integer = Me.dgDettagli.RowCount

        Me.dgDettagli.Rows.Add()

        Me.dgDettagli(1, intNRow).Value = 0
        Me.dgDettagli(nCol_Importo4Dec, intNRow).Value = 0
        Me.dgDettagli(nCol_IDCodIva, intNRow).Value = 0
        Me.dgDettagli(6, intNRow).Value = Trim(strDescrizioneDocIncluso)
        Me.dgDettagli(nCol_IDTipoConto, intNRow).Value = 0
        Me.dgDettagli(nCol_CalcRitAcconto, intNRow).Value = False
        Me.dgDettagli("col_IDDocIncluso", intNRow).Value = intIDDocIncluso
        Me.dgDettagli("col_IDTipoDocIncluso", intNRow).Value = intIDTipoDocIncluso
    End Sub

    ''' <summary>
    ''' vis_Dettagli is late bound. Each element must expose IDRiga, IDDocumento, Importo,
    ''' IDCodiceIva, IDTipoCOnto, Descrizione and CalcRitAcconto, or the property access throws at
    ''' run time.
    ''' </summary>
    Public Sub InsDettagliDocIncluso(ByVal vis_Dettagli As Object, ByVal intIDDocIncluso As Integer, ByVal intIDTipoDocIncluso As Integer, ByVal strDescrizioneDocIncluso As String)
        Dim intIDRiga As Integer

        Dim intNRow As Integer = 0
        Dim intIDDocumento As Integer
        Dim curImporto As Decimal
        Dim intIDCodIva As Integer
        Dim intIDTipoConto As Integer
        Dim strDescrizione As String
        Dim bCalcRitAcconto As Boolean


        For Each row In vis_Dettagli

            intIDRiga = row.IDRiga
            intIDDocumento = row.IDDocumento
            curImporto = row.Importo
            intIDCodIva = row.IDCodiceIva
            intIDTipoConto = row.IDTipoCOnto
            strDescrizione = row.Descrizione
            bCalcRitAcconto = row.CalcRitAcconto

            ' The target row is read again from RowCount on each pass. The increment at the end of
            ' the loop is always overwritten here.
            intNRow = Me.dgDettagli.RowCount

            Me.dgDettagli.Rows.Add()
            Me.dgDettagli(0, intNRow).Value = intIDRiga
            Me.dgDettagli(1, intNRow).Value = intIDDocumento
            Me.dgDettagli(nCol_Importo4Dec, intNRow).Value = curImporto
            Me.dgDettagli(nCol_IDCodIva, intNRow).Value = intIDCodIva
            Me.dgDettagli(6, intNRow).Value = Trim(strDescrizione)
            Me.dgDettagli(nCol_IDTipoConto, intNRow).Value = intIDTipoConto
            Me.dgDettagli(nCol_CalcRitAcconto, intNRow).Value = bCalcRitAcconto

            Me.dgDettagli("col_IDDocIncluso", intNRow).Value = intIDDocIncluso
            Me.dgDettagli("col_IDTipoDocIncluso", intNRow).Value = intIDTipoDocIncluso
            ' CalcoliInDettagli runs on each row as soon as it is filled. For this reason every
            ' column it might read is set first.
            CalcoliInDettagli(intNRow)
            intNRow = intNRow + 1
        Next row
        Exit Sub

    End Sub
    ''' <summary>
    ''' Same removal as the Elimina click in dgDocInclusi_CellClick. It acts on the current cell's
    ''' row whatever the column, and it lets exceptions propagate instead of showing them in a
    ''' message box.
    ''' </summary>
    Public Sub EliminaDocIncluso()
        Dim nRiga As Integer
        Dim nColonna As Integer

        Dim IDDocIncluSo As Integer
        Dim IDTipoDocIncluso As Integer

        If Me.dgDocInclusi.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim colonnaCorrente As DataGridViewCell = Me.dgDocInclusi.CurrentCell

        ' proprietà read-only
        nColonna = colonnaCorrente.ColumnIndex
        nRiga = colonnaCorrente.RowIndex

        Me.dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect


        ' The ID and type are captured before the row is removed, because they drive the selection
        ' of matching detail rows below.
        IDDocIncluSo = Me.dgDocInclusi(1, nRiga).Value
        IDTipoDocIncluso = Me.dgDocInclusi(2, nRiga).Value

        Me.dgDocInclusi.Rows.RemoveAt(nRiga)

        Dim k As Integer
        k = 0
        Do While k < Me.dgDettagli.RowCount
            If Me.dgDettagli("col_IDDocIncluso", k).Value = IDDocIncluSo And Me.dgDettagli("col_IDTipoDocIncluso", k).Value = IDTipoDocIncluso Then
                Me.dgDettagli.Rows(k).Selected = True
            End If
            k = k + 1
        Loop

        'CICLO PER CANCELLARE LE RIGHE SELEZIONATE
        Dim row As DataGridViewRow

        For Each row In Me.dgDettagli.SelectedRows
            Dim riga As Integer = row.Index
            Me.dgDettagli.Rows.RemoveAt(riga)

        Next


        Me.dgDettagli.SelectionMode = DataGridViewSelectionMode.CellSelect

        ' With no details left, the instalments are cleared, and so the recalculation and the
        ' instalment rebuild are skipped.
        If Me.dgDettagli.RowCount = 0 Then
            Me.dgRatePagamenti.Rows.Clear()
        End If

        If Me.dgRatePagamenti.RowCount <> 0 Then
            CalcoloTotali()

            If Registra = True Then
                InserisciRateInCollection()
            End If
        End If


    End Sub

    Private Sub btnEscludiSelezionato_Click(sender As Object, e As EventArgs) Handles btnEscludiSelezionato.Click
        EliminaDocIncluso()
        ' CalcoloTotali runs here in every case. EliminaDocIncluso only recalculates while
        ' instalment rows exist.
        CalcoloTotali()
    End Sub


    ''' <summary>
    ''' Saves the credit note. The steps run in this order: checks, field parsing, paid status and
    ''' total-balance date, demo limit, user confirmation and duplicate-number check, a fresh
    ''' number, the header insert, the new ID, then details, payments, attachments, earlier
    ''' documents and open lists.
    ''' </summary>
    Public Sub Inserisci()
        Dim intLivPrezzo As Integer

        Dim DataFattura As Date?

        Dim strIDRegDoc As String
        Dim strNumDoc As String
        Dim intIDPagamento As Integer
        Dim intTipoContatto As Integer
        Dim intIDContatto As Integer

        Dim dblSconto As Single
        Dim dblSconto1 As Single
        Dim curNettoAPagare As Decimal
        Dim curTotIvato As Decimal
        Dim curTotImponibile As Decimal
        Dim curTotIVA As Decimal
        Dim curAcconto As Decimal


        If Me.dgDettagli.RowCount = 0 Then
            MessageBox.Show("Non sono presenti i dettagli del documento! Impossibile salvare!", "Attenzione",
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        DataDocumento = Me.dteDataRegDoc.Value.Date
        DataFattura = Me.dteDataFattura.Value.Date

        ' If the user declines a change of registration year, nothing is saved. The year is taken
        ' only after this confirmation.
        If ConfermaCambioAnnoRegistrazione(DataDocumento) = False Then
            Exit Sub
        End If

        intAnnoDocumento = DataDocumento.Year

        ' intLivPrezzo holds the supplier ID from txtIDFornitore. It is passed as the third
        ' argument of SQL_RegistraNuovoDoc and to SQL_RecuperaIDCategoriaCliente.
        intLivPrezzo = Convert.ToInt32(Me.txtIDFornitore.Text)

        ImpostaRitAccTrue_False()

        If Len2(Me.txtPercRitAcconto.Text) = 0 Then
            dblSconto = 0
        Else
            dblSconto = Convert.ToSingle(Me.txtPercRitAcconto.Text)
        End If
        ' An empty base percentage for withholding means 100, so the withholding applies to the
        ' whole taxable amount. An empty withholding rate means 0.
        If Len2(Me.txtPercRitAccSuImp.Text) = 0 Then
            dblSconto1 = 100
        Else
            dblSconto1 = Convert.ToSingle(Me.txtPercRitAccSuImp.Text)
        End If

        If Len2(Me.txtNettoAPagare.Text) = 0 Then
            curNettoAPagare = 0
        Else
            curNettoAPagare = Convert.ToDecimal(Me.txtNettoAPagare.Text)
        End If


        If Len2(Me.cmbPagamento.Text) = 0 Then
            intIDPagamento = 0
        Else
            intIDPagamento = Convert.ToInt32(Me.cmbPagamento.SelectedValue)
        End If

        If Len2(Me.txtTotIvato.Text) = 0 Then
            curTotIvato = 0
        Else
            curTotIvato = Convert.ToDecimal(Me.txtTotIvato.Text)
        End If
        If Len2(Me.txtTotImponibile.Text) = 0 Then
            curTotImponibile = 0
        Else
            curTotImponibile = Convert.ToDecimal(Me.txtTotImponibile.Text)
        End If
        If Len2(Me.txtTotIVA.Text) = 0 Then
            curTotIVA = 0
        Else
            curTotIVA = Convert.ToDecimal(Me.txtTotIVA.Text)
        End If

        If Len2(Me.txtAcconto.Text) = 0 Then
            curAcconto = 0
        Else
            curAcconto = Convert.ToDecimal(Me.txtAcconto.Text)
        End If

        If Len2(Me.txtIDTipologiaSoggetto.Text) = 0 Then
            intIDContatto = 0
        Else
            intIDContatto = Convert.ToInt32(Me.txtIDTipologiaSoggetto.Text)
        End If

        If Len2(Me.txtTipoContatto.Text) = 0 Then
            intTipoContatto = 0
        Else
            intTipoContatto = Convert.ToInt32(Me.txtTipoContatto.Text)
        End If

        ' strNumDoc is the number suffix. When empty it stays Nothing, and Trim turns it into ""
        ' when the registration ID is built.
        If Len2(Me.cmbNr2.Text) = 0 Then
            strNumDoc = Nothing
        Else
            strNumDoc = Trim(Me.cmbNr2.Text)
        End If


        strIDRegDoc = Trim(Me.txtNumDoc.Text) & Trim(strNumDoc)

        Dim strNumeroFattura As String

        strNumeroFattura = Trim(Me.txtNumFatt.Text)


        Dim decSaldo As Decimal

        decSaldo = Convert.ToDecimal(txtDaSaldare.Text)
        Dim bOper As Boolean

        ' A remaining balance of exactly 0 marks the note as paid. For example, DaSaldare 0,00
        ' sets opzPagato to True; 12,50 sets it to False.
        If decSaldo = 0 Then
            bOper = True
        Else
            bOper = False
        End If

        'controllo se è pagato
        Me.opzPagato.Checked = bOper

        'Calcolo della data di saldo totale
        Dim dataSaldoTotFattNC As Date?
        ' If the total-balance date cannot be read, the method stops before anything is written.
        ' The value left in dataSaldoTotFattNC is later passed to SQL_AggiornaDataSaldoTotNeiDoc.
        If TryLeggiDataSaldoDocumento(dataSaldoTotFattNC) = False Then
            Exit Sub
        End If

        ' When the demo entry limit for this document type is reached, a warning is shown and a
        ' browser launch is attempted. A launch error is ignored, and the method stops without
        ' saving.
        If ModSQL_AggDocumenti.LimiteMaxInserimentoSuperato(intTipoDocumento) Then
            MessageBox.Show("Hai superato il limite massimo di inserimento per la versione DEMO" & vbCrLf _
                            & "Per acquistare la versione completa contattare EvralixSoftware " & vbCrLf _
                            & "email: info@software.example sito web: http://www.software.example", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Try
                System.Diagnostics.Process.Start("http://www.software.example")
            Catch ex As Exception
            End Try

            Exit Sub
        Else
            If MessageBox.Show("Confermi la registrazione del Documento?", My.Application.Info.Title,
                                MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                ' The duplicate-number check comes after the user confirms and before the wait
                ' cursor. A clash leaves the form unchanged.
                If VerificaEsistNumDoc() = True Then
                    Exit Sub
                End If

                Me.Cursor = Cursors.WaitCursor
                Attendere.Show()

                ' Currency, cash, transport and extra-withholding values this form does not
                ' collect are passed as empty strings or zeros.
                Dim strCodValuta As String = ""
                Dim strDesValuta As String = ""
                Dim ImpValuta As Decimal = 0
                Dim strProtCassa As String = ""
                Dim intIDProgrCassa As Integer = 0
                Dim strDescrizioneCassa As String = ""
                Dim decSpeseTraspInclaIVA As Decimal = 0
                Dim decSpeseTraspSoloImponib As Decimal = 0
                Dim strTipoCassa As String = "0"
                Dim DatSpeseTrasp As String = ""
                Dim dblCalcContrTrasp As Decimal = 0
                Dim decCalcIvaContrTrasp As Decimal = 0
                Dim decRitAccontoInSoloImp As Decimal = If(Len2(txtRitAccontoSuImp.Text) = 0, 0D, CDec(txtRitAccontoSuImp.Text))
                Dim decRitAccMaggiorato As Decimal = 0
                Dim decRitAccAggiuntiva As Decimal = 0
                Dim decSaldato As Decimal = Convert.ToDecimal(txtSaldato.Text)
                Dim strIDSaldacontoAutoreDoc As String = ""
                Dim intNumDoc2 As Integer = 0

                ' The net amount read earlier is replaced here: VAT-inclusive total minus the
                ' withholding on the taxable amount. For example, 1220,00 minus 40,00 gives
                ' 1180,00.
                curNettoAPagare = curTotIvato - decRitAccontoInSoloImp

                ' The number is fetched again at save time and written back to txtNumDoc. The
                ' registration ID is then rebuilt from it, for example "15" with suffix "/A" gives
                ' "15/A", and "15" with no suffix stays "15".
                Me.txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, strNumDoc, intTipoDocumento)

                strIDRegDoc = Trim(Me.txtNumDoc.Text) & Trim(strNumDoc)

                Dim strIDCassa As String
                strIDCassa = Trim(_IdentificativoCASSA())

                Dim intIDCatCliente As Integer
                intIDCatCliente = Mod_FunzioniSQL.SQL_RecuperaIDCategoriaCliente(intLivPrezzo)

                Dim blnFattAgg As Boolean = False
                Dim blnRitAcca As Boolean = False
                Dim intIDRitAcca As Integer = 0
                Dim intIDUtenteModifica As Integer = 0
                Dim decRitAccRipartito As Decimal = 0
                Dim desNote1 As String = Trim(Me.txtLibero1.Text)
                Dim desNote2 As String = Trim(Me.txtLibero2.Text)
                Dim desNote3 As String = Trim(Me.txtLibero3.Text)
                Dim nCopieStampa As Integer = 0
                Dim DataDoc As String = DataPerDescrizione(DataFattura)
                Dim DataReg As String = DataPerDescrizione(DataDocumento)
                Dim DatOraChiusuraRic As Date?
                DatOraChiusuraRic = Nothing

                ' The arguments are positional. Changing the order or count of these arguments
                ' must match the SQL_RegistraNuovoDoc signature exactly.
                SQL_RegistraNuovoDoc(intTipoDocumento, "", intLivPrezzo, intTipoContatto,
                intIDContatto, Trim(Me.txtNomInModifica.Text),
                strIndirizzo, strCitta, strProvincia, strCAP,
                strNazione, strPiva, strCF, strRagSoc2, strIndirizzo2, strCitta2, strProvincia2, strCAP2, strNazione2, intNumDoc2,
                Convert.ToInt32(Trim(Me.txtNumDoc.Text)), strNumDoc, strIDRegDoc, intAnnoDocumento, DataDocumento, Me.cmbPagamento.Text, "",
                "", "", "", "", strDesValuta, ImpValuta, curTotImponibile,
                curTotIVA, curTotIvato, curNettoAPagare, strTipoCassa, Trim(Me.txtNotaDescrizione.Text), Nothing,
                strProtCassa, intIDPagamento, VariabiliGlobali.intIDUtenteConnesso, intIDProgrCassa, strDescrizioneCassa,
                decSpeseTraspInclaIVA, decSpeseTraspSoloImponib, DatSpeseTrasp, dblCalcContrTrasp, decCalcIvaContrTrasp,
                dblSconto, dblSconto1, decRitAccontoInSoloImp, decRitAccMaggiorato, decRitAccAggiuntiva, decSaldato,
                decSaldo, curAcconto, bOper, strNumeroFattura, DataFattura, strIDSaldacontoAutoreDoc, DatOraChiusuraRic, strIDCassa, strCodValuta,
                False, intIDCatCliente, blnFattAgg, blnRitAcca, intIDRitAcca,
                "", 0, intIDUtenteModifica, 0, decRitAccRipartito, 0D,
                Me.opzInsPrzIvato.Checked, desNote1, desNote2, desNote3, nCopieStampa, "")

                Dim intIDRegDoc As Integer

                'RECUPERO IL CODICE DELL'ULTIMA FATTURA
                intIDRegDoc = SQL_UltimoIDDocRegistrato(intTipoDocumento, strIDCassa)

                Me.txtIDFattura.Text = intIDRegDoc
                intIDFattura = intIDRegDoc

                Dim strIdentificativo As String = ModSQL_AggDocumenti.DSFiltraDescrDocumento(intTipoDocumento)

                ' Builds a description such as "<type> N° 123 (Supplier)  del <date> - Reg. Doc.
                ' N. 15 effettuato il <date>". It is passed to the payment rows.
                Dim DescrDocDoc As String = strIdentificativo & " N° " &
                Trim(Me.txtNumFatt.Text) & " (" & Trim(Me.txtNomInModifica.Text) & ")  del " & DataDoc &
                " - Reg. Doc. N. " & Me.txtNumDoc.Text & " effettuato il " & DataReg

                ScriviNeiDettagli(intIDRegDoc)
                ScriviNeiPagamenti(intIDRegDoc, DescrDocDoc)

                LeggiFileAllegatiInDgERegistra()

                'AGGIORNAMENTO DEL SALDO DATA SALDO TOT NEI DOCUMENTI PRECEDENTI SALDATI
                SQL_AggiornaDataSaldoTotNeiDoc(intIDRegDoc, curNettoAPagare, dataSaldoTotFattNC)

                If VerificaFormAperto("Form_RiepilogoSaldo") = True Then
                    ' The owner form is refreshed only when it is the balance summary. This call
                    ' is not wrapped in a Try.
                    Dim vis As Form_RiepilogoSaldo = TryCast(Me.Owner, Form_RiepilogoSaldo)
                    If vis IsNot Nothing Then
                        vis.filtra()
                    End If
                End If

                Dim numdoc As String = Trim(Me.txtNumDoc.Text)

                'AGGIORNO I DOCUMENTI UNA VOLTA REGISTRATO UN MOV DI CASSA
                Try
                    If VerificaFormAperto("ArchivioDocumenti") = True Then
                        Dim vis As ArchivioDocumenti = Me.Owner
                        vis.FiltraRecord()
                    End If
                Catch ex As Exception

                End Try

                ' The wait cursor and the Attendere window are closed only on this success path.
                Me.Cursor = Cursors.Default

                Attendere.Close()

                MessageBox.Show("Il documento è stato registrato con il numero: " & numdoc)

                ' Switches the form to edit mode. From now on, removing documents no longer
                ' rebuilds instalments through InserisciRateInCollection.
                Registra = False
                Me.btnRegistra.Text = "Modifica"

                Me._dataRegistrazioneOriginale = DataDocumento
                Me._dataDocumentoFornitoreOriginale = DataFattura

            End If
        End If
    End Sub

End Class
