''' <summary>
''' Keeps the service catalogue and the caller's context together. Visualizza or
''' VisualizzaPerPlanning records which document and form opened the dialog, then binds the grid.
''' RowEnter loads the chosen record into the edit panel, and CellClick switches Salva from insert
''' to update. Salva validates and then writes to TabServiziOfferti. Scegli or a double-click sends
''' the current row either to the owner form's grid (AggiungiInDoc, AggiungiInArticoli) or back
''' through the shared intElementoSel (SelezionaVoce). intIDServizio and numRiga are the shared
''' cursor that every one of these paths reads or resets.
''' </summary>
Public Class DlgElencoServizi
    ''' <summary>
    ''' Id of the record shown in the edit panel. Zero means no record, and Modifica and
    ''' EliminaRigaCorrente stop at once when they see it.
    ''' </summary>
    Dim intIDServizio As Integer
    ''' <summary>
    ''' Written into the IDDocumento cell of every row that AggiungiInDoc appends.
    ''' </summary>
    Dim intIDDocAttivo As Integer
    ''' <summary>
    ''' Chooses, in AggiungiInDoc, whether the current document type accepts a service line at all.
    ''' </summary>
    Dim intIDTipoDocAttivo As Integer
    ''' <summary>
    ''' Only Visualizza sets this, from the document date. VisualizzaPerPlanning leaves whatever
    ''' value it already holds.
    ''' </summary>
    Dim intAnnoDocumento As Integer
    ''' <summary>
    ''' True means Salva inserts a new record; False means it updates intIDServizio. Nuovo sets it
    ''' True and a grid cell click sets it False.
    ''' </summary>
    Dim Registra As Boolean
    ''' <summary>
    ''' Set by Inserisci: True only when the INSERT has been executed.
    ''' </summary>
    Dim bitInserito As Boolean
    ''' <summary>
    ''' Result of controllaDati, which btnInsert_Click reads before saving anything.
    ''' </summary>
    Public esito As Boolean
    ''' <summary>
    ''' Grid row index that Modifica patches and that the add paths read. RowEnter, CellClick and
    ''' DoubleClick keep it aligned with the current row.
    ''' </summary>
    Dim numRiga As Integer
    Dim intNumeroRegistro As Integer
    Dim prezzoImponibile As Decimal
    Dim AliqIVA As Decimal
    Dim ImportoRigaIvato As Decimal
    ''' <summary>
    ''' Every line added from this dialog gets a quantity of 1.
    ''' </summary>
    Dim qtaInserita As Single
    Dim intsconto1, intsconto2, intsconto3 As Single
    Dim strNumDoc As String
    Dim VoceSelezionata As Boolean
    Dim strTipologiaCOnto As String
    ''' <summary>
    ''' While False, changing the VAT combo does not recalculate the gross price. This keeps combo
    ''' binding and record loading from overwriting txtImportoIvato.
    ''' </summary>
    Dim bitModificavalore As Boolean
    ''' <summary>
    ''' Name of the opening form, compared as a literal string to decide where a chosen service
    ''' goes.
    ''' </summary>
    Dim FormChiamante As String

    ''' <summary>
    ''' The grid's price format is built from the configured price decimals; a setting of 2 gives
    ''' "N2". Each combo is bound before its default is selected, because SelectedValue only matches
    ''' a value from the bound table's ValueMember.
    ''' </summary>
    Private Sub DlgElencoServizi_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        ' Shared across dialogs, so it is cleared here to stop a value left by another lookup
        ' being read as a selection.
        intElementoSel = 0
        Prezzo.DefaultCellStyle.Format = "N" & Convert.ToString(SQL_intNumDecPrz())

        PopolaCmbIva()
        ' Runs while bitModificavalore is still False, so choosing the default code does not
        ' trigger the gross price recalculation.
        cmbCodiceIVA.SelectedValue = cl._sqlScalar_int("SELECT AliquotaPredef FROM TAB_PARAMETRI", Nothing)

        ' Loads the "Ricavo" account types. PopolaComboBox may later reload the list with a
        ' different type.
        PopolaTipoConto("Ricavo")
        cmbTipoConto.SelectedValue = cl._sqlScalar_int("SELECT IDContoVend FROM TAB_PARAMETRI", Nothing)
    End Sub
    ''' <summary>
    ''' Stores the account type so that btnTipoConto_Click can reload the same filtered list after
    ''' its lookup form closes. It also binds the grid's Tipologia column and the unit combo.
    ''' </summary>
    Public Sub PopolaComboBox(ByVal strTipologia As String)
        strTipologiaCOnto = strTipologia
        ' popolo le combo
        PopolaTipoConto(strTipologiaCOnto)
        PopolaCmbTipoContoInDgrid()
        PopolacmbUM()
    End Sub
    ''' <summary>
    ''' Context is stored first. VisTutto(True) then shows the catalogue sorted by description, and
    ''' Nuovo leaves the panel blank in insert mode. intAnnoDocumento takes only the year of
    ''' DataDocumento.
    ''' </summary>
    Public Sub Visualizza(ByVal intTipoDoc As Integer, ByVal intIDDoc As Integer, ByVal strNomeForm As String, ByVal DataDocumento As Date)
        intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)
        ' Binding the grid in VisTutto fires RowEnter, which sets the VAT combo. With the flag
        ' False, that change does not recompute the gross price; Nuovo sets it True afterwards.
        bitModificavalore = False
        intIDTipoDocAttivo = intTipoDoc
        intIDDocAttivo = intIDDoc
        FormChiamante = strNomeForm
        VisTutto(True)
        Nuovo()
    End Sub
    ''' <summary>
    ''' Same set-up as Visualizza, except that intAnnoDocumento is left unchanged.
    ''' </summary>
    Public Sub VisualizzaPerPlanning(ByVal intTipoDoc As Integer, ByVal intIDDoc As Integer, ByVal strNomeForm As String)
        bitModificavalore = False
        intIDTipoDocAttivo = intTipoDoc
        intIDDocAttivo = intIDDoc
        FormChiamante = strNomeForm
        VisTutto(True)
        Nuovo()
    End Sub
    ''' <summary>
    ''' Puts the panel back into insert mode. intIDServizio is zeroed because RowEnter may have set
    ''' it to the row just shown. The default VAT code is read again from TAB_PARAMETRI on every
    ''' call.
    ''' </summary>
    Public Sub Nuovo()
        Registra = True 'inserimento
        btnInsert.Text = "Salva"
        PulisciCampi()
        cmbCodiceIVA.SelectedValue = cl._sqlScalar_int("SELECT AliquotaPredef FROM TAB_PARAMETRI", Nothing)
        ' Set only after the fields are cleared, so from now on a VAT change by the user
        ' recalculates the gross price.
        bitModificavalore = True
        intIDServizio = 0
        txtID.Clear()
        txtDescrizione.Focus()
    End Sub

    ''' <summary>
    ''' ValueMember is set to IDTipoConto here, replacing the designer's CodiceRegistro.
    ''' SelectedValue therefore holds the id that is stored in TabServiziOfferti.IDTipoConto.
    ''' </summary>
    Public Sub PopolaTipoConto(ByVal strTipologiaconto As String)
        Dim DSTipoConto As DataSet
        DSTipoConto = MosSQL_tabelle.DS_Tab_TipoConto(Nothing, strTipologiaconto)
        cmbTipoConto.DataSource = DSTipoConto.Tables("Tab_TipoConto")
        cmbTipoConto.DisplayMember = "Descrizione"
        cmbTipoConto.ValueMember = "IDTipoConto"
    End Sub
    ''' <summary>
    ''' Loads every account type (no filter), so any row's IDTipoConto can be shown. The column
    ''' displays the Tipologia field, not the description used by cmbTipoConto.
    ''' </summary>
    Public Sub PopolaCmbTipoContoInDgrid()
        Dim DSTipoConto As DataSet
        DSTipoConto = MosSQL_tabelle.DS_Tab_TipoConto(Nothing, Nothing)

        ' The grid's existing "Tipologia" column is what gets rebound; this replaces the
        ' designer's TabTipoContoBindingSource data source.
        Dim cmb As New DataGridViewComboBoxColumn
        cmb = dgServizi.Columns.Item("Tipologia")
        cmb.DataSource = DSTipoConto.Tables("Tab_TipoConto")
        cmb.DisplayMember = "Tipologia"
        cmb.ValueMember = "IDTipoConto"
    End Sub

    ''' <summary>
    ''' The combo's text, not its IDUnitaMisura value, is what Inserisci and Modifica store as
    ''' UnitàMisura.
    ''' </summary>
    Public Sub PopolacmbUM()
        Dim DSUnitaMisura As DataSet
        DSUnitaMisura = SQL_DSTabellaUnitaMisura(Nothing)
        cmbUM.DataSource = DSUnitaMisura.Tables("TabellaUnitaMisura")
        cmbUM.DisplayMember = "UM"
        cmbUM.ValueMember = "IDUnitaMisura"
    End Sub
    ''' <summary>
    ''' Values are IDCodiceIva ids. The percentage itself is fetched separately through
    ''' SQL_RicavaAliqIva when saving.
    ''' </summary>
    Public Sub PopolaCmbIva()
        Dim DSIva As DataSet
        DSIva = SQL_DSTabellaCodiciIva(Nothing)
        cmbCodiceIVA.DataSource = DSIva.Tables("TabellaCodiciIva")
        cmbCodiceIVA.DisplayMember = "Descrizione"
        cmbCodiceIVA.ValueMember = "IDCodiceIva"
    End Sub
    ''' <summary>
    ''' Fires whenever the current row changes: on grid binding, on user navigation, and when code
    ''' assigns CurrentCell. The registration mode is not changed here; only CellClick switches to
    ''' update mode.
    ''' </summary>
    Private Sub dgServizi_RowEnter(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgServizi.RowEnter


        ' Column 0 is the hidden IDServizi column; its Object value is converted implicitly to
        ' Integer.
        intIDServizio = dgServizi.Item(0, e.RowIndex).Value
        txtID.Text = dgServizi.Item(0, e.RowIndex).Value
        numRiga = 0
        numRiga = e.RowIndex


        ' Reloads the record from the database rather than from the grid cells, so the panel shows
        ' stored values.
        PopolaTextBox()
    End Sub
    ''' <summary>
    ''' AutoGenerateColumns is False, so only the designer columns appear, matched to fields by
    ''' DataPropertyName. Rebinding replaces the whole data source, which resets the current row and
    ''' fires RowEnter. Passing False adds no ORDER BY clause.
    ''' </summary>
    Public Sub VisTutto(ByVal bitOrdinaPerDescr As Boolean)
        Dim DsServizi As DataSet
        DsServizi = SQL_DSTabServiziOfferti(, bitOrdinaPerDescr)
        dgServizi.AutoGenerateColumns = False
        dgServizi.DataSource = DsServizi
        dgServizi.DataMember = "TabServiziOfferti"

    End Sub
    ''' <summary>
    ''' Exceptions from either branch are caught here and shown in a message.
    ''' </summary>
    Public Sub InserisciModificaNuovaRiga()
        Try

            If Registra = True Then
                Inserisci()
                If bitInserito = False Then Exit Sub

                ' After an insert, SpostaUltimoRecord selects the last row, whose RowEnter fills
                ' the panel. Nuovo then blanks it again, so the grid highlights the new record
                ' while the panel is ready for the next one.
                txtDescrizione.Clear()

                txtDescrizione.Focus()
                SpostaUltimoRecord()
                Nuovo()
            Else
                Dim result As String

                'Visualizza Messaggio e acquisisci risposta
                result = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)
                'Visualizza risposta
                If result = vbYes Then
                    Modifica()
                    ' After an update, Nuovo returns the panel to insert mode. The next Salva
                    ' therefore inserts unless the user clicks a row again.
                    Nuovo()
                ElseIf result = vbNo Then
                    Exit Sub
                End If
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Collects the panel values and inserts one record. The VAT percentage is stored next to the
    ''' VAT code id, so the grid can show the rate without a join. An empty account type becomes 0,
    ''' and an empty price becomes 0. CDec reads the price text with the current culture.
    ''' </summary>
    Public Sub Inserisci()
        bitInserito = False

        ' If no VAT code is selected, SelectedValue is Nothing, which converts to 0.
        Dim intIdCodIva As Integer = cmbCodiceIVA.SelectedValue
        Dim intIdTipoConto As Integer

        If Len2(cmbTipoConto.Text) = 0 Then
            intIdTipoConto = 0
        Else
            intIdTipoConto = Convert.ToInt32(cmbTipoConto.SelectedValue)
        End If

        Dim prezzi As Decimal
        If Len2(txtImporto.Text) = 0 Then
            prezzi = 0
        Else
            prezzi = CDec(txtImporto.Text)
        End If

        ' The percentage is looked up from the chosen code at save time, so the stored rate is the
        ' one in force when the record is saved.
        AliqIVA = SQL_RicavaAliqIva(intIdCodIva)

        Try


            ' The record is tagged with intIDAziendaCorrente, the current company.
            Dim strSQLInsert_RegCassa As String = "INSERT INTO TabServiziOfferti ([Descrizione],[UnitàMisura],[Prezzo],[AliquotaIVA],[IDCoDIva],[IDTipoConto],[IDAzienda]) VALUES (@Descrizione, @UnitàMisura, @Prezzo, @AliquotaIVA, @IDCoDIva, @IDTipoConto, @IDAzienda) "
            Dim cmdInsert As SqlClient.SqlCommand = cl._command_for_SqlCommand(strSQLInsert_RegCassa)
            cmdInsert.Parameters.AddWithValue("@Descrizione", Trim(txtDescrizione.Text))
            cmdInsert.Parameters.AddWithValue("@UnitàMisura", Trim(cmbUM.Text))
            cmdInsert.Parameters.AddWithValue("@Prezzo", prezzi)
            cmdInsert.Parameters.AddWithValue("@AliquotaIVA", AliqIVA)
            cmdInsert.Parameters.AddWithValue("@IDCoDIva", intIdCodIva)
            cmdInsert.Parameters.AddWithValue("@IDTipoConto", intIdTipoConto)
            cmdInsert.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)

            ' If the INSERT fails, the message is shown and the sub returns before VisTutto, so
            ' the panel keeps the typed data.
            Try
                cmdInsert.Connection.Open()
                cmdInsert.ExecuteNonQuery()
                bitInserito = True
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            Finally
                cmdInsert.Connection.Close()
            End Try
            ' The list is reloaded without ORDER BY, and the next lines select the last row as the
            ' one just added.
            VisTutto(False)

            Dim intUltimoRecord As Integer
            ' With an empty grid the index is -1, the CurrentCell assignment throws, and the outer
            ' Catch shows the message.
            intUltimoRecord = dgServizi.Rows.Count - 1
            ' Column 1 is used because column 0 is hidden, and a hidden cell cannot become the
            ' current cell.
            dgServizi.CurrentCell = dgServizi(1, intUltimoRecord)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Updates the record intIDServizio in the database. It then patches the cells of row numRiga
    ''' directly instead of reloading, so the grid keeps its position and order. Every column is
    ''' rewritten, including IDAzienda.
    ''' </summary>
    Public Sub Modifica()
        Try
            ' For an Integer, Nothing equals 0, so both tests check the same condition: no record
            ' loaded.
            If intIDServizio = Nothing Or intIDServizio = 0 Then
                Exit Sub
            End If

            Dim intIdCodIva As Integer = cmbCodiceIVA.SelectedValue
            Dim intIdTipoConto As Integer
            If Len2(cmbTipoConto.Text) = 0 Then
                intIdTipoConto = 0
            Else
                intIdTipoConto = Convert.ToInt32(cmbTipoConto.SelectedValue)
            End If

            Dim prezzi As Decimal
            If Len2(txtImporto.Text) = 0 Then
                prezzi = 0
            Else
                prezzi = CDec(txtImporto.Text)
            End If

            AliqIVA = SQL_RicavaAliqIva(intIdCodIva)

            Dim strdesc As String = Trim(txtDescrizione.Text)

            Dim strSQLUpdate_RegCassa As String = "UPDATE TabServiziOfferti SET [Descrizione] = @Descrizione ,[UnitàMisura] = @UnitàMisura ,[Prezzo] = @Prezzo ,[AliquotaIVA] = @AliquotaIVA ,[IDCoDIva] = @IDCoDIva ,[IDTipoConto] = @IDTipoConto ,[IDAzienda] = @IDAzienda  WHERE IDServizi = '" & intIDServizio & "'"
            Dim UpdateRecord_RegCassa As SqlClient.SqlCommand = cl._command_for_SqlCommand(strSQLUpdate_RegCassa)
            UpdateRecord_RegCassa.Parameters.AddWithValue("@Descrizione", Trim(txtDescrizione.Text))
            UpdateRecord_RegCassa.Parameters.AddWithValue("@UnitàMisura", Trim(cmbUM.Text))
            UpdateRecord_RegCassa.Parameters.AddWithValue("@Prezzo", prezzi)
            UpdateRecord_RegCassa.Parameters.AddWithValue("@AliquotaIVA", AliqIVA)
            UpdateRecord_RegCassa.Parameters.AddWithValue("@IDCoDIva", intIdCodIva)
            UpdateRecord_RegCassa.Parameters.AddWithValue("@IDTipoConto", intIdTipoConto)
            UpdateRecord_RegCassa.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)

            Try
                UpdateRecord_RegCassa.Connection.Open()
                UpdateRecord_RegCassa.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            Finally
                UpdateRecord_RegCassa.Connection.Close()
            End Try

            ' numRiga must still be the row of intIDServizio. RowEnter and CellClick keep the two
            ' aligned.
            dgServizi.Item("Descrizione", numRiga).Value = Trim(txtDescrizione.Text)
            dgServizi.Item("UnitàMisura", numRiga).Value = Trim(cmbUM.Text)
            ' The price is written back already rounded to the configured price decimals.
            dgServizi.Item("Prezzo", numRiga).Value = FormatNumber(prezzi, SQL_intNumDecPrz())

            dgServizi.Item("AliquotaIVA", numRiga).Value = AliqIVA
            dgServizi.Item("IDTipoConto", numRiga).Value = intIdTipoConto
            ' Both the hidden id column and the Tipologia combo column take the id. The combo
            ' column turns it into text through its ValueMember IDTipoConto.
            dgServizi.Item("Tipologia", numRiga).Value = intIdTipoConto

            dgServizi.Item("IdCodiceIva", numRiga).Value = intIdCodIva


            ' Re-reads the id from the patched row so that the field and the hidden txtID match
            ' the grid.
            intIDServizio = CInt(dgServizi.Item(0, numRiga).Value)
            txtID.Text = CStr(intIDServizio)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' The Delete key takes the same confirmed path as the Elimina button.
    ''' </summary>
    Private Sub dgServizi_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dgServizi.KeyDown
        If e.KeyCode = Keys.Delete Then
            EliminaRigaCorrente()
        End If
    End Sub
    ''' <summary>
    ''' Asks for confirmation, deletes the record by id, and then reloads the grid. The reload's
    ''' RowEnter sets intIDServizio and the panel to whichever row becomes current.
    ''' </summary>
    Public Sub EliminaRigaCorrente()
        If intIDServizio = Nothing Or intIDServizio = 0 Then
            Exit Sub
        End If

        Dim result As String

        'Visualizza Messaggio e acquisisci risposta
        result = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)
        'Visualizza risposta
        If result = vbYes Then

            'ESEGUO eliminazione RigaCorrente
            Dim numRigaEliminata As Integer = dgServizi.CurrentRow.Index
            Elimina(intIDServizio)
            txtDescrizione.Clear()
            ' Nothing assigned to an Integer stores 0, the "no record" marker.
            intIDServizio = Nothing

            VisTutto(False)

        ElseIf result = vbNo Then

            'Do Nothing, Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Deletes one TabServiziOfferti record by id. No confirmation is asked here;
    ''' EliminaRigaCorrente asks before calling it.
    ''' </summary>
    Public Sub Elimina(ByVal intID As Integer)
        Dim strSQL As String
        strSQL = "DELETE FROM TabServiziOfferti  WHERE IDServizi = '" & intID & "'"
        cl._sql_comando(strSQL, "")
    End Sub
    ''' <summary>
    ''' Sets esito to False and focuses the first empty required field. Only emptiness is checked.
    ''' The price box normally holds a formatted zero, so the price check fails only after the user
    ''' empties it.
    ''' </summary>
    Public Sub controllaDati()
        'Controllo Descrizione
        If Len2(txtDescrizione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizione.Focus()
            txtDescrizione.Focus()
            esito = False
            Exit Sub
        End If
        'Controllo Prezzo
        If Len2(txtImporto.Text) = 0 Or txtImporto.Text = vbNullString Then
            MessageBox.Show("ATTENZIONE: Inserire l'importo", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtImporto.Focus()
            esito = False
            Exit Sub
        End If

        esito = True
    End Sub
    ''' <summary>
    ''' Column 1 is targeted because the hidden column 0 cannot be current. The move fires RowEnter,
    ''' and an empty grid throws on index -1.
    ''' </summary>
    Public Sub SpostaUltimoRecord()
        Dim intUltimoRecord As Integer
        intUltimoRecord = dgServizi.RowCount - 1
        dgServizi.CurrentCell = dgServizi(1, intUltimoRecord)
    End Sub
    ''' <summary>
    ''' With id 0 the panel is blanked and prices reset to formatted zeros, and the query still
    ''' runs. Each matching row then overwrites the fields, so with several matches the last one
    ''' wins.
    ''' </summary>
    Public Sub PopolaTextBox()

        If intIDServizio = 0 Then
            txtID.Text = Nothing
            txtDescrizione.Text = Nothing
            txtImporto.Text = FormatNumber(0, SQL_intNumDecPrz())
            txtImportoIvato.Text = FormatNumber(0, SQL_intNumDecPrz())
            txtPrzAcq4Dec.Text = FormatNumber(0, 4)
            cmbTipoConto.Text = Nothing
            cmbUM.Text = Nothing
        End If
        Dim DsServizi As DataSet
        DsServizi = SQL_DSTabServiziOfferti("WHERE IDServizi = '" & intIDServizio & "'")

        Dim intTmp, i, IntIdIVA As Integer

        intTmp = DsServizi.Tables(0).Rows.Count - 1

        For i = 0 To intTmp
            txtID.Text = DsServizi.Tables(0).Rows(i)("IDServizi")
            txtDescrizione.Text = DsServizi.Tables(0).Rows(i)("Descrizione").ToString
            cmbUM.Text = DsServizi.Tables(0).Rows(i)("UnitàMisura").ToString
            IntIdIVA = Convert.ToInt32(DsServizi.Tables(0).Rows(i)("IDCoDIva"))
            cmbCodiceIVA.SelectedValue = IntIdIVA
            ' A 4-decimal copy of the net price is kept hidden. txtImporto_LostFocus works out the
            ' gross price from it instead of from the rounded text.
            txtPrzAcq4Dec.Text = FormatNumber(DsServizi.Tables(0).Rows(i)("Prezzo"), 4)
            txtImporto.Text = FormatNumber(DsServizi.Tables(0).Rows(i)("Prezzo"), SQL_intNumDecPrz())
            ' The gross price is computed from the stored net price and the record's VAT code id,
            ' then rounded to the price decimals.
            txtImportoIvato.Text = FormatNumber(CalcoloIVA(DsServizi.Tables(0).Rows(i)("Prezzo"), IntIdIVA), SQL_intNumDecPrz())

            If Not IsDBNull(DsServizi.Tables(0).Rows(i)("IDTipoConto")) Then cmbTipoConto.SelectedValue = Convert.ToInt32(DsServizi.Tables(0).Rows(i)("IDTipoConto"))

            ' A null account type clears both the combo and the type box; otherwise the type is
            ' looked up from the id.
            If DsServizi.Tables(0).Rows(i)("IDTipoConto") Is System.DBNull.Value Then
                cmbTipoConto.Text = Nothing
                txtTipologia.Text = Nothing
            Else

                cmbTipoConto.SelectedValue = Convert.ToInt32(DsServizi.Tables(0).Rows(i)("IDTipoConto"))
                Dim IntIdTipoConto As Integer = DsServizi.Tables(0).Rows(i)("IDTipoConto")
                txtTipologia.Text = SQL_RicavaTipologiaConto(IntIdTipoConto)
            End If

        Next
    End Sub

    ''' <summary>
    ''' Focus handlers for the input fields switch each one to the highlight colour and back, so the
    ''' field being edited stands out.
    ''' </summary>
    Private Sub txtDescrizione_GotFocus(sender As Object, e As System.EventArgs) Handles txtDescrizione.GotFocus
        ' GETTAREA
        YellowColor(txtDescrizione)
    End Sub
    Private Sub txtDescrizione_LostFocus(sender As Object, e As System.EventArgs) Handles txtDescrizione.LostFocus
        ' LOSTAREA
        WhiteColor(txtDescrizione)

    End Sub

    Private Sub cmbCodiceIVA_GotFocus(sender As Object, e As System.EventArgs) Handles cmbCodiceIVA.GotFocus
        ' GETTAREA
        YellowColor(cmbCodiceIVA)
    End Sub
    Private Sub cmbCodiceIVA_LostFocus(sender As Object, e As System.EventArgs) Handles cmbCodiceIVA.LostFocus
        ' LOSTAREA
        WhiteColor(cmbCodiceIVA)
    End Sub
    ''' <summary>
    ''' Resets text and price fields only. Prices become formatted zeros, for example "0,00" with 2
    ''' decimals. The unit becomes "---", the text the grid shows for a null unit; if saved
    ''' unchanged, "---" is stored as the unit. The account combo and txtID are left alone.
    ''' </summary>
    Public Sub PulisciCampi()
        txtDescrizione.Text = Nothing
        txtImporto.Text = FormatNumber(0, SQL_intNumDecPrz())
        txtImportoIvato.Text = FormatNumber(0, SQL_intNumDecPrz())
        txtPrzAcq4Dec.Text = FormatNumber(0, 4)
        cmbUM.Text = "---"
    End Sub
    ''' <summary>
    ''' If an appointment form is open, the selection goes back through SelezionaVoce, which closes
    ''' the dialog; that check wins over FormChiamante. Otherwise the caller's name decides the
    ''' target: documents and interventions both use AggiungiInDoc, articles use AggiungiInArticoli,
    ''' and "Form_DDTFornitori" adds nothing.
    ''' </summary>
    Private Sub dgServizi_DoubleClick(sender As Object, e As System.EventArgs) Handles dgServizi.DoubleClick
        If dgServizi.RowCount = 0 Then
            Exit Sub
        End If
        Dim rigaCorrenteClick As DataGridViewCell
        ' trovo la riga corrente
        rigaCorrenteClick = dgServizi.CurrentCell
        ' riporto il numero della riga corrente
        numRiga = rigaCorrenteClick.RowIndex
        If VerificaFormAperto("Form_Appuntamento") = True Then
            SelezionaVoce()
        Else
            intElementoSel = dgServizi.Item(0, numRiga).Value
            intIDServizio = dgServizi.Item(0, numRiga).Value

            If FormChiamante = "Form_Documenti" Then
                AggiungiInDoc()
            ElseIf FormChiamante = "Form_DDTFornitori" Then
            ElseIf FormChiamante = "Form_Articoli" Then
                AggiungiInArticoli()
            ElseIf FormChiamante = "FormSkIntervento" Then
                AggiungiInDoc()
            End If
        End If
    End Sub
    ''' <summary>
    ''' A click on a cell means the user picked an existing record, so Salva switches to update
    ''' mode. RowEnter has already loaded that record into the panel.
    ''' </summary>
    Private Sub dgServizi_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgServizi.CellClick
        If dgServizi.RowCount = 0 Then
            Exit Sub
        End If

        Dim rigaCorrenteClick As DataGridViewCell
        ' trovo la riga corrente
        rigaCorrenteClick = dgServizi.CurrentCell

        ' riporto il numero della riga corrente
        numRiga = rigaCorrenteClick.RowIndex
        If intIDServizio <> CInt(dgServizi.Item(0, numRiga).Value) Then
            intIDServizio = CInt(dgServizi.Item(0, numRiga).Value)
            txtID.Text = CStr(intIDServizio)
            PopolaTextBox()
        End If
        Registra = False
        btnInsert.Text = "Salva" & vbCrLf & "modifiche"
    End Sub

    ''' <summary>
    ''' Accepts digits (48-57), backspace (8), code 24, '.' and ','. Any other key becomes Chr(0),
    ''' which the box ignores. A '.' is turned into ','. A comma is refused as the first character,
    ''' or when one already sits after the first position. Example: with "12" typed, '.' yields
    ''' "12,", and a second ',' is dropped.
    ''' </summary>
    Private Sub txtImporto_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtImporto.KeyPress

        Dim intVal As Short = Asc(e.KeyChar)

        If intVal < 48 And intVal <> 24 And intVal <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then

            intVal = 0

        ElseIf intVal > 57 Then
            intVal = 0
        End If

        If e.KeyChar = "." Then
            intVal = 44
        End If

        If txtImporto.TextLength = 0 And intVal = 44 Then
            intVal = 0
        End If

        If intVal = 44 And txtImporto.Text.IndexOf(",") > 0 Then
            intVal = 0         ' punteggiatura errata 
        End If

        e.KeyChar = Chr(intVal)

        ' Clearing the 4-decimal copy tells txtImporto_LostFocus that a new net price was typed,
        ' so the gross price must come from the typed value.
        txtPrzAcq4Dec.Text = Nothing
    End Sub
    ''' <summary>
    ''' Appointment and planning callers receive the choice and the dialog closes. For document and
    ''' article callers the row is appended to the owner form and the dialog stays open, so several
    ''' services can be added one after another. The confirmation label is then hidden by Timer1
    ''' after its 500 ms interval.
    ''' </summary>
    Private Sub btnInserisci_Click(sender As System.Object, e As System.EventArgs) Handles btnInserisci.Click

        If dgServizi.RowCount = 0 Then
            Exit Sub
        End If

        ' These three callers read the result from intElementoSel after the dialog closes.
        If FormChiamante = "frmInsertUpdateAppunt" Or FormChiamante = "FrmElencoInPlan" Or FormChiamante = "RegistraInPlanning" Then
            SelezionaVoce()
        Else

            Dim rigaCorrenteClick As DataGridViewCell
            ' trovo la riga corrente
            rigaCorrenteClick = dgServizi.CurrentCell

            ' riporto il numero della riga corrente
            numRiga = rigaCorrenteClick.RowIndex
            intElementoSel = dgServizi.Item(0, numRiga).Value
            intIDServizio = dgServizi.Item(0, numRiga).Value

            If FormChiamante = "Form_Documenti" Or FormChiamante = "FormSkIntervento" Then
                AggiungiInDoc()
            ElseIf FormChiamante = "Form_Articoli" Then
                AggiungiInArticoli()
            End If
        End If
        lblArtok.Visible = True
        Timer1.Start()
    End Sub
    ''' <summary>
    ''' Stopping first makes the timer fire once per confirmation, hiding the label a single time.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        lblArtok.Visible = False
    End Sub

    ''' <summary>
    ''' Hands the chosen id back through the shared intElementoSel and records in VoceSelezionata
    ''' whether any row existed, then closes. The caller must read intElementoSel after the dialog
    ''' returns.
    ''' </summary>
    Public Sub SelezionaVoce()
        ' questa deve aggiornare la caselle nel form di ricezione con il nome selezionato e il valore
        If dgServizi.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        Else
            VoceSelezionata = True
        End If
        numRiga = dgServizi.CurrentRow.Index
        intElementoSel = dgServizi.Item("IDServizi", numRiga).Value

        Me.Close()

    End Sub
    ''' <summary>
    ''' Appends the current grid row, not the edit panel, to the owner's article grid as a line with
    ''' quantity 1. Me.Owner must be a Form_Articoli, or the CType throws. The owner's grid is then
    ''' refreshed and its totals recalculated.
    ''' </summary>
    Public Sub AggiungiInArticoli()
        Dim intIdTipoConto As Integer
        Dim ImportoRigaIvato As Decimal
        Dim desc As String
        Dim UM As String = "---"
        Dim art As String

        desc = Trim(txtDescrizione.Text)
        qtaInserita = 1

        ' trovo la riga corrente
        Dim rigaCorrenteClick As DataGridViewCell
        rigaCorrenteClick = dgServizi.CurrentCell

        ' riporto il numero della riga corrente
        numRiga = rigaCorrenteClick.RowIndex


        '''''''''''''''''''''''''''''''''''''''''
        ' RECUPERO LE INFO DALLA GRIGLIA SERVIZI

        ' riporto il numero della riga corrente
        intElementoSel = dgServizi.Item(0, numRiga).Value
        intIDServizio = dgServizi.Item(0, numRiga).Value

        desc = dgServizi.Item("Descrizione", numRiga).Value
        art = Trim(dgServizi.Item("UnitàMisura", numRiga).Value)

        AliqIVA = dgServizi.Item("AliquotaIVA", numRiga).Value
        Dim IdCodIva As Integer = dgServizi.Item("IdCodiceIva", numRiga).Value

        If IsDBNull(dgServizi.Item("Prezzo", numRiga).Value) = False Then
            prezzoImponibile = dgServizi.Item("Prezzo", numRiga).Value
        Else
            prezzoImponibile = 0
        End If
        ' FormatNumber returns text, and assigning it back to the Decimal rounds the net price to
        ' the configured price decimals before the gross price is computed.
        prezzoImponibile = FormatNumber(prezzoImponibile, SQL_intNumDecPrz())
        ' The gross price is computed from the rounded net price, so the two amounts match at the
        ' displayed precision.
        ImportoRigaIvato = CalcoloIVA(prezzoImponibile, IdCodIva)
        ImportoRigaIvato = FormatNumber(ImportoRigaIvato, SQL_intNumDecPrz())

        If IsDBNull(dgServizi.Item("IDTipoConto", numRiga).Value) = False Then
            intIdTipoConto = dgServizi.Item("IDTipoConto", numRiga).Value
        Else
            intIdTipoConto = 0
        End If

        ' The values passed include quantity 1, the rounded net price, the VAT code id, the
        ' account type id and the gross price.
        CType(Me.Owner, Form_Articoli).InserisciArtProd(0, UM, desc, qtaInserita, prezzoImponibile, IdCodIva, intIdTipoConto, ImportoRigaIvato, 0, 0, 0, Nothing)
        CType(Me.Owner, Form_Articoli).dgElementiArtAss.Refresh()
        CType(Me.Owner, Form_Articoli).CalcolaTotaliDett()
    End Sub
    ''' <summary>
    ''' Appends the current service row to the owner document's dgDettagli. Row values are read with
    ''' DBNull defaulting to 0, document types that take no services are filtered out, owner columns
    ''' are found by name, and a new row is added and filled. The owner's formatting and line
    ''' calculation run last. Me.Owner must be a Form_Documenti.
    ''' </summary>
    Public Sub AggiungiInDoc()
        ' Aggiunge il servizio alla griglia dettagli documento

        Dim IdListino As Integer
        Dim desc As String

        Dim UM As String = "---"

        ' Discounts start at zero on every line added from here.
        intsconto1 = 0
        intsconto2 = 0
        intsconto3 = 0
        qtaInserita = 1

        Dim intIdTipoConto As Integer

        Dim art As String
        Dim IdCodIva As Integer


        'CAMPI DA INSERIRE NEL DGRID 

        Dim intIdRiga As Integer
        Dim colNumDoc As Integer
        Dim IdCodArticolo As Integer
        Dim colDescrizione As Integer
        Dim colUnitàM As Integer

        Dim colAliqIVA As Integer

        Dim colQuantità As Integer
        Dim colListino As Integer
        Dim colModificatoreListino As Integer

        Dim colPrezzoUnitario4decimali As Integer
        Dim colPrezzoUnitarioIvaEsclusa As Integer
        Dim colPrezzoUnitarioIvaInclusa As Integer

        Dim ColScont1, ColScont2, ColScont3 As Integer

        Dim ColTotaleImponibile As Integer
        Dim ColTotaleImposta As Integer

        Dim ColTotImporto As Integer
        Dim ColTotImportoIva As Integer

        Dim colprezzoacquisto As Integer
        Dim ColPrzIvatoAcq As Integer

        Dim ColIDarticolo As Integer
        Dim colIdCodIva As Integer

        Dim ColAnno As Integer
        Dim ColIdCategoria As Integer
        Dim ColTotimporto2 As Integer
        Dim ColProvvigione As Integer
        Dim ColAliqRic1 As Integer
        Dim ColCalcRitAcc As Integer
        Dim ColMagazzino As Integer
        Dim ColIdTipoConto As Integer
        Dim ColTipoConto As Integer
        Dim ColDocIncluso As Integer
        Dim ColTipoDocIncluso As Integer
        Dim ColScaricaMagaz As Integer
        Dim colSerialeLotto As Integer
        Dim colDataScadLotto As Integer
        Dim colIdTipologia As Integer   'variabile inserita per aver la certezza che sia un articolo
        Dim i As Integer
        '''''''''''''''''''''''''''''''''''''''''
        ' RECUPERO LE INFO DALLA GRIGLIA SERVIZI

        ' trovo la riga corrente
        Dim rigaCorrenteClick As DataGridViewCell
        rigaCorrenteClick = dgServizi.CurrentCell

        ' riporto il numero della riga corrente
        numRiga = rigaCorrenteClick.RowIndex

        ' riporto il numero della riga corrente
        intElementoSel = dgServizi.Item(0, numRiga).Value
        intIDServizio = dgServizi.Item(0, numRiga).Value

        desc = dgServizi.Item("Descrizione", numRiga).Value
        art = Trim(dgServizi.Item("UnitàMisura", numRiga).Value)
        If IsDBNull(dgServizi.Item("IdCodiceIva", numRiga).Value) = False Then
            IdCodIva = dgServizi.Item("IdCodiceIva", numRiga).Value
        Else
            IdCodIva = 0
        End If

        If IsDBNull(dgServizi.Item("AliquotaIVA", numRiga).Value) = False Then
            AliqIVA = dgServizi.Item("AliquotaIVA", numRiga).Value
        Else
            AliqIVA = 0
        End If

        If IsDBNull(dgServizi.Item("Prezzo", numRiga).Value) = False Then
            prezzoImponibile = dgServizi.Item("Prezzo", numRiga).Value
        Else
            prezzoImponibile = 0
        End If
        prezzoImponibile = FormatNumber(prezzoImponibile, SQL_intNumDecPrz())
        If IsDBNull(dgServizi.Item("IDTipoConto", numRiga).Value) = False Then
            intIdTipoConto = dgServizi.Item("IDTipoConto", numRiga).Value
        Else
            intIdTipoConto = 0
        End If

        ' Types 3, 10, 11 and 13, and any unlisted value, leave before the owner grid is touched.
        ' For example, a type 13 document gets no line. Types 1, 2, 4 to 9, 12 and 14 go on.
        Select Case intIDTipoDocAttivo
            Case 1          ' PREVENTIVO VENDITA
                '' NIENTE
            Case 2   ' ORDINE VENDITA
                '' NIENTE
            Case 3
                Exit Sub
            Case 4  ' FATTURA VENDITA IMMEDIATA 
                ''NIENTE
            Case 5  ' FATTURA VENDITA DIFFERITA
                ''NIENTE

            Case 6   ' DDT VENDITA
                '' NIENTE
            Case 7   ' PREVENTIVO ACQUISTO
                '' NIENTE
            Case 8   ' ORDINE ACQUISTO
                '' NIENTE
            Case 9   ' FATTURA ACQUISTO IMMEDIATA
                '' NIENTE

            Case 10 'CarCliModulo
                Exit Sub

            Case 11 'CarFornModulo
                Exit Sub
            Case 12    ' DDT FORNITORE
                ' NULLA

            Case 13 'VenditaModulo
                Exit Sub

            Case 14 'FattureAcquistoDaiFornitore
                ' Nulla
            Case Else
                Exit Sub
        End Select


        '' PRELEVO L'INDICE DI COLONNA E LO USO NELLA FUNZIONE
        intIdRiga = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDRiga")
        ' i holds the index of the IDDocumento column.
        i = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDDocumento")
        colNumDoc = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "NumDoc")
        IdCodArticolo = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "CodArticolo")
        colDescrizione = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Descrizione")
        colUnitàM = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "UnitàM")
        colAliqIVA = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "AliquotaIVA")
        colQuantità = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Quantità")
        colListino = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Listino")
        colModificatoreListino = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "ModListino")
        colPrezzoUnitario4decimali = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzUnit4dec")
        colPrezzoUnitarioIvaEsclusa = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzIvaEscl")
        colPrezzoUnitarioIvaInclusa = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "PrzIvaIncl")
        ColScont1 = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto1")
        ColScont2 = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto2")
        ColScont3 = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Sconto3")
        ColTotaleImponibile = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "TotaleImponibile")
        ColTotaleImposta = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "TotaleImposta")
        ColTotImporto = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Importo")
        ColTotImportoIva = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "ImportoIvato")
        colprezzoacquisto = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "prezzoAcquisto")
        ColPrzIvatoAcq = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "przAcquistoIvato")
        ColIDarticolo = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDarticolo")
        colIdCodIva = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDCodIva")
        ColAnno = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Anno")
        ColIdCategoria = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDCategorie")
        ColTotimporto2 = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Importo")
        ColProvvigione = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Provv")
        ColAliqRic1 = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "percentRic")
        ColCalcRitAcc = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "CalcRitAcconto")
        ColMagazzino = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "Magazzino")
        ColIdTipoConto = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipoConto")
        ColTipoConto = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "colTipoConto")
        ColDocIncluso = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDDocIncluso")
        ColTipoDocIncluso = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipoDocIncluso")
        ColScaricaMagaz = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "ScaricaMagazzino")
        colSerialeLotto = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "SerialeLotto")
        colDataScadLotto = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "DataScadLotto")
        colIdTipologia = FnumCol(CType(Owner, Form_Documenti).dgDettagli, "IDTipologiaArt")


        ' The document number is the number box joined to the cmbNr2 text, both trimmed. For
        ' example, "15" and "/A" give "15/A".
        strNumDoc = Trim(CType(Me.Owner, Form_Documenti).txtNumDoc.Text) & Trim(CType(Me.Owner, Form_Documenti).cmbNr2.Text)
        Dim num As Integer = Nothing ' dichiaro la variabile num che contiene il n° della prossima riga

        ' With n rows present, num is n, which is the index of the row added next when the owner
        ' grid has no new-row placeholder.
        num = CType(Me.Owner, Form_Documenti).dgDettagli.RowCount  ' vedo quante righe ci sono nel dgrid dgDettagli
        CType(Me.Owner, Form_Documenti).dgDettagli.Rows.Add() ' aggiungo una riga altrimenti mi da errore se faccio Newrow

        '*********************************************************************
        ' dalle info nella griglia carico il dgrid DGDETTAGLI

        CType(Me.Owner, Form_Documenti).dgDettagli.Item(i, num).Value = intIDDocAttivo
        CType(Me.Owner, Form_Documenti).dgDettagli.Item(colNumDoc, num).Value = strNumDoc
        ' The article code cell gets the fixed "---" text, while the unit cell gets the row's unit
        ' from art.
        CType(Me.Owner, Form_Documenti).dgDettagli.Item(IdCodArticolo, num).Value = UM
        CType(Me.Owner, Form_Documenti).dgDettagli.Item(colDescrizione, num).Value = desc
        CType(Me.Owner, Form_Documenti).dgDettagli.Item(colUnitàM, num).Value = art
        CType(Me.Owner, Form_Documenti).dgDettagli.Item("col_ModArticolo", num).Value = My.Resources.edita_InRiga
        ' Without a VAT code the cell shows a prompt. Otherwise it shows the code's description
        ' followed by "  (Apri...)".
        If IdCodIva = 0 Then
            CType(Me.Owner, Form_Documenti).dgDettagli.Item(colAliqIVA, num).Value = "Selezionare Aliquota"
        Else
            CType(Me.Owner, Form_Documenti).dgDettagli.Item(colAliqIVA, num).Value = SQL_RicavaDescrIva(IdCodIva).ToString & "  (Apri...)"
        End If

        CType(Me.Owner, Form_Documenti).dgDettagli.Item(colQuantità, num).Value = Convert.ToString(qtaInserita)
        CType(Me.Owner, Form_Documenti).dgDettagli.Item(colIdCodIva, num).Value = IdCodIva

        ' IdListino is never assigned, so the price list cell receives 0.
        CType(Me.Owner, Form_Documenti).dgDettagli.Item(colListino, num).Value = IdListino
        CType(Me.Owner, Form_Documenti).dgDettagli.Item(colModificatoreListino, num).Value = ""

        CType(Me.Owner, Form_Documenti).dgDettagli.Item(ColIdTipoConto, num).Value = intIdTipoConto
        If intIdTipoConto = 0 Then
            CType(Me.Owner, Form_Documenti).dgDettagli.Item(ColTipoConto, num).Value = "Selezionare Tipo di Conto"
        Else
            ' The account text comes from this dialog's combo, which RowEnter and PopolaTextBox
            ' set to the current row's account type.
            CType(Me.Owner, Form_Documenti).dgDettagli.Item(ColTipoConto, num).Value = Trim(cmbTipoConto.Text) & "  (Apri...)"
        End If

        CType(Me.Owner, Form_Documenti).dgDettagli.Item(ColMagazzino, num).Value = ""
        CType(Me.Owner, Form_Documenti).dgDettagli.Item("colIDMagazzino", num).Value = 0
        ' Both the 4-decimal and the net unit price take the already rounded net price. The gross
        ' unit price is computed from the same value.
        CType(Me.Owner, Form_Documenti).dgDettagli.Item(colPrezzoUnitario4decimali, num).Value = prezzoImponibile
        CType(Me.Owner, Form_Documenti).dgDettagli.Item(colPrezzoUnitarioIvaEsclusa, num).Value = prezzoImponibile
        CType(Me.Owner, Form_Documenti).dgDettagli.Item(colPrezzoUnitarioIvaInclusa, num).Value = CalcoloIVA(prezzoImponibile, IdCodIva)

        CType(Me.Owner, Form_Documenti).dgDettagli.Item(ColScont1, num).Value = intsconto1
        ''''''''''''''''''''''''''''
        CType(Me.Owner, Form_Documenti).dgDettagli.Item(ColScont2, num).Value = intsconto2
        CType(Me.Owner, Form_Documenti).dgDettagli.Item(ColScont3, num).Value = intsconto3
        ''''''''''''''''''''''''''''

        CType(Me.Owner, Form_Documenti).dgDettagli.Item(ColIDarticolo, num).Value = 0
        CType(Me.Owner, Form_Documenti).dgDettagli.Item(ColAnno, num).Value = intAnnoDocumento
        ''''''''''''''''''''''''''''
        CType(Me.Owner, Form_Documenti).dgDettagli.Item(ColIdCategoria, num).Value = 0
        CType(Me.Owner, Form_Documenti).dgDettagli.Item(ColProvvigione, num).Value = 0
        CType(Me.Owner, Form_Documenti).dgDettagli.Item(ColAliqRic1, num).Value = 0
        CType(Me.Owner, Form_Documenti).dgDettagli.Item(colprezzoacquisto, num).Value = 0
        CType(Me.Owner, Form_Documenti).dgDettagli.Item(ColPrzIvatoAcq, num).Value = 0

        Dim ritAcc As Boolean
        ritAcc = CType(Me.Owner, Form_Documenti).opzRitenutaAcconto.Checked
        ' The withholding-tax flag is copied from the owner document's current option.
        CType(Me.Owner, Form_Documenti).dgDettagli.Item(ColCalcRitAcc, num).Value = ritAcc


        ' Formatting runs only after the cells are filled, so it sees the final values.
        CType(Me.Owner, Form_Documenti).FormattaCellaLottiEScadenze(num, 5)
        CType(Me.Owner, Form_Documenti).FormattaCellaPrezziEImporti(num)

        CType(Me.Owner, Form_Documenti).dgDettagli.Item(colSerialeLotto, num).Value = Nothing
        CType(Me.Owner, Form_Documenti).dgDettagli.Item(colDataScadLotto, num).Value = Nothing
        CType(Me.Owner, Form_Documenti).dgDettagli.Item(colIdTipologia, num).Value = 5

        ' Line totals are calculated last, once price, quantity, discounts and VAT code are all in
        ' the row.
        CType(Me.Owner, Form_Documenti).CalcoliInDettagli(num)

        CType(Me.Owner, Form_Documenti).dgDettagli.Refresh()

    End Sub


    ''' <summary>
    ''' The lookup form may add or change account types, so the combo is reloaded with the same type
    ''' filter. intElementoSel is zeroed first, so 0 afterwards means nothing was chosen and the
    ''' previous text is restored. A chosen id is selected, and its type is shown.
    ''' </summary>
    Private Sub btnTipoConto_Click(sender As System.Object, e As System.EventArgs) Handles btnTipoConto.Click
        Try
            intElementoSel = 0  ' metto in comune una variabile che viene valorizzata nel form chiamato
            Dim strNomeCombo As String 'verifico successivamente le condizioni che hanno portato alla selezione del tipo di conto

            AperturaForm.visTipoConto(strTipologiaCOnto, Me)

            ' The text is captured before PopolaToipoConto, because rebinding resets the
            ' selection.
            strNomeCombo = cmbTipoConto.Text

            PopolaTipoConto(strTipologiaCOnto)

            If intElementoSel = Nothing Or intElementoSel = 0 Then
                If Len2(strNomeCombo) = 0 Then
                    cmbTipoConto.Text = Nothing
                Else
                    cmbTipoConto.Text = strNomeCombo
                End If
            Else
                cmbTipoConto.SelectedValue = intElementoSel
                txtTipologia.Text = SQL_RicavaTipologiaConto(intElementoSel)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the read-only type box in step with the selected account. Exceptions raised while the
    ''' combo is binding are caught without any message.
    ''' </summary>
    Private Sub cmbTipoConto_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbTipoConto.SelectedIndexChanged
        Try
            Dim intTipoconto As Integer
            If Len2(cmbTipoConto.Text) = 0 Then
                intTipoconto = 0
                txtTipologia.Text = Nothing
            Else
                intTipoconto = Convert.ToInt32(cmbTipoConto.SelectedValue)
                txtTipologia.Text = SQL_RicavaTipologiaConto(intTipoconto)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Also covers text assignments such as cmbTipoConto.Text = Nothing, which clear the type box.
    ''' </summary>
    Private Sub cmbTipoConto_TextChanged(sender As Object, e As System.EventArgs) Handles cmbTipoConto.TextChanged
        Try
            Dim intTipoconto As Integer
            If Len2(cmbTipoConto.Text) = 0 Then
                intTipoconto = 0
                txtTipologia.Text = Nothing
            Else
                intTipoconto = Convert.ToInt32(cmbTipoConto.SelectedValue)
                txtTipologia.Text = SQL_RicavaTipologiaConto(intTipoconto)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The empty handler stops DataGridView from showing its default error dialog. Such errors
    ''' arise, for example, when a row's IDTipoConto has no match in the Tipologia column's list.
    ''' </summary>
    Private Sub dgServizi_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgServizi.DataError

    End Sub

    Private Sub txtImportoIvato_GotFocus(sender As Object, e As System.EventArgs) Handles txtImportoIvato.GotFocus
        YellowColor(txtImportoIvato)
    End Sub
    Private Sub txtImporto_GotFocus(sender As Object, e As System.EventArgs) Handles txtImporto.GotFocus
        YellowColor(txtImporto)
    End Sub
    ''' <summary>
    ''' Parses the net price, with an empty box or a lone "," counting as 0. The gross price comes
    ''' from the typed value when the hidden 4-decimal copy is empty (KeyPress cleared it), or else
    ''' from that unrounded copy, so that reformatting does not drift. The net price is then
    ''' re-shown at the price decimals; with 2 decimals, "12,5" becomes "12,50". The 4-decimal copy
    ''' is rebuilt from the gross price.
    ''' </summary>
    Private Sub txtImporto_LostFocus(sender As Object, e As System.EventArgs) Handles txtImporto.LostFocus
        WhiteColor(txtImporto)
        PuntoComeVirgolaDecimale(txtImporto)

        Dim Prz As Decimal
        If Len2(txtImporto.Text) = 0 Then
            Prz = 0
        ElseIf txtImporto.Text = "," Then
            Prz = 0
        Else
            ' The implicit conversion from text to Decimal follows the current culture.
            Prz = txtImporto.Text
        End If

        Dim intIdAliquota As Integer = cmbCodiceIVA.SelectedValue
        If Len2(txtPrzAcq4Dec.Text) = 0 Then ' il valore a 4 decimali è vuoto non è calcolato
            txtImportoIvato.Text = FormatNumber(CalcoloIVA(Prz, intIdAliquota), SQL_intNumDecPrz())
        Else
            ' il valore a 4  c'e quindi è stato calcolato
            txtImportoIvato.Text = FormatNumber(CalcoloIVA(txtPrzAcq4Dec.Text, intIdAliquota), SQL_intNumDecPrz())

        End If

        txtImporto.Text = FormatNumber(Prz, SQL_intNumDecPrz())
        txtPrzAcq4Dec.Text = FormatNumber(scorporoIVA(txtImportoIvato.Text, intIdAliquota), 4)
    End Sub
    ''' <summary>
    ''' Editing the gross price drives the net price. The net price is removed from the gross with
    ''' the selected VAT code, then kept both at the price decimals and at 4 decimals.
    ''' </summary>
    Private Sub txtImportoIvato_LostFocus(sender As Object, e As System.EventArgs) Handles txtImportoIvato.LostFocus
        WhiteColor(txtImportoIvato)
        PuntoComeVirgolaDecimale(txtImportoIvato)

        Dim PrzIvato As Decimal
        If Len2(txtImportoIvato.Text) = 0 Then
            PrzIvato = 0
        ElseIf txtImportoIvato.Text = "," Then
            PrzIvato = 0
        Else
            PrzIvato = txtImportoIvato.Text
        End If
        Dim intIdAliquota As Integer = cmbCodiceIVA.SelectedValue

        txtImportoIvato.Text = FormatNumber(PrzIvato, SQL_intNumDecPrz())
        txtImporto.Text = FormatNumber(scorporoIVA(PrzIvato, intIdAliquota), SQL_intNumDecPrz())
        txtPrzAcq4Dec.Text = FormatNumber(scorporoIVA(PrzIvato, intIdAliquota), 4)
    End Sub
    ''' <summary>
    ''' Same key filter as the net price box. The 4-decimal copy is not cleared here, because this
    ''' box's LostFocus rebuilds it anyway.
    ''' </summary>
    Private Sub txtImportoIvato_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtImportoIvato.KeyPress
        Dim intVal As Short = Asc(e.KeyChar)

        If intVal < 48 And intVal <> 24 And intVal <> 8 And e.KeyChar <> "." And e.KeyChar <> "," Then

            intVal = 0

        ElseIf intVal > 57 Then
            intVal = 0
        End If

        If e.KeyChar = "." Then
            intVal = 44
        End If

        If txtImportoIvato.TextLength = 0 And intVal = 44 Then
            intVal = 0
        End If

        If intVal = 44 And txtImportoIvato.Text.IndexOf(",") > 0 Then
            intVal = 0         ' punteggiatura errata 
        End If

        e.KeyChar = Chr(intVal)


    End Sub

    ''' <summary>
    ''' Recomputes the gross price from the net price shown whenever the VAT code changes. This
    ''' happens only once bitModificavalore is True. Any parsing error is caught without a message.
    ''' </summary>
    Private Sub cmbCodiceIVA_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbCodiceIVA.SelectedIndexChanged
        Try
            If bitModificavalore = True Then
                'Aggiorno campo iva
                Dim IntCodiceIva As Integer = cmbCodiceIVA.SelectedValue
                Dim decPrezzo As Decimal
                If Len2(txtImporto.Text) = 0 Then
                    decPrezzo = 0
                Else
                    decPrezzo = Convert.ToDecimal(txtImporto.Text)
                End If
                txtImportoIvato.Text = FormatNumber(CalcoloIVA(decPrezzo, IntCodiceIva), SQL_intNumDecPrz())
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmbUM_GotFocus(sender As Object, e As System.EventArgs) Handles cmbUM.GotFocus
        ' GETTAREA
        YellowColor(cmbUM)
    End Sub
    Private Sub cmbUM_LostFocus(sender As Object, e As System.EventArgs) Handles cmbUM.LostFocus
        ' LOSTAREA
        WhiteColor(cmbUM)
    End Sub

    ''' <summary>
    ''' Same pattern as the account type lookup. The unit list is reloaded after the lookup form
    ''' closes; a returned id is selected, and otherwise the previous text, captured before the
    ''' rebind, is restored.
    ''' </summary>
    Private Sub btnViewUM_Click(sender As System.Object, e As System.EventArgs) Handles btnViewUM.Click

        Try
            intElementoSel = 0  ' metto in comune una variabile che viene valorizzata nel form chiamato
            Dim strNomeCombo As String 'verifico successivamente le condizioni che hanno portato alla selezione della Unità di Misura

            AperturaForm.visUM()

            strNomeCombo = cmbUM.Text


            PopolacmbUM()

            If intElementoSel = Nothing Or intElementoSel = 0 Then
                If Len2(strNomeCombo) = 0 Then
                    cmbUM.Text = Nothing
                Else
                    cmbUM.Text = strNomeCombo
                End If
            Else
                cmbUM.SelectedValue = intElementoSel
            End If


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds SELECT * FROM TabServiziOfferti with the optional clause text, which must start with
    ''' WHERE, followed by an optional ORDER BY. For example, ("WHERE IDServizi = '7'", True) gives
    ''' "... WHERE IDServizi = '7' ORDER BY Descrizione". An empty string counts as Nothing in the
    ''' &lt;&gt; test, so it adds no clause.
    ''' </summary>
    Public Function SQL_DSTabServiziOfferti(Optional ByVal strCondizione As String = Nothing, Optional ByVal bitOrdinaPerDescr As Boolean = False) As DataSet

        Dim sb As New System.Text.StringBuilder

        If strCondizione <> Nothing Then
            sb.Append(strCondizione)
        End If
        If bitOrdinaPerDescr = True Then
            sb.Append(" ORDER BY Descrizione")
        End If

        Dim strSQL As String = "SELECT * FROM TabServiziOfferti " & sb.ToString().Substring(0)

        Dim ds As New DataSet

        ' The table is named TabServiziOfferti, which matches the DataMember set in VisTutto.
        ds = cl._DataSet(strSQL, "TabServiziOfferti")

        Return ds

    End Function


    ''' <summary>
    ''' Unlike the other lookups, the combo text is captured before the VAT code form opens. The
    ''' list is then reloaded, and either the returned id or the earlier text is selected.
    ''' </summary>
    Private Sub btnDescIVA_Click(sender As System.Object, e As System.EventArgs) Handles btnDescIVA.Click
        Try

            intElementoSel = 0  ' metto in comune una variabile che viene valorizzata nel form chiamato
            Dim strNomeCombo As String 'verifico successivamente le condizioni che hanno portato alla selezione del codice iva

            strNomeCombo = cmbCodiceIVA.Text
            AperturaForm.visCodiciIva(Me)

            PopolaCmbIva()
            If intElementoSel = Nothing Or intElementoSel = 0 Then
                If Len2(strNomeCombo) = 0 Then
                    cmbCodiceIVA.Text = Nothing
                Else
                    cmbCodiceIVA.Text = strNomeCombo
                End If
            Else
                cmbCodiceIVA.SelectedValue = intElementoSel
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnNuovo_Click(sender As System.Object, e As System.EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub

    ''' <summary>
    ''' Validation runs first. Only when esito is True does the save go ahead, as an insert or an
    ''' update according to Registra.
    ''' </summary>
    Private Sub btnInsert_Click(sender As System.Object, e As System.EventArgs) Handles btnInsert.Click
        controllaDati()
        If esito = True Then
            esito = True
            InserisciModificaNuovaRiga()

        End If
    End Sub

    Private Sub btnDel_Click(sender As System.Object, e As System.EventArgs) Handles btnDel.Click
        EliminaRigaCorrente()
    End Sub

    Private Sub btnEsci_Click(sender As System.Object, e As System.EventArgs) Handles btnEsci.Click
        ' Clearing the shared selection means a caller reading intElementoSel after an exit sees
        ' no chosen service.
        intElementoSel = 0
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
