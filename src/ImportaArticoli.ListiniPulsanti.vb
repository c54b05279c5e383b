Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System
Imports System.Data.SqlClient



Partial Public Class ImportaArticoli
    Inherits System.Windows.Forms.Form


    Public Sub InserisciListini(intIDArticolo As Integer, intIDCodIvaArt As Integer, valPrzAcq As Decimal, valListino1 As Decimal, valListino2 As Decimal, valListino3 As Decimal, valListino4 As Decimal, valListino5 As Decimal, valListino6 As Decimal, valListino7 As Decimal, valListino8 As Decimal, valListino9 As Decimal, valListino10 As Decimal)
        Dim intIDCodIva As Integer
        Dim strPercRic, strSconto, strAliqIva As String
        Dim strPrezzo As String
        Dim strPrezzoIvato As String
        Dim x As Integer
        Dim valPrz1Applicare As Decimal
        Dim bitmanuale As Boolean = False
        Dim vValInserito As String
        Dim codiceErariale As String = "0"

        For x = 1 To 10
            ' The decimal is turned into text with the current culture, which can use a comma as
            ' decimal separator; swapping it for a dot makes the text a valid SQL numeric literal,
            ' so 25,5 becomes 25.5. Markup and discount here are the defaults of list x in
            ' TabListiniDescrizione, not values tied to the article.
            strPercRic = Convert.ToString(cl._sqlScalar_dec("SELECT Ricarico FROM TabListiniDescrizione WHERE IDListino = '" & x & "'"))
            strPercRic = strPercRic.ToString.Replace(",", ".")

            strSconto = Convert.ToString(cl._sqlScalar_dec("SELECT Sconto FROM TabListiniDescrizione WHERE IDListino = '" & x & "'"))
            strSconto = strSconto.ToString.Replace(",", ".")

            ' A VAT code set on the list takes priority. A result of 0 falls back to the article's
            ' own code, so a list with IDCodIvaAssociata 0 and an article with code 4 uses code 4.
            intIDCodIva = cl._sqlScalar_int("SELECT IDCodIvaAssociata FROM TabListiniDescrizione WHERE IDListino = '" & x & "'", Nothing)
            Dim idDaUsare As Integer
            If intIDCodIva = 0 Then
                idDaUsare = intIDCodIvaArt
            Else
                idDaUsare = intIDCodIva
            End If

            ' strAliqIva holds a subquery as text, not a rate. It is embedded in the price
            ' expressions and in the INSERT, so SQL Server looks up the rate when the statement
            ' runs.
            strAliqIva = "(SELECT AliquotaIva FROM TabellaCodiciIva WHERE IDCodiceIva = '" & idDaUsare & "')"
            strSconto = strSconto.ToString.Replace(",", ".")

            ' With chkAggListini unchecked every list starts from the purchase price. With it
            ' checked, each list starts from its own sheet value, and a zero sheet value falls
            ' back to the purchase price.
            If chkAggListini.Checked = False Then
                vValInserito = Convert.ToString(valPrzAcq)
                vValInserito = vValInserito.ToString.Replace(",", ".")
            Else
                ' Case N picks valListinoN for list N. Zero stands for "no usable price in the
                ' sheet", so for example valListino3 = 0 and valPrzAcq = 8.50 gives 8.50 for list
                ' 3.
                Select Case x
                    Case 1
                        If valListino1 <> 0 Then
                            valPrz1Applicare = valListino1
                        Else
                            valPrz1Applicare = valPrzAcq
                        End If
                    Case 2
                        If valListino2 <> 0 Then
                            valPrz1Applicare = valListino2
                        Else
                            valPrz1Applicare = valPrzAcq
                        End If
                    Case 3
                        If valListino3 <> 0 Then
                            valPrz1Applicare = valListino3
                        Else
                            valPrz1Applicare = valPrzAcq
                        End If
                    Case 4
                        If valListino4 <> 0 Then
                            valPrz1Applicare = valListino4
                        Else
                            valPrz1Applicare = valPrzAcq
                        End If
                    Case 5
                        If valListino5 <> 0 Then
                            valPrz1Applicare = valListino5
                        Else
                            valPrz1Applicare = valPrzAcq
                        End If
                    Case 6
                        If valListino6 <> 0 Then
                            valPrz1Applicare = valListino6
                        Else
                            valPrz1Applicare = valPrzAcq
                        End If
                    Case 7
                        If valListino7 <> 0 Then
                            valPrz1Applicare = valListino7
                        Else
                            valPrz1Applicare = valPrzAcq
                        End If
                    Case 8
                        If valListino8 <> 0 Then
                            valPrz1Applicare = valListino8
                        Else
                            valPrz1Applicare = valPrzAcq
                        End If
                    Case 9
                        If valListino9 <> 0 Then
                            valPrz1Applicare = valListino9
                        Else
                            valPrz1Applicare = valPrzAcq
                        End If
                    Case 10
                        If valListino10 <> 0 Then
                            valPrz1Applicare = valListino10
                        Else
                            valPrz1Applicare = valPrzAcq
                        End If
                End Select

                ' When chkListiniIvati is checked, the sheet prices are taken as VAT-inclusive.
                ' scorporoIVA removes VAT with the code chosen for this list before markup and
                ' discount are applied.
                If chkListiniIvati.Checked = False Then
                    vValInserito = Convert.ToString(valPrz1Applicare)
                Else
                    vValInserito = Convert.ToString(scorporoIVA(valPrz1Applicare, idDaUsare))
                End If

                vValInserito = vValInserito.ToString.Replace(",", ".")

            End If
            ' The net price is computed as base plus markup percent plus the fixed amount, minus
            ' the discount percent of that subtotal. For base 10, markup 20 and discount 10: 10 +
            ' 2 + 0 = 12, then 12 - 1.2 = 10.8. SQL Server evaluates the text, so every part must
            ' already be a dot-decimal literal.
            strPrezzo = "((" & vValInserito & " + (" & vValInserito & " * " & strPercRic & ") / 100) + " & codiceErariale & ") - ((((" & vValInserito & " + (" & vValInserito & " * " & strPercRic & ") / 100) + " & codiceErariale & ") * " & strSconto & ") / 100)"
            strAliqIva = strAliqIva.ToString.Replace(",", ".")
            ' The gross price is the net expression plus net times rate over 100, with the rate
            ' subquery inlined. For net 10.8 at a 22 rate this gives 10.8 + 2.376 = 13.176;
            ' rounding happens later in AggiornaEArrotondaPrezziListini.
            strPrezzoIvato = "((" & strPrezzo & ") + (((" & strPrezzo & ") * (" & strAliqIva & ")) / 100))"
            strPrezzo = strPrezzo.ToString.Replace(",", ".")
            strPrezzoIvato = strPrezzoIvato.ToString.Replace(",", ".")


            ' Inserts one row per list. sconto2 and sconto3 are zero. AggAutomDaPrzBase, IDPrzBase
            ' and PrzBaseSelezionato are copied from the list description through subqueries. The
            ' Boolean bitmanuale is concatenated as the text False, which SQL Server converts to
            ' bit 0.
            Dim strSQLInsert = "INSERT INTO TabListiniPrezzi ([IDListino],[IDArticolo],[Prezzo],[percRicarico],[sconto1],[sconto2],[sconto3],[AggAutomDaPrzBase],[PrezzoIvato],[IDCodiceIva] , [ImportoFisso],[IDPrzBase],[Manuale],[PrzBaseSelezionato],[AliquotaIva])VALUES ( '" & x & "','" & intIDArticolo & "'," & strPrezzo & ",'" & strPercRic & "','" & strSconto & "','0' ,'0' ,(SELECT AggAutomDaPrzBase FROM TabListiniDescrizione WHERE IDListino = '" & x & "') ," & strPrezzoIvato & ",'" & idDaUsare & "','" & codiceErariale & "',(SELECT IDPrzBaseSelezioto FROM TabListiniDescrizione WHERE IDListino = '" & x & "') ,'" & bitmanuale & "',(SELECT PrzBaseSelezionato FROM TabListiniDescrizione WHERE IDListino = '" & x & "') ," & strAliqIva & ")"
            cl._sql_comando(strSQLInsert, "")

        Next x

    End Sub

    ''' <summary>
    ''' Rounds the VAT-inclusive price of each of the ten lists of the article to one decimal and
    ''' makes the net price consistent with it. The row of list x must already exist, written by
    ''' InserisciListini or AggiornaListini; when it is missing, the UPDATE matches no row. The VAT
    ''' code used is the one stored on each list row, falling back to the one passed in when it is 0.
    ''' </summary>
    Public Sub AggiornaEArrotondaPrezziListini(intIDArticolo As Integer, intIDCodIva As Integer)
        Dim valPrzIvato1Arrotondato, valPrzScorporato As Decimal

        For x = 1 To 10
            valPrzIvato1Arrotondato = cl._sqlScalar_dec("select PrezzoIvato from TabListiniPrezzi WHERE IDListino = '" & x & "' AND IDArticolo = '" & intIDArticolo & "'")
            ' Rounding uses one decimal with ties away from zero: 13.176 becomes 13.2, and 13.15
            ' also becomes 13.2 instead of the banker's 13.2/13.1 rule.
            valPrzIvato1Arrotondato = Math.Round(valPrzIvato1Arrotondato, 1, MidpointRounding.AwayFromZero)
            ' The net price is derived back from the rounded gross value, so Prezzo and
            ' PrezzoIvato stay paired after rounding rather than keeping the unrounded net.
            Dim idIvaRiga As Integer = cl._ScalarIntParam("SELECT ISNULL(IDCodiceIva, 0) FROM TabListiniPrezzi WHERE IDListino = @IDListino AND IDArticolo = @IDArticolo", New Dictionary(Of String, Object) From {{"@IDListino", x}, {"@IDArticolo", intIDArticolo}})
            If idIvaRiga = 0 Then
                idIvaRiga = intIDCodIva
            End If
            valPrzScorporato = scorporoIVA(valPrzIvato1Arrotondato, idIvaRiga)

            ' Here the values go in as SqlCommand parameters, so no comma-to-dot conversion is
            ' needed, unlike the statements built as text elsewhere in this form.
            Dim Sqlstr = "UPDATE TabListiniPrezzi SET [Prezzo] = @Prezzo ,[PrezzoIvato] = @PrezzoIvato  WHERE IDListino = '" & x & "' AND IDArticolo = '" & intIDArticolo & "'"
            Dim c As SqlCommand = cl._command_for_SqlCommand(Sqlstr)
            c.Parameters.AddWithValue("@Prezzo", valPrzScorporato)
            c.Parameters.AddWithValue("@PrezzoIvato", valPrzIvato1Arrotondato)
            ' Each list uses its own open/execute/close cycle. An error only shows its message,
            ' and the loop goes on with the next list.
            Try
                c.Connection.Open()
                c.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                c.Connection.Close()
            End Try

        Next x

    End Sub

    ''' <summary>
    ''' Recomputes the ten existing price rows of an article found by its code. Markup, discount and
    ''' VAT code are read from the article's own TabListiniPrezzi rows, not from the list defaults,
    ''' so per-article settings survive an import.
    ''' </summary>
    Public Sub AggiornaListini(strCodArticolo As String, intIDCodIvaArt As Integer, valPrzAcq As Decimal, valListino1 As Decimal, valListino2 As Decimal, valListino3 As Decimal, valListino4 As Decimal, valListino5 As Decimal, valListino6 As Decimal, valListino7 As Decimal, valListino8 As Decimal, valListino9 As Decimal, valListino10 As Decimal)
        Dim intIDArticolo As Integer
        intIDArticolo = SQL_RicavaIDDaCodArt(strCodArticolo)
        Dim intIDCodIva As Integer
        Dim strPercRic, strSconto, strAliqIva As String
        Dim strPrezzo As String
        Dim strPrezzoIvato As String
        Dim valPrz1Applicare As Decimal
        Dim x As Integer
        Dim bitnonModificare As Boolean
        Dim bitAggAutomDaPrzBase As Boolean
        Dim vValInserito As String
        Dim codiceErariale As String = "0"
        Dim IdivaAdoperare As Integer

        For x = 1 To 10
            strPercRic = Convert.ToString(cl._sqlScalar_dec("SELECT percRicarico FROM TabListiniPrezzi WHERE IDListino = '" & x & "' AND IDArticolo ='" & intIDArticolo & "'"))
            strPercRic = strPercRic.ToString.Replace(",", ".")

            strSconto = Convert.ToString(cl._sqlScalar_dec("SELECT Sconto1 FROM TabListiniPrezzi WHERE IDListino = '" & x & "' AND IDArticolo ='" & intIDArticolo & "'"))
            strSconto = strSconto.ToString.Replace(",", ".")

            intIDCodIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM TabListiniPrezzi WHERE IDListino = '" & x & "' AND IDArticolo ='" & intIDArticolo & "'", Nothing)
            ' As in InserisciListini, a row without a VAT code (0) uses the article's code passed
            ' in.
            If intIDCodIva = 0 Then
                IdivaAdoperare = intIDCodIvaArt
            Else
                IdivaAdoperare = intIDCodIva
            End If
            strAliqIva = "(SELECT AliquotaIva FROM TabellaCodiciIva WHERE IDCodiceIva = '" & IdivaAdoperare & "')"

            If chkAggListini.Checked = False Then
                ' With chkAggListini unchecked, a row is rewritten only if its AggAutomDaPrzBase
                ' flag is set. It is then recalculated from the purchase price with its stored
                ' markup and discount, and the flag is written back unchanged.
                bitnonModificare = cl.sqlScalar_bit("SELECT AggAutomDaPrzBase FROM TabListiniPrezzi WHERE IDListino = '" & x & "' AND IDArticolo ='" & intIDArticolo & "'")
                vValInserito = Convert.ToString(valPrzAcq)
                vValInserito = vValInserito.ToString.Replace(",", ".")
                bitAggAutomDaPrzBase = bitnonModificare
            Else
                ' With chkAggListini checked, every row is rewritten. Markup and discount are
                ' forced to 0 and the automatic flag is cleared, so the list price equals the
                ' sheet value (or the purchase price) without VAT, and it is no longer
                ' recalculated from the base price afterwards.
                bitnonModificare = True
                bitAggAutomDaPrzBase = False
                strSconto = "0"
                strPercRic = "0"

                Select Case x
                    Case 1
                        If valListino1 <> 0 Then
                            valPrz1Applicare = valListino1
                        Else
                            valPrz1Applicare = valPrzAcq
                        End If
                    Case 2
                        If valListino2 <> 0 Then
                            valPrz1Applicare = valListino2
                        Else
                            valPrz1Applicare = valPrzAcq
                        End If
                    Case 3
                        If valListino3 <> 0 Then
                            valPrz1Applicare = valListino3
                        Else
                            valPrz1Applicare = valPrzAcq
                        End If
                    Case 4
                        If valListino4 <> 0 Then
                            valPrz1Applicare = valListino4
                        Else
                            valPrz1Applicare = valPrzAcq
                        End If
                    Case 5
                        If valListino5 <> 0 Then
                            valPrz1Applicare = valListino5
                        Else
                            valPrz1Applicare = valPrzAcq
                        End If
                    Case 6
                        If valListino6 <> 0 Then
                            valPrz1Applicare = valListino6
                        Else
                            valPrz1Applicare = valPrzAcq
                        End If
                    Case 7
                        If valListino7 <> 0 Then
                            valPrz1Applicare = valListino7
                        Else
                            valPrz1Applicare = valPrzAcq
                        End If
                    Case 8
                        If valListino8 <> 0 Then
                            valPrz1Applicare = valListino8
                        Else
                            valPrz1Applicare = valPrzAcq
                        End If
                    Case 9
                        If valListino9 <> 0 Then
                            valPrz1Applicare = valListino9
                        Else
                            valPrz1Applicare = valPrzAcq
                        End If
                    Case 10
                        If valListino10 <> 0 Then
                            valPrz1Applicare = valListino10
                        Else
                            valPrz1Applicare = valPrzAcq
                        End If
                End Select

                If chkListiniIvati.Checked = True Then
                    vValInserito = Convert.ToString(scorporoIVA(valPrz1Applicare, IdivaAdoperare))
                Else
                    vValInserito = Convert.ToString(valPrz1Applicare)
                End If

                vValInserito = vValInserito.ToString.Replace(",", ".")
            End If

            ' The formula is the same as in InserisciListini. With markup and discount at 0 and
            ' the fixed amount "0", it reduces to the base value itself, for example 10 + 0 + 0 -
            ' 0 = 10.
            strPrezzo = "((" & vValInserito & " + (" & vValInserito & " * " & strPercRic & ") / 100) + " & codiceErariale & ") - ((((" & vValInserito & " + (" & vValInserito & " * " & strPercRic & ") / 100) + " & codiceErariale & ") * " & strSconto & ") / 100)"
            strAliqIva = strAliqIva.ToString.Replace(",", ".")
            strPrezzoIvato = "((" & strPrezzo & ") + (((" & strPrezzo & ") * (" & strAliqIva & ")) / 100))"
            strPrezzo = strPrezzo.ToString.Replace(",", ".")
            strPrezzoIvato = strPrezzoIvato.ToString.Replace(",", ".")

            ' Rows left with bitnonModificare False keep their current prices and settings
            ' untouched.
            If bitnonModificare = True Then
                Dim strsqlUpd = " UPDATE TabListiniPrezzi " _
                & " SET [Prezzo] = " & strPrezzo & _
                ",[PrezzoIvato] = " & strPrezzoIvato & _
                ",[percRicarico] = '" & strPercRic & "'" & _
                ",[sconto1] = '" & strSconto & "'" & _
                ",[AggAutomDaPrzBase] = '" & bitAggAutomDaPrzBase & "'" & _
                " WHERE IDListino = '" & x & "' AND IDArticolo = '" & intIDArticolo & "'"
                cl._sql_comando(strsqlUpd, "")
            End If

        Next x


    End Sub
    ''' <summary>
    ''' e.ProgressPercentage is treated as a count of processed grid rows, not a percentage; the
    ''' maximum is reset to the row count on every report. A value above RowCount makes the
    ''' ProgressBar.Value setter throw ArgumentOutOfRangeException, which is caught and shown.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Try
            lblAvanzamento.Visible = True
            ProgressBar1.Visible = True
            ProgressBar1.Maximum = DataGridView1.RowCount
            ProgressBar1.Value = e.ProgressPercentage
            ' Shows, for example, "Stato aggiornamento: 40 / 120" after 40 of 120 rows.
            lblAvanzamento.Text = "Stato aggiornamento: " & e.ProgressPercentage & " / " & DataGridView1.RowCount
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' After a cancelled run only a warning is shown and the barcode table is left as it was.
    ''' Otherwise the barcode rows of type 'Articolo' are rebuilt from ARTICOLI, so barcodes of
    ''' newly imported or updated articles become searchable.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        If e.Cancelled = True Then
            MessageBox.Show("Operazione Cancellata", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        lblCompletato.Visible = True

        Dim strsqlclear As String
        ' The delete has to run before the insert; otherwise every existing article barcode would
        ' be present twice. Rows of any other Tipologia are not touched.
        strsqlclear = "DELETE  FROM BARCODE_VARIANTI WHERE Tipologia = 'Articolo'"
        cl._sql_comando(strsqlclear, "")

        Dim str_SQlinsert As String
        ' The insert copies one row per article in ARTICOLI, taking the current Barcode value and
        ' tagging it 'Articolo'.
        str_SQlinsert = "INSERT INTO [BARCODE_VARIANTI] ([IDArticolo],[Barcode],[Tipologia]) SELECT (IDArticolo), (Barcode), ('Articolo') FROM [ARTICOLI] "
        cl._sql_comando(str_SQlinsert, "")

        MessageBox.Show("Importazione completata eseguito!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' The panel holding the ten price-list column combos is usable only while chkAggListini is
    ''' checked, matching the branch that reads per-list sheet prices during import.
    ''' </summary>
    Private Sub chkAggListini_Click(sender As Object, e As EventArgs) Handles chkAggListini.Click
        If chkAggListini.Checked = True Then
            panListini.Enabled = True
        Else
            panListini.Enabled = False
        End If
    End Sub

    Private Sub btnApriDlgAnagrafica_Click(sender As Object, e As EventArgs) Handles btnApriDlgAnagrafica.Click
        ApriDLgRicerca(Nothing)
    End Sub

    ''' <summary>
    ''' If dlgAnagrafica is already open, the method returns so that only one search window exists.
    ''' intElementoSel is reset to 0 so a selection left from an earlier search is not taken as a
    ''' new choice.
    ''' </summary>
    Sub ApriDLgRicerca(strCarattere As String)
        If VerificaFormAperto("dlgAnagrafica") = True Then
            Exit Sub
        End If
        intElementoSel = 0
        VisualizzaFormDlgAnagrafica(strCarattere)

    End Sub

    ''' <summary>
    ''' Opens dlgAnagrafica without blocking, placed at the coordinates Recuperacoordinate_Oggetto
    ''' returns for txtCercaXNominativo, as wide as that box and 300 high. Owner is this form, which
    ''' keeps it above the form. Show returns at once, so this method ends before any choice is
    ''' made.
    ''' </summary>
    Sub VisualizzaFormDlgAnagrafica(strCarattere As String)
        With New dlgAnagrafica
            Dim intmodVis As Integer = 0
            ' When strCarattere is Nothing, as from the button, TextBox.Text becomes an empty
            ' string, so the caret goes to position 0.
            .txtCercaXRagSociale.Text = strCarattere ' txtCercaXRagsociale
            .txtCercaXRagSociale.SelectionStart = .txtCercaXRagSociale.Text.Length
            Dim sngx, sngy As String
            sngx = Recuperacoordinate_Oggetto(txtCercaXNominativo, "X")
            sngy = Recuperacoordinate_Oggetto(txtCercaXNominativo, "Y")

            Dim sngXmiaMaschera As Integer
            sngXmiaMaschera = txtCercaXNominativo.Width
            .ClientSize = New System.Drawing.Size(sngXmiaMaschera, 300)

            .Owner = Me
            .Location = New System.Drawing.Point(sngx, sngy)
            .Visualizza(Me, intmodVis, 2, "Rag Sociale")
            .Show()
        End With
    End Sub
    ''' <summary>
    ''' Clears the chosen customer, both its ID and its shown name.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        txtIDAnagr.Text = ""
        txtCercaXNominativo.Text = ""
    End Sub

    ''' <summary>
    ''' Lets the user pick an Excel workbook and puts its path into txtPercorsoFile. If the dialog
    ''' is cancelled or the read fails, strpath stays Nothing and the path box ends up empty, yet
    ''' the sheet list is still cleared and reloaded.
    ''' </summary>
    Private Sub btnCerca_Click(sender As Object, e As EventArgs) Handles btnCerca.Click
        Dim F As OpenFileDialog = New OpenFileDialog
        Dim strpath As String

        F.Filter = "Excel Files (*.xlsx;*.xls)|*.xlsx;*.xls|All files (*.*)|*.*" 'SELEZIONO I FILE XLS
        F.FilterIndex = 1
        F.Title = "Apri file excel"
        If F.ShowDialog() = DialogResult.OK Then
            Try
                ' The whole file is read and the content discarded, only as a readability test. A
                ' failure, such as a file held open elsewhere, shows the error.
                My.Computer.FileSystem.ReadAllText(F.FileName)
                strpath = F.FileName

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If

        txtPercorsoFile.BackColor = Color.LightYellow
        txtPercorsoFile.Text = strpath ' percorso file
        F.Dispose()
        F = Nothing
        ' The sheet combo is emptied before CaricaNomiFigliDiLavoro runs, so sheet names from a
        ' previously chosen workbook do not remain.
        cmbElencoFogli.Items.Clear()
        CaricaNomiFigliDiLavoro()

    End Sub

    ''' <summary>
    ''' A path is required. The sheet is then loaded into DataGridView1 before the column-name
    ''' combos are filled, and btnImportaDati later matches those combo texts against the grid's
    ''' column names.
    ''' </summary>
    Private Sub btnVisualizzaDati_Click(sender As Object, e As EventArgs) Handles btnVisualizzaDati.Click

        If Len2(txtPercorsoFile.Text) = 0 Then
            MessageBox.Show("Selezionare il file excel da leggere!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            FileExcelInDatagrid()
            poopolaNOmiDiCoonna()
        End If
    End Sub

    ''' <summary>
    ''' intElementoSel is reset and read right after visElencoNominativiPerDoc returns. 0 means
    ''' nothing was picked, so the typed name is kept (or emptied if blank); any other value is
    ''' taken as an ANAGRAFICA ID whose description fills the name box. Exceptions are ignored
    ''' without a message.
    ''' </summary>
    Private Sub btnClienti_Click(sender As Object, e As EventArgs) Handles btnClienti.Click

        Try
            intElementoSel = 0
            AperturaForm.visElencoNominativiPerDoc(Me, 0, 0)
            Dim strNomeNomin As String
            strNomeNomin = Trim(txtCercaXNominativo.Text)

            If intElementoSel = 0 Or intElementoSel = 0 Then ' posso cliccare il + (...)
                If Len2(strNomeNomin) = 0 Then
                    txtCercaXNominativo.Text = Nothing
                Else ' se hai selezionato il +..., ma non hai selzionato nulla nella lista dei nominativi
                    txtCercaXNominativo.Text = strNomeNomin
                End If
            Else

                txtIDAnagr.Text = intElementoSel
                strNomeNomin = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intElementoSel & "'")
                txtCercaXNominativo.Text = Trim(strNomeNomin)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private strIDAnagrScelto, strNominativoScelto As String
    ''' <summary>
    ''' When a VAT-rate column is mapped, AliquoteIvaNonPresenti returning True stops the import
    ''' before anything is written.
    ''' </summary>
    Private Sub btnImportaDati_Click(sender As Object, e As EventArgs) Handles btnImportaDati.Click
        If Len2(cmbAliqIva.Text) <> 0 Then
            If AliquoteIvaNonPresenti() = True Then

                Exit Sub
            End If
        End If
        'ASSEGNO IL CONTENUTOO DELLE variabili strCmb... dal contenuto delle combo
        strCmbCodArticolo = Trim(cmbCodArticolo.Text)
        ' The combo texts are copied into the strCmb fields on the UI thread, so the background
        ' import works from the column mapping as it was at the moment of the click.
        strCmbCategoria = Trim(cmbCategoria.Text)
        strCmbSottoCategoria = Trim(cmbSottoCategoria.Text)
        strCmbCollezione = Trim(cmbCollezione.Text)
        strcmbUltimoFornitore = Trim(cmbUltimoFornitore.Text)
        strCmbMarca = Trim(cmbMarca.Text)
        strCmbDescrizione = Trim(cmbDescrizione.Text)
        strCmbCodFornitore = Trim(cmbCodFornitore.Text)
        strCmbEcoContributo = Trim(cmbEcoContributo.Text)
        strCmbMisure = Trim(cmbMisure.Text)
        strcmbUM = Trim(cmbUM.Text)
        strCmbBarcode = Trim(cmbBarcode.Text)
        strCmbPrzFornitoreImp = Trim(cmbPrzFornitoreImp.Text)
        strCmbSconto1 = Trim(cmbSconto1.Text)
        strCmbSconto2 = Trim(cmbSconto2.Text)
        strCmbSconto3 = Trim(cmbSconto3.Text)
        strCmbNote = Trim(cmbNote.Text)
        strCmbAliqIva = Trim(cmbAliqIva.Text)
        strCmbCodiciIva = Trim(cmbCodiciIva.Text)
        strCmbUbicazione = Trim(cmbUbicazione.Text)
        strCmbTipologiaArt = Trim(cmbTipologiaArt.Text)
        strcmbGiacenza = Trim(cmbGiacenza.Text)
        strcmbCodContropartitaVen = Trim(cmbCodContropartitaVen.Text)
        strCmbCodContropartitaAcq = Trim(cmbCodContropartitaAcq.Text)
        strcmbListino1 = Trim(cmbListino1.Text)
        strcmbListino2 = Trim(cmbListino2.Text)
        strcmbListino3 = Trim(cmbListino3.Text)
        strcmbListino4 = Trim(cmbListino4.Text)
        strcmbListino5 = Trim(cmbListino5.Text)
        strcmbListino6 = Trim(cmbListino6.Text)
        strcmbListino7 = Trim(cmbListino7.Text)
        strcmbListino8 = Trim(cmbListino8.Text)
        strcmbListino9 = Trim(cmbListino9.Text)
        strcmbListino10 = Trim(cmbListino10.Text)
        strIDAnagrScelto = txtIDAnagr.Text
        strNominativoScelto = txtCercaXNominativo.Text

        If Len2(txtPercorsoFile.Text) = 0 Then
            MessageBox.Show("Selezionare il file excel da leggere!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            Dim strnomeFile As String
            ' The file must still exist at the path shown; checking the grid alone is not enough.
            If System.IO.File.Exists(Trim(txtPercorsoFile.Text) & strnomeFile) = False Then
                MessageBox.Show("File non caricato!")
                Exit Sub
            End If
            Dim x As Integer
            ' For each grid column, the trimmed name is compared with every mapping and its
            ' zero-based index is stored in the matching ncol_ field. For example, cmbBarcode =
            ' "EAN" in the fourth column gives ncol_Barcode = 3. A mapping that matches no column
            ' leaves its ncol_ field at whatever value it already held, and two mappings naming
            ' the same column both get that index.
            For x = 0 To DataGridView1.ColumnCount - 1
                Dim nomecoloon = Trim(DataGridView1.Columns(x).Name)

                If nomecoloon = strCmbCodArticolo Then
                    ncol_CodArticolo = x + 0
                End If
                If nomecoloon = strCmbDescrizione Then
                    ncol_Descrizione = x + 0
                End If
                If nomecoloon = strCmbCodFornitore Then
                    ncol_CodFornitore = x + 0
                End If
                If nomecoloon = strCmbBarcode Then
                    ncol_Barcode = x + 0
                End If
                If nomecoloon = strcmbUM Then
                    ncol_UM = x + 0
                End If
                If nomecoloon = strCmbEcoContributo Then
                    ncol_EcoContributo = x + 0
                End If
                If nomecoloon = strCmbMisure Then
                    ncol_Misure = x + 0
                End If
                If nomecoloon = strCmbPrzFornitoreImp Then
                    ncol_PrzFornitoreImp = x + 0
                End If
                If nomecoloon = strCmbSconto1 Then
                    ncol_Sconto1 = x + 0
                End If
                If nomecoloon = strCmbSconto2 Then
                    ncol_Sconto2 = x + 0
                End If
                If nomecoloon = strCmbSconto3 Then
                    ncol_Sconto3 = x + 0
                End If
                If nomecoloon = strCmbNote Then
                    ncol_Note = x + 0
                End If
                If nomecoloon = strCmbCategoria Then
                    ncol_categoria = x + 0
                End If
                If nomecoloon = strCmbSottoCategoria Then
                    ncol_sottocategoria = x + 0
                End If
                If nomecoloon = strCmbCollezione Then
                    ncol_collezione = x + 0
                End If
                If nomecoloon = strcmbUltimoFornitore Then
                    ncol_ultimofornitore = x + 0
                End If
                If nomecoloon = strCmbMarca Then
                    ncol_marca = x + 0
                End If

                If nomecoloon = strCmbUbicazione Then
                    ncol_UbicazioneInMag = x + 0
                End If

                If nomecoloon = strcmbCodContropartitaVen Then
                    ncol_CodContropartitaV = x + 0
                End If

                If nomecoloon = strCmbCodContropartitaAcq Then
                    ncol_CodContropartitaA = x + 0
                End If
                If nomecoloon = strCmbAliqIva Then
                    ncol_AliqIva = x + 0
                End If
                If nomecoloon = strCmbCodiciIva Then
                    ncol_CodIva = x + 0
                End If
                If nomecoloon = strCmbTipologiaArt Then
                    ncol_IDTipologiaArt = x + 0
                End If
                If nomecoloon = strcmbGiacenza Then
                    ncol_Giacenza = x + 0
                End If

                If nomecoloon = strcmbListino1 Then
                    ncol_Listino1 = x + 0
                End If
                If nomecoloon = strcmbListino2 Then
                    ncol_Listino2 = x + 0
                End If
                If nomecoloon = strcmbListino3 Then
                    ncol_Listino3 = x + 0
                End If
                If nomecoloon = strcmbListino4 Then
                    ncol_Listino4 = x + 0
                End If
                If nomecoloon = strcmbListino5 Then
                    ncol_Listino5 = x + 0
                End If
                If nomecoloon = strcmbListino6 Then
                    ncol_Listino6 = x + 0
                End If
                If nomecoloon = strcmbListino7 Then
                    ncol_Listino7 = x + 0
                End If
                If nomecoloon = strcmbListino8 Then
                    ncol_Listino8 = x + 0
                End If
                If nomecoloon = strcmbListino9 Then
                    ncol_Listino9 = x + 0
                End If
                If nomecoloon = strcmbListino10 Then
                    ncol_Listino10 = x + 0
                End If


            Next

            ' A running worker only gets a cancellation request. CancelAsync does not stop it at
            ' once, so IsBusy is still True below and no new run starts on this click; the user
            ' must click again after the cancelled run has completed.
            If BackgroundWorker1.IsBusy = True AndAlso BackgroundWorker1.WorkerSupportsCancellation = True Then
                BackgroundWorker1.CancelAsync()
            End If

            If BackgroundWorker1.IsBusy <> True Then
                BackgroundWorker1.RunWorkerAsync()
            End If
        End If
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Moving the form closes the open popup, dlgAnagrafica first and otherwise dlgArticoli, so it
    ''' does not stay at coordinates taken from the form's old position. Only one of them is closed
    ''' per Move event.
    ''' </summary>
    Private Sub ImportaArticoli_Move(sender As Object, e As EventArgs) Handles Me.Move
        If VerificaFormAperto("dlgAnagrafica") = True Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        Else

            If VerificaFormAperto("dlgArticoli") = True Then
                ChiusuraForm_PerNome("dlgArticoli")
            Else
                Exit Sub
            End If
        End If
    End Sub

End Class
