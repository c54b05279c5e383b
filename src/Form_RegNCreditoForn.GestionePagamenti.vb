Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports Bukimedia.PrestaSharp.Extensions
Imports ClosedXML.Excel
Imports GalsaNor.PubblicoDB
Imports GalsaNor.PubblicoDB.PubblicoDB
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.Logging
Imports Microsoft.Win32
Imports Saraff.Twain.TWAIN
Imports Zen.Barcode

Partial Public Class Form_RegNCreditoForn
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Recomputes the payment summary from the instalment grid and updates the settled state.
  ''' Incoming rows add and outgoing rows subtract. For example, with a net of 1000, a settled
  ''' incoming row of 600 and a settled outgoing row of 100, the paid amount is 500 and the amount
  ''' due is 500. It reads only the grid and txtNetoAPagare, so it can be called again safely after
  ''' any dialog edit.
  ''' </summary>
  Public Sub RicalcolaSaldoPagamenti()
    Try

      ' Holds the net amount minus the paid amount. It goes negative when more has been paid than
      ' the document total.
      Dim decBilanciareAvere As Decimal = 0
      Dim decPagatoDare As Decimal = 0
      Dim decTotAcconto As Decimal = 0
      Dim decTotEntSaldato As Decimal = 0
      Dim decTotEntDaSaldare As Decimal = 0
      Dim decTotRateEntrata As Decimal = 0
      Dim decTotUscSaldato As Decimal = 0
      Dim decTotUscDaSaldare As Decimal = 0
      Dim decTotRateUscita As Decimal = 0
      Dim decTotRate As Decimal = 0

      ' The net to pay is read from the text box, so that box must already be filled before this
      ' runs.
      Dim decNettoAPagare As Decimal = DbDecimal(txtNettoAPagare.Text)

      ' Set only when at least one real row exists. A document with no payment rows always ends up
      ' unsettled, even when its net is zero.
      Dim hasRows As Boolean = False

      For Each r As DataGridViewRow In dgRatePagamenti.Rows

        ' The placeholder row for new entries has empty cells and is left out of every total.
        If r.IsNewRow Then Continue For

        hasRows = True

        Dim isAcconto As Boolean = DbBoolean(GetGridCellValue(r, "dgAcconto"))
        Dim isSaldato As Boolean = DbBoolean(GetGridCellValue(r, "dgSaldato"))
        Dim isEntrata As Boolean = DbBoolean(GetGridCellValue(r, "dgEntrata"))
        Dim isUscita As Boolean = DbBoolean(GetGridCellValue(r, "dgUscita"))

        Dim decImportoRata As Decimal = DbDecimal(GetGridCellValue(r, "dgImportoRata"))
        Dim decImportoSaldato As Decimal = DbDecimal(GetGridCellValue(r, "dgImportoSaldato"))
        Dim decImportoResiduo As Decimal = DbDecimal(GetGridCellValue(r, "dgImportoResiduo"))

        ' Down payments are counted by their settled amount whatever their direction. The same row
        ' also counts toward the incoming or outgoing totals below.
        If isAcconto Then
          decTotAcconto += decImportoSaldato
        End If

        ' A settled row adds its settled amount to the paid total. An unsettled row adds nothing
        ' to the paid total, even if part of it has already been paid. A row flagged as neither
        ' incoming nor outgoing counts only toward the down payment total.
        If isEntrata Then
          If isSaldato Then
            decTotEntSaldato += decImportoSaldato
          Else
            decTotEntDaSaldare += decImportoResiduo
          End If

          decTotRateEntrata += decImportoRata
        End If

        If isUscita Then
          If isSaldato Then
            decTotUscSaldato += decImportoSaldato
          Else
            decTotUscDaSaldare += decImportoResiduo
          End If

          decTotRateUscita += decImportoRata
        End If

      Next

      ' The paid amount is incoming settled minus outgoing settled, for example 600 - 100 = 500.
      decPagatoDare = decTotEntSaldato - decTotUscSaldato

      ' The amount due is the net minus the paid amount, for example 1000 - 500 = 500. A value of
      ' zero or below marks the document as settled further down.
      decBilanciareAvere = decNettoAPagare - decPagatoDare

      ' The instalment total is incoming instalments minus outgoing ones. It is compared with the
      ' net below.
      decTotRate = decTotRateEntrata - decTotRateUscita

      ' Every total is shown with the SQL_intNumDecTotDoc decimal places.
      txtAcconto.Text = FormatNumber(decTotAcconto, SQL_intNumDecTotDoc)
      txtTotImportoPagamento.Text = FormatNumber(decNettoAPagare, SQL_intNumDecTotDoc)

      txtSaldato.Text = FormatNumber(decPagatoDare, SQL_intNumDecTotDoc)
      txtDaSaldare.Text = FormatNumber(decBilanciareAvere, SQL_intNumDecTotDoc)

      txtTotImportoRate.Text = FormatNumber(decTotRate, SQL_intNumDecTotDoc)

      ' With instalments of 1200 against a net of 1000, a blue note shows an excess of 200. With
      ' 800, a red note shows a difference of 200. When they are equal, the note is hidden and the
      ' total is shown in black. The check uses unrounded decimals, so a gap smaller than the
      ' shown precision still shows a note.
      If decTotRate > decNettoAPagare Then
        lblNotaRate.Visible = True
        lblNotaRate.Text = "Tot. rate è maggiore del Tot. del documento" & vbCrLf & "Eccedenza: " & FormatNumber(decTotRate - decNettoAPagare, SQL_intNumDecTotDoc)
        lblNotaRate.ForeColor = Color.Blue
        txtTotImportoRate.ForeColor = Color.Blue
      ElseIf decTotRate < decNettoAPagare Then
        lblNotaRate.Visible = True
        lblNotaRate.Text = "Tot. rate è inferiore al Tot. del documento" & vbCrLf & "Differenza: " & FormatNumber(decNettoAPagare - decTotRate, SQL_intNumDecTotDoc)
        lblNotaRate.ForeColor = Color.Red
        txtTotImportoRate.ForeColor = Color.Red
      Else
        lblNotaRate.Text = Nothing
        lblNotaRate.Visible = False
        txtTotImportoRate.ForeColor = Color.Black
      End If

      If hasRows Then

        ' An overpaid document (amount due below zero) also counts as settled.
        If decBilanciareAvere <= 0 Then
          opzDocSaldato.Checked = True
          panInfoPagDoc.BackColor = Color.LightGreen
          linkModDataSaldoDoc.Visible = True

          ' The settlement date is filled only when the field is empty, so a date the user typed
          ' is kept.
          If MaskedDateIsEmpty(txtDataSaldoDoc) Then
            Dim dataMax As Date? = Nothing

            ' Finds the latest payment date, comparing only the date part and skipping rows
            ' without one. For example, 10/03 and 25/03 give 25/03.
            For Each r As DataGridViewRow In dgRatePagamenti.Rows
              If r.IsNewRow Then Continue For

              Dim dtPagamento As Date? = ToNullableDate(GetGridCellValue(r, "dgDataPagamento"))

              If dtPagamento Is Nothing Then Continue For

              If dataMax Is Nothing OrElse dtPagamento.Value.Date > dataMax.Value.Date Then
                dataMax = dtPagamento.Value.Date
              End If
            Next

            ' If no row has a payment date, the document goes back to unsettled even though its
            ' balance is zero or below.
            If dataMax IsNot Nothing Then
              txtDataSaldoDoc.Text = dataMax.Value.ToString("dd/MM/yyyy")
            Else
              opzDocSaldato.Checked = False
              panInfoPagDoc.BackColor = Color.Salmon
              linkModDataSaldoDoc.Visible = False
              ' "  /  /" is the text of the empty date mask. The button handler compares against
              ' the same value to detect a missing settlement date.
              txtDataSaldoDoc.Text = "  /  /"
            End If
          End If
        Else
          opzDocSaldato.Checked = False
          panInfoPagDoc.BackColor = Color.Salmon
          linkModDataSaldoDoc.Visible = False
          txtDataSaldoDoc.Text = "  /  /"
        End If

      Else
        ' With no payment rows, the document is always shown as unsettled.
        opzDocSaldato.Checked = False
        panInfoPagDoc.BackColor = Color.Salmon
        linkModDataSaldoDoc.Visible = False
        txtDataSaldoDoc.Text = "  /  /"
      End If

    Catch ex As Exception
      ' The error is shown but not thrown again, so any fields already updated before the failure
      ' keep their new values.
      MessageBox.Show("Errore durante il ricalcolo del saldo pagamenti." & vbCrLf & ex.Message, "Ricalcolo pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  ''' <summary>
  ''' Opens the payment dialog in INSERIMENTO mode for a new instalment, shows it modally, then
  ''' recalculates the summary.
  ''' </summary>
  Private Sub btnAggiungiPagamento_Click(sender As Object, e As EventArgs) Handles btnAggiungiPagamento.Click
    Dim intIDDoc As Integer
    Dim intIDFornitore As Integer

    ' Stops here when VerificaInserimentoFornitore returns False.
    If Not VerificaInserimentoFornitore() Then Exit Sub

    If dgDettagli.RowCount = 0 Then
      MessageBox.Show("Non sono presenti voci!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      Exit Sub
    End If

    Dim frmPagamento As Form_Pagamento = New Form_Pagamento

    frmPagamento.Owner = Me

    frmPagamento.PopolaTipoPagamentoFattPA()
    frmPagamento.cmbTipoPagamento.Text = Nothing

    intIDDoc = 000
    ' The supplier ID text must hold an integer, because Convert.ToInt32 throws on empty or
    ' non-numeric text.
    intIDFornitore = Convert.ToInt32(txtIDFornitore.Text)

    Dim intTipoContoPagamento As Integer = 0

    Dim strNomInModifica As String = Trim(txtNomInModifica.Text)
    Dim dtDataPagam As Date = Nothing
    Dim dtDataScadenza As Date = Nothing
    Dim decSetupImportoRata As Decimal = Nothing
    Dim decImportoRata As Decimal = Nothing
    Dim intIDModPagamento As Integer
    Dim intIDMandatoSDD As Integer
    Dim strAccreditoInConto As String
    ' A new payment starts as incoming (Entrata True, Uscita False).
    Dim bitEntrata As Boolean = True
    Dim bitUscita As Boolean = False
    Dim strNumDoc As String = Trim(txtNumDoc.Text)
    Dim strDescrDoc As String
    Dim dtDataDoc As Date
    Dim dtDataSaldoDoc As Date? = Nothing
    Dim intProrogato As Integer = 0
    Dim strNotePagamento As String = ""
    Dim dtDataProrogato As Date? = Nothing
    Dim bitProrogaSospesa As Boolean = False

    ' When no payment method is chosen, ID 0 is used.
    If Len2(cmbPagamento.Text) = 0 Then
      intIDModPagamento = 0
    Else
      intIDModPagamento = CInt(cmbPagamento.SelectedValue)
      strAccreditoInConto = (SQL_AccreditoIn_InTabModalitaPagamento(intIDModPagamento))
    End If

    intIDMandatoSDD = VariabiliGlobali.cl.IDContoPerModalitàPag(intIDModPagamento, CStr(intProrogato))

    ' An empty invoice ID is passed to the dialog as 0.
    If Len2(txtIDFattura.Text) = 0 Then
      intIDDoc = 0
    Else
      intIDDoc = Convert.ToInt32(txtIDFattura.Text)
    End If

    strDescrDoc = "Fattura Forntitore N° " & Trim(txtNumFatt.Text) & "- " & dteDataFattura.Text
    ' The invoice date text must be a valid date, because CDate throws otherwise.
    dtDataDoc = CDate(dteDataFattura.Text)

    ' The empty-mask text means no settlement date is passed.
    If txtDataSaldoDoc.Text = "  /  /" Then
      dtDataSaldoDoc = Nothing
    Else
      dtDataSaldoDoc = CDate(Trim(txtDataSaldoDoc.Text))
    End If


    ' The document ID is set on the dialog before VisualizzaDati is called.
    frmPagamento._IDDocumento = intIDDoc

    'Visualizza dati
    frmPagamento.VisualizzaDati(intTipoContoPagamento, intIDDoc, intTipoDocumento, strNomInModifica, strDescrDoc, dtDataDoc, strNumDoc,
                                    dtDataPagam,
                                    decSetupImportoRata, intIDModPagamento, intIDMandatoSDD, dtDataScadenza, strAccreditoInConto, False, CDec(txtTotImportoPagamento.Text), "INSERIMENTO",
                                    CDec(txtSaldato.Text), CDec(txtDaSaldare.Text), intIDFornitore, decImportoRata, bitEntrata, bitUscita, dtDataSaldoDoc, intProrogato,
                                    strNotePagamento, Nothing, dtDataProrogato, bitProrogaSospesa, 0)

    'imposta bottone Inserisci visibile
    frmPagamento.btnConfermaPagato.Text = "Inserisci"
    ' Runs after VisualizzaDati has loaded the document total, the paid amount and the amount due
    ' into the dialog.
    frmPagamento.CalcolaRataInizialePerInserimento()
    frmPagamento.ShowDialog()

    ' The dialog result is not checked, so the summary is recalculated whether the user confirmed
    ' or cancelled.
    RicalcolaSaldoPagamenti()

  End Sub

  ''' <summary>
  ''' A double click on the grid opens the same edit path as the edit button.
  ''' </summary>
  Private Sub dgRatePagamenti_DoubleClick(sender As Object, e As EventArgs) Handles dgRatePagamenti.DoubleClick
    ApriFormGestPagamento()
  End Sub

  Private Sub btnModificaPagamento_Click(sender As Object, e As EventArgs) Handles btnModificaPagamento.Click
    ApriFormGestPagamento()
  End Sub

  ''' <summary>
  ''' Opens the payment dialog in MODIFICA mode for the grid's current row. It passes that row's
  ''' values and the document totals, then recalculates the summary when the dialog closes.
  ''' </summary>
  Public Sub ApriFormGestPagamento()

    Try

      ' These guards leave without doing anything when the grid is empty, has no current cell, the
      ' index is out of range, or the current row is the new-entry placeholder.
      If dgRatePagamenti.RowCount = 0 Then Exit Sub
      If dgRatePagamenti.CurrentCell Is Nothing Then Exit Sub

      Dim numRowCliccato As Integer = dgRatePagamenti.CurrentCell.RowIndex

      If numRowCliccato < 0 OrElse numRowCliccato >= dgRatePagamenti.Rows.Count Then Exit Sub
      If dgRatePagamenti.Rows(numRowCliccato).IsNewRow Then Exit Sub

      Dim row As DataGridViewRow = dgRatePagamenti.Rows(numRowCliccato)
      Dim frmPagamento As Form_Pagamento = New Form_Pagamento()

      frmPagamento.Owner = Me
      frmPagamento.PopolaTipoPagamentoFattPA()
      frmPagamento.cmbTipoPagamento.Text = Nothing
      ' The clicked row index is passed to the dialog through its txtNumRiga box.
      frmPagamento.txtNumRiga.Text = numRowCliccato.ToString()

      Dim intIDPagamento As Integer = 0
      Dim intIDFornitore As Integer = DbInteger(txtIDFornitore.Text)
      Dim strNomInModifica As String = SafeText(txtNomInModifica.Text).Trim()
      ' txtIDFattura.Text = dbo.TabPagamenti.IDDocumento che coincide con txtIDFattura.Text che coincide con dbo.TabRigheContabili.IDDocumento
      ' (ID della Fattura Fornitore nei Pagamenti da qualsiasi documento verso la Fattura Fornitore)
      Dim intIDDocPerPagam As Integer = DbInteger(txtIDFattura.Text)
      ' Quando un pagamento è creato in un documento Fattura Fornitore o simili, il tipo del pagamento è = 13 (fattura fornitore)
      Dim intTipoDocPagamento As Integer = 13
      ' This also overwrites the form-level intTipoDocumento with 13. ScriviNeiPagamenti later
      ' replaces it with each row's own type.
      intTipoDocumento = intTipoDocPagamento
      'using a DataGridView, the rows are read from the grid
      Dim intTipoContoPagamento As Integer = DbInteger(GetGridCellValue(row, "dgTipoConto"))
      ' The dialog's document date comes from the registration date picker, while the description
      ' below uses the invoice date. Without a valid registration date, the edit is refused.
      Dim dtDataDoc As Date? = ToNullableDate(dteDataRegDoc.Value)

      If dtDataDoc Is Nothing Then
        MessageBox.Show("La data del documento non è valida.", "Gestione pagamento", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Exit Sub
      End If

      Dim strDescrDoc As String
      Dim strDescrPagamento As String = SafeText(GetGridCellValue(row, "dgTipoPagamento")).Trim()
      Dim dtDataPagam As Date? = ToNullableDate(GetGridCellValue(row, "dgDataRata"))
      Dim dtDataPagamIncasso As Date? = ToNullableDate(GetGridCellValue(row, "dgDataPagamento"))
      Dim dtDataVersAssegni As Date? = ToNullableDate(GetGridCellValue(row, "ColDataVersAssegni"))
      Dim decSetupImportoRata As Decimal = DbDecimal(GetGridCellValue(row, "dgImportoRata"))
      ' The residual amount goes into decImportoRata and the settled amount into decImporto.
      ' VisualizzaDati receives them in those positions.
      Dim decImportoRata As Decimal = DbDecimal(GetGridCellValue(row, "dgImportoResiduo"))
      Dim decImporto As Decimal = DbDecimal(GetGridCellValue(row, "dgImportoSaldato"))
      Dim intIDModPagamento As Integer = DbInteger(GetGridCellValue(row, "dgIDModPagamento"))
      ' The grid's payment ID is read here and becomes the dialog's _IDPagamento below.
      Dim intIDMandatoSDD As Integer = DbInteger(GetGridCellValue(row, "dgIDPagamento"))
      Dim strAccreditoInConto As String = SafeText(GetGridCellValue(row, "dgAccreditoInConto")).Trim()
      Dim strNotePagamento As String = SafeText(GetGridCellValue(row, "dgNote")).Trim()
      Dim bitSaldato As Boolean = DbBoolean(GetGridCellValue(row, "dgSaldato"))
      Dim bitEntrata As Boolean = DbBoolean(GetGridCellValue(row, "dgEntrata"))
      Dim bitUscita As Boolean = DbBoolean(GetGridCellValue(row, "dgUscita"))
      Dim bitAssegnoIncassato As Boolean = DbBoolean(GetGridCellValue(row, "ColAssegnoIncassato"))
      Dim bitAcconto As Boolean = DbBoolean(GetGridCellValue(row, "dgAcconto"))
      ' The down payment flag is passed to the dialog and also picks its label, "Acconto" or
      ' "Scadenza".
      frmPagamento.bitAcconto = bitAcconto

      If bitAcconto Then
        frmPagamento.lblTipoPagamento.Text = "Acconto"
      Else
        frmPagamento.lblTipoPagamento.Text = "Scadenza"
      End If

      Dim strNumDoc As String = Trim(txtNumDoc.Text)
      ' The invoice date is formatted as dd/MM/yyyy. When there is no date, the description ends
      ' with an empty date part.
      Dim dtDataFattura As Date? = ToNullableDate(dteDataFattura.Value)
      Dim strDataDoc As String = ""

      If dtDataFattura IsNot Nothing Then
        strDataDoc = dtDataFattura.Value.ToString("dd/MM/yyyy")
      End If

      strDescrDoc = "Fattura Fornitore N° " & Trim(txtNumFatt.Text) & " - " & strDataDoc
      Dim dtDataSaldoDoc As Date? = Nothing

      ' A settlement date is passed only when the mask is not empty.
      If Not MaskedDateIsEmpty(txtDataSaldoDoc) Then
        dtDataSaldoDoc = ToNullableDate(txtDataSaldoDoc.Text)
      End If

      ' The extension count is always 0 on this path.
      Dim intProrogato As Integer = 0
      Dim decTotDoc As Decimal = DbDecimal(txtTotImportoPagamento.Text)
      Dim decSaldato As Decimal = DbDecimal(txtSaldato.Text)
      Dim decDaSaldare As Decimal = DbDecimal(txtDaSaldare.Text)

      ' Both IDs are set on the dialog before VisualizzaDati is called.
      frmPagamento._IDPagamento = intIDMandatoSDD
      frmPagamento._IDDocumento = intIDDocPerPagam

      ' strDescrDoc viene passata in questa funzione
      frmPagamento.VisualizzaDati(intIDPagamento, intIDDocPerPagam, intTipoDocPagamento, strNomInModifica, strDescrDoc, dtDataDoc, strNumDoc,
                                     dtDataPagam,
                                     decSetupImportoRata, intIDModPagamento, intTipoContoPagamento, dtDataPagamIncasso, strAccreditoInConto, bitSaldato, decTotDoc, "MODIFICA",
                                     decSaldato, decDaSaldare, intIDFornitore, decImporto, bitEntrata, bitUscita, dtDataSaldoDoc, intProrogato,
                                     strNotePagamento, strDescrPagamento, dtDataVersAssegni, bitAssegnoIncassato, decImportoRata)

      ' The button text and the yellow background mark the dialog as an edit rather than an
      ' insert.
      frmPagamento.btnConfermaPagato.Text = "Modifica"
      frmPagamento.BackColor = Color.LightYellow

      frmPagamento.ShowDialog()

      ' The summary is recalculated after the dialog closes, whatever the dialog result.
      RicalcolaSaldoPagamenti()

    Catch ex As Exception
      MessageBox.Show("Errore durante l'apertura della gestione pagamento." & vbCrLf & ex.Message, _
                      "Gestione pagamento", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

  End Sub

  ''' <summary>
  ''' Saves every grid row as a payment, and writes an accounting journal entry for each settled
  ''' row. The ID of the payment just written is fetched right after each save and linked to its
  ''' journal entry, so the save and the fetch must stay in that order. At the end, the database IDs
  ''' are written back into the grid.
  ''' </summary>
  Public Sub ScriviNeiPagamenti(ByVal intIDDoc As Integer, ByVal strDescrDoc As String)


    Dim dtDataDoc As New Date?(dteDataFattura.Value.Date)
    Dim strNumDoc As String = Trim(txtNumDoc.Text)
    Dim decDaAccreditare As Decimal
    Dim decAccreditato As Decimal
    Dim decTotDoc As Decimal
    ' The total text must be numeric, because Convert.ToDecimal throws otherwise.
    decTotDoc = Convert.ToDecimal(txtTotImportoPagamento.Text)
    Dim IDFornitore As Integer = Convert.ToInt32(txtIDFornitore.Text)
    ' The contact type is looked up once and reused for every row.
    Dim intTipoContatto As Integer = SQL_RicavaTipoContatto(IDFornitore)

    'registra le transazioni (pagamenti singoli)

    Dim intIDMovContabile As Integer
    Dim strNumFattura As String = Trim(txtNumFatt.Text)
    Dim decImportoRata As Decimal

    For i As Integer = 0 To dgRatePagamenti.RowCount - 1
      'imposta il valore della i-esima riga
      ' IDPagamento viene passato separatamente a SQL_RegistraPagamenti e non letto direttamente all'interno della funzione
      ' perché per le rate integrate non è ancora valorizzato e quindi nella griglia neanche il valore viene mostrato
      Dim intIDPagamento As Integer
      If Not IsDBNull(dgRatePagamenti.Item("dgIDPagamento", i).Value) Then
        intIDPagamento = dgRatePagamenti.Item("dgIDPagamento", i).Value
      Else
        intIDPagamento = 0
      End If
      Dim intIDModPagamento As Integer = Convert.ToInt32(dgRatePagamenti.Item("dgIDModPagamento", i).Value)
      decImportoRata = CDec(dgRatePagamenti.Item("dgImportoRata", i).Value)
      Dim strDescrPagamento As String = Convert.ToString(dgRatePagamenti.Item("dgDescrizionePagamento", i).Value)
      Dim bitSaldato As Boolean = CBool(dgRatePagamenti.Item("dgSaldato", i).Value)
      Dim bitEntrata As Boolean = CBool(dgRatePagamenti.Item("dgEntrata", i).Value)
      Dim bitUscita As Boolean = CBool(dgRatePagamenti.Item("dgUscita", i).Value)
      'il tipo di documento deve essere estratto dalla griglia
      intTipoDocumento = CInt(dgRatePagamenti.Item("dgTipoDocumento", i).Value)
      Dim strAccreditoInConto As String = CStr(dgRatePagamenti.Item("dgAccreditoInConto", i).Value)
      Dim intTipoConto As Integer = CInt(dgRatePagamenti.Item("dgTipoConto", i).Value)
      Dim bitBloccato As Boolean = CBool(dgRatePagamenti.Item("dgBloccato", i).Value)
      Dim decSaldato As Decimal = CDec(dgRatePagamenti.Item("dgImportoSaldato", i).Value)
      Dim decDaSaldare As Decimal = CDec(dgRatePagamenti.Item("dgImportoResiduo", i).Value)
      Dim intIDBancaNominativo As Integer = CInt(dgRatePagamenti.Item("dgIDBancaNominativo", i).Value)
      Dim intIDBancaAzienda As Integer = CInt(dgRatePagamenti.Item("dgIDBancaAzienda", i).Value)
      Dim strDescrBancaAzienda As String
      Dim strDescrbancaNominativo As String
      If Not IsDBNull(dgRatePagamenti.Item("dgDescrBancaAzienda", i).Value) Then
        strDescrBancaAzienda = CStr(dgRatePagamenti.Item("dgDescrBancaAzienda", i).Value)
      Else
        strDescrBancaAzienda = ""
      End If
      If Not IsDBNull(dgRatePagamenti.Item("dgDescrbancaNominativo", i).Value) Then
        strDescrbancaNominativo = CStr(dgRatePagamenti.Item("dgDescrbancaNominativo", i).Value)
      Else
        strDescrbancaNominativo = ""
      End If
      ' The residual is recomputed as instalment minus settled, replacing the grid value read
      ' above. For example, 300 - 120 = 180.
      decDaSaldare = decImportoRata - decSaldato
      Dim bitAcconto As Boolean = CBool(dgRatePagamenti.Item("dgAcconto", i).Value)
      Dim StrNotePagamento As String
      ' A missing note is saved as an empty string.
      StrNotePagamento = SafeText(dgRatePagamenti.Item("dgNote", i).Value)
      Dim strRifAcconto As String
      ' The trailing space separates "Acconto" from the document description. Nothing adds no text
      ' when joined.
      If bitAcconto Then
        strRifAcconto = "Acconto "
      Else
        strRifAcconto = Nothing
      End If
      Dim strRifTipoPagamento As String

      ' Rows without a payment type are saved as "Non definito".
      If Not IsDBNull(dgRatePagamenti.Item("dgTipoPagamento", i).Value) Then
        strRifTipoPagamento = CStr(dgRatePagamenti.Item("dgTipoPagamento", i).Value)
      Else
        strRifTipoPagamento = "Non definito"
      End If
      Dim bitAssegnoIncassato As Boolean

      If Not IsDBNull(dgRatePagamenti.Item("ColAssegnoIncassato", i).Value) Then
        bitAssegnoIncassato = CBool(dgRatePagamenti.Item("ColAssegnoIncassato", i).Value)
      Else
        bitAssegnoIncassato = False
      End If
      Dim dtDataPagamIncasso As Date? = ToNullableDate(dgRatePagamenti.Item("dgDataPagamento", i).Value)
      ' The instalment date cell must hold a convertible date.
      Dim dtDataRata As New Date?(Convert.ToDateTime(dgRatePagamenti.Item("dgDataRata", i).Value))
      Dim dtDataVersAssegni As Date? = ToNullableDate(dgRatePagamenti.Item("ColDataVersAssegni", i).Value)
      ' decImportoRata è il valore decimale impostato dall'utente sulla rata
      SQL_RegistraPagamenti(intIDModPagamento, strDescrPagamento, dtDataRata, decImportoRata, bitSaldato, bitEntrata, bitUscita, intTipoDocumento, strDescrDoc,
                            intIDDoc, strNumFattura, dtDataDoc, decTotDoc, IDFornitore, Trim(txtNomInModifica.Text), strAccreditoInConto,
                            dtDataPagamIncasso, decDaSaldare, decSaldato, intTipoConto, bitBloccato, intIDBancaAzienda, intIDBancaNominativo,
                            strDescrBancaAzienda, strDescrbancaNominativo, intTipoContatto, bitAcconto, StrNotePagamento, strRifTipoPagamento, dtDataVersAssegni, bitAssegnoIncassato,
                            False, intIDPagamento)

      ' The ID of the payment just saved is used as the movement ID of its journal entry.
      intIDMovContabile = SQL_UltimoIDPagamRegistrato(intTipoDocumento, intIDDoc)
      ' Only settled rows get a journal entry. Outgoing rows are written as "Uscita" (Pagamento),
      ' and every other row, including one flagged as neither, as "Entrata" (Incasso).
      If bitSaldato Then
        Dim intIDRegCont As Integer = 0
        ' The description date comes from the invoice date picker, formatted by
        ' DataPerDescrizione.
        Dim strDataDoc As String = DataPerDescrizione(New Date?(dteDataFattura.Value.Date))
        If bitUscita Then
          ' A settled row must carry a payment date, because .Value on an empty Date? throws. The
          ' entry receives both the document total and this row's settled amount.
          SQL_RegistraPrimaNOtaContabile("Uscita", dtDataPagamIncasso.Value, "Pagamento - " & strRifAcconto & strDescrizioneDoc & " N° " & strNumFattura & " del " & strDataDoc,
                                         Convert.ToDecimal(txtTotImportoPagamento.Text), strDescrPagamento, VariabiliGlobali.intIDUtenteConnesso, intIDBancaAzienda, strDescrBancaAzienda, intAnnoDocumento,
                                         intIDDoc, strAccreditoInConto, intIDMovContabile, intTipoDocumento, IDFornitore,
                                         Trim(txtNomInModifica.Text), intTipoConto, decSaldato, strRifTipoPagamento, StrNotePagamento, intIDRegCont, decDaAccreditare, decAccreditato, 0, 0)

        Else
          SQL_RegistraPrimaNOtaContabile("Entrata", dtDataPagamIncasso.Value, "Incasso - " & strRifAcconto & strDescrizioneDoc & " N° " & strNumFattura & " del " & strDataDoc,
                                         Convert.ToDecimal(txtTotImportoPagamento.Text), strDescrPagamento, VariabiliGlobali.intIDUtenteConnesso, intIDBancaAzienda, strDescrBancaAzienda, intAnnoDocumento,
                                         intIDDoc, strAccreditoInConto, intIDMovContabile, intTipoDocumento, IDFornitore,
                                         Trim(txtNomInModifica.Text), intTipoConto, decSaldato, strRifTipoPagamento, StrNotePagamento, intIDRegCont, decDaAccreditare, decAccreditato, 0, 0)
        End If

      End If
    Next

    ' Runs after every row is saved, so the grid shows the IDs now stored for this document.
    Call AggiornaIDPagamentiInDg(intIDDoc)

  End Sub

  ''' <summary>
  ''' Reads the payment IDs of this document and type in ID order and writes them into the grid by
  ''' position. The nth ID returned by the reader goes into the nth grid row; IDs past the last row
  ''' are not read.
  ''' </summary>
  Public Sub AggiornaIDPagamentiInDg(intIDDoc As Integer)

    Dim numIDPagam As Integer
    Dim i As Integer
    Dim sql As String
    sql = "SELECT IDPagamento FROM TabPagamenti WHERE IDDocumento = '" & intIDDoc & "' AND TipoDocumento = '" & intTipoDocumento & "' ORDER BY IDPagamento"
    Dim command As SqlCommand = VariabiliGlobali.cl._command_for_SqlDataReader(sql, Nothing, Nothing, 0)
    ' With CloseConnection, closing the reader also closes its connection.
    Using Reader As SqlDataReader = command.ExecuteReader(CommandBehavior.CloseConnection)
    While Reader.Read() AndAlso i < dgRatePagamenti.RowCount
      numIDPagam = Reader("IDPagamento")
      dgRatePagamenti.Item("dgIDPagamento", i).Value = numIDPagam
      i = i + 1
    End While
    End Using

  End Sub

  ''' <summary>
  ''' Builds the default instalments only while Registra is True, a payment method is chosen and
  ''' detail rows exist. InserisciRateInCollection fills the instalments, and the summary is then
  ''' recalculated from them.
  ''' </summary>
  Public Sub InserisciPagamentiPredefinitiAutom()

    If Registra = True Then
      If Len2(cmbPagamento.Text) = 0 Then Exit Sub
      If dgDettagli.RowCount = 0 Then Exit Sub
      InserisciRateInCollection()
      RicalcolaSaldoPagamenti()
    End If

  End Sub

End Class
