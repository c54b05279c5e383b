Imports System.Data.SqlClient
''' <summary>
''' Maintains the condition rows in TabCategoriaDettProvvigione for one commission category,
''' identified by strCategProvv. The caller sets that code, its description, formChiamante and, for
''' documents, intIDAgente before showing the form. Load binds the article-category list and the
''' grid. The upper controls compose a new condition that btnAggiungiCondizione_Click validates and
''' inserts, after which the grid is rebuilt from the database. The calculate-on options rebuild the
''' condition list, the condition list shows the one input panel it needs, and the calculation type
''' can lock the choice to document lines. Clicks in the Abilita column change which row is enabled
''' directly in the table, editing goes through InsDettaglioProvv, and a category picked via
''' DlgCategProvvigioni can be pushed back into the owner form.
''' </summary>
Public Class FrmDettCondizioni
    ''' <summary>
    ''' Only read by btnAssocia_Click on the Form_Documenti path, as the IDAnagrafica of the
    ''' ANAGRAFICA row that receives the category.
    ''' </summary>
    Public intIDAgente As Integer
    ''' <summary>
    ''' Category code that scopes every query here. Load copies it and strDescrizioneCateg into the
    ''' header boxes, so both must be set before the form is shown; btnCategProvv_Click replaces
    ''' them.
    ''' </summary>
    Public strCategProvv As String
    Public strDescrizioneCateg As String
    ''' <summary>
    ''' Compared in btnAssocia_Click with "Form_Agenti" and "Form_Documenti". Any other value makes
    ''' that button do nothing, and the value must match the real type of Owner because Owner is
    ''' cast to that form.
    ''' </summary>
    Public formChiamante As String

    Private Sub FrmDettCondizioni_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '-imposta valori predefiniti in grid che poi andranno inseriti al salvataggio record 
        txtCodCategProvv.Text = strCategProvv
        txtDescrCategProvv.Text = strDescrizioneCateg
        ' Setting index 0 raises SelectedIndexChanged, whose "Nessuna Condizione" branch hides all
        ' three input panels. The next line likewise fills the info labels through
        ' cmbTipoDiCalcolo_SelectedIndexChanged.
        cmbCondizCalcoloProvv.SelectedIndex = 0
        cmbTipoDiCalcolo.SelectedIndex = 0
        ' Assigning Checked does not raise Click, so the condition list keeps the four items set
        ' in the designer, which are the Riga Documento choices.
        opzCalcSuRigaDocumento.Checked = True
        ' Categories are bound before the grid, and the box text is cleared afterwards because
        ' binding a data source selects its first item.
        PopolaCategorie()
        cmbCategoria.Text = Nothing
        PopolaDatagrid()
    End Sub
    Private Sub cmbTipoDiCalcolo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTipoDiCalcolo.SelectedIndexChanged
        Select Case cmbTipoDiCalcolo.SelectedIndex
            Case 0 'percentuale
                lblTipoInfoCalcolo.Text = "Info Calcolo Provvigione Percentuale"
                lblInfoTipoCalcolo.Text = vbCrLf & "Se non sono state definite condizioni corrisponderà a quella definita nell'anagrafe Agente."
                opzCalcSuInteroDocumento.Enabled = True
                opzCalcSuRigaDocumento.Checked = True
                txtPercProvvigDaApplicare.Enabled = True
            Case 1 ' Fisso 
                lblTipoInfoCalcolo.Text = "Info Calcolo Provvigione Importo Fisso"
                lblInfoTipoCalcolo.Text = vbCrLf & "Corrisponde all'Importo Provvigione definito per ogni articolo. Si imposta nella scheda ARTICOLI"
                ' For Importo Fisso the whole-document option is disabled and Riga Documento is
                ' forced. The percentage is locked at FormatNumber(0, 2), which
                ' btnAggiungiCondizione_Click then stores as 0 in PercProvvigDaApplicare.
                opzCalcSuInteroDocumento.Enabled = False
                opzCalcSuRigaDocumento.Checked = True
                txtPercProvvigDaApplicare.Enabled = False
                txtPercProvvigDaApplicare.Text = FormatNumber(0, 2)
        End Select
    End Sub
    Public Sub PopolaDatagrid()
        Dim sql As String
        Dim ds As New DataSet
        ' The LEFT OUTER JOIN keeps conditions whose IDCategoriaArt matches no CATEGORIE row, such
        ' as those saved with 0, and leaves their Categoria cell null. Only rows of the current
        ' strCategProvv are loaded.
        sql = "select TabCategoriaDettProvvigione.*, CATEGORIE.categoria FROM TabCategoriaDettProvvigione LEFT OUTER JOIN CATEGORIE ON TabCategoriaDettProvvigione.IDCategoriaArt = CATEGORIE.IDcategorie WHERE TabCategoriaDettProvvigione.CodCateg ='" & Apici(strCategProvv) & "'"

        ds = cl._DataSet(sql, "TabCategoriaDettProvvigione")
        ' With AutoGenerateColumns off, only the designer columns appear, each filled through its
        ' DataPropertyName, so the joined categoria field lands in col_Categoria. A new DataSet is
        ' bound on each call, which rebuilds every row and resets the current cell.
        dgGrid.AutoGenerateColumns = False
        dgGrid.DataSource = ds
        dgGrid.DataMember = "TabCategoriaDettProvvigione"
    End Sub
    Public Sub PopolaCategorie()
        Dim ds2 As DataSet
        ds2 = MosSQL_tabelle.SQL_DSTabCATEGORIE(Nothing)
        cmbCategoria.DataSource = ds2.Tables("CATEGORIE")
        cmbCategoria.DisplayMember = "categoria"
        ' The IDcategorie value of the chosen item is what btnAggiungiCondizione_Click stores as
        ' IDCategoriaArt.
        cmbCategoria.ValueMember = "IDcategorie"
    End Sub
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub
    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        ' Nothing happens on an empty grid, where CurrentRow would be Nothing.
        If dgGrid.RowCount = 0 Then
        Else
            Dim indice As Integer
            Dim iid As Integer
            Dim res As String = MessageBox.Show("Vuoi eliminare il record corrente?",
                                                "Conferma eliminazione condizione",
                                                MessageBoxButtons.YesNo)
            ' Only on Yes is the current row deleted by its hidden IDDettCateg and the grid
            ' reloaded; No leaves everything as it was.
            If (res = vbYes) Then
                indice = dgGrid.CurrentRow.Index

                iid = dgGrid.Item("col_IDDettCateg", indice).Value
                cl.UpdateQuery("DELETE FROM TabCategoriaDettProvvigione WHERE IDDettCateg ='" & iid & "'", Nothing)
                PopolaDatagrid()

            ElseIf (res = vbNo) Then

            End If
        End If
    End Sub
    Private Sub dgGrid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.CellDoubleClick
        apriPerModifica()
    End Sub
    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        apriPerModifica()
    End Sub
    Public Sub apriPerModifica()
        If dgGrid.RowCount = 0 Then
        Else
            Dim riga As Integer
            riga = dgGrid.CurrentRow.Index

            Dim FrmS As New InsDettaglioProvv With {
                    .Owner = Me
                }
            ' The child's category list is filled before its fields are set. The child receives
            ' the selected row's IDDettCateg plus this form's category code and description, and
            ' runs modally with this form as Owner.
            FrmS.PopolaCategorie()

            FrmS.intIDDettCateg = Convert.ToInt32(dgGrid.Item("col_IDDettCateg", riga).Value)
            FrmS.strCategProvv = strCategProvv
            FrmS.strDescrizioneCateg = strDescrizioneCateg

            FrmS.ShowDialog()

        End If

    End Sub
    Private Sub cmbTipoDiCalcolo_GotFocus(sender As Object, e As EventArgs) Handles cmbTipoDiCalcolo.GotFocus
        YellowColor(cmbTipoDiCalcolo)
    End Sub
    Private Sub cmbTipoDiCalcolo_LostFocus(sender As Object, e As EventArgs) Handles cmbTipoDiCalcolo.LostFocus
        WhiteColor(cmbTipoDiCalcolo)
    End Sub
    Private Sub txtTotImportoDoc_GotFocus(sender As Object, e As EventArgs) Handles txtTotImportoDoc.GotFocus
        YellowColor(txtTotImportoDoc)
    End Sub
    Private Sub txtTotImportoDoc_LostFocus(sender As Object, e As EventArgs) Handles txtTotImportoDoc.LostFocus
        Dim m1 As Decimal
        WhiteColor(txtTotImportoDoc)
        ' Empty text becomes 0; otherwise the text is converted implicitly to Decimal with the
        ' current culture, so non-numeric text raises InvalidCastException.
        If Len2(txtTotImportoDoc.Text) = 0 Then
            m1 = 0
        Else
            m1 = txtTotImportoDoc.Text
        End If
        ' Uses ModSQL_TabParametri.SQL_intNumDecPrz decimals, where the other two boxes use 2. For
        ' example, with 2 decimals under Italian regional settings, 1500 is shown as 1.500,00.
        txtTotImportoDoc.Text = FormatNumber(m1, ModSQL_TabParametri.SQL_intNumDecPrz)
    End Sub
    Private Sub txtTotImportoDoc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTotImportoDoc.KeyPress
        Dim Valore As String
        Valore = e.KeyChar
        Dim tasto As Short
        tasto = Asc(Valore)
        ' Keeps digits, comma, period, Backspace and the control codes 3, 22 and 24 (Ctrl+C,
        ' Ctrl+V, Ctrl+X); every other character ends up replaced by Chr(0), which the box doesn't
        ' insert.
        If tasto < Asc("0") And tasto <> 24 And tasto <> Asc(ChrW(Keys.Back)) And tasto <> Asc(",") And tasto <> Asc(".") And tasto <> 3 And tasto <> 22 Then
            tasto = 0
        Else
            If tasto > Asc("9") Then
                tasto = 0
            Else
            End If
        End If
        ' A period is turned into a comma (44), and a comma is dropped when the text already has
        ' one. Typing "." after 12 gives 12, and a second "." after 12,5 is dropped.
        If e.KeyChar = "." Then tasto = 44
        If tasto = 44 And txtTotImportoDoc.Text.IndexOf(",") >= 0 Then tasto = 0
        ' Ctrl+V passes only when the whole clipboard text IsNumeric; pasted text is not checked
        ' for an existing comma.
        If tasto = 22 Then
            If IsNumeric(My.Computer.Clipboard.GetText) = False Then
                tasto = 0
            End If
        End If
        e.KeyChar = Chr(tasto)
    End Sub
    Private Sub txtScontoRiga_GotFocus(sender As Object, e As EventArgs) Handles txtScontoRiga.GotFocus
        YellowColor(txtScontoRiga)
    End Sub
    Private Sub txtScontoRiga_LostFocus(sender As Object, e As EventArgs) Handles txtScontoRiga.LostFocus
        Dim m1 As Decimal
        WhiteColor(txtScontoRiga)
        If Len2(txtScontoRiga.Text) = 0 Then
            m1 = 0
        Else
            m1 = txtScontoRiga.Text
        End If
        ' The discount always gets two decimals: 5 becomes 5,00 under a comma-decimal culture.
        txtScontoRiga.Text = FormatNumber(m1, 2)
    End Sub
    Private Sub txtScontoRiga_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtScontoRiga.KeyPress
        Dim Valore As String
        Valore = e.KeyChar
        Dim tasto As Short
        tasto = Asc(Valore)
        ' Same character filter as txtTotImportoDoc_KeyPress, including period-to-comma conversion
        ' and the clipboard check.
        If tasto < Asc("0") And tasto <> 24 And tasto <> Asc(ChrW(Keys.Back)) And tasto <> Asc(",") And tasto <> Asc(".") And tasto <> 3 And tasto <> 22 Then
            tasto = 0
        Else
            If tasto > Asc("9") Then
                tasto = 0
            Else
            End If
        End If
        If e.KeyChar = "." Then tasto = 44
        If tasto = 44 And txtScontoRiga.Text.IndexOf(",") >= 0 Then tasto = 0
        If tasto = 22 Then
            If IsNumeric(My.Computer.Clipboard.GetText) = False Then
                tasto = 0
            End If
        End If
        e.KeyChar = Chr(tasto)
    End Sub
    Private Sub txtPercProvvigDaApplicare_GotFocus(sender As Object, e As EventArgs) Handles txtPercProvvigDaApplicare.GotFocus
        YellowColor(txtPercProvvigDaApplicare)
    End Sub
    Private Sub txtPercProvvigDaApplicare_LostFocus(sender As Object, e As EventArgs) Handles txtPercProvvigDaApplicare.LostFocus
        Dim m1 As Decimal
        WhiteColor(txtPercProvvigDaApplicare)
        If Len2(txtPercProvvigDaApplicare.Text) = 0 Then
            m1 = 0
        Else
            m1 = txtPercProvvigDaApplicare.Text
        End If
        txtPercProvvigDaApplicare.Text = FormatNumber(m1, 2)
    End Sub
    Private Sub txtPercProvvigDaApplicare_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPercProvvigDaApplicare.KeyPress
        Dim Valore As String
        Valore = e.KeyChar
        Dim tasto As Short
        tasto = Asc(Valore)
        ' Unlike the other two filters, this one also lets "-" through anywhere in the text, and
        ' it does not list codes 3 and 22.
        If tasto < Asc("0") And tasto <> 24 And tasto <> Asc(ChrW(Keys.Back)) And e.KeyChar <> "." And e.KeyChar <> "," And e.KeyChar <> "-" Then
            tasto = 0
        Else
            If tasto > Asc("9") Then
                tasto = 0
            Else
            End If
        End If
        If e.KeyChar = "." Then tasto = 44
        ' A separator typed into an empty box is dropped, so the value cannot start with a comma.
        If txtPercProvvigDaApplicare.TextLength = 0 And tasto = 44 Then
            tasto = 0
        Else
        End If
        ' A further comma is dropped once the text holds one after its first character.
        If tasto = 44 And txtPercProvvigDaApplicare.Text.IndexOf(",") > 0 Then tasto = 0
        e.KeyChar = Chr(tasto)
    End Sub
    Private Sub cmbCondizCalcoloProvv_GotFocus(sender As Object, e As EventArgs) Handles cmbCondizCalcoloProvv.GotFocus
        YellowColor(cmbCondizCalcoloProvv)
    End Sub
    Private Sub cmbCondizCalcoloProvv_LostFocus(sender As Object, e As EventArgs) Handles cmbCondizCalcoloProvv.LostFocus
        WhiteColor(cmbCondizCalcoloProvv)
    End Sub
    Private Sub cmbCondizCalcoloProvv_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCondizCalcoloProvv.SelectedIndexChanged
        ' Trim is needed because the designer's fourth item ends in spaces while
        ' FiltraCondizioniCalcoloProvvigione adds it without them; text that matches no case
        ' changes nothing.
        Select Case Trim(cmbCondizCalcoloProvv.Text)
            Case "Nessuna Condizione"
                ' Each case shows, tints and enables exactly one input panel. pan_SelCategMerce
                ' covers the area of the other two, so showing only one keeps them apart. Values
                ' left in hidden boxes are not cleared here; they are zeroed when the condition is
                ' saved.
                pan_SelCategMerce.Visible = False
                pan_SelScInRIga.Visible = False
                pan_SelTotImporto.Visible = False
                pan_SelCategMerce.BackColor = Color.Transparent
                pan_SelScInRIga.BackColor = Color.Transparent
                pan_SelTotImporto.BackColor = Color.Transparent
                txtTotImportoDoc.Enabled = False
                txtScontoRiga.Enabled = False
                cmbCategoria.Enabled = False

            Case "Se Importo Tot. Imponibile Documento è Maggiore / Uguale a"
                pan_SelCategMerce.Visible = False
                pan_SelScInRIga.Visible = False
                pan_SelTotImporto.Visible = True
                pan_SelCategMerce.BackColor = Color.Transparent
                pan_SelScInRIga.BackColor = Color.Transparent
                pan_SelTotImporto.BackColor = Color.YellowGreen
                txtTotImportoDoc.Enabled = True
                txtScontoRiga.Enabled = False
                cmbCategoria.Enabled = False
                txtTotImportoDoc.Focus()

            Case "Se Sconto Riga Documento è Maggiore / Uguale a"
                pan_SelCategMerce.Visible = False
                pan_SelScInRIga.Visible = True
                pan_SelTotImporto.Visible = False
                pan_SelCategMerce.BackColor = Color.Transparent
                pan_SelScInRIga.BackColor = Color.YellowGreen
                pan_SelTotImporto.BackColor = Color.Transparent
                txtTotImportoDoc.Enabled = False
                txtScontoRiga.Enabled = True
                cmbCategoria.Enabled = False
                txtScontoRiga.Focus()

            Case "Se Categoria Merce è uguale a"
                pan_SelCategMerce.Visible = True
                pan_SelScInRIga.Visible = False
                pan_SelTotImporto.Visible = False
                pan_SelCategMerce.BackColor = Color.YellowGreen
                pan_SelScInRIga.BackColor = Color.Transparent
                pan_SelTotImporto.BackColor = Color.Transparent
                txtTotImportoDoc.Enabled = False
                txtScontoRiga.Enabled = False
                cmbCategoria.Enabled = True
                cmbCategoria.Focus()
        End Select
    End Sub
    Private Sub cmbCategoria_GotFocus(sender As Object, e As EventArgs) Handles cmbCategoria.GotFocus
        YellowColor(cmbCategoria)
    End Sub
    Private Sub cmbCategoria_LostFocus(sender As Object, e As EventArgs) Handles cmbCategoria.LostFocus
        WhiteColor(cmbCategoria)
    End Sub
    Private Sub btnAggiungiCondizione_Click(sender As Object, e As EventArgs) Handles btnAggiungiCondizione.Click
        Dim m1 As Decimal
        Dim vCategMerce As Integer
        Dim m2 As Decimal
        Dim m3 As Decimal
        Dim strTempo As String = Nothing
        Dim strTempo2 As String
        Dim strTempo3 As String
        Dim Abilitato As Boolean

        '-imposta valori predefiniti a parte quelli che andranno inseriti (di seguito)
        strTempo2 = Trim(cmbTipoDiCalcolo.Text)
        If opzCalcSuInteroDocumento.Checked = True Then
            strTempo = "Intero Documento"
        ElseIf opzCalcSuRigaDocumento.Checked = True Then
            strTempo = "Riga Documento"
        End If
        ' All three numbers are parsed up front, with empty text as 0, using the same implicit
        ' Decimal conversion as the LostFocus handlers.
        If Len2(txtPercProvvigDaApplicare.Text) = 0 Then
            m2 = 0
        Else
            m2 = txtPercProvvigDaApplicare.Text
        End If
        If Len2(txtTotImportoDoc.Text) = 0 Then
            m1 = 0
        Else
            m1 = txtTotImportoDoc.Text
        End If
        If Len2(txtScontoRiga.Text) = 0 Then
            m3 = 0
        Else
            m3 = txtScontoRiga.Text
        End If
        strTempo3 = Trim(cmbCondizCalcoloProvv.Text)
        ' Each case checks its own input and zeroes the values of the other conditions, so a
        ' stored row carries only one threshold. For example, with Sconto Riga chosen, 5,00 in
        ' txtScontoRiga and a leftover 1.000,00 in txtTotImportoDoc, the row gets
        ' ValScontoRigaCondiz 5, ValTotImportoCondiz 0 and IDCategoriaArt 0.
        Select Case strTempo3

            Case "Se Importo Tot. Imponibile Documento è Maggiore / Uguale a"
                ' A zero amount counts as missing, so this condition cannot be saved with a
                ' threshold of 0.
                If (m1 = 0) Or Len2(txtTotImportoDoc.Text) = 0 Then
                    MessageBox.Show("Importo non inserito",
                                    "Attenzione",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)
                    txtTotImportoDoc.Focus()
                    Exit Sub
                End If
                m1 = txtTotImportoDoc.Text
                vCategMerce = 0
                m3 = 0

            Case "Se Sconto Riga Documento è Maggiore / Uguale a"
                If (m3 = 0) Or Len2(txtScontoRiga.Text) = 0 Then
                    MessageBox.Show(" % di sconto non inserita ",
                                    "Attenzione",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)
                    txtScontoRiga.Focus()
                    Exit Sub
                End If
                m3 = txtScontoRiga.Text
                vCategMerce = 0
                m1 = 0

            Case "Se Categoria Merce è uguale a"
                If Len2(cmbCategoria.Text) = 0 Then
                    MessageBox.Show("Selezionare la categoria merce",
                                    "Attenzione",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)
                    Exit Sub
                Else
                    vCategMerce = Convert.ToInt32(cmbCategoria.SelectedValue)
                    m1 = 0
                    m3 = 0
                End If

            ' Covers "Nessuna Condizione": the row gets no threshold and no category.
            Case Else
                vCategMerce = 0
                m1 = 0
                m3 = 0

        End Select

        '-abilitata per default solo la prima condizione della categoria
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabCategoriaDettProvvigione WHERE CodCateg = '" & Apici(strCategProvv) & "'", Nothing) = 0 Then
            Abilitato = True
        Else
            Abilitato = False
        End If

        ' Values go in as SqlCommand parameters. AddWithValue infers each SQL type from the .NET
        ' value, so m1, m2 and m3 are sent as decimal and Abilitato as bit.
        Dim sql As String = "INSERT INTO TabCategoriaDettProvvigione ([CodCateg], [CalcoloProvvSu], [TipoCalcolo], [CondizioneProvvig], [ValTotImportoCondiz], [ValScontoRigaCondiz], [PercProvvigDaApplicare], [IDCategoriaArt],[Abilitato]) " &
                    "VALUES (@CodCateg, @CalcoloProvvSu, @TipoCalcolo, @CondizioneProvvig, @ValTotImportoCondiz, @ValScontoRigaCondiz ,@PercProvvigDaApplicare, @IDCategoriaArt, @Abilitato) "

        Using conn As New SqlConnection(DB_connessione.GetConnectionString())
            Dim command As New SqlCommand(sql, conn)

            command.Parameters.AddWithValue("@CodCateg", strCategProvv)
            command.Parameters.AddWithValue("@CalcoloProvvSu", strTempo)
            command.Parameters.AddWithValue("@TipoCalcolo", strTempo2)
            command.Parameters.AddWithValue("@CondizioneProvvig", strTempo3)
            command.Parameters.AddWithValue("@ValTotImportoCondiz", m1)
            command.Parameters.AddWithValue("@ValScontoRigaCondiz", m3)
            command.Parameters.AddWithValue("@PercProvvigDaApplicare", m2)
            command.Parameters.AddWithValue("@IDCategoriaArt", vCategMerce)
            command.Parameters.AddWithValue("@Abilitato", Abilitato)

            conn.Open()
            Dim rowsAffected As Integer = command.ExecuteNonQuery()
            Console.WriteLine("RowsAffected: {0}", rowsAffected)
            conn.Close()

        End Using
        ' Reloads so the new row and its Abilitato state appear in the grid.
        PopolaDatagrid()
        MessageBox.Show("Record inserito correttamente",
                                    "",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)
    End Sub
    Private Sub btnCategProvv_Click(sender As Object, e As EventArgs) Handles btnCategProvv.Click
        Dim ds As New DataSet
        Dim frm As New DlgCategProvvigioni With {.Owner = Me}

        frm.dgGrid.Columns.Item("col_Condizioni").Visible = False
        frm.ShowDialog()
        ' intElementoSel is read after the dialog closes; when it is 0, the current category and
        ' grid stay as they were.
        If (intElementoSel <> 0) Or (intElementoSel <> 0) Then
            ds = cl._DataSet("SELECT * FROM TabCategoriaProvvigione WHERE IDCategProvv = '" & intElementoSel & "'", "TabCategoriaProvvigione")
            ' If several rows come back, the last one's code and description win. DBNull becomes
            ' Nothing and other values are trimmed.
            For X = 0 To ds.Tables(0).Rows.Count - 1
                If ds.Tables(0).Rows(X).Item("CodCategProvv") Is DBNull.Value Then
                    strCategProvv = Nothing
                Else
                    strCategProvv = Trim(ds.Tables(0).Rows(X).Item("CodCategProvv"))
                End If
                If ds.Tables(0).Rows(X).Item("DescrizioneCategProvv") Is DBNull.Value Then
                    strDescrizioneCateg = Nothing
                Else
                    strDescrizioneCateg = Trim(ds.Tables(0).Rows(X).Item("DescrizioneCategProvv"))
                End If
            Next
            txtCodCategProvv.Text = strCategProvv
            txtDescrCategProvv.Text = strDescrizioneCateg
            ' The reload uses the new strCategProvv, so the grid and any condition added
            ' afterwards belong to the chosen category. btnAssocia appears only once a category
            ' has been picked here.
            PopolaDatagrid()
            btnAssocia.Visible = True
        End If
    End Sub
    Private Sub btnAssocia_Click(sender As Object, e As EventArgs) Handles btnAssocia.Click
        ' Owner must be the form that formChiamante names, because the CType casts throw
        ' InvalidCastException otherwise.
        If formChiamante = "Form_Agenti" Then
            txtCodCategProvv.Text = strCategProvv
            txtDescrCategProvv.Text = strDescrizioneCateg
            ' The agents path only fills the owner's boxes and closes; nothing is written to the
            ' database here.
            CType(Owner, Form_Agenti).txtCodCategProvv.Text = strCategProvv
            CType(Owner, Form_Agenti).txtDescrCategProvv.Text = strDescrizioneCateg
            Me.Close()

        ElseIf formChiamante = "Form_Documenti" Then
            txtCodCategProvv.Text = strCategProvv
            txtDescrCategProvv.Text = strDescrizioneCateg
            ' The documents path also writes the category code into the ANAGRAFICA row of
            ' intIDAgente and sets TipoCalcoloProvv to 'CategorieProvv', then fills the owner's
            ' boxes.
            cl.UpdateSql("UPDATE ANAGRAFICA SET " &
                            "[CodCategProvv] = '" & Apici(strCategProvv) & "', " &
                            "[TipoCalcoloProvv] = 'CategorieProvv' " &
                                "WHERE IDAnagrafica ='" & intIDAgente & "'", DB_connessione.GetConnectionString())
            CType(Owner, Form_Documenti).txtCodCategProvv.Text = strCategProvv
            CType(Owner, Form_Documenti).txtDescrCategProvv.Text = strDescrizioneCateg
            Me.Close()

        End If
    End Sub
    Public Sub _CondizVariate()
        ' se variato dati in categoria condizioni 
        If Owner.Name = "Form_Documenti" Then
            CType(Owner, Form_Documenti).AzzeraProvvigInDatagrid()
        End If
    End Sub
    Private Sub dgGrid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.CellClick
        If dgGrid.Rows.Count = 0 OrElse e.RowIndex < 0 Then Exit Sub

        Dim riga As Integer
        Dim colonna As Integer
        riga = dgGrid.CurrentRow.Index
        colonna = dgGrid.CurrentCell.ColumnIndex
        Dim selectedRow As DataGridViewRow
        Dim iid As Integer
        selectedRow = dgGrid.Rows(riga)
        iid = dgGrid.Item("col_IDDettCateg", riga).Value
        ' Only clicks in the Abilita column act. Because the grid is read-only, a click never
        ' flips the checkbox, so the value read next is the state from before the click.
        If dgGrid.Rows(riga).Cells("col_Abilita").ColumnIndex = colonna Then
            ' Turning a row on first clears Abilitato on every other row of this category, then
            ' sets it on this one, so afterwards it is the only enabled row; turning a row off
            ' leaves no row enabled.
            If dgGrid.Item("col_Abilita", riga).Value = False Then
                selectedRow.DefaultCellStyle.ForeColor = Color.Gray
                cl.UpdateSql("UPDATE TabCategoriaDettProvvigione SET [Abilitato] = 'False' " &
                             "WHERE IDDettCateg <>'" & iid & "' AND CodCateg = (SELECT CodCateg FROM TabCategoriaDettProvvigione WHERE IDDettCateg ='" & iid & "')", DB_connessione.GetConnectionString())
                cl.UpdateSql("UPDATE TabCategoriaDettProvvigione SET [Abilitato] = 'True' " &
                             "WHERE IDDettCateg ='" & iid & "'", DB_connessione.GetConnectionString())
            Else
                selectedRow.DefaultCellStyle.ForeColor = Color.DarkBlue
                cl.UpdateSql("UPDATE TabCategoriaDettProvvigione SET [Abilitato] = 'False' " &
                             " WHERE IDDettCateg ='" & iid & "'", DB_connessione.GetConnectionString())
            End If
            dgGrid.Item("col_Abilita", riga).Value = cl.sqlScalar_bit("SELECT Abilitato FROM TabCategoriaDettProvvigione WHERE IDDettCateg ='" & iid & "'")
            ' The reload rebuilds all rows and loses the current cell, so the current cell is set
            ' again on the same row index; row colors come from dgGrid_CellFormatting.
            PopolaDatagrid()
            dgGrid.CurrentCell = dgGrid.Item("col_Abilita", riga)
            dgGrid.Item("col_Abilita", riga).Selected = True
            dgGrid.CurrentRow.Selected = True

        End If
    End Sub
    Private Sub dgGrid_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgGrid.CellFormatting
        Dim riga As Integer = e.RowIndex
        Dim Abilitato As Boolean
        ' Runs whenever a cell is formatted for display, so each row's style is set again from its
        ' Abilita value: enabled rows get dark blue on beige, the others gray text.
        Abilitato = dgGrid.Item("col_Abilita", riga).Value
        Dim selectedRow As DataGridViewRow
        selectedRow = dgGrid.Rows(riga)
        If Abilitato = True Then
            selectedRow.DefaultCellStyle.ForeColor = Color.DarkBlue
            selectedRow.DefaultCellStyle.BackColor = Color.Beige
        Else
            selectedRow.DefaultCellStyle.ForeColor = Color.Gray
        End If
    End Sub
    Private Sub opzCalcSuRigaDocumento_Click(sender As Object, e As EventArgs) Handles opzCalcSuRigaDocumento.Click
        FiltraCondizioniCalcoloProvvigione("Riga Documento")
    End Sub
    Private Sub opzCalcSuInteroDocumento_Click(sender As Object, e As EventArgs) Handles opzCalcSuInteroDocumento.Click
        FiltraCondizioniCalcoloProvvigione("Intero Documento")
    End Sub
    Sub FiltraCondizioniCalcoloProvvigione(ByVal strCalcolaSu As String)
        Select Case strCalcolaSu
            ' Whole-document conditions offer only a total-amount threshold; line discount and
            ' goods category are offered only per line.
            Case "Intero Documento"
                cmbCondizCalcoloProvv.Items.Clear()
                cmbCondizCalcoloProvv.Items.Insert(0, "Nessuna Condizione")
                cmbCondizCalcoloProvv.Items.Insert(1, "Se Importo Tot. Imponibile Documento è Maggiore / Uguale a")

            Case "Riga Documento"
                cmbCondizCalcoloProvv.Items.Clear()
                cmbCondizCalcoloProvv.Items.Insert(0, "Nessuna Condizione")
                cmbCondizCalcoloProvv.Items.Insert(1, "Se Importo Tot. Imponibile Documento è Maggiore / Uguale a")
                cmbCondizCalcoloProvv.Items.Insert(2, "Se Sconto Riga Documento è Maggiore / Uguale a")
                cmbCondizCalcoloProvv.Items.Insert(3, "Se Categoria Merce è uguale a")
        End Select
        ' Clear leaves no selection, so setting index 0 raises SelectedIndexChanged and hides the
        ' input panels again for "Nessuna Condizione".
        cmbCondizCalcoloProvv.SelectedIndex = 0
    End Sub
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click

    End Sub
End Class
