Imports System.Data.SqlClient
Imports System.Text

Partial Public Class ElencoDocDaIncludere
    Inherits System.Windows.Forms.Form

    'ID della tabella TipoDocumento (come in Form_Documenti / Form_DDTFornitori); Fattura e
    'NoteDiCredito sono quelle del fornitore (3 e 13), col numero del fornitore in txtNumFattForn
    Private Enum enumTipiDoc As Integer
        BollaDiConsegna = 1
        Fattura = 3
        Ordine_Cliente = 5
        Ht_Preventivo_Cliente = 6
        NoteDiCredito = 13
        DDT_di_conto_lavoro = 16
    End Enum

    Private Sub ElencoDocDaIncludere_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub

    Private Sub ElencoDocDaIncludere_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
    End Sub
    ''' <summary>
    ''' Entry point the owning form calls to set up the window. It resets the selezionato flag on
    ''' every detail row, loads the document types and fixes the combo on the requested type. It
    ''' then chooses the contact to filter by and runs one query at the end. The owner must be
    ''' assigned before the call, because the contact lookup reads Me.Owner. The containing type
    ''' decides whether the contact is fixed in advance or left blank for the user to pick.
    ''' </summary>
    Public Sub TipoDocContenitore(ByVal intIDTipoDoc_Contenitore As Integer, ByVal intIDTipoDoc_Elenco As Integer, ByVal intID_Anagrafica As Integer)
        ''*** verifica esistenza colonna Selezionato nella tabella documenti - dettaglio 
        ''*** SARà aggiunta per selezionare i documenti da importare nel documento sottostante "Costo generico", per importare i dati relativi alle spese di importazione 
        If verificaEsistColonnaInDB("TabDocumenti_Dettaglio", "selezionato") = 0 Then
            ' The new column is created as a nullable bit, so existing rows start out NULL until
            ' the UPDATE below gives them False.
            CreaColonnaInDB("TabDocumenti_Dettaglio", "selezionato", "bit NULL")
            cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET selezionato = '" & False & "' ", "")
        End If
        ' Runs on every call and clears the flag on all detail rows, not just those of one
        ' document, so ticks left from an earlier opening of the window don't reach this import.
        cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET selezionato = '" & False & "' ", "")
        ' The tick column and the select/deselect links appear only through this method, so a
        ' window opened without calling it can't mark lines.
        Me.dgDettegli.Columns("Scegli").Visible = True
        Me.LinkSelTutto.Visible = True
        Me.LnkDeselezionaTutto.Visible = True


        '*** disabilito temporaneamente il filtro per evitare esecuzione query multiple da carica di questo form
        '*** verrà riabilitata in fondo.
        bitAvviaFiltro = False


        ' The document type is fixed by the caller, so the user can't switch it while this window
        ' is used for importing.
        Me.cmbTipoDoc.Enabled = False
        PopolacmbTipoDocumenti()
        '**** Cerca il nome  del nominativo representative del doc contenitore



        intIDTipoDocumentoContenitore = intIDTipoDoc_Contenitore
        ' Only provisional: SelezionaTipoDoc and FiltraRecord both overwrite it from the combo's
        ' SelectedValue.
        intIDTipoDocElencoDaIncludere = intIDTipoDoc_Elenco

        '*** se questo form viene aperto senza selezionare un tipodoco associazione
        If intIDTipoDoc_Elenco = 0 Then
            ' A zero type leaves the combo with no selection, so later reads of SelectedValue
            ' convert to 0 and SelezionaTipoDoc falls into its Case Else layout.
            Me.cmbTipoDoc.Text = Nothing
        Else
            Me.cmbTipoDoc.SelectedValue = intIDTipoDoc_Elenco
        End If

        Me.txtNumDoc.Text = Nothing
        ' The filter defaults to the current month of the current year, with the year combo and
        ' date panel disabled until their options are chosen.
        Me.cmbAnno1.Text = CStr(DataNow.Year)
        Me.opzMeseCorrente.Checked = True
        Me.opzAdOggi.BackColor = Color.Transparent
        Me.opzAdOggi.ForeColor = Color.Black
        ' The checked period option is drawn with a coloured background and white text, and the
        ' others are transparent with black text, so the active filter stands out.
        Me.opzMeseCorrente.BackColor = Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.opzMeseCorrente.ForeColor = Color.White
        Me.opzAnno.BackColor = Color.Transparent
        Me.opzAnno.ForeColor = Color.Black
        Me.cmbAnno1.Enabled = False
        Me.opzDate.BackColor = Color.Transparent
        Me.opzDate.ForeColor = Color.Black
        Me.panDateRicerca.Enabled = False
        ' For every containing type except a customer order the contact is fixed in advance,
        ' either as passed by the caller or as taken from the owning document.
        If intIDTipoDoc_Contenitore <> enumTipiDoc.Ordine_Cliente Then
            If intIDTipoDoc_Elenco = enumTipiDoc.BollaDiConsegna Then
                ' The associated contact is read only when the owner is named Form_Documenti; with
                ' any other owner intIDAnagraficaAssociata keeps the value it already had.
                If Me.Owner.Name = "Form_Documenti" Then
                    '*** se la form richiamante è un documento, cerca il nominativo associato al documento 
                    '*** che potrebbe essere presente
                    If Len2(CType(Me.Owner, Form_Documenti).txtIDNominativoAssociatoAlDoc.Text) = 0 Then
                        intIDAnagraficaAssociata = 0
                    Else
                        ' The text box content is converted implicitly to an Integer, so it must
                        ' hold a numeric ID.
                        intIDAnagraficaAssociata = CType(Me.Owner, Form_Documenti).txtIDNominativoAssociatoAlDoc.Text

                    End If
                End If

                ' A non-zero associated contact overrides the argument: if the caller passes 15
                ' and the document is tied to 42, the list is filtered on 42.
                If intIDAnagraficaAssociata <> 0 Then
                    intID_Anagrafica = intIDAnagraficaAssociata
                End If

            End If
            ' The label shows the description and txtIDAnagrafica holds the ID that FiltraRecord
            ' reads as its contact filter.
            Me.lblNominativo.Text = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica = '" & intID_Anagrafica & "'").ToString
            Me.txtIDAnagrafica.Text = intID_Anagrafica

        ElseIf intIDTipoDoc_Contenitore = enumTipiDoc.Ordine_Cliente Then
            ' For a customer order no contact is preset, so both boxes are emptied and
            ' FiltraRecord passes 0 as the contact ID until one is chosen with btnSelNominativo.
            Me.txtIDAnagrafica.Text = Nothing
            Me.lblNominativo.Text = Nothing

        End If

        ' Called directly so the column layout matches the chosen type even when setting
        ' SelectedValue raised no SelectedIndexChanged, for example when the type is 0.
        SelezionaTipoDoc()
        '*** riabilito il filtro e filtro database Documenti
        bitAvviaFiltro = True
        ' The only query of the setup, run once all controls hold their final values.
        FiltraRecord()

    End Sub
    Private Sub cmbTipoDoc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoDoc.SelectedIndexChanged

        SelezionaTipoDoc()
        ' Re-querying on a type change is skipped when the container is a customer order; the
        ' layout still changes straight away.
        If bitAvviaFiltro AndAlso intIDTipoDocumentoContenitore <> enumTipiDoc.Ordine_Cliente Then FiltraRecord()

    End Sub

    ''' <summary>
    ''' Shows, hides, enables and disables columns and filter controls to match the type now
    ''' selected in cmbTipoDoc; it reads no documents itself. Every column name used here must exist
    ''' in dgDettegli or dgDoc, or the lookup by name throws.
    ''' </summary>
    Public Sub SelezionaTipoDoc()

        ' Convert.ToInt32 turns a missing selection (Nothing) into 0, which matches no listed type
        ' and so takes the Case Else branch.
        intIDTipoDocElencoDaIncludere = Convert.ToInt32(Me.cmbTipoDoc.SelectedValue)
        ' Disabled by default; only the invoice and credit-note branch turns it back on, because
        ' FiltraRecord reads this box only for those two types.
        Me.txtNumFattForn.Enabled = False


        Select Case intIDTipoDocElencoDaIncludere


            Case enumTipiDoc.BollaDiConsegna
                'Gestiscono gli Ordini Cliente, visualizzazione ordini chiusi, cioè su cui è già stata fatta la spedizione. 
                '--> Se non uso mai questi doc e non devo visualizzare, mettere su True. 
                Me.opzFiltraOrdiniNonEvasi.Enabled = False
                Me.opzVisDocGenerati.Visible = True
                Me.dgDettegli.Columns("QtaConsegnata").Visible = False
                Me.dgDettegli.Columns("QtaDaConsegnare").Visible = False
                Me.dgDoc.Columns("NumDDT").Visible = False
                Me.txtNumDDTForn.Enabled = False

                Me.dgDettegli.RowHeadersDefaultCellStyle.BackColor = Color.Yellow


            Case enumTipiDoc.Fattura, enumTipiDoc.NoteDiCredito

                Me.opzFiltraOrdiniNonEvasi.Enabled = False
                Me.opzVisDocGenerati.Visible = True
                Me.txtNumFattForn.Enabled = True
                Me.dgDettegli.Columns("QtaConsegnata").Visible = False
                Me.dgDettegli.Columns("QtaDaConsegnare").Visible = False
                Me.dgDettegli.RowHeadersDefaultCellStyle.BackColor = Color.Yellow
                Me.dgDoc.Columns("NumDDT").Visible = False
                Me.txtNumDDTForn.Enabled = False


            ' Subcontracting delivery notes are listed by the delivery-note number and date, so
            ' those columns take the place of the document's own numbering and date, and the
            ' filter moves from txtNumDoc to txtNumDDTForn.
            Case enumTipiDoc.DDT_di_conto_lavoro
                Me.opzFiltraOrdiniNonEvasi.Enabled = False
                Me.opzVisDocGenerati.Visible = True

                Me.dgDoc.Columns("NumDDT").Visible = True
                Me.dgDoc.Columns("DataDDT").Visible = True
                Me.dgDoc.Columns("Numerazione").Visible = False
                Me.dgDoc.Columns("DataDocumento").Visible = False

                Me.txtNumDDTForn.Enabled = True
                Me.txtNumDoc.Enabled = False
                Me.dgDettegli.RowHeadersDefaultCellStyle.BackColor = Color.Yellow


            ' Orders show delivered and still-to-deliver quantities and start with the
            ' not-yet-fulfilled filter ticked; the generated-documents option is hidden.
            Case enumTipiDoc.Ordine_Cliente
                Me.opzFiltraOrdiniNonEvasi.Enabled = True
                Me.opzVisDocGenerati.Visible = False
                Me.opzFiltraOrdiniNonEvasi.Checked = True
                Me.dgDettegli.Columns("QtaConsegnata").Visible = True
                Me.dgDettegli.Columns("QtaDaConsegnare").Visible = True
                Me.dgDettegli.RowHeadersDefaultCellStyle.BackColor = Color.Yellow
                Me.dgDoc.Columns("NumDDT").Visible = False
                Me.dgDoc.Columns("DataDDT").Visible = False
                Me.txtNumDDTForn.Enabled = False

            ' Quotes get the same quantity columns and the not-fulfilled filter as orders.
            Case enumTipiDoc.Ht_Preventivo_Cliente
                Me.opzFiltraOrdiniNonEvasi.Checked = True
                Me.opzFiltraOrdiniNonEvasi.Enabled = True
                Me.opzVisDocGenerati.Visible = False
                Me.dgDettegli.Columns("QtaConsegnata").Visible = True
                Me.dgDettegli.Columns("QtaDaConsegnare").Visible = True
                Me.dgDoc.Columns("NumDDT").Visible = False
                Me.txtNumDDTForn.Enabled = False

            Case Else
                Me.opzFiltraOrdiniNonEvasi.Enabled = False
                Me.opzVisDocGenerati.Visible = True
                Me.dgDettegli.Columns("QtaConsegnata").Visible = False
                Me.dgDettegli.Columns("QtaDaConsegnare").Visible = False
                Me.dgDettegli.RowHeadersDefaultCellStyle.BackColor = Color.Yellow
                Me.dgDoc.Columns("NumDDT").Visible = False
                Me.txtNumDDTForn.Enabled = False
        End Select

        '*** gestione colonna taglia & colore
        If ModuloTaglieEColori = 1 Then
            Me.dgDettegli.Columns("Colore").Visible = True
            Me.dgDettegli.Columns("Taglia").Visible = True
        Else
            Me.dgDettegli.Columns("Colore").Visible = False
            Me.dgDettegli.Columns("Taglia").Visible = False
        End If


        '*** gestione colonna lotto seriale per le aziende che gestiscono ciò
        If _GestLottiSeriali() = False Then
            grp_SelezionaDocConNUmSeriale.Enabled = False
            dgDettegli.Columns("SerialeLotto").Visible = False
            dgDettegli.Columns("Scadenza").Visible = False
        Else
            grp_SelezionaDocConNUmSeriale.Enabled = True
            dgDettegli.Columns("SerialeLotto").Visible = True
            dgDettegli.Columns("Scadenza").Visible = True
        End If


    End Sub

    ''' <summary>
    ''' Fills cmbTipoDoc with the enabled rows of TipoDocumento. ValueMember is the numeric ID, so
    ''' SelectedValue gives the enumTipiDoc value that SelezionaTipoDoc and FiltraRecord convert
    ''' with Convert.ToInt32.
    ''' </summary>
    Public Sub PopolacmbTipoDocumenti()
        Dim dsTipoDocumenti As New DataSet
        Dim da As SqlDataAdapter
        Dim dt As DataTable

        dsTipoDocumenti = cl._DataSet("SELECT * FROM TipoDocumento WHERE Abilitato = 'True'", "TipoDocumento")
        dt = dsTipoDocumenti.Tables("TipoDocumento")
        Me.cmbTipoDoc.DataSource = dt
        Me.cmbTipoDoc.DisplayMember = "Descrizione"
        Me.cmbTipoDoc.ValueMember = "IDTipoDocumento" 'Not BLANK VALUE
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens a contact picker and reads the choice back from the shared intElementoSel. It then
    ''' stores the ID and description in the form and re-runs the filter whether or not a contact
    ''' was picked.
    ''' </summary>
    Private Sub btnSelNominativo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelNominativo.Click
        Dim strNominativo As String
        Dim dtsElencoNominativi As DataSet
        Dim i As Integer

        ' Cleared before the picker opens; the check below treats 0 as no choice having been made.
        VariabiliGlobali.intElementoSel = 0
        If intIDTipoDocumentoContenitore = enumTipiDoc.Ordine_Cliente Then
            ' Customer orders use their own contact list; every other container uses the list for
            ' documents.
            AperturaForm.visElencoNominativiInElencoDocDaIncludere(Me, intIDTipoDocumentoContenitore, 0)
        Else
            AperturaForm.visElencoNominativiPerDoc(Me, intIDTipoDocumentoContenitore, 0)
        End If

        strNominativo = Trim(Me.lblNominativo.Text)
        If intElementoSel = 0 Or intElementoSel = Nothing Then
            ' With no choice the current label is kept, trimmed, and txtIDAnagrafica is left as it
            ' was.
            If Len2(strNominativo) = 0 Then
                Me.lblNominativo.Text = Nothing
            Else
                Me.lblNominativo.Text = strNominativo
            End If
        Else
            ' If several rows come back, the loop leaves the last description; if none come back,
            ' strNominativo keeps the old label text while the new ID is still stored.
            dtsElencoNominativi = ModSQL_ANAGRAFICA.SQL_DSAnagrafica(" AND IDAnagrafica = '" & intElementoSel & "'")

            For i = 0 To dtsElencoNominativi.Tables(0).Rows.Count - 1
                strNominativo = dtsElencoNominativi.Tables(0).Rows(i).Item("DescrizioneNominativo")
            Next

            Me.txtIDAnagrafica.Text = intElementoSel
            Me.lblNominativo.Text = strNominativo

        End If
        FiltraRecord()
    End Sub
    Private Sub cmbAnno1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAnno1.GotFocus
        YellowColor(Me.cmbAnno1)
    End Sub

    Private Sub cmbAnno1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAnno1.LostFocus
        WhiteColor(Me.cmbAnno1)
    End Sub
    ''' <summary>
    ''' An emptied year combo is put back to the current year, so the year filter is never left
    ''' blank from here; the nested TextChanged stops because the text is then non-empty.
    ''' </summary>
    Private Sub cmbAnno1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAnno1.TextChanged
        If Len2(Me.cmbAnno1.Text) = 0 Then Me.cmbAnno1.Text = CStr(DataNow.Year)
    End Sub

    Private Sub cmbAnno1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbAnno1.KeyDown
        If e.KeyCode = Keys.Enter Then
            FiltraRecord()
        End If
    End Sub

    Private Sub cmbAnno1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAnno1.SelectedIndexChanged
        FiltraRecord()
    End Sub

    Private Sub txtNumDoc_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumDoc.GotFocus
        YellowColor(Me.txtNumDoc)
    End Sub

    Private Sub txtNumDoc_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumDoc.LostFocus
        WhiteColor(Me.txtNumDoc)
    End Sub

    Private Sub txtNumDoc_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumDoc.TextChanged
        ' Runs the query on every keystroke, so typing a three-digit number triggers three
        ' queries.
        FiltraRecord()
    End Sub
    Private Sub txtNumDoc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumDoc.KeyDown
        If e.KeyCode = Keys.Enter Then
            FiltraRecord()
        End If
    End Sub

    Private Sub txtNumFattForn_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumFattForn.TextChanged
        FiltraRecord()

    End Sub
    Private Sub txtNumFattForn_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumFattForn.KeyDown
        If e.KeyCode = Keys.Enter Then
            FiltraRecord()
        End If

    End Sub
    Private Sub txtNumFattForn_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumFattForn.GotFocus
        YellowColor(txtNumFattForn)
    End Sub

    Private Sub txtNumFattForn_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumFattForn.LostFocus
        WhiteColor(txtNumFattForn)
    End Sub

    ''' <summary>
    ''' Only sets both date pickers to today; the list is refreshed the next time FiltraRecord runs,
    ''' which then reads these pickers if the date panel is enabled.
    ''' </summary>
    Private Sub lnkOggi1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkOggi1.LinkClicked
        Me.dteDataInizio.Value = Date.Now
        Me.dteDataFine.Value = Date.Now
    End Sub


    Private Sub LinkSelTutto_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkSelTutto.LinkClicked
        SelezionaRigheDettagli("Seleziona")
    End Sub

    Private Sub LnkDeselezionaTutto_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkDeselezionaTutto.LinkClicked
        SelezionaRigheDettagli("Deseleziona")
    End Sub

    ''' <summary>
    ''' Ticks Scegli and paints every detail row yellow in the grid only; unlike
    ''' SelezionaRigheDettagli, it writes nothing to the selezionato column.
    ''' </summary>
    Public Sub evidenziaRighe()
        Dim ctrCella As DataGridViewCell = dgDettegli.CurrentCell
        Dim intRiga As Integer = 0
        Dim intidRiga As String
        Dim strCategoria As String

        Do Until intRiga = dgDettegli.RowCount

            Me.dgDettegli.Rows(intRiga).Cells("Scegli").Value = True

            intidRiga = Convert.ToString(CInt(dgDettegli.Item(0, intRiga).Value))

            Me.dgDettegli.Rows(intRiga).DefaultCellStyle.BackColor = Color.Yellow
            intRiga = intRiga + 1


        Loop
    End Sub
    ''' <summary>
    ''' Sets Scegli on every detail row to True when strTipo is "Seleziona" and to False for any
    ''' other string. It writes each row to the database and keeps ScegliDoc on the current document
    ''' row in step.
    ''' </summary>
    Public Sub SelezionaRigheDettagli(ByVal strTipo As String)
        Dim ctrCella As DataGridViewCell = dgDettegli.CurrentCell

        Dim intRiga As Integer = 0
        Dim intidRiga As Integer

        Dim bitSelezionaVero As Boolean
        Dim bitTrovaSelSeleziona As Boolean
        ' If dgDoc has no current cell, or its value can't be turned into a Boolean (an empty
        ' string, for example), the exception is caught and the document is taken as not ticked.
        Try
            If IsDBNull(Me.dgDoc("ScegliDoc", Me.dgDoc.CurrentCell.RowIndex).Value.ToString) = False Then
                bitTrovaSelSeleziona = CBool(Me.dgDoc.Item("ScegliDoc", Me.dgDoc.CurrentCell.RowIndex).Value.ToString)
            Else
                bitTrovaSelSeleziona = False
            End If

        Catch ex As Exception
            bitTrovaSelSeleziona = False
        End Try
        ' The document row is changed only when its state differs from the requested one.
        If strTipo = "Seleziona" Then
            bitSelezionaVero = True
            If bitTrovaSelSeleziona = False AndAlso Me.dgDoc.CurrentCell IsNot Nothing Then
                Me.dgDoc("ScegliDoc", Me.dgDoc.CurrentCell.RowIndex).Value = True
            End If
        Else
            bitSelezionaVero = False

            If bitTrovaSelSeleziona = True Then
                Me.dgDoc("ScegliDoc", Me.dgDoc.CurrentCell.RowIndex).Value = False
            End If

        End If
        ' One UPDATE per detail row, keyed on IDRiga, so five lines mean five statements; the grid
        ' and the selezionato column end with the same value.
        Do Until intRiga = dgDettegli.RowCount
            intidRiga = CInt(dgDettegli("IDRiga", intRiga).Value)
            Me.dgDettegli.Rows(intRiga).Cells("Scegli").Value = bitSelezionaVero
            cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET selezionato = '" & bitSelezionaVero & "' WHERE IDRiga ='" & intidRiga & "'", "")

            intRiga = intRiga + 1
        Loop
    End Sub

    ''' <summary>
    ''' A click in the Scegli column flips that line's tick, writes the new value to selezionato for
    ''' its IDRiga and then ticks ScegliDoc on the current document row only while at least one line
    ''' stays ticked. Clicks in other columns do nothing. Any exception, for example when no cell
    ''' is current, is swallowed.
    ''' </summary>
    Private Sub dgDettegli_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDettegli.CellClick
        Dim bitSelSelToggle As Boolean
        Dim bitTrovaSelSeleziona As Boolean

        Try
            Dim ctrCella As DataGridViewCell = dgDettegli.CurrentCell

            Dim intRiga As Integer = ctrCella.RowIndex
            Dim intColonna As Integer = ctrCella.ColumnIndex
            Dim intidRiga As Integer = CInt(dgDettegli("IDRiga", intRiga).Value)

            If Me.dgDettegli.Rows(intRiga).Cells("Scegli").ColumnIndex = intColonna Then
                If dgDettegli("Scegli", intRiga).Value = False Then
                    bitSelSelToggle = True
                    dgDettegli("Scegli", intRiga).Value = bitSelSelToggle
                Else
                    bitSelSelToggle = False
                    dgDettegli("Scegli", intRiga).Value = bitSelSelToggle
                End If

                cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET selezionato = '" & bitSelSelToggle & "' WHERE IDRiga ='" & intidRiga & "'", "")

                Try
                    If IsDBNull(Me.dgDoc("ScegliDoc", Me.dgDoc.CurrentCell.RowIndex).Value.ToString) = False Then
                        bitTrovaSelSeleziona = CBool(Me.dgDoc.Item("ScegliDoc", Me.dgDoc.CurrentCell.RowIndex).Value.ToString)
                    Else
                        bitTrovaSelSeleziona = False
                    End If

                Catch ex As Exception
                End Try
                Dim bitRigaSelezionata As Boolean = False
                For intR As Integer = 0 To dgDettegli.RowCount - 1
                    If Equals(dgDettegli("Scegli", intR).Value, True) Then bitRigaSelezionata = True
                Next
                Me.dgDoc("ScegliDoc", Me.dgDoc.CurrentCell.RowIndex).Value = bitRigaSelezionata

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Scans every detail row and returns the index of the last row whose IDRiga matches, such as 3
    ''' when IDRiga 57 sits on the fourth row. When nothing matches it returns 0, the same value as
    ''' a match on the first row.
    ''' </summary>
    Public Function NumerRiga(ByVal intIDRiga As Integer) As Integer
        Dim intRigaCerc As Integer
        Dim intRiga As Integer
        Do Until intRiga = dgDettegli.RowCount
            If dgDettegli.Rows(intRiga).Cells("IDRiga").Value = intIDRiga Then
                intRigaCerc = intRiga
            End If
            intRiga = intRiga + 1
        Loop
        Return intRigaCerc
    End Function

    ''' <summary>
    ''' Works on the grid only: it sets the column at index 2 to False on every row and does nothing
    ''' on an empty grid.
    ''' </summary>
    Public Sub ImpostaSelezionaFalse()

        If Me.dgDettegli.RowCount = 0 Then Exit Sub
        Me.dgDettegli.Rows(0).Cells("Scegli").Value = False
        Dim intRiga As Integer = 0
        Do Until intRiga = dgDettegli.RowCount
            Me.dgDettegli.Item(2, intRiga).Value = False
            intRiga = intRiga + 1
        Loop
    End Sub
    ''' <summary>
    ''' Also grid-only: the first row's Scegli is set to False first, then the column at index 2 is
    ''' set to True on every row.
    ''' </summary>
    Public Sub ImpostaSelezionaTrue()

        If Me.dgDettegli.RowCount = 0 Then Exit Sub

        Me.dgDettegli.Rows(0).Cells("Scegli").Value = False
        Dim intRiga As Integer = 0
        Do Until intRiga = dgDettegli.RowCount
            Me.dgDettegli.Item(2, intRiga).Value = True
            intRiga = intRiga + 1
        Loop
    End Sub


    ''' <summary>
    ''' Ticking either option changes what FiltraRecord passes as the evasion or status filter, so
    ''' the list is queried again.
    ''' </summary>
    Private Sub opzFiltraOrdiniNonEvasi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles opzFiltraOrdiniNonEvasi.Click
        FiltraRecord()
    End Sub

    Private Sub opzVisDocGenerati_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles opzVisDocGenerati.Click
        FiltraRecord()
    End Sub


    ''' <summary>
    ''' Central query: it gathers every filter from the controls, passes them to DSArchivioDocumenti
    ''' and binds the result's TabDocumenti table to dgDoc. It then recalculates totals and unbinds
    ''' the detail grid when no document remains. While bitAvviaFiltro is False it does nothing at
    ''' all.
    ''' </summary>
    Public Sub FiltraRecord()
        Dim dtsDocumenti As DataSet
        Dim strSQL As StringBuilder
        Dim strWhere As String
        Dim dtsNominativi As DataSet
        Dim strNomeNominativo As String
        Dim strStatoDoc As String
        Dim strFiltroDable As String
        Dim strSQLNumDocCliente As String
        Dim strSQLDataFatt As String
        Dim strSQLCategoriaDoc As String
        Dim strCategoriaDoc As String
        Dim intAnnoDoc As Integer
        Dim strNumFornitore As String
        Dim intIDAnagraficaFiltro As Integer
        Dim intMagazFiltro_Email As Integer

        Dim strFiltraOrdiniNonEvasi As String = Nothing

        If bitAvviaFiltro = True Then

            strSQL = New System.Text.StringBuilder

            ' Today's date is assembled as year/month/day text and converted to DateTime. It is
            ' stored back into a String, so strSQLDataFatt holds today's date formatted in the
            ' current culture.
            Dim int_Giorno As Integer = Convert.ToInt32(DataNow.Day)
            Dim int_Mese As Integer = DataNow.Month
            Dim int_Anno As Integer = DataNow.Year

            strSQLDataFatt = (int_Anno & "/" & int_Mese & "/" & int_Giorno)
            strSQLDataFatt = Convert.ToDateTime(strSQLDataFatt)
            ' The range is read from the pickers only when the date panel is enabled; otherwise
            ' DataInizio and DataFine keep the values they already had.
            If panDateRicerca.Enabled = True Then
                DataInizio = Me.dteDataInizio.Text
                DataFine = Me.dteDataFine.Text
            End If

            intIDTipoDocElencoDaIncludere = Convert.ToInt32(Me.cmbTipoDoc.SelectedValue)
            strCategoriaDoc = ModSQL_AggDocumenti.DSFiltraDescrDocumento(intIDTipoDocElencoDaIncludere)
            ' The caption always shows the current year, not the year chosen in cmbAnno1.
            Me.Text = "Archivio Documenti " & strCategoriaDoc & " - Anno:" & Convert.ToInt32(DataNow.Year)


            ' The checks run in order, so a later checked option overrides an earlier one; with
            ' opzAdOggi checked, or none checked, the mode stays Nothing.
            If Me.opzMeseCorrente.Checked = True Then
                strFiltroDable = "MeseCorr"
            End If
            If Me.opzAnno.Checked = True Then
                strFiltroDable = "PerAnno"
            End If
            If Me.opzDate.Checked = True Then
                strFiltroDable = "PerDate"
            End If
            If Me.opzAdOggi.Checked = True Then
                strFiltroDable = Nothing
            End If

            strNomeNominativo = Trim(Me.lblNominativo.Text)
            If Len2(Me.txtNumDoc.Text) <> 0 Then
                strSQLNumDocCliente = Trim(Me.txtNumDoc.Text)
            Else : strSQLNumDocCliente = Nothing
            End If


            ' An empty year becomes 0; text that isn't a number makes Convert.ToInt32 throw a
            ' FormatException.
            If Len2(Me.cmbAnno1.Text) <> 0 Then
                intAnnoDoc = Convert.ToInt32(Me.cmbAnno1.Text)
            Else : intAnnoDoc = 0
            End If

            ' The supplier number comes from txtNumFattForn for invoices and credit notes and from
            ' txtNumDDTForn for subcontracting delivery notes; for every other type it stays
            ' Nothing.
            Select Case intIDTipoDocElencoDaIncludere
                Case enumTipiDoc.NoteDiCredito, enumTipiDoc.Fattura
                    If Len2(Me.txtNumFattForn.Text) <> 0 Then
                        strNumFornitore = Trim(Me.txtNumFattForn.Text)
                    Else : strNumFornitore = Nothing
                    End If
                Case enumTipiDoc.DDT_di_conto_lavoro
                    If Len2(Me.txtNumDDTForn.Text) <> 0 Then
                        strNumFornitore = Trim(Me.txtNumDDTForn.Text)
                    Else : strNumFornitore = Nothing
                    End If
            End Select


            ' An empty ID box gives 0; otherwise the text is converted implicitly to an Integer.
            If Len2(Me.txtIDAnagrafica.Text) = 0 Then
                intIDAnagraficaFiltro = 0
            Else : intIDAnagraficaFiltro = Me.txtIDAnagrafica.Text
            End If


            ' When generated documents are to be shown, the status argument is Nothing; otherwise
            ' the fixed string "True" is passed.
            If Me.opzVisDocGenerati.Checked Then
                strStatoDoc = Nothing
            Else : strStatoDoc = "True"
            End If


            If Me.opzFiltraOrdiniNonEvasi.Checked = True Then
                strFiltraOrdiniNonEvasi = "VisOrdiniNonEvasi"
            Else : strFiltraOrdiniNonEvasi = "VisOrdiniEvasiENon"
            End If

            ' When the user has a warehouse, its IDMagazzino is looked up in UTENTI and passed as
            ' a filter; otherwise 0 is passed.
            If MagazzinoAssociatoUtente() <> 0 Then
                intMagazFiltro_Email = cl._sqlScalar_int("SELECT IDMagazzino FROM UTENTI WHERE IDUtente = '" & intIDUtenteConnesso & "'", Nothing)
            Else
                intMagazFiltro_Email = 0
            End If

            Dim strTipoOrd_Iniziano_Con As Integer = 1

            ' The two calls differ only in the third argument: a customer-order container passes
            ' Nothing instead of the contact's name, while the contact ID is still passed in both.
            If intIDTipoDocumentoContenitore = enumTipiDoc.Ordine_Cliente Then
                dtsDocumenti = DSArchivioDocumenti(intIDTipoDocElencoDaIncludere, strFiltroDable, Nothing, _
                                strSQLNumDocCliente, strSQLDataFatt, DataInizio, _
                                DataFine, intAnnoDoc, 0, strStatoDoc, _
                                intIDAnagraficaFiltro, strNumFornitore, Nothing, Nothing, strFiltraOrdiniNonEvasi, _
                                Nothing, Nothing, intMagazFiltro_Email, False, Nothing, "", 0, Nothing, 0, _
                                Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, strTipoOrd_Iniziano_Con, Nothing, "")
            Else
                dtsDocumenti = DSArchivioDocumenti(intIDTipoDocElencoDaIncludere, strFiltroDable, strNomeNominativo, _
                                strSQLNumDocCliente, strSQLDataFatt, DataInizio, _
                                DataFine, intAnnoDoc, 0, strStatoDoc, _
                                intIDAnagraficaFiltro, strNumFornitore, Nothing, Nothing, strFiltraOrdiniNonEvasi, _
                                Nothing, Nothing, intMagazFiltro_Email, False, Nothing, "", 0, Nothing, 0, _
                                Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, strTipoOrd_Iniziano_Con, Nothing, "")
            End If

            ' With automatic columns off, only the columns defined for dgDoc are shown. The
            ' DataMember must match the table name that DSArchivioDocumenti puts in the DataSet.
            Me.dgDoc.AutoGenerateColumns = False
            Me.dgDoc.DataSource = dtsDocumenti
            Me.dgDoc.DataMember = "TabDocumenti"


            ' Totals are recalculated after every rebind so they match the rows now listed.
            CalcoloTotaliDocSelezionati()

            ' When no document matches, the detail grid is unbound so lines from a document that
            ' is no longer listed don't stay on screen.
            If dgDoc.RowCount = 0 Then
                Me.dgDettegli.DataSource = Nothing
            End If

        End If
    End Sub


End Class
