Imports ClosedXML.Excel

Partial Public Class ArchivioDocumenti
    Inherits Form

    Public Sub GeneraFattElettronica()
        Dim recordSel As Integer
        Dim cntFatt As Integer

        Try
            If dgElenco.RowCount = 0 Then Exit Sub
            ' Exits quietly on an empty grid, but shows a message when the module flag is 0, so
            ' the dialog never opens without the module.
            If ModuloFatturaElettronica = 0 Then MessageBox.Show("Modulo non abilitato!", "Fatturazione elettronica", MessageBoxButtons.OK, MessageBoxIcon.Information) : Exit Sub

            ' CollectionDocSelect is a form-level list that the menu handlers below also fill, so
            ' it is emptied first and emptied again in Finally. That way no IDs left by an earlier
            ' action reach the dialog.
            CollectionDocSelect.Clear()

            ' Only selected rows count, not the current row alone. The new-row placeholder is
            ' skipped because its cells hold no document.
            For Each riga As DataGridViewRow In dgElenco.SelectedRows
                If riga.IsNewRow Then Continue For

                Dim docIdValue As Object = riga.Cells("IDDocumento").Value
                Dim docId As Integer = 0
                ' The cell value goes through its string form so that any numeric type the grid
                ' holds parses the same way. Null, DBNull, text that does not parse, and IDs of 0
                ' or less are all dropped without a message.
                If docIdValue IsNot Nothing AndAlso docIdValue IsNot DBNull.Value _
                   AndAlso Integer.TryParse(Convert.ToString(docIdValue), docId) Then
                    If docId > 0 Then
                        CollectionDocSelect.Add(docId)
                    End If
                End If
            Next

            ' This covers a selection that holds only the new-row placeholder or rows without a
            ' valid ID, where the grid check above is not enough.
            If CollectionDocSelect.Count = 0 Then
                MessageBox.Show("Selezionare almeno un documento da generare o inviare.", "Fatturazione elettronica", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The count is taken before the dialog opens, because the same collection object is
            ' handed to the dialog.
            cntFatt = CollectionDocSelect.Count

            recordSel = -1
            ' recordSel stays -1 when there is no current row, which turns off the reselection
            ' below.
            If dgElenco.CurrentRow IsNot Nothing Then recordSel = dgElenco.CurrentRow.Index

            ' The dialog is modal and is disposed by Using, so the code after it runs only once
            ' the user has closed it.
            Using frm As New GenFattSelezionate()
                frm.Owner = Me
                frm.CollectionDocSelect = CollectionDocSelect
                frm.ShowDialog()
            End Using

            ' The single document is reselected only when exactly one was sent and its old index
            ' still exists in the grid. Batches keep whatever selection the grid has after the
            ' dialog.
            If cntFatt = 1 AndAlso recordSel >= 0 AndAlso recordSel < dgElenco.Rows.Count Then
                dgElenco.ClearSelection()
                dgElenco.Rows(recordSel).Selected = True
                dgElenco.CurrentCell = dgElenco.Rows(recordSel).Cells("IDDocumento")
            End If

        Catch ex As Exception
            ' The error is logged before it is shown to the user. The Finally block still clears
            ' the shared collection.
            LogErrore(ex)
            MessageBox.Show("Errore durante l'apertura della procedura di fatturazione elettronica." & vbCrLf & ex.Message,
                            "Fatturazione elettronica", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            CollectionDocSelect.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' For every selected row this reads the sent and generated flags from TabElencoFatturePA, two
    ''' scalar queries per row. It writes them into the matching grid cells by row index, so those
    ''' two columns show the stored state without reloading the list.
    ''' </summary>
    Public Sub _AggiornaColonnaInviatoGenerato()
        Dim lngIDDoc As Integer
        Dim lngRecDoc As Integer
        Dim bitInviato As Boolean
        Dim bitCreato As Boolean

        For Each riga As DataGridViewRow In dgElenco.SelectedRows
            ' The ID cell is assigned straight to an Integer, so the row is expected to hold a
            ' numeric IDDocumento.
            lngIDDoc = riga.Cells("IDDocumento").Value
            lngRecDoc = riga.Index

            bitInviato = cl.sqlScalar_bit("SELECT XMLInviato FROM TabElencoFatturePA WHERE IDDocumento = '" & lngIDDoc & "'")
            bitCreato = cl.sqlScalar_bit("SELECT XMLGenerato FROM TabElencoFatturePA WHERE IDDocumento = '" & lngIDDoc & "'")

            dgElenco("xmlInviato", lngRecDoc).Value = bitInviato
            dgElenco("XMLGenerato", lngRecDoc).Value = bitCreato
        Next
    End Sub

#Region "Selezione della lista della riga corrente"

    ''' <summary>
    ''' This link works as a toggle. With two or more rows selected it clears the selection. With
    ''' zero or one selected it selects every row, so a single selected row plus a click gives all
    ''' rows.
    ''' </summary>
    Private Sub lnkSelezionaTutto_Click(sender As Object, e As EventArgs) Handles lnkSelezionaTutto.Click
        If dgElenco.SelectedRows.Count > 1 Then dgElenco.ClearSelection() : Exit Sub
        dgElenco.SelectAll()
    End Sub
    ''' <summary>
    ''' These mouse handlers only give the link a hover highlight: Honeydew while the pointer moves
    ''' over it, WhiteSmoke once it leaves.
    ''' </summary>
    Private Sub lnkSelezionaTutto_MouseLeave(sender As Object, e As EventArgs) Handles lnkSelezionaTutto.MouseLeave
        lnkSelezionaTutto.BackColor = Color.WhiteSmoke
    End Sub
    Private Sub lnkSelezionaTutto_MouseMove(sender As Object, e As MouseEventArgs) Handles lnkSelezionaTutto.MouseMove
        lnkSelezionaTutto.BackColor = Color.Honeydew
    End Sub

    Private Sub lnkReimpostaStatoXML_MouseLeave(sender As Object, e As EventArgs) Handles lnkReimpostaStatoXML.MouseLeave
        lnkReimpostaStatoXML.BackColor = Color.WhiteSmoke
    End Sub
    Private Sub lnkReimpostaStatoXML_MouseMove(sender As Object, e As MouseEventArgs) Handles lnkReimpostaStatoXML.MouseMove
        lnkReimpostaStatoXML.BackColor = Color.Honeydew
    End Sub

#End Region

    ' ------------------------------ SEZIONE FATTURE ELETTRONICHE ------------------------------

#Region "Reimposta stato XML"

    ''' <summary>
    ''' This opens the reset dialog for the XML states and the printed state, and presets its option
    ''' pairs from the selected row. Nothing is written here; the Reimposta methods below do the
    ''' writing.
    ''' </summary>
    Private Sub lnkReimpostaStatoXML_Click(sender As Object, e As EventArgs) Handles lnkReimpostaStatoXML.Click
        Dim recordSel As Integer

        If dgElenco.SelectedRows.Count = 0 Then
            MessageBox.Show("Selezionare almeno una riga", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Imposta i valori della finestra
        Dim frm As New frmReimpostaXML
        frm.Owner = Me
        ' Show is modeless, so this method returns while the dialog is still open. Its options are
        ' set after Show, before the user can act on them.
        frm.Show()

        ' The preset runs only for a single selection, and the row is read from SelectedRows rather
        ' than from CurrentRow.
        If dgElenco.SelectedRows.Count = 1 Then
            ' Leggo il record selezionato
            recordSel = dgElenco.SelectedRows(0).Index

            ' DBNull cells count as False, so a row with no stored state behaves as not generated,
            ' not sent, not delivered and not printed.
            Dim DocCreatoXML As Boolean = If(dgElenco("XMLGenerato", recordSel).Value Is DBNull.Value, False, CBool(dgElenco("XMLGenerato", recordSel).Value))
            Dim DocInviatoXML As Boolean = If(dgElenco("xmlInviato", recordSel).Value Is DBNull.Value, False, CBool(dgElenco("xmlInviato", recordSel).Value))
            Dim DocConsegnatoXML As Boolean = If(dgElenco("colXMLConsegnato", recordSel).Value Is DBNull.Value, False, CBool(dgElenco("colXMLConsegnato", recordSel).Value))
            Dim DocStampato As Boolean = If(dgElenco("colDocStampato", recordSel).Value Is DBNull.Value, False, CBool(dgElenco("colDocStampato", recordSel).Value))

            ' Each pair is preset to the opposite of the current state. A row whose XML is already
            ' generated starts with NO checked, and a row without it starts with SI checked, so
            ' the default choice flips the flag.
            If DocCreatoXML Then
                frm.opzCreatoSI.Checked = False
                frm.opzCreatoNO.Checked = True
            Else
                frm.opzCreatoSI.Checked = True
                frm.opzCreatoNO.Checked = False
            End If

            If DocInviatoXML Then
                frm.opzInviatoSI.Checked = False
                frm.opzInviatoNO.Checked = True
            Else
                frm.opzInviatoSI.Checked = True
                frm.opzInviatoNO.Checked = False
            End If

            If DocConsegnatoXML Then
                frm.opzConsegnatoSI.Checked = False
                frm.opzConsegnatoNo.Checked = True
            Else
                frm.opzConsegnatoSI.Checked = True
                frm.opzConsegnatoNo.Checked = False
            End If

            If DocStampato Then
                frm.opzStampatoSI.Checked = False
                frm.opzStampatoNo.Checked = True
            Else
                frm.opzStampatoSI.Checked = True
                frm.opzStampatoNo.Checked = False
            End If
        Else
            ' With several rows selected, no single state applies, so every option is left
            ' unchecked and the user must choose each pair explicitly.
            frm.opzCreatoNO.Checked = False
            frm.opzCreatoSI.Checked = False
            frm.opzInviatoNO.Checked = False
            frm.opzInviatoSI.Checked = False
            frm.opzConsegnatoNo.Checked = False
            frm.opzConsegnatoSI.Checked = False
            frm.opzStampatoNo.Checked = False
            frm.opzStampatoSI.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' For every selected row this writes the generated flag to TabElencoFatturePA and then to the
    ''' grid cell, one row at a time. The Boolean is concatenated as its text, True or False, inside
    ''' quotes.
    ''' </summary>
    Public Sub ReimpostaXMLCreato(BitCreato As Boolean)
        Dim lngIDDoc As Integer
        Dim lngRecDoc As Integer

        Try
            ' The wait window and wait cursor are shown before the loop. They are closed on both
            ' the normal and the exception path, so neither stays open after a failure.
            Attendere.Show()
            Cursor = Cursors.WaitCursor

            For Each riga As DataGridViewRow In dgElenco.SelectedRows
                lngIDDoc = riga.Cells("IDDocumento").Value
                lngRecDoc = riga.Index

                cl._sql_comando("UPDATE TabElencoFatturePA SET [XMLGenerato] = '" & BitCreato & "' WHERE IDDocumento = '" & lngIDDoc & "'", "")
                dgElenco("XMLGenerato", lngRecDoc).Value = BitCreato
            Next

            Attendere.Close()
            Cursor = Cursors.Default

            ' On an exception the error is logged and shown, and rows updated before the failing one
            ' keep their new value both in the table and in the grid.
            MessageBox.Show("Operazione completata!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Attendere.Close()
            Cursor = Cursors.Default
            LogErrore(ex)
            MessageBox.Show("Errore durante l'aggiornamento dello stato." & vbCrLf & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' This follows the same per-row pattern as ReimpostaXMLCreato, writing XMLInviato in
    ''' TabElencoFatturePA and the xmlInviato grid column.
    ''' </summary>
    Public Sub ReimpostaXMLInviato(BitIviato As Boolean)
        Dim lngIDDoc As Integer
        Dim lngRecDoc As Integer

        Try
            Attendere.Show()
            Cursor = Cursors.WaitCursor

            For Each riga As DataGridViewRow In dgElenco.SelectedRows
                lngIDDoc = riga.Cells("IDDocumento").Value
                lngRecDoc = riga.Index

                cl._sql_comando("UPDATE TabElencoFatturePA SET [XMLInviato] = '" & BitIviato & "' WHERE IDDocumento = '" & lngIDDoc & "'", "")
                dgElenco("xmlInviato", lngRecDoc).Value = BitIviato
            Next

            Attendere.Close()
            Cursor = Cursors.Default

            MessageBox.Show("Operazione completata!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Attendere.Close()
            Cursor = Cursors.Default
            LogErrore(ex)
            MessageBox.Show("Errore durante l'aggiornamento dello stato." & vbCrLf & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' This follows the same pattern for the delivered flag, writing XMLConsegnato and the
    ''' colXMLConsegnato column.
    ''' </summary>
    Public Sub ReimpostaXMLConsegnato(BitConsegnato As Boolean)
        Dim lngIDDoc As Integer
        Dim lngRecDoc As Integer

        Try
            Attendere.Show()
            Cursor = Cursors.WaitCursor

            For Each riga As DataGridViewRow In dgElenco.SelectedRows
                lngIDDoc = riga.Cells("IDDocumento").Value
                lngRecDoc = riga.Index

                cl._sql_comando("UPDATE TabElencoFatturePA SET [XMLConsegnato] = '" & BitConsegnato & "' WHERE IDDocumento = '" & lngIDDoc & "'", "")
                dgElenco("colXMLConsegnato", lngRecDoc).Value = BitConsegnato
            Next

            Attendere.Close()
            Cursor = Cursors.Default

            MessageBox.Show("Operazione completata!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Attendere.Close()
            Cursor = Cursors.Default
            LogErrore(ex)
            MessageBox.Show("Errore durante l'aggiornamento dello stato." & vbCrLf & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the three XML flags, the printed flag lives in TabDocumenti as DocStampato. The other
    ''' steps match the methods above.
    ''' </summary>
    Public Sub ReimpostaXMLStampato(BitStampato As Boolean)
        Dim lngIDDoc As Integer
        Dim lngRecDoc As Integer

        Try
            Attendere.Show()
            Cursor = Cursors.WaitCursor

            For Each riga As DataGridViewRow In dgElenco.SelectedRows
                lngIDDoc = riga.Cells("IDDocumento").Value
                lngRecDoc = riga.Index

                cl._sql_comando("UPDATE TabDocumenti SET [DocStampato] = '" & BitStampato & "' WHERE IDDocumento = '" & lngIDDoc & "'", "")
                dgElenco("colDocStampato", lngRecDoc).Value = BitStampato
            Next

            Attendere.Close()
            Cursor = Cursors.Default

            MessageBox.Show("Operazione completata!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Attendere.Close()
            Cursor = Cursors.Default
            LogErrore(ex)
            MessageBox.Show("Errore durante l'aggiornamento dello stato." & vbCrLf & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Voci libere"

    ''' <summary>
    ''' This lets the user pick a stored free-text entry for the first filter box. If nothing is
    ''' picked, the box keeps its trimmed prior text.
    ''' </summary>
    Private Sub btnLibero1_Click(sender As Object, e As EventArgs) Handles btnLibero1.Click
        Dim testoLibero As String

        Try
            ' intElementoSel is reset before the dialog opens, so a pick from an earlier dialog is
            ' never read as this one's. After the dialog, the code treats 0 as no entry picked.
            intElementoSel = 0
            testoLibero = Trim(txtLibero1.Text)

            apriDlgVociLibere(1)

            ' For an Integer, Nothing equals 0, so both tests match the same case.
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(testoLibero) = 0 Then
                    ' Assigning Nothing leaves the box empty. Any change to the text fires
                    ' TextChanged and so refilters the list.
                    txtLibero1.Text = Nothing
                Else
                    txtLibero1.Text = testoLibero
                End If
            Else
                ' Effettuo la lettura dal DB della voce libera selezionata
                Dim Descrizione As String = cl.sqlScalar_str("SELECT Descrizione FROM TabVociLibere WHERE id = '" & intElementoSel & "'")
                ' This looks up the description of the picked TabVociLibere row by id and puts it
                ' in the box trimmed.
                txtLibero1.Text = Trim(Descrizione)
                ' The explicit refilter covers the case where the description equals the text
                ' already in the box, because then TextChanged does not fire.
                FiltraRecord()
            End If

        Catch ex As Exception
            LogErrore(ex)
            MessageBox.Show("Errore durante la lettura della voce libera." & vbCrLf & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' This matches btnLibero1_Click but uses the second box and passes type 2 to the dialog.
    ''' </summary>
    Private Sub btnLibero2_Click(sender As Object, e As EventArgs) Handles btnLibero2.Click
        Dim testoLibero As String

        Try
            intElementoSel = 0
            testoLibero = Trim(txtLibero2.Text)

            apriDlgVociLibere(2)

            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(testoLibero) = 0 Then
                    txtLibero2.Text = Nothing
                Else
                    txtLibero2.Text = testoLibero
                End If
            Else
                ' Effettuo la lettura dal DB della voce libera selezionata
                Dim Descrizione As String = cl.sqlScalar_str("SELECT Descrizione FROM TabVociLibere WHERE id = '" & intElementoSel & "'")
                txtLibero2.Text = Trim(Descrizione)
                FiltraRecord()
            End If

        Catch ex As Exception
            LogErrore(ex)
            MessageBox.Show("Errore durante la lettura della voce libera." & vbCrLf & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' This matches btnLibero1_Click but uses the third box and passes type 3 to the dialog.
    ''' </summary>
    Private Sub btnLibero3_Click(sender As Object, e As EventArgs) Handles btnLibero3.Click
        Dim testoLibero As String

        Try
            intElementoSel = 0
            testoLibero = Trim(txtLibero3.Text)

            apriDlgVociLibere(3)

            If intElementoSel = 0 Or intElementoSel = Nothing Then
                If Len2(testoLibero) = 0 Then
                    txtLibero3.Text = Nothing
                Else
                    txtLibero3.Text = testoLibero
                End If
            Else
                ' Effettuo la lettura dal DB della voce libera selezionata
                Dim Descrizione As String = cl.sqlScalar_str("SELECT Descrizione FROM TabVociLibere WHERE id = '" & intElementoSel & "'")
                txtLibero3.Text = Trim(Descrizione)
                FiltraRecord()
            End If

        Catch ex As Exception
            LogErrore(ex)
            MessageBox.Show("Errore durante la lettura della voce libera." & vbCrLf & ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The dialog is told which of the three free-text entries it serves through _TipoVoce. It is
    ''' modal, so the caller reads intElementoSel only after the dialog closes.
    ''' </summary>
    Private Sub apriDlgVociLibere(tipoVoce As Integer)
        Dim frm As New DlgVociLibere
        frm.Owner = Me
        frm._TipoVoce = tipoVoce
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' These focus handlers color the box through YellowColor while it has focus and through
    ''' WhiteColor once focus leaves.
    ''' </summary>
    Private Sub txtLibero1_GotFocus(sender As Object, e As EventArgs) Handles txtLibero1.GotFocus
        YellowColor(txtLibero1)
    End Sub
    Private Sub txtLibero1_LostFocus(sender As Object, e As EventArgs) Handles txtLibero1.LostFocus
        WhiteColor(txtLibero1)
    End Sub

    Private Sub txtLibero2_GotFocus(sender As Object, e As EventArgs) Handles txtLibero2.GotFocus
        YellowColor(txtLibero2)
    End Sub
    Private Sub txtLibero2_LostFocus(sender As Object, e As EventArgs) Handles txtLibero2.LostFocus
        WhiteColor(txtLibero2)
    End Sub

    Private Sub txtLibero3_GotFocus(sender As Object, e As EventArgs) Handles txtLibero3.GotFocus
        YellowColor(txtLibero3)
    End Sub
    Private Sub txtLibero3_LostFocus(sender As Object, e As EventArgs) Handles txtLibero3.LostFocus
        WhiteColor(txtLibero3)
    End Sub

    ''' <summary>
    ''' Clearing a box fires its TextChanged handler, so these links also refilter the list.
    ''' </summary>
    Private Sub del_Libero1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles delLibero1.LinkClicked
        txtLibero1.Clear()
    End Sub
    Private Sub del_Libero2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles delLibero2.LinkClicked
        txtLibero2.Clear()
    End Sub
    Private Sub del_Libero3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles delLibero3.LinkClicked
        txtLibero3.Clear()
    End Sub

    ''' <summary>
    ''' Every edit to any of the three boxes refilters at once, so typing runs FiltraRecord once per
    ''' keystroke.
    ''' </summary>
    Private Sub txtLibero1_TextChanged(sender As Object, e As EventArgs) Handles txtLibero1.TextChanged
        FiltraRecord()
    End Sub
    Private Sub txtLibero2_TextChanged(sender As Object, e As EventArgs) Handles txtLibero2.TextChanged
        FiltraRecord()
    End Sub
    Private Sub txtLibero3_TextChanged(sender As Object, e As EventArgs) Handles txtLibero3.TextChanged
        FiltraRecord()
    End Sub

#End Region


#Region "Pannello filtri documenti"

    ''' <summary>
    ''' Each status filter has three options: no filter, SI and NO. They act as a radio group shown
    ''' only through color. The clicked option gets the blue background and white text, the other
    ''' two go back to transparent and black, and then the list is refiltered.
    ''' </summary>
    Private Sub opzCreatoNoFiltro_Click(sender As Object, e As EventArgs) Handles opzCreatoNoFiltro.Click
        opzCreatoNoFiltro.BackColor = Color.FromArgb(44, 149, 207)
        opzCreatoNoFiltro.ForeColor = Color.White

        opzXMLCreato_SI.BackColor = Color.Transparent
        opzXMLCreato_SI.ForeColor = Color.Black
        opzXMLCreato_NO.BackColor = Color.Transparent
        opzXMLCreato_NO.ForeColor = Color.Black

        FiltraRecord()
    End Sub
    ''' <summary>
    ''' SI highlights this option and resets the other two, as above.
    ''' </summary>
    Private Sub opzXMLCreato_SI_Click(sender As Object, e As EventArgs) Handles opzXMLCreato_SI.Click
        opzXMLCreato_SI.BackColor = Color.FromArgb(44, 149, 207)
        opzXMLCreato_SI.ForeColor = Color.White

        opzCreatoNoFiltro.BackColor = Color.Transparent
        opzCreatoNoFiltro.ForeColor = Color.Black
        opzXMLCreato_NO.BackColor = Color.Transparent
        opzXMLCreato_NO.ForeColor = Color.Black

        FiltraRecord()
    End Sub
    ''' <summary>
    ''' NO highlights this option and resets the other two, as above.
    ''' </summary>
    Private Sub opzXMLCreato_NO_Click(sender As Object, e As EventArgs) Handles opzXMLCreato_NO.Click
        opzXMLCreato_NO.BackColor = Color.FromArgb(44, 149, 207)
        opzXMLCreato_NO.ForeColor = Color.White
        opzCreatoNoFiltro.BackColor = Color.Transparent
        opzCreatoNoFiltro.ForeColor = Color.Black
        opzXMLCreato_SI.BackColor = Color.Transparent
        opzXMLCreato_SI.ForeColor = Color.Black

        FiltraRecord()
    End Sub

    ''' <summary>
    ''' The sent-status group works the same way as the generated-status group above.
    ''' </summary>
    Private Sub opzInviatoNoFiltro_Click(sender As Object, e As EventArgs) Handles opzInviatoNoFiltro.Click
        opzInviatoNoFiltro.BackColor = Color.FromArgb(44, 149, 207)
        opzInviatoNoFiltro.ForeColor = Color.White
        opzXMLInviato_SI.BackColor = Color.Transparent
        opzXMLInviato_SI.ForeColor = Color.Black
        opzXMLInviato_NO.BackColor = Color.Transparent
        opzXMLInviato_NO.ForeColor = Color.Black

        FiltraRecord()
    End Sub
    Private Sub opzXMLInviato_SI_Click(sender As Object, e As EventArgs) Handles opzXMLInviato_SI.Click
        opzXMLInviato_SI.BackColor = Color.FromArgb(44, 149, 207)
        opzXMLInviato_SI.ForeColor = Color.White
        opzInviatoNoFiltro.BackColor = Color.Transparent
        opzInviatoNoFiltro.ForeColor = Color.Black
        opzXMLInviato_NO.BackColor = Color.Transparent
        opzXMLInviato_NO.ForeColor = Color.Black

        FiltraRecord()
    End Sub
    Private Sub opzXMLInviato_NO_Click(sender As Object, e As EventArgs) Handles opzXMLInviato_NO.Click
        opzXMLInviato_NO.BackColor = Color.FromArgb(44, 149, 207)
        opzXMLInviato_NO.ForeColor = Color.White
        opzInviatoNoFiltro.BackColor = Color.Transparent
        opzInviatoNoFiltro.ForeColor = Color.Black
        opzXMLInviato_SI.BackColor = Color.Transparent
        opzXMLInviato_SI.ForeColor = Color.Black

        FiltraRecord()
    End Sub

    ''' <summary>
    ''' The delivered-status group works the same way as the generated-status group above.
    ''' </summary>
    Private Sub opzConsegnatoNoFiltro_Click(sender As Object, e As EventArgs) Handles opzConsegnatoNoFiltro.Click
        opzConsegnatoNoFiltro.BackColor = Color.FromArgb(44, 149, 207)
        opzConsegnatoNoFiltro.ForeColor = Color.White
        opzXMLConsegnato_SI.BackColor = Color.Transparent
        opzXMLConsegnato_SI.ForeColor = Color.Black
        opzXMLConsegnato_NO.BackColor = Color.Transparent
        opzXMLConsegnato_NO.ForeColor = Color.Black

        FiltraRecord()
    End Sub
    Private Sub opzXMLConsegnato_SI_Click(sender As Object, e As EventArgs) Handles opzXMLConsegnato_SI.Click
        opzXMLConsegnato_SI.BackColor = Color.FromArgb(44, 149, 207)
        opzXMLConsegnato_SI.ForeColor = Color.White
        opzConsegnatoNoFiltro.BackColor = Color.Transparent
        opzConsegnatoNoFiltro.ForeColor = Color.Black
        opzXMLConsegnato_NO.BackColor = Color.Transparent
        opzXMLConsegnato_NO.ForeColor = Color.Black

        FiltraRecord()
    End Sub
    Private Sub opzXMLConsegnato_NO_Click(sender As Object, e As EventArgs) Handles opzXMLConsegnato_NO.Click
        opzXMLConsegnato_NO.BackColor = Color.FromArgb(44, 149, 207)
        opzXMLConsegnato_NO.ForeColor = Color.White
        opzConsegnatoNoFiltro.BackColor = Color.Transparent
        opzConsegnatoNoFiltro.ForeColor = Color.Black
        opzXMLConsegnato_SI.BackColor = Color.Transparent
        opzXMLConsegnato_SI.ForeColor = Color.Black

        FiltraRecord()
    End Sub

#End Region


#Region "Menu fatture da altri documenti"

    ''' <summary>
    ''' The IDs of all selected rows are collected into the shared collection and passed with type
    ''' code 11 to GeneraDocDaAltroDoc. The collection is cleared afterwards so later actions start
    ''' empty.
    ''' </summary>
    Private Sub ToolStripMenuFattDDtAcquisto_Click(sender As Object, e As EventArgs) Handles ToolStripMenuFattDDtAcquisto.Click
        Dim IDDocumento As Integer

        ' The collection is cleared before the empty-grid check, so an early exit still leaves it
        ' empty.
        CollectionDocSelect.Clear()
        If dgElenco.RowCount = 0 Then Exit Sub

        For Each riga As DataGridViewRow In dgElenco.SelectedRows
            ' Unlike GeneraFattElettronica, the IDs are not checked here. Each ID cell is
            ' converted directly, and every selected row is added, duplicates included.
            IDDocumento = riga.Cells("IDDocumento").Value
            CollectionDocSelect.Add(IDDocumento)
        Next

        GeneraDocDaAltroDoc(11, CollectionDocSelect, Nothing, False)

        CollectionDocSelect.Clear()
    End Sub

    ''' <summary>
    ''' This uses the same collection steps and passes type code 10 to GeneraDocDaAltroDoc.
    ''' </summary>
    Private Sub ToolStripMenuFattCaricoMagazzino_Click(sender As Object, e As EventArgs) Handles ToolStripMenuFattCaricoMagazzino.Click
        Dim IDDocumento As Integer

        CollectionDocSelect.Clear()
        If dgElenco.RowCount = 0 Then Exit Sub

        For Each riga As DataGridViewRow In dgElenco.SelectedRows
            IDDocumento = riga.Cells("IDDocumento").Value
            CollectionDocSelect.Add(IDDocumento)
        Next

        GeneraDocDaAltroDoc(10, CollectionDocSelect, Nothing, False)
        CollectionDocSelect.Clear()
    End Sub

    ''' <summary>
    ''' This passes the selection to GeneraFatturaConPiuDoc with code FIMM and False for the
    ''' grouping argument.
    ''' </summary>
    Private Sub MnuFattImmediata_Click(sender As Object, e As EventArgs) Handles MnuFattImmediata.Click
        Dim IDDocumento As Integer

        CollectionDocSelect.Clear()
        If dgElenco.RowCount = 0 Then Exit Sub

        For Each riga As DataGridViewRow In dgElenco.SelectedRows
            IDDocumento = riga.Cells("IDDocumento").Value
            CollectionDocSelect.Add(IDDocumento)
        Next

        GeneraFatturaConPiuDoc("FIMM", False, CollectionDocSelect)
        CollectionDocSelect.Clear()
    End Sub

    ''' <summary>
    ''' This uses the same FIMM call but with True, and only after checking the selection size.
    ''' </summary>
    Private Sub MnuFattImmediataRaggr_Click(sender As Object, e As EventArgs) Handles MnuFattImmediataRaggr.Click
        Dim IDDocumento As Integer

        CollectionDocSelect.Clear()
        If dgElenco.RowCount = 0 Then Exit Sub

        For Each riga As DataGridViewRow In dgElenco.SelectedRows
            IDDocumento = riga.Cells("IDDocumento").Value
            CollectionDocSelect.Add(IDDocumento)
        Next

        ' The check is strictly greater than 50, so 50 rows go through and 51 are refused. On
        ' refusal the collection is left filled until the next handler clears it at its start.
        If CollectionDocSelect.Count > 50 Then
            MessageBox.Show("Selezionare un numero di fatture inferiore a 50", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information) : Exit Sub
        End If

        GeneraFatturaConPiuDoc("FIMM", True, CollectionDocSelect)
        CollectionDocSelect.Clear()
    End Sub
    ''' <summary>
    ''' This passes the selection with code FACC and False for the grouping argument, then clears
    ''' the shared collection.
    ''' </summary>
    Private Sub MnuFattAccompagnatoria_Click(sender As Object, e As EventArgs) Handles MnuFattAccompagnatoria.Click
        Dim IDDocumento As Integer

        CollectionDocSelect.Clear()
        If dgElenco.RowCount = 0 Then Exit Sub

        For Each riga As DataGridViewRow In dgElenco.SelectedRows
            IDDocumento = riga.Cells("IDDocumento").Value
            CollectionDocSelect.Add(IDDocumento)
        Next

        GeneraFatturaConPiuDoc("FACC", False, CollectionDocSelect)

        CollectionDocSelect.Clear()
    End Sub

#End Region


End Class
