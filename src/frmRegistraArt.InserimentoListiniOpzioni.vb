Partial Public Class frmRegistraArt
  Inherits System.Windows.Forms.Form


  ''' <summary>
  ''' For each sale list 1 to 10 it inserts one TabListiniPrezzi row for the article. Prezzo and
  ''' PrezzoIvato are not computed here but sent as SQL arithmetic expressions that the database
  ''' evaluates. They combine a base value, the list's Ricarico and Sconto from
  ''' TabListiniDescrizione and a VAT rate looked up by subquery. When TAB_PARAMETRI asks for
  ''' rounding, each row is then read back, rounded and rewritten.
  ''' </summary>
  Sub InserisciListini(ByVal intIDArticolo As Integer, intIDCodIvaArt As Integer, ByVal valPrzAcq As Decimal, ByVal valListino1 As Decimal, ByVal valListino2 As Decimal,
                              ByVal valListino3 As Decimal, ByVal valListino4 As Decimal, ByVal valListino5 As Decimal, ByVal valListino6 As Decimal,
                              ByVal valListino7 As Decimal, ByVal valListino8 As Decimal, ByVal valListino9 As Decimal, ByVal valListino10 As Decimal)
    Dim valpre As Decimal
    Dim strpercRicarico As String
    Dim strsconto1 As String = "0"
    Dim strsconto2 As String
    Dim lngIDCodIva As Integer
    Dim lngIDCodIvaEff As Integer
    Dim CondFlag As Boolean = False
    Dim strFormulaPrezzoNetto As String
    Dim strFormulaPrezzoIvato As String
    Dim strAliquota As String
    Dim strValore As String

    ' Read once before the loop; when True, every list row inserted below is re-read, rounded and
    ' updated in the same iteration.
    Dim booTAbArtListiniAutomatici As Boolean = cl.sqlScalar_bit("SELECT bitArrotondaListiniVendita FROM TAB_PARAMETRI ")
    For lngIDListino As Integer = 1 To 10
      ' Each decimal is turned into text and its commas are swapped for dots so it can be pasted
      ' into the SQL as a numeric literal, e.g. "12,5" becomes "12.5".
      strpercRicarico = CStr(cl._sqlScalar_dec("SELECT Ricarico FROM TabListiniDescrizione WHERE IDListino = '" & lngIDListino & "'"))
      strpercRicarico = strpercRicarico.ToString.Replace(",", ".")
      strsconto2 = CStr(cl._sqlScalar_dec("SELECT Sconto FROM TabListiniDescrizione WHERE IDListino = '" & lngIDListino & "'"))
      strsconto2 = strsconto2.ToString.Replace(",", ".")
      lngIDCodIva = cl._sqlScalar_int("SELECT IDCodIvaAssociata FROM TabListiniDescrizione WHERE IDListino = '" & lngIDListino & "'", Nothing)
      ' A list whose query yields 0 as its VAT code falls back to the article's own code
      ' intIDCodIvaArt; any other value overrides it.
      If lngIDCodIva = 0 Then
        lngIDCodIvaEff = intIDCodIvaArt
      Else
        lngIDCodIvaEff = lngIDCodIva
      End If

      ' This is a subquery string, not a number, so the database resolves the rate both inside the
      ' gross price expression and for the AliquotaIva column.
      strAliquota = "(SELECT AliquotaIva FROM TabellaCodiciIva WHERE IDCodiceIva = '" & lngIDCodIvaEff & "')"

      strsconto2 = strsconto2.ToString.Replace(",", ".")

      ' With list updating off, all ten lists start from the purchase price and the ten valListino
      ' arguments are ignored.
      If chkAggListini.Checked = False Then
        strValore = CStr(valPrzAcq)
        strValore = strValore.ToString.Replace(",", ".")
      Else
        ' A zero argument means no price was supplied for that list, so the purchase price is used
        ' instead, e.g. valListino3 = 0 and valPrzAcq = 10 give base 10 for list 3.
        Select Case lngIDListino
          Case 1
            If valListino1 <> 0 Then
              valpre = valListino1
            Else
              valpre = valPrzAcq
            End If
          Case 2
            If valListino2 <> 0 Then
              valpre = valListino2
            Else
              valpre = valPrzAcq
            End If
          Case 3
            If valListino3 <> 0 Then
              valpre = valListino3
            Else
              valpre = valPrzAcq
            End If
          Case 4
            If valListino4 <> 0 Then
              valpre = valListino4
            Else
              valpre = valPrzAcq
            End If
          Case 5
            If valListino5 <> 0 Then
              valpre = valListino5
            Else
              valpre = valPrzAcq
            End If
          Case 6
            If valListino6 <> 0 Then
              valpre = valListino6
            Else
              valpre = valPrzAcq
            End If
          Case 7
            If valListino7 <> 0 Then
              valpre = valListino7
            Else
              valpre = valPrzAcq
            End If
          Case 8
            If valListino8 <> 0 Then
              valpre = valListino8
            Else
              valpre = valPrzAcq
            End If
          Case 9
            If valListino9 <> 0 Then
              valpre = valListino9
            Else
              valpre = valPrzAcq
            End If
          Case 10
            If valListino10 <> 0 Then
              valpre = valListino10
            Else
              valpre = valPrzAcq
            End If
        End Select

        strValore = CStr(valpre)
        strValore = strValore.ToString.Replace(",", ".")
      End If
      ' Net price = (V + V*R/100 + S1) - (V + V*R/100 + S1) * S2/100, with S1 fixed at "0"; for V
      ' = 10, R = 20 and S2 = 5 this is 12 - 0.6 = 11.4.
      strFormulaPrezzoNetto = "((" & strValore & " + (" & strValore & " * " & strpercRicarico & ") / 100) + " _
                                    & strsconto1 & ") - ((((" & strValore & " + (" & strValore & " * " & strpercRicarico & ") / 100) + " _
                                    & strsconto1 & ") * " & strsconto2 & ") / 100)"

      strAliquota = strAliquota.ToString.Replace(",", ".")
      ' Gross price = net + net * rate / 100, embedding the whole net expression twice; with a 22
      ' rate, 11.4 becomes 13.908.
      strFormulaPrezzoIvato = "((" & strFormulaPrezzoNetto & ") + (((" & strFormulaPrezzoNetto & ") * (" & strAliquota & ")) / 100))"

      strFormulaPrezzoNetto = strFormulaPrezzoNetto.ToString.Replace(",", ".")
      strFormulaPrezzoIvato = strFormulaPrezzoIvato.ToString.Replace(",", ".")

      ' Mind the column pairing: strsconto2 fills sconto1, literal zeros fill sconto2 and sconto3,
      ' strsconto1 fills ImportoFisso, and CondFlag is concatenated as the text False into
      ' Manuale. AggAutomDaPrzBase, IDPrzBase and PrzBaseSelezionato are copied from the list's
      ' description row by subqueries.
      Dim strsql As String = "INSERT INTO TabListiniPrezzi " _
                              & "([IDListino]" _
                              & ",[IDArticolo]" _
                              & ",[Prezzo],[percRicarico]" _
                              & ",[sconto1],[sconto2]" _
                              & ",[sconto3]" _
                              & ",[AggAutomDaPrzBase]" _
                              & ",[PrezzoIvato]" _
                              & ",[IDCodiceIva] " _
                              & ", [ImportoFisso]" _
                              & ",[IDPrzBase]" _
                              & ",[Manuale],[PrzBaseSelezionato]" _
                              & ",[AliquotaIva])" _
                              & "VALUES " _
                              & "( '" & lngIDListino _
                              & "','" & intIDArticolo _
                              & "'," & strFormulaPrezzoNetto _
                              & ",'" & strpercRicarico _
                              & "','" & strsconto2 _
                              & "','" & "0" _
                              & "' ,'" & "0" _
                              & "' ,(SELECT AggAutomDaPrzBase FROM TabListiniDescrizione WHERE IDListino = '" & lngIDListino & "') " _
                              & "," & strFormulaPrezzoIvato _
                              & ",'" & lngIDCodIvaEff _
                              & "','" & strsconto1 _
                              & "',(SELECT IDPrzBaseSelezioto FROM TabListiniDescrizione WHERE IDListino = '" & lngIDListino & "') " _
                              & ",'" & CondFlag _
                              & "',(SELECT PrzBaseSelezionato FROM TabListiniDescrizione WHERE IDListino = '" & lngIDListino & "') " _
                              & "," & strAliquota & ")"

      ' The insert must run first because the rounding step below reads PrezzoIvato back from the
      ' table rather than from a local value.
      cl._sql_comando(strsql, "")
      If booTAbArtListiniAutomatici = True Then

        Dim curPrecIvato As Decimal = cl._sqlScalar_dec("select PrezzoIvato from TabListiniPrezzi WHERE IDListino = '" & lngIDListino & "' AND IDArticolo = '" & intIDArticolo & "'")
        ' Rounded to one decimal with midpoints away from zero: 13.908 becomes 13.9 and 13.95
        ' becomes 14.0.
        curPrecIvato = Math.Round(curPrecIvato, 1, MidpointRounding.AwayFromZero)
        Dim curPrezzoNetto As Decimal
        ' The net price is recovered from the rounded gross by scorporoIVA using the effective VAT
        ' code lngIDCodIvaEff stored on the row.
        curPrezzoNetto = scorporoIVA(curPrecIvato, lngIDCodIvaEff)

        ' Unlike the insert, the prices here travel as command parameters; the WHERE clause
        ' targets the one row for this list and article.
        Dim strsql_ As String = "UPDATE TabListiniPrezzi SET [Prezzo] = @Prezzo " _
                                         & ",[PrezzoIvato] = @PrezzoIvato  WHERE IDListino = '" & lngIDListino & "' AND IDArticolo = '" & intIDArticolo & "'"
        Dim objcmdInsertLinea_ As SqlClient.SqlCommand = cl._command_for_SqlCommand(strsql_)

        objcmdInsertLinea_.Parameters.AddWithValue("@Prezzo", curPrezzoNetto)
        objcmdInsertLinea_.Parameters.AddWithValue("@PrezzoIvato", curPrecIvato)
        ' A failure is only shown in a message box, and the loop goes on to the next list.
        Try
          objcmdInsertLinea_.Connection.Open()
          objcmdInsertLinea_.ExecuteNonQuery()
        Catch ex As Exception
          MessageBox.Show(ex.Message)
        Finally
          objcmdInsertLinea_.Connection.Close()
        End Try
      End If

    Next

  End Sub

  ''' <summary>
  ''' Only clicks in the Associa column act: the line description is passed to SelArticoliSmall as
  ''' its search text and the row index is stored in _numRIgaPerAssocXML, then the selector is shown
  ''' modally.
  ''' </summary>
  Private Sub dgArticoli_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgArticoli.CellContentClick

    If dgArticoli.Rows.Count = 0 Then Exit Sub
    ' The row and column come from CurrentCell rather than from e.
    Dim cell As DataGridViewCell = dgArticoli.CurrentCell
    Dim numCol As Integer = cell.ColumnIndex
    Dim numRiga As Integer = cell.RowIndex

    If numCol = FnumCol(Me.dgArticoli, "Associa") Then
      ' intElementoSel is shared state; it is reset to 0 before any selector opens so that a value
      ' left by an earlier dialog is not reused.
      intElementoSel = 0
      Dim intIDCategoria As Integer = 0
      Dim strCategoriaArticolo As String = ""
      Dim strDescrizione As String = dgArticoli.Item("colDescrizione", numRiga).Value

      Dim frm As New SelArticoliSmall() With {
        .Owner = Me
        }
      frm.DocAttivo(0, Nothing, strDescrizione, intIDCategoria)
      ' Imposta la proprietà Text del Form
      frm.Text = My.Application.Info.Title & " - Elenco Articoli"
      frm.cmbCategoria.Text = strCategoriaArticolo
      frm._numRIgaPerAssocXML = numRiga
      frm.ShowDialog()

    End If
  End Sub

  ''' <summary>
  ''' Fills a grid row from the article with ID intIDArticolo: its code, supplier code and ID go
  ''' into the matching cells. The note reads NON PRESENTE when the ID is 0 and PRESENTE for any
  ''' other value.
  ''' </summary>
  Sub AggiornaCodArtAssociato(ByVal numRiga As Integer, ByVal intIDArticolo As Integer)
    Dim strCodArticolo As String = cl.sqlScalar_str("SELECT CodiceArticolo FROM ARTICOLI WHERE  IDArticolo = '" & intIDArticolo & "'")
    Dim strCodFornit As String = cl.sqlScalar_str("SELECT CodiceFornitore FROM ARTICOLI WHERE  IDArticolo = '" & intIDArticolo & "'")
    dgArticoli.Rows(numRiga).Cells("ColCodArticoloForn").Value = strCodFornit
    dgArticoli.Rows(numRiga).Cells("colCodArticolo").Value = strCodArticolo
    dgArticoli.Rows(numRiga).Cells("colIDarticolo").Value = intIDArticolo
    Dim NOTE As String
    If intIDArticolo = 0 Then
      NOTE = "NON PRESENTE"
    ElseIf intIDArticolo <> 0 Then
      NOTE = "PRESENTE"
    Else
      NOTE = ""
    End If
    dgArticoli.Rows(numRiga).Cells("colNote").Value = NOTE
  End Sub


  ''' <summary>
  ''' Opens the article selector modally with no row or description, using category 0; the category
  ''' combo text is looked up from ARTICOLI_POS_VB. Any exception is swallowed, so a failure simply
  ''' shows nothing.
  ''' </summary>
  Sub AssociaArticolo()
    Try
      intElementoSel = 0

      Dim intIDCategoria As Integer = 0

      Dim strCategoriaArticolo As String = cl.sqlScalar_str("SELECT categoria FROM ARTICOLI_POS_VB WHERE IDCategoria = '" & intIDCategoria & "'").ToString

      Dim frm As New SelArticoliSmall() With {
                   .Owner = Me
                }
      frm.DocAttivo(8, Nothing, Nothing, intIDCategoria)
      ' Imposta la proprietà Text del Form
      frm.Text = My.Application.Info.Title & " - Elenco Articoli"
      frm.cmbCategoria.Text = strCategoriaArticolo
      frm.ShowDialog()

    Catch ex As Exception

    End Try
  End Sub


  ''' <summary>
  ''' After colCodArticolo is edited, SQL_VerEsistenzaCodArt checks the typed code and the cell is
  ''' painted red or white. That colour is the only duplicate marker, and VerificaCodArtExistInDg
  ''' reads it later.
  ''' </summary>
  Private Sub dgArticoli_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgArticoli.CellEndEdit

    If dgArticoli.Rows.Count = 0 Then Exit Sub
    Dim cell As DataGridViewCell = dgArticoli.CurrentCell
    Dim numCol As Integer = cell.ColumnIndex
    Dim numRiga As Integer = cell.RowIndex
    If numCol = FnumCol(Me.dgArticoli, "colCodArticolo") Then
      Dim intIDArticolo As Integer = dgArticoli.Item("colIDarticolo", numRiga).Value
      Dim strCodArt As String = dgArticoli.Item("colCodArticolo", numRiga).Value
      Dim intIDArtExcluded As String
      ' A row with ID 0 passes Nothing as the excluded article; a linked row passes its own
      ' article ID.
      If intIDArticolo = 0 Then
        intIDArtExcluded = Nothing
      Else
        intIDArtExcluded = intIDArticolo
      End If

      If SQL_VerEsistenzaCodArt(strCodArt, intIDArtExcluded) = True Then
        dgArticoli.Item("colCodArticolo", numRiga).Style.BackColor = Color.Red
      Else
        dgArticoli.Item("colCodArticolo", numRiga).Style.BackColor = Color.White
      End If
    End If
  End Sub


  ''' <summary>
  ''' Returns True at the first red code cell. If none is red, the loop ends and the function
  ''' returns the default Boolean False. The result reflects only the cells marked by CellEndEdit so
  ''' far.
  ''' </summary>
  Function VerificaCodArtExistInDg() As Boolean
    For Each riga As DataGridViewRow In Me.dgArticoli.Rows
      If riga.Cells("colCodArticolo").Style.BackColor = Color.Red Then
        Return True
      End If
    Next
  End Function

  ''' <summary>
  ''' Each option's Click handler saves its state under the control name and form name with
  ''' _Agg_StatoCheckBox, and GestisciTipologiaFattura restores it with _VisStatoCheckBox. Because
  ''' Click, unlike CheckedChanged, is not raised when code sets Checked, the programmatic clearing
  ''' in the services branch leaves the saved choices intact.
  ''' </summary>
  Private Sub opzMovimentaMagazzino_Click(sender As Object, e As EventArgs) Handles opzMovimentaMagazzino.Click
    Dim booIsChecked As Boolean
    If opzMovimentaMagazzino.Checked = True Then
      booIsChecked = True
    Else
      booIsChecked = False
    End If
    Call _Agg_StatoCheckBox("opzMovimentaMagazzino", Me.Name, booIsChecked)
  End Sub

  ''' <summary>
  ''' Same persistence as opzMovimentaMagazzino, keyed by this control's name.
  ''' </summary>
  Private Sub opzAggPrzForn_Click(sender As Object, e As EventArgs) Handles opzAggPrzForn.Click
    Dim booIsChecked As Boolean
    If opzAggPrzForn.Checked = True Then
      booIsChecked = True
    Else
      booIsChecked = False
    End If
    Call _Agg_StatoCheckBox("opzAggPrzForn", Me.Name, booIsChecked)

  End Sub

  ''' <summary>
  ''' The saved state decides, on the next goods invoice, whether InserisciListini uses the supplied
  ''' list prices or only the purchase price.
  ''' </summary>
  Private Sub chkAggListini_Click(sender As Object, e As EventArgs) Handles chkAggListini.Click
    Dim booIsChecked As Boolean
    If chkAggListini.Checked = True Then
      booIsChecked = True
    Else
      booIsChecked = False
    End If
    Call _Agg_StatoCheckBox("chkAggListini", Me.Name, booIsChecked)

  End Sub

  ''' <summary>
  ''' Same persistence pattern, keyed as chkAggCodiceProdotto.
  ''' </summary>
  Private Sub chkAggCodiceProdotto_Click(sender As Object, e As EventArgs) Handles chkAggCodiceProdotto.Click
    Dim booIsChecked As Boolean
    If chkAggCodiceProdotto.Checked = True Then
      booIsChecked = True
    Else
      booIsChecked = False
    End If
    Call _Agg_StatoCheckBox("chkAggCodiceProdotto", Me.Name, booIsChecked)
  End Sub

  ''' <summary>
  ''' Same persistence pattern, keyed as chkAggDescrizProdotto.
  ''' </summary>
  Private Sub chkAggDescrizProdotto_Click(sender As Object, e As EventArgs) Handles chkAggDescrizProdotto.Click

    Dim booIsChecked As Boolean
    If chkAggDescrizProdotto.Checked = True Then
      booIsChecked = True
    Else
      booIsChecked = False
    End If
    Call _Agg_StatoCheckBox("chkAggDescrizProdotto", Me.Name, booIsChecked)


  End Sub

  ''' <summary>
  ''' Opens the payment-methods form, reloads the combo, then selects intElementoSel when the dialog
  ''' left a nonzero value, otherwise restores the earlier text; exceptions are swallowed.
  ''' </summary>
  Private Sub btnPagamento_Click(sender As Object, e As EventArgs) Handles btnPagamento.Click

    Try
      intElementoSel = 0
      ' Captured before the reload so the previous entry can be put back when no new method is
      ' chosen.
      Dim cmbTestoSave = cmbPagamento.Text
      AperturaForm.visModPagamento(Me)
      Me.PopolaModPagamenti()
      If intElementoSel = 0 Or intElementoSel = 0 Then
        ' An empty saved text leaves the combo with no text rather than restoring an empty string.
        If Len2(cmbTestoSave) = 0 Then
          cmbPagamento.Text = Nothing
        Else
          cmbPagamento.Text = cmbTestoSave
        End If
      Else
        cmbPagamento.SelectedValue = intElementoSel
      End If

    Catch ex As Exception

    End Try

  End Sub

  Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click

    Me.Close()

  End Sub

  ''' <summary>
  ''' The grid layout is switched to goods mode before SelezionaArticoliDaImportare runs.
  ''' </summary>
  Private Sub opzFatturaConCaricoMagazzino_Click(sender As Object, e As EventArgs) Handles opzFatturaConCaricoMagazzino.Click
    Call GestisciTipologiaFattura()
    Call SelezionaArticoliDaImportare()


  End Sub

  Private Sub opzFatturaServizi_Click(sender As Object, e As EventArgs) Handles opzFatturaServizi.Click
    Call GestisciTipologiaFattura()

  End Sub
  ''' <summary>
  ''' Goods mode shows the article-linking columns, enables both option panels and restores the
  ''' saved option states. Services mode shows Col_CalcRitAcconto, hides the article columns, clears
  ''' and disables every option, and unticks seleziona on every row.
  ''' </summary>
  Sub GestisciTipologiaFattura()
    If opzFatturaConCaricoMagazzino.Checked = True Then


      dgArticoli.Columns("Col_CalcRitAcconto").Visible = False
      dgArticoli.Columns("seleziona").Visible = True
      dgArticoli.Columns("colTipologia").Visible = True
      dgArticoli.Columns("colCodArticolo").Visible = True
      dgArticoli.Columns("ColCodArticoloForn").Visible = True
      dgArticoli.Columns("colNote").Visible = True
      dgArticoli.Columns("Associa").Visible = True
      dgArticoli.Columns("colIDarticolo").Visible = True
      dgArticoli.Columns("colQuantità").Visible = True
      Me.PanArtDaSalvare.Enabled = True
      Me.PanOpzFatturaCarica.Enabled = True
      Me.opzMovimentaMagazzino.Checked = _VisStatoCheckBox("opzMovimentaMagazzino", Me.Name)
      Me.opzAggPrzForn.Checked = _VisStatoCheckBox("opzAggPrzForn", Me.Name)
      Me.chkAggListini.Checked = _VisStatoCheckBox("chkAggListini", Me.Name)
      Me.chkAggCodiceProdotto.Checked = _VisStatoCheckBox("chkAggCodiceProdotto", Me.Name)
      Me.chkAggDescrizProdotto.Checked = _VisStatoCheckBox("chkAggDescrizProdotto", Me.Name)

    Else

      dgArticoli.Columns("Col_CalcRitAcconto").Visible = True
      dgArticoli.Columns("seleziona").Visible = False
      ' Every row is unticked so that no row stays selected while the seleziona column is hidden.
      For i As Integer = 0 To dgArticoli.RowCount - 1
        dgArticoli.Rows(i).Cells("seleziona").Value = False
      Next
      dgArticoli.Columns("colTipologia").Visible = False
      dgArticoli.Columns("colCodArticolo").Visible = False
      dgArticoli.Columns("ColCodArticoloForn").Visible = False
      dgArticoli.Columns("colNote").Visible = False
      dgArticoli.Columns("Associa").Visible = False
      dgArticoli.Columns("colIDarticolo").Visible = False
      dgArticoli.Columns("colQuantità").Visible = False
      Me.opzMovimentaMagazzino.Checked = False
      Me.opzAggPrzForn.Checked = False
      Me.chkAggListini.Checked = False
      Me.chkAggCodiceProdotto.Checked = False
      Me.chkAggDescrizProdotto.Checked = False
      Me.PanArtDaSalvare.Enabled = False
      Me.PanOpzFatturaCarica.Enabled = False

    End If
  End Sub

  ''' <summary>
  ''' After the privilege check it loads the registered document intIDRegFatt into a new
  ''' Form_RegFatture owned by frm and shows it without waiting. It then builds a note from the XML
  ''' tags and the stored document number and date and writes it with ScriviNeiPagamenti. Any error
  ''' while building the note is swallowed, so the invoice stays open without it.
  ''' </summary>
  Sub ApriFatturaFornitore(ByVal frm As System.Windows.Forms.Form, ByVal intIDRegFatt As Integer)


    Dim frmFatt As New Form_RegFatture
    ' The form object already exists at this point, but on a failed check it is never loaded or
    ' shown.
    If AperturaForm.VerificaPrivilegiAperturaDocVendita(_intTipoDoc) = False Then Exit Sub

    ' Apre un form contenitore di tutti gli elementi al suo interno
    frmFatt.Owner = frm

    ' Type, combos, document data and instalments are set in this order, and all before Show.
    frmFatt.TipoDoc(_intTipoDoc)
    frmFatt.PopolaComboBox()
    frmFatt.SQLVIsualizzaDocumento(intIDRegFatt, False)
    frmFatt.InserisciRateInCollectionDaPulsante(True)
    frmFatt.Show()
    Try

      Dim strTipoDoc = ModSQL_AggDocumenti.DSFiltraDescrDocumento(_intTipoDoc)
      Dim intNumFatt As String = _RicavaValoreTag_(_sNOmeFIle, "Numero", "FatturaElettronicaBody/DatiGenerali/DatiGeneraliDocumento")
      Dim strRagioneSoc As String = _RicavaValoreTag_(_sNOmeFIle, "Nome", "FatturaElettronicaHeader/CedentePrestatore/DatiAnagrafici/Anagrafica")
      ' The operator is Cognome, a space, then Nome; Trim below drops the stray space when either
      ' tag is empty.
      Dim strOperatore = _RicavaValoreTag_(_sNOmeFIle, "Cognome", "FatturaElettronicaHeader/CedentePrestatore/DatiAnagrafici/Anagrafica") & " " & strRagioneSoc
      ' The tag text is converted implicitly to Date, so a missing or unreadable date throws and
      ' goes to the empty Catch, which leaves no note written.
      Dim dtmDataFatt As Date = _RicavaValoreTag_(_sNOmeFIle, "Data", "FatturaElettronicaBody/DatiGenerali/DatiGeneraliDocumento")
      Dim strDataFatt As String = dtmDataFatt.ToShortDateString

      ' The registration number and date come from TabDocumenti for the same intIDRegFatt that the
      ' form displays.
      Dim intNumMovimento As String = cl.sqlScalar_str("SELECT NumeroDocumento FROM TabDocumenti WHERE IDDocumento = '" & intIDRegFatt & "'")
      Dim dtmDataMovimento As Date = cl.sqlScalar_date("SELECT DataDocumento FROM TabDocumenti WHERE IDDocumento = '" & intIDRegFatt & "'")
      Dim strDataMovimento As String = dtmDataMovimento.ToShortDateString

      ' The note joins the document description, the supplier's number, name and date, then the
      ' internal registration number and date.
      Dim strAlert = strTipoDoc & " N° " & intNumFatt & " (" & Trim(strOperatore) & ")  del " & strDataFatt & " - Reg. Doc. N. " & intNumMovimento & " effettuato il " & strDataMovimento


      frmFatt.ScriviNeiPagamenti(intIDRegFatt, strAlert)

    Catch ex As Exception

    End Try

  End Sub
  ''' <summary>
  ''' Checks only the direct children of node, by exact Name, and stops at the first match. With no
  ''' children the loop never assigns, so the function returns the default False.
  ''' </summary>
  Public Function VerificaEsistenzaNodo(ByVal node As Xml.XmlNode, ByVal strNodoDaCercare As String) As Boolean

    For Each child As Object In node.ChildNodes
      If child.Name <> strNodoDaCercare Then

        VerificaEsistenzaNodo = False

      Else
        VerificaEsistenzaNodo = True
        Exit Function
      End If
    Next

    Return VerificaEsistenzaNodo
  End Function

End Class
