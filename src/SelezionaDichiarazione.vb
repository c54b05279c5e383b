Public Class SelezionaDichiarazione
    ''' <summary>
    ''' Only this form's Name is read: selezionavoce and btnEliminaDichiarazioneInDoc_Click use it
    ''' to choose the handler, but they call it on Owner, so Owner must be a Form_Documenti whenever
    ''' this Name is "Form_Documenti".
    ''' </summary>
    Dim _NomeFormAttivo As Form
    Dim _numRigaDettDoc As Integer
    ''' <summary>
    ''' Nonzero means the document row being edited already carries a declaration; Inizializza then
    ''' shows the button that removes that link.
    ''' </summary>
    Dim _intIdDichiarazioneInRigaSel As Integer
    ''' <summary>
    ''' Holds the caller's table of document rows as Tables(0); CalcolaTotFatturatoPerDichiarazione
    ''' reads its IDDicIntento and TotImponibile columns to count amounts not yet in the database.
    ''' </summary>
    Dim _DsDichiarazioniDoc As New DataSet
    ''' <summary>
    ''' Added to a declaration's invoiced total before the ceiling check, so the row being linked
    ''' counts against the plafond.
    ''' </summary>
    Dim _ImportoImponibileInRigaSel As Decimal
    Dim _DataDocumento As Date

    Private Sub SelezionaDichiarazione_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = VariabiliGlobali.IconaProgramma
        With Me.dgDichiarazioni

        End With
        ' Builds a standard numeric format from the price decimals setting; with 2 decimals it
        ' becomes "N2" and 1234.5 shows as 1,234.50.
        Me.colPlafond.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecPrz)
        Me.colTotFatturato.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecPrz)

        Me.colID.Visible = False

    End Sub

    ''' <summary>
    ''' Stores the caller's context, then loads and totals the grid. DataSet.Tables.Add throws if
    ''' the table already belongs to another DataSet, and calling this twice would add a second
    ''' table that the totals never read.
    ''' </summary>
    Public Sub Inizializza(frm As Form, intIDAnagrafica As Integer, intnumRiga As Integer, DataTableDichiarazioniDoc As DataTable, ImportoImponibileInRigaSel As Decimal, intIdDichiarazioneInRigaSel As Integer, DataDocumento As Date)
        _NomeFormAttivo = frm
        _numRigaDettDoc = intnumRiga
        _ImportoImponibileInRigaSel = ImportoImponibileInRigaSel
        _intIdDichiarazioneInRigaSel = intIdDichiarazioneInRigaSel
        _DataDocumento = DataDocumento
        _DsDichiarazioniDoc.Tables.Add(DataTableDichiarazioniDoc)
        FiltraDichiarazioneIntentoCliente(intIDAnagrafica)

        If _intIdDichiarazioneInRigaSel <> 0 Then 'VERIFICA SE IN DOCUMENTO è SELEZIONATA UNA RIGA CON DICHIARAZIONE IN CED
            btnEliminaDichiarazioneInDoc.Visible = True
        End If

    End Sub

    Public Sub FiltraDichiarazioneIntentoCliente(intIDAnagrafica As Integer)

        ' The customer ID is appended as a quoted string to the condition passed to
        ' SQL_DS_DichiarazioneIntento.
        Dim strFiltroTP As String = " AND IDAnagrafica ='" & intIDAnagrafica & "'"
        dgDichiarazioni.AutoGenerateColumns = False
        dgDichiarazioni.DataSource = SQL_DS_DichiarazioneIntento(strFiltroTP)
        ' Must match the table name in the returned DataSet, or the grid shows no rows and the
        ' totals loop does nothing.
        dgDichiarazioni.DataMember = "TabDichiarazioneIntento"

        '#### recupera totale fatturato x dichiarazione ####
        CalcolaTotFatturatoPerDichiarazione()
        '###################################################

    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click
        selezionavoce()
    End Sub

    Private Sub dgDichiarazioni_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDichiarazioni.CellDoubleClick
        selezionavoce()
    End Sub
    Public Sub selezionavoce()

        ' With an empty grid nothing happens and the dialog stays open.
        If Me.dgDichiarazioni.Rows.Count <> 0 Then

            Dim RigaSel As Integer = dgDichiarazioni.CurrentRow.Index
            Dim intIDDichiarazione As Integer
            Dim strNumRicevuta As String = dgDichiarazioni.Item("colNumProtocollo", RigaSel).Value
            Dim strDataRicevuta As String = dgDichiarazioni.Item("colDataRicevuta", RigaSel).Value
            Dim decPlafond As Decimal
            Dim DecTotFatturato As Decimal

            Dim DateTotRevoca As Date
            If dgDichiarazioni.Item("colDataRevoca", RigaSel).Value IsNot DBNull.Value Then
                DateTotRevoca = dgDichiarazioni.Item("colDataRevoca", RigaSel).Value
            Else
                ' MinValue stands for "not revoked", so the revocation check below skips these
                ' rows.
                DateTotRevoca = DateTime.MinValue
            End If

            If dgDichiarazioni.Item("colID", RigaSel).Value IsNot DBNull.Value Then
                intIDDichiarazione = dgDichiarazioni.Item("colID", RigaSel).Value
            Else
                intIDDichiarazione = 0
            End If

            If dgDichiarazioni.Item("colPlafond", RigaSel).Value IsNot DBNull.Value Then
                decPlafond = dgDichiarazioni.Item("colPlafond", RigaSel).Value
            Else
                decPlafond = 0
            End If

            If dgDichiarazioni.Item("colTotFatturato", RigaSel).Value IsNot DBNull.Value Then
                DecTotFatturato = dgDichiarazioni.Item("colTotFatturato", RigaSel).Value
            Else
                DecTotFatturato = 0
            End If

            ' Example: 800 already invoiced plus 300 on this row gives 1100, which exceeds a
            ' plafond of 1000 and blocks the choice.
            Dim TotPlusImportoRigaSel As Decimal = DecTotFatturato + _ImportoImponibileInRigaSel 'importo totale somma imponibile

            ' Checks run in order, and only the first failing one warns: revocation before the
            ' document date, then the ceiling, then single use. A plafond of 0 or null means
            ' single use, so any invoiced amount above 0 blocks the choice.
            If DateTotRevoca <> DateTime.MinValue AndAlso _DataDocumento > DateTotRevoca Then
                MessageBox.Show("Data documento successiva alla data di revoca!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf decPlafond <> 0 AndAlso TotPlusImportoRigaSel > decPlafond Then
                MessageBox.Show("Superato plafond!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf decPlafond = 0 AndAlso DecTotFatturato > 0 Then
                MessageBox.Show("La dichiarazione di intento selezionata è valida per una sola operazione!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else

                ' Only Form_Documenti is handled; any other caller name closes the dialog without
                ' changing anything.
                Select Case _NomeFormAttivo.Name
                    Case "Form_Documenti"
                        DirectCast(Owner, Form_Documenti).ModificaDichiarazioneInDg(intIDDichiarazione, strNumRicevuta, strDataRicevuta, _numRigaDettDoc)
                End Select

                ' The dialog closes only on a valid choice; after a warning it stays open so
                ' another row can be picked.
                Me.Close()
            End If

        End If

    End Sub

    Private Sub dgDichiarazioni_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgDichiarazioni.CellFormatting
        Dim SelezionatoRiga As Integer
        SelezionatoRiga = e.RowIndex

        Dim dg As System.Windows.Forms.DataGridView = DirectCast(sender, System.Windows.Forms.DataGridView)
        Dim colName As String = dg.Columns(e.ColumnIndex).Name

        ' A null plafond is greyed out; selezionavoce reads it as 0, so that declaration is
        ' treated as single use.
        If colName = "colPlafond" Then
            If e.Value Is DBNull.Value Then
                dgDichiarazioni.Rows(SelezionatoRiga).Cells("colPlafond").Style.BackColor = Color.LightGray
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each row's total is the database sum for that declaration plus the matching rows from the
    ''' caller's table. Example: 500 stored and two document rows of 200 and 100 with the same ID
    ''' give 800. This must run after binding, because it writes into the grid's cells.
    ''' </summary>
    Public Sub CalcolaTotFatturatoPerDichiarazione()
        Dim intIDDichiarazione As Integer
        Dim intIDDichiarazionePerTotale As Integer
        Dim TotImponibileInDoc As Decimal
        Dim SommaTotaleImponibile As Decimal

        For RigaDic = 0 To dgDichiarazioni.RowCount - 1

            intIDDichiarazione = dgDichiarazioni.Item("colID", RigaDic).Value
            SommaTotaleImponibile = cl._sqlScalar_dec("Select SUM(TotaleImponibile) as TotFatturato From TabDocumenti_Dettaglio Where IDDicIntento = '" & intIDDichiarazione & "'")

            For RigaDoc = 0 To _DsDichiarazioniDoc.Tables(0).Rows.Count - 1
                If _DsDichiarazioniDoc.Tables(0).Rows(RigaDoc)("IDDicIntento") Is DBNull.Value Then
                    ' A null link becomes 0, so that document row adds to no declaration whose ID
                    ' is nonzero.
                    intIDDichiarazionePerTotale = 0
                Else
                    intIDDichiarazionePerTotale = CType(_DsDichiarazioniDoc.Tables(0).Rows(RigaDoc)("IDDicIntento"), Integer)
                End If

                If _DsDichiarazioniDoc.Tables(0).Rows(RigaDoc)("TotImponibile") Is DBNull.Value Then
                    TotImponibileInDoc = 0
                Else
                    TotImponibileInDoc = CType(_DsDichiarazioniDoc.Tables(0).Rows(RigaDoc)("TotImponibile"), Decimal)
                End If

                If intIDDichiarazione = intIDDichiarazionePerTotale Then
                    SommaTotaleImponibile = SommaTotaleImponibile + TotImponibileInDoc
                End If
            Next
            ' Writes the total into the bound colTotFatturato cell, which selezionavoce then reads
            ' back.
            dgDichiarazioni.Item("colTotFatturato", RigaDic).Value = SommaTotaleImponibile
        Next

    End Sub

    Private Sub btnEliminaDichiarazioneInDoc_Click(sender As Object, e As EventArgs) Handles btnEliminaDichiarazioneInDoc.Click
        Select Case _NomeFormAttivo.Name
            Case "Form_Documenti"
                ' Passing ID 0, an empty number and Nothing for the date clears the declaration on
                ' the chosen document row.
                DirectCast(Owner, Form_Documenti).ModificaDichiarazioneInDg(0, "", Nothing, _numRigaDettDoc)
        End Select

        Me.Close()
    End Sub
End Class
