Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Text
Imports Bukimedia.PrestaSharp.Entities.AuxEntities
Imports System.ComponentModel
Imports System.Data.Common
Imports VB = Microsoft.VisualBasic
Imports ClosedXML.Excel
Imports GalsaNor.GestPresenze

Public Class frmMovimArtConVarianti
    ''' <summary>
    ''' Id of the size scheme whose TabTaglie row supplies the size columns. InizializzaForm sets
    ''' it, and it is read again from ARTICOLI after the size-list dialog closes. PopolaCol_Colori
    ''' and the SQL helpers read this field directly rather than a parameter.
    ''' </summary>
    Private intIDTaglia As Integer
    Private intIDArticolo As Integer
    Private NomeFormAttivo As String
    Private strNomeArticolo As String
    Private intIDMagazzino As Integer
    Private intQtàDisponibile As Single
    ''' <summary>
    ''' Movement kind passed in by the caller. It also goes into the title bar. Only the exact value
    ''' "Scarico" makes PopolaCol_Taglie fill each cell with its stock and set the Giacenza total
    ''' label.
    ''' </summary>
    Private strTipoDiMovimento As String
    Private intIDTipoDocumento As Integer
    Private strDescrizioneTaglia As String
    ''' <summary>
    ''' The three selection fields hold the colour text, the size column name and the colour id of
    ''' the last cell entered. Every grid rebuild clears them. AggiungiAlDoc and the double-click
    ''' path pass them to EseguiMOvimento.
    ''' </summary>
    Private _ColoreSelezionato As String
    Private _TagliaSelezionata As String
    Private _intIDColoreSelezionato As Integer
    ''' <summary>
    ''' Read only when the backup service is active. Together with _Serv_Backup_Active it decides
    ''' whether the colour list from movements is read through clUSB or cl.
    ''' </summary>
    Private _colBack As Boolean
    Private _Serv_Backup_Active As Boolean
    Private Sub frmMovimArtConVarianti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
    End Sub
    ''' <summary>
    ''' Reads Me.Owner.Name, so Owner must be set before this call. The steps run in this order:
    ''' size description, backup flags, stored parameters, warehouse list, then the grid. The grid
    ''' reads the warehouse from cmbMagazzino, so the combo must be filled and positioned first.
    ''' </summary>
    Public Sub InizializzaForm(ByVal frm As Form, ByVal strArticolo As String, ByVal int_IDtaglia As Integer, ByVal int_IDArt As Integer,
                               ByVal intIDMag As Integer, ByVal Val_Giacenza As Single, ByVal TipoDiMovimento As String,
                               ByVal int_IDTipoDOc As Integer)
        Me.Text = "Inserimento Taglie/Colori - Movimento di " & TipoDiMovimento
        ' Only one size row is expected. If several match, the loop keeps the last description. If
        ' none matches, the label shows only the prefix.
        Dim ds = MosSQL_tabelle.SQL_DSTabTaglie("WHERE IDTaglia ='" & int_IDtaglia & "'", Nothing)
        For r1 = 0 To ds.Tables(0).Rows.Count - 1
            strDescrizioneTaglia = ds.Tables(0).Rows(r1).Item("DescrizioneTaglia").ToString
        Next
        _Serv_Backup_Active = clUSB.USB_Serv_Backup_Active
        If _Serv_Backup_Active = True Then
            ' Evaluated once here and cached for PopolaCol_Colori. SommaTotali queries colBACK
            ' again on its own.
            _colBack = cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI where " &
                       "IDArticolo ='" & int_IDArt & "'")
        End If
        NomeFormAttivo = frm.Name
        strNomeArticolo = strArticolo
        intIDTaglia = int_IDtaglia
        intIDArticolo = int_IDArt
        lblDescrArticolo.Text = Trim(strNomeArticolo)
        lblDescrTaglia.Text = "Descrizione Taglia: " & Trim(strDescrizioneTaglia)
        intIDMagazzino = intIDMag
        intQtàDisponibile = Val_Giacenza
        intIDTipoDocumento = int_IDTipoDOc
        ' Binding must come before SelectedValue is assigned, because SelectedValue can only
        ' select an item that already exists in the bound list.
        PopolaCmbMagazzino()
        cmbMagazzino.SelectedValue = intIDMagazzino
        strTipoDiMovimento = TipoDiMovimento
        ' For the two loading forms, document type 21 still uses the quantity box. Every other
        ' type hides the quantity box and the totals, and unchecks the colour filter so every
        ' enabled colour is listed. In that mode quantities are typed straight into the grid
        ' cells, which PopolaCol_Taglie leaves editable.
        If Me.Owner.Name = "Form_FattCaricoMagazzino" Or Me.Owner.Name = "Form_DDTFornitori" Then
            If intIDTipoDocumento <> 21 Then
                Me.txtQta.Visible = False
                Me.lblQta.Visible = False
                Me.chkVisColoriMOvimentati.Checked = False
                Me.panTotali.Visible = False
            End If

        End If
        PopolaDgTaglieEColori(intIDArticolo, intIDTaglia)
    End Sub

    ''' <summary>
    ''' Click is raised after the check state has toggled, so the rebuild already sees the new value
    ''' of Checked.
    ''' </summary>
    Private Sub chkVisColoriMOvimentati_Click(sender As Object, e As EventArgs) Handles chkVisColoriMOvimentati.Click
        PopolaDgTaglieEColori(intIDArticolo, intIDTaglia)
    End Sub
    ''' <summary>
    ''' Rebuilds the whole grid. Colours come first because they create the rows. The size and
    ''' Giacenza columns come next, and they locate their cells by colour text. Totals come last.
    ''' The cleared selection prevents a stale cell from being sent after a rebuild.
    ''' </summary>
    Public Sub PopolaDgTaglieEColori(ByVal intIDart As Integer, ByVal intIDTaglie As Integer)
        _ColoreSelezionato = Nothing
        _TagliaSelezionata = Nothing
        _intIDColoreSelezionato = 0
        ' Removing every column also removes every row, so colour rows from a previous warehouse
        ' or filter do not survive.
        dgTaglieEColori.Columns.Clear()
        dgTaglieEColori.DefaultCellStyle.SelectionBackColor = Color.Yellow
        dgTaglieEColori.DefaultCellStyle.SelectionForeColor = Color.Blue
        ' A single selection only, which matches the single set of selection fields that CellEnter
        ' writes.
        dgTaglieEColori.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        dgTaglieEColori.MultiSelect = False
        dgTaglieEColori.DefaultCellStyle.Font = New Font(dgTaglieEColori.Font, FontStyle.Bold)
        dgTaglieEColori.RowHeadersVisible = False
        PopolaCol_Colori(intIDart)
        PopolaCol_Taglie(intIDTaglie, intIDart)
        SommaTotali(intIDart)
        dgTaglieEColori.Refresh()
    End Sub
    ''' <summary>
    ''' Adds the colour text column at index 0 and the hidden colour id column at index 1. Other
    ''' code in this class reads those two indices by number, so they must stay first and in this
    ''' order.
    ''' </summary>
    Public Sub PopolaCol_Colori(ByVal intIDArt As Integer)
        aggiungiColonna("_Colore", 200, "Descrizione Colore", Color.Navy, Color.LightYellow, "Colore", True, DataGridViewContentAlignment.MiddleLeft, True)
        aggiungiColonna("_IDColore", 100, "IDColore", Color.Navy, Color.LightYellow, "IDColore", False, DataGridViewContentAlignment.MiddleCenter, True)
        Dim strDescrColore As String
        Dim intIDColore As Integer
        Dim rg As Integer = 0
        Dim strSqlColori As String
        Dim dsColori As DataSet
        ' The designer starts this box checked, so the movement-based list is the default. The
        ' unchecked branch lists the colours linked to this article and size in
        ' TabColoriAbilitatiXTaglie.
        If Me.chkVisColoriMOvimentati.Checked = False Then
            ' la combo dei colori è popolata con tutti i colori associati alla taglia in analisi
            strSqlColori = "SELECT TabColori.IDColore, TabColori.DescrizioneColore, " &
                "TabColoriAbilitatiXTaglie.IDTaglia, TabColoriAbilitatiXTaglie.Abilitato " &
                "FROM TabColori " &
                "FULL OUTER JOIN TabColoriAbilitatiXTaglie " &
                "ON TabColori.IDColore = TabColoriAbilitatiXTaglie.IDColore " &
                "WHERE (TabColoriAbilitatiXTaglie.IDTaglia = '" & intIDTaglia & "') " &
                " AND (TabColoriAbilitatiXTaglie.IDArticolo ='" & intIDArt & "') " &
                " ORDER BY DescrizioneColore"
            dsColori = cl._DataSet(strSqlColori, "TabColori")
        Else
            ' Lists only colours that appear in MovimentazioneArticoli for this article and size.
            ' GROUP BY returns each colour once, however many movements it has.
            strSqlColori = "SELECT IDTaglia, IDColore, Colore AS DescrizioneColore " &
                            "FROM  MovimentazioneArticoli " &
                            "WHERE   (IDArticolo = '" & intIDArt & "') AND (IDTaglia = '" & intIDTaglia & "') " &
                            "GROUP BY IDTaglia, IDColore, Colore " &
                            "ORDER BY DescrizioneColore "
            ' Movements are read through clUSB only when the backup service is active and the
            ' article's colBACK flag is set. Every other combination reads through cl.
            If _Serv_Backup_Active = False Then
                dsColori = cl._DataSet(strSqlColori, "MovimentazioneArticoli")
            ElseIf _Serv_Backup_Active = True And _colBack = True Then
                dsColori = clUSB._DataSet(strSqlColori, "MovimentazioneArticoli")
            Else
                dsColori = cl._DataSet(strSqlColori, "MovimentazioneArticoli")
            End If

        End If

        ' An empty result leaves the grid with no rows. CellEnter and CellDoubleClick then exit at
        ' their row-count check.
        For r1 = 0 To dsColori.Tables(0).Rows.Count - 1
            strDescrColore = dsColori.Tables(0).Rows(r1).Item("DescrizioneColore").ToString
            intIDColore = CType(dsColori.Tables(0).Rows(r1).Item("IDColore"), Integer)
            ' AllowUserToAddRows is False, so RowCount before Add is the index of the new row. For
            ' example, with two rows present, rg is 2 and the new row is row 2.
            rg = Me.dgTaglieEColori.RowCount
            Me.dgTaglieEColori.Rows.Add()
            Me.dgTaglieEColori.Item(0, rg).Value = strDescrColore
            Me.dgTaglieEColori.Item(1, rg).Value = intIDColore
        Next
    End Sub
    ''' <summary>
    ''' Creates and appends one text column. Its Name is what FnumCol, CellEnter and
    ''' AggiungiINDocCarico treat as the size text, so for size columns the name and the header are
    ''' the same size description.
    ''' </summary>
    Public Sub aggiungiColonna(ByVal StrNomeColonna As String, intWidth As Integer, ByVal strIntestazioneCol As String, ByVal coloreTEsto As Color, ByVal coloreCella As Color, _DataPropertyNAme As String, ByVal bitVisibile As Boolean, ByVal allineamento As DataGridViewContentAlignment, ByVal _BitReadOnly As Boolean)
        Dim Col As DataGridViewTextBoxColumn
        Dim txtbox As DataGridViewTextBoxColumn
        Col = New DataGridViewTextBoxColumn
        txtbox = New DataGridViewTextBoxColumn
        Me.dgTaglieEColori.Columns.AddRange(New DataGridViewColumn() {txtbox})
        txtbox.Name = StrNomeColonna
        txtbox.HeaderText = strIntestazioneCol
        txtbox.Width = intWidth
        With txtbox
            .DefaultCellStyle.Alignment = allineamento
            .DefaultCellStyle.ForeColor = coloreTEsto
            .DefaultCellStyle.Font = New Font(Me.dgTaglieEColori.Font, FontStyle.Bold)
            .DefaultCellStyle.BackColor = coloreCella
            .DataPropertyName = _DataPropertyNAme
            .Visible = bitVisibile
            .ReadOnly = _BitReadOnly
        End With
    End Sub
    ''' <summary>
    ''' The intIDTaglia parameter shadows the field inside this method. The colour query in
    ''' PopolaCol_Colori uses the field, so the two must match, which PopolaDgTaglieEColori ensures.
    ''' </summary>
    Public Sub PopolaCol_Taglie(ByVal intIDTaglia As Integer, ByVal intIDArt As Integer)
        Dim strDescrTaglia As String
        Dim ds = MosSQL_tabelle.SQL_DSTabTaglie("WHERE IDTaglia ='" & intIDTaglia & "'", Nothing)
        Dim vbReadOnly As Boolean
        Dim backcolorCella As Color
        ' Size cells are editable, on WhiteSmoke, only for the two loading forms with a type other
        ' than 21, where AggiungiINDocCarico reads the typed quantities. Everywhere else they are
        ' read-only grey, and selection goes through CellEnter.
        If Me.Owner.Name = "Form_FattCaricoMagazzino" Or Me.Owner.Name = "Form_DDTFornitori" Then
            If intIDTipoDocumento = 21 Then
                vbReadOnly = True
                backcolorCella = Color.LightGray
            Else
                vbReadOnly = False
                backcolorCella = Color.WhiteSmoke
            End If

        Else
            vbReadOnly = True
            backcolorCella = Color.LightGray
        End If
        ' When the size scheme has no TabTaglie row, the grid keeps only the colour columns: no
        ' size columns, no Giacenza column, and no stock.
        If ds.Tables("TabTaglie").Rows.Count <> 0 Then
            For Each dc As DataColumn In ds.Tables("TabTaglie").Columns
                ' Ordinals 0 and 1 and the Visibile column are skipped. Every other non-empty
                ' value in the first row becomes a size column, in the table's column order.
                If dc.Ordinal > 1 AndAlso dc.ColumnName <> "Visibile" Then
                    If ds.Tables(0).Rows(0).Item(dc.ColumnName).ToString IsNot DBNull.Value Then
                        If VerificaLunghezzaNulla.Len2(ds.Tables(0).Rows(0).Item(dc.ColumnName).ToString) <> 0 Then
                            strDescrTaglia = ds.Tables(0).Rows(0).Item(dc.ColumnName).ToString
                            Dim widthCella As Integer = 40
                            Dim maxLen As Integer = Convert.ToInt32(strDescrTaglia.Length)
                            ' Short labels get a fixed 50 px, and longer ones get 10 px per
                            ' character. "XL" gets 50, and a 12-character label such as "Taglia
                            ' Unica" gets 120.
                            If maxLen <= 4 Then
                                widthCella = 50
                            Else
                                widthCella = maxLen * 10
                            End If
                            Me.aggiungiColonna(strDescrTaglia, widthCella, strDescrTaglia, Color.DarkRed, backcolorCella, Nothing, True, DataGridViewContentAlignment.MiddleCenter, vbReadOnly)
                        End If
                    End If
                End If
            Next

            ' Always the last column. AggiungiINDocCarico stops at ColumnCount - 2 to leave it
            ' out, and both cell handlers exit when it is chosen.
            Me.aggiungiColonna("Giacenza", 90, " Tot. Giacenza", Color.DarkRed, Color.LightYellow, Nothing, True, DataGridViewContentAlignment.MiddleCenter, True)

            'Qui faccio la somma delle Giacenze
            If strTipoDiMovimento = "Scarico" Then
                Dim ValoreTotCarico, ValoreTotScarico, ValoreGiacenza As Single
                ' The warehouse comes from the combo's displayed name through
                ' RicavaIDMagazzinoTagliaEColori, so changing the combo and rebuilding shows
                ' another warehouse's stock.
                Dim dstaglie = SQL_DSMovTaglie(intIDArt, Nothing, intIDTaglia, RicavaIDMagazzinoTagliaEColori)
                For R = 0 To dstaglie.Tables(0).Rows.Count - 1
                    Dim str_Taglia As String = dstaglie.Tables(0).Rows(R).Item("Taglia").ToString
                    Dim str_Colore As String = dstaglie.Tables(0).Rows(R).Item("Colore").ToString
                    Dim Values_Giacenza As Single
                    If (IsDBNull(dstaglie.Tables(0).Rows(R).Item("Giacenza")) = False) Then
                        Values_Giacenza = CType(dstaglie.Tables(0).Rows(R).Item("Giacenza"), Single)
                    Else
                        Values_Giacenza = 0
                    End If
                    ' Each stock row is placed by matching its colour text against column 0 and
                    ' its size text against the column names.
                    Dim Rig As Integer = FnumRiga(Me.dgTaglieEColori, str_Colore)
                    Dim Col As Integer = FnumCol(Me.dgTaglieEColori, str_Taglia)
                    If Rig >= 0 Then
                        Me.dgTaglieEColori.Item(Col, Rig).Value = Values_Giacenza
                        Me.dgTaglieEColori.Item(Col, Rig).Style.BackColor = Color.LightYellow
                    End If
                    'Valori Carico ed valori Scarico sono solo di Riferimento
                    Dim valoreTTLCarico As Single = If(IsDBNull(dstaglie.Tables(0).Rows(R).Item("Carico")), 0, CType(dstaglie.Tables(0).Rows(R).Item("Carico"), Single))
                    Dim valoreTTLScarico As Single = If(IsDBNull(dstaglie.Tables(0).Rows(R).Item("Scarico")), 0, CType(dstaglie.Tables(0).Rows(R).Item("Scarico"), Single))
                    ValoreTotCarico += valoreTTLCarico
                    ValoreTotScarico += valoreTTLScarico
                    ' The total is the sum of the Giacenza values for every colour and size row
                    ' returned. For example, cells holding 3, 5 and 2 give 10 in lblTotQtàInMag.
                    ValoreGiacenza = ValoreGiacenza + Values_Giacenza
                Next
                ' SQL_intNumDecQta sets the number of decimals used for every quantity label on
                ' this form.
                lblTotQtàInMag.Text = FormatNumber(ValoreGiacenza, SQL_intNumDecQta)
            End If

            ' Fills the Giacenza column with each colour's stock for this size and warehouse. This
            ' runs for every movement kind, unlike the per-cell stock above.
            Dim dsColoriMov = SQL_DSMovColori(intIDArt, Nothing, intIDTaglia, RicavaIDMagazzinoTagliaEColori)
            For R = 0 To dsColoriMov.Tables(0).Rows.Count - 1
                Dim str_Colore As String = dsColoriMov.Tables(0).Rows(R).Item("Colore").ToString
                Dim Val_Giacenza As Single = If(IsDBNull(dsColoriMov.Tables(0).Rows(R).Item("Giacenza")), 0, CType(dsColoriMov.Tables(0).Rows(R).Item("Giacenza"), Single))
                Dim Rig As Integer = FnumRiga(Me.dgTaglieEColori, str_Colore)
                Dim Col As Integer = FnumCol(Me.dgTaglieEColori, "Giacenza")
                If Rig >= 0 Then
                    dgTaglieEColori.Item(Col, Rig).Value = Val_Giacenza
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Resolves the warehouse by its trimmed display name rather than SelectedValue.
    ''' EseguiMOvimento uses SelectedValue, so both depend on the combo showing the intended entry.
    ''' </summary>
    Public Function RicavaIDMagazzinoTagliaEColori() As Integer
        Dim strNomeMagazzino As String = Trim(cmbMagazzino.Text)
        Dim intIDMagazzino As Integer = SQL_RicavaIDMagazzino(strNomeMagazzino)
        Return intIDMagazzino
    End Function
    ''' <summary>
    ''' Scans the rows from top to bottom and returns the first row whose column 0 text equals
    ''' valoreCella exactly. With no match, or on any exception, -1 is returned.
    ''' </summary>
    Public Function FnumRiga(ByVal dg As DataGridView, ByVal valoreCella As String) As Integer
        FnumRiga = -1
        Try
            Dim rig As Integer
            Do Until rig = dg.RowCount
                If CType(dg.Item(0, rig).Value, String) = valoreCella Then
                    FnumRiga = rig
                    Exit Do
                End If
                rig += 1
            Loop
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' The display and value member names must match the columns of TabMagazzini. The designer sets
    ''' the same pair.
    ''' </summary>
    Public Sub PopolaCmbMagazzino()
        Dim DsMagazzini = SQL_DSTabMagazzini(Nothing)
        cmbMagazzino.DataSource = DsMagazzini.Tables("TabMagazzini")
        cmbMagazzino.DisplayMember = "Magazzino"
        cmbMagazzino.ValueMember = "IDMagazzino"
    End Sub
    ''' <summary>
    ''' An empty box counts as zero and only shows a message. Convert.ToSingle parses with the
    ''' current culture, and the key filter turns "." into ",". So "1,5" is read as 1.5 where the
    ''' comma is the decimal separator.
    ''' </summary>
    Public Sub AggiungiAlDoc()
        Dim valori_Qta As Single
        If VerificaLunghezzaNulla.Len2(txtQta.Text) = 0 Then
            valori_Qta = 0
        Else
            valori_Qta = Convert.ToSingle(txtQta.Text)
        End If
        If valori_Qta = 0 Then
            MessageBox.Show("Inserire un valore maggiore di zero", "Valore non valido", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf _TagliaSelezionata Is Nothing Then
            MessageBox.Show("Selezionare una taglia e un colore", "Selezione mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' Sends the cell CellEnter last recorded. After a rebuild with no cell entered,
            ' nothing is sent.
            EseguiMOvimento(valori_Qta, _intIDColoreSelezionato, _ColoreSelezionato, _TagliaSelezionata)
            txtQta.Text = Nothing
            lblArtok.Visible = True
            ' Timer1 fires after 500 ms and hides the confirmation label again.
            Timer1.Start()
        End If
    End Sub
    ''' <summary>
    ''' Bulk path for the loading forms. Every non-empty editable size cell becomes one document
    ''' row, using the row's colour, the hidden colour id, and the column name as the size. For
    ''' example, the value 3 typed under "M" in the "Rosso" row calls EseguiMOvimento(3, id,
    ''' "Rosso", "M").
    ''' </summary>
    Public Sub AggiungiINDocCarico()
        If dgTaglieEColori.RowCount <> 0 Then
            Dim intIDColore As Integer
            Dim strColore, strSizePropertyName As String
            Dim Qta_Carico As Single
            Dim col As Integer
            For r1 = 0 To dgTaglieEColori.RowCount - 1
                ' Index c1 runs from 0 to ColumnCount - 2, so the Giacenza column is never read.
                ' The c1 > 1 check skips the colour and id columns.
                For c1 = 0 To dgTaglieEColori.ColumnCount - 2
                    strColore = dgTaglieEColori.Item(0, r1).Value.ToString
                    If c1 > 1 Then
                        If (IsDBNull(Me.dgTaglieEColori.Item(c1, r1).Value) = False) Then
                            If VerificaLunghezzaNulla.Len2(Me.dgTaglieEColori.Item(c1, r1).Value) <> 0 Then
                                intIDColore = CType(dgTaglieEColori.Item(1, r1).Value, Integer)
                                strSizePropertyName = dgTaglieEColori.Columns(c1).Name
                                Qta_Carico = CType(dgTaglieEColori.Item(c1, r1).Value, Single)
                                EseguiMOvimento(Qta_Carico, intIDColore, strColore, strSizePropertyName)
                            End If
                        End If

                    End If
                Next
            Next
            lblArtok.Visible = True
            Timer1.Start()
        End If
    End Sub

    ''' <summary>
    ''' Adds one row to the calling form. The warehouse is the combo's SelectedValue. The supplier
    ''' id and last supplier name are read from ARTICOLI on every call, so a bulk load queries them
    ''' once per cell.
    ''' </summary>
    Public Overridable Sub EseguiMOvimento(ByVal valQta As Single, ByVal intIDcolore As Integer, ByVal strcolore As String, ByVal strtaglia As String)
        intIDMagazzino = cmbMagazzino.SelectedValue
        Dim IDFornitore As Integer = 0
        Dim intIDFornitore As Integer
        intIDFornitore = cl._sqlScalar_int("SELECT IDAnagraficaFornitore FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo, Nothing)
        Dim strNomeFornitore As String = cl.sqlScalar_str("SELECT UltimoFornitore FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo).ToString
        ' in ogni caso è necessario inserire tutto a prezzo zero xchè l'operatore dovrà andare
        ' sul form di documento o carico a controllare e correggere i prezzi
        Select Case intIDTipoDocumento
            ' These types expect the owner to be a Form_FattCaricoMagazzino. CType on any other
            ' owner type raises InvalidCastException. The quantity is converted to Decimal because
            ' that form's InserisciArticoloInRiga takes one.
            Case 10, 15, 21
                ' BUONO DI CARICO e Carico inventariale: NON FATTURABILE QUINDI TUTTO A ZERO
                ' l'operatore dovrà andare sul form di imputazione carico a controllare e correggere i prezzi
                CType(Me.Owner, Form_FattCaricoMagazzino).InserisciArticoloInRiga(New Decimal(valQta), intIDMagazzino, intIDArticolo, Nothing, Nothing,
                intIDTaglia, intIDcolore, strcolore, strtaglia, intIDFornitore, strNomeFornitore, Nothing)
            ' These types expect the owner to be a Form_DDTFornitori, and CType on any other owner
            ' raises InvalidCastException.
            Case 11, 16
                'bisogna inserire tutto a zero. L'operatore dovrà poi andare a correggere i prezzi di carico il DDT
                CType(Me.Owner, Form_DDTFornitori).InserisciArticoloInRiga(New Decimal(valQta), intIDMagazzino, intIDArticolo, Nothing, Nothing,
                                               intIDTaglia, intIDcolore, strcolore, strtaglia, intIDFornitore, strNomeFornitore, Nothing)
            ' Customer orders can come from either the till screen or the generic document form.
            ' The owner's Name picks the cast, because the two signatures differ: the till screen
            ' takes a Decimal and extra arguments.
            Case 8 'ORDINE CLIENTI
                If Me.Owner.Name = "VBTouch_Screen" Then
                    CType(Me.Owner, VBTouch_Screen).InserisciArticoloInRiga(New Decimal(valQta), intIDMagazzino, intIDArticolo, False, 0, Nothing, Nothing,
                                                                            intIDTaglia, intIDcolore, strcolore, strtaglia, intIDFornitore, strNomeFornitore, Nothing, 0)
                Else
                    CType(Me.Owner, Form_Documenti).InserisciArticoloInRiga(valQta, intIDMagazzino, intIDArticolo, Nothing, Nothing,
                                                                        intIDTaglia, intIDcolore, strcolore, strtaglia, intIDFornitore, strNomeFornitore, Nothing, 0)
                End If

            Case 0
                'Se è zero non fa nulla perchè nemmeno inserisce la riga tanto non ci sono movimenti ed è esente da IVA

            Case Else 'qualsiasi altro tipo documento
                ' Every other type, including invoices and delivery notes, is sent to
                ' Form_Documenti. The owner must be that form type for the cast to succeed.
                CType(Me.Owner, Form_Documenti).InserisciArticoloInRiga(valQta, intIDMagazzino, intIDArticolo, Nothing, Nothing,
                    intIDTaglia, intIDcolore, strcolore, strtaglia, intIDFornitore, strNomeFornitore, Nothing, 0)
        End Select
    End Sub
    ''' <summary>
    ''' The grid holds only text columns, so the editing control is a TextBox. The digit filter is
    ''' attached each time a cell enters edit mode.
    ''' </summary>
    Private Sub dgTaglieEColori_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgTaglieEColori.EditingControlShowing
        ' se il controllo in edit è una casella di testo, imposta l'evento KeyPress
        RemoveHandler CType(e.Control, TextBox).KeyPress, AddressOf TextBox_KeyPress
        AddHandler CType(e.Control, TextBox).KeyPress, AddressOf TextBox_KeyPress
    End Sub
    ''' <summary>
    ''' Filters keys typed into grid cells. Digits, Backspace, comma and a few control codes pass. A
    ''' period becomes a comma, and a second comma is rejected. Code 22 passes only when the
    ''' clipboard text is numeric. Any rejected key is replaced by Chr(0).
    ''' </summary>
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Dim t As TextBox
        t = CType(sender, TextBox)

        AddHandler t.KeyPress, AddressOf TextBox_KeyPress
        Dim intKeyChar As Short = Asc(e.KeyChar)
        ' Keys.D0 and Keys.D9 equal the character codes of '0' and '9', and Keys.Delete equals the
        ' code of '.'. So a period passes this test and is turned into a comma below.
        If intKeyChar < Keys.D0 And intKeyChar <> 24 And intKeyChar <> Keys.Back And intKeyChar <> 44 And intKeyChar <> Keys.Delete And intKeyChar <> Keys.Cancel And intKeyChar <> 22 Then
            intKeyChar = 0
        ElseIf intKeyChar > Keys.D9 Then
            intKeyChar = 0
        End If
        If e.KeyChar = "." Then
            intKeyChar = 44
        End If
        ' Allows one decimal separator per cell. Typing "." into "2,5" is rejected, while typing
        ' it into "25" gives "25,".
        If intKeyChar = 44 And t.Text.IndexOf(",") >= 0 Then
            intKeyChar = 0
        End If
        If intKeyChar = 22 Then

            If Not (IsNumeric(My.Computer.Clipboard.GetText)) Then
                ' se non è numerico ignorare l'input
                intKeyChar = 0
            End If
        End If
        ' Chr() imposta la pressione del tasto
        e.KeyChar = Chr(intKeyChar)

        RemoveHandler t.KeyPress, AddressOf TextBox_KeyPress
    End Sub
    Private Sub txtQta_GotFocus(sender As Object, e As EventArgs) Handles txtQta.GotFocus
        Call YellowColor(Me.txtQta)
    End Sub
    Private Sub txtQta_LostFocus(sender As Object, e As EventArgs) Handles txtQta.LostFocus
        Call WhiteColor(Me.txtQta)
    End Sub
    Private Sub cmbMagazzino_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbMagazzino.SelectionChangeCommitted
        PopolaDgTaglieEColori(intIDArticolo, intIDTaglia)
    End Sub
    ''' <summary>
    ''' The same digit rule applies to the quantity box, which accepts both "." and "," as the
    ''' separator. A leading separator is refused, so "." typed into an empty box is dropped, while
    ''' "1" followed by "." gives "1,".
    ''' </summary>
    Private Sub txtQta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQta.KeyPress
        Dim intKeyChar As Short = Asc(e.KeyChar)
        If intKeyChar < Keys.D0 And intKeyChar <> 24 And intKeyChar <> Keys.Back And e.KeyChar <> "." And e.KeyChar <> "," Then
            intKeyChar = 0
        ElseIf intKeyChar > Keys.D9 Then
            intKeyChar = 0
        End If
        If e.KeyChar = "." Then
            intKeyChar = 44
        End If
        If Me.txtQta.TextLength = 0 And intKeyChar = 44 Then
            intKeyChar = 0
        End If
        ' A comma can only sit after the first character, so IndexOf > 0 catches any existing
        ' separator.
        If intKeyChar = 44 And Me.txtQta.Text.IndexOf(",") > 0 Then
            intKeyChar = 0
        End If
        ' Chr() imposta la pressione del tasto
        e.KeyChar = Chr(intKeyChar)
    End Sub
    ''' <summary>
    ''' Single-shot use: stopping on the first tick hides lblArtok once, 500 ms after an insert.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        lblArtok.Visible = False
    End Sub
    Private Sub txtQta_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQta.KeyDown
        ' Enter in the quantity box inserts at once. This completes the keyboard flow: CellEnter
        ' moves the focus here, the user types a quantity, then presses Enter.
        If e.KeyCode = 13 Then
            AggiungiAlDoc()
        End If
    End Sub
    ''' <summary>
    ''' Totals cover the whole article, across every size and colour. They are limited to the
    ''' selected warehouse only when its id resolves to a non-zero value; otherwise they span all
    ''' warehouses. Only four of the accumulated quantities are shown on the form.
    ''' </summary>
    Public Sub SommaTotali(ByVal intIDart As Integer)
        Dim intIDMag As Integer = RicavaIDMagazzinoTagliaEColori()
        Dim strFiltro2 As New StringBuilder
        strFiltro2.Append(" AND (IDArticolo = '" & intIDart & "') ")
        If intIDMag <> 0 Then
            strFiltro2.Append(" AND (IDMagazzino = '" & intIDMag & "') ")
        End If
        Dim strSql2 As String = "SELECT * FROM  MovimentazioneArticoli " &
                                "WHERE IDMovArticoli > '0' " & strFiltro2.ToString.Substring(0) & " " &
                                "ORDER BY DataOperazione"
        Dim strTipoCOnto As String
        Dim strTipoMov As String
        Dim QtaCaricataAcquistata, QtaScaricata, QtaCaricoPerSpostamento, QtaScaricoPerSpostamento As Decimal
        Dim QtàRettificatecaricate, QtaRettificateScaricate As Decimal
        Dim ImportoTotale As Decimal
        Dim ImportoTotaleIVASSCost As Decimal
        Dim ImportoTotalevendite As Decimal
        Dim ImportoTotaleIvatoVendite As Decimal
        Dim ds_Tot = New DataSet
        ' colBACK is read here from ARTICOLI on every call rather than from _colBack, so it
        ' follows the current database value.
        If clUSB.USB_Serv_Backup_Active = False Then
            ds_Tot = cl._DataSet(strSql2, "MovimentazioneArticoli")
        Else
            If cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI where " &
                                "IDArticolo ='" & intIDArticolo & "'") = True Then
                ds_Tot = clUSB._DataSet(strSql2, "MovimentazioneArticoli")
            Else
                ds_Tot = cl._DataSet(strSql2, "MovimentazioneArticoli")
            End If
        End If
        For r1 = 0 To ds_Tot.Tables(0).Rows.Count - 1
            strTipoCOnto = ds_Tot.Tables(0).Rows(r1).Item("TipologiaConto").ToString
            strTipoMov = ds_Tot.Tables(0).Rows(r1).Item("TipoMovimento").ToString
            ' Loads count as purchased, and unloads as sold, whether TipologiaConto is Costo or
            ' Ricavo. Transfers and quantity adjustments go to their own counters. For example,
            ' Costo/CARICO 10, Ricavo/SCARICO 4 and Spostamento Merce/CARICO 2 give the labels 10,
            ' 2, 4 and 0.
            If strTipoCOnto = "Costo" And strTipoMov = "CARICO" Then
                QtaCaricataAcquistata += ds_Tot.Tables(0).Rows(r1).Item("Caricato")
                ImportoTotaleIVASSCost += ds_Tot.Tables(0).Rows(r1).Item("ImportoTotale")
                ImportoTotale += ds_Tot.Tables(0).Rows(r1).Item("ImportoTotIvato")
            ElseIf strTipoCOnto = "Ricavo" And strTipoMov = "SCARICO" Then
                QtaScaricata += ds_Tot.Tables(0).Rows(r1).Item("Scaricato")
                ImportoTotalevendite += ds_Tot.Tables(0).Rows(r1).Item("ImportoTotale")
                ImportoTotaleIvatoVendite += ds_Tot.Tables(0).Rows(r1).Item("ImportoTotIvato")
            ElseIf strTipoCOnto = "Costo" And strTipoMov = "SCARICO" Then
                QtaScaricata += ds_Tot.Tables(0).Rows(r1).Item("Scaricato")
                ImportoTotaleIVASSCost += ds_Tot.Tables(0).Rows(r1).Item("ImportoTotale")
                ImportoTotale += ds_Tot.Tables(0).Rows(r1).Item("ImportoTotIvato")
            ElseIf strTipoCOnto = "Ricavo" And strTipoMov = "CARICO" Then
                QtaCaricataAcquistata += ds_Tot.Tables(0).Rows(r1).Item("Caricato")
                ImportoTotalevendite += ds_Tot.Tables(0).Rows(r1).Item("ImportoTotale")
                ImportoTotaleIvatoVendite += ds_Tot.Tables(0).Rows(r1).Item("ImportoTotIvato")
            ElseIf strTipoCOnto = "Spostamento Merce" And strTipoMov = "CARICO" Then
                QtaCaricoPerSpostamento += ds_Tot.Tables(0).Rows(r1).Item("Caricato")
            ElseIf strTipoCOnto = "Spostamento Merce" And strTipoMov = "SCARICO" Then
                QtaScaricoPerSpostamento += ds_Tot.Tables(0).Rows(r1).Item("Scaricato")
            ElseIf strTipoCOnto = "Rettifica quantità" And strTipoMov = "SCARICO" Then
                QtaRettificateScaricate += ds_Tot.Tables(0).Rows(r1).Item("Scaricato")
            ElseIf strTipoCOnto = "Rettifica quantità" And strTipoMov = "CARICO" Then
                QtàRettificatecaricate += ds_Tot.Tables(0).Rows(r1).Item("Caricato")
            End If
        Next
        lblQtaCaricataAcquistata.Text = FormatNumber(QtaCaricataAcquistata, SQL_intNumDecQta)
        lblQtaCaricataPerSpostamento.Text = FormatNumber(QtaCaricoPerSpostamento, SQL_intNumDecQta)
        lblQtaScaricataVenduta.Text = FormatNumber(QtaScaricata, SQL_intNumDecQta)
        lblQtaScaricataPerSpostamento.Text = FormatNumber(QtaScaricoPerSpostamento, SQL_intNumDecQta)
    End Sub
    ''' <summary>
    ''' Opens the size dialog modally. After it closes, the article's size scheme is read again from
    ''' ARTICOLI, so a scheme chosen in the dialog takes effect before the grid is rebuilt.
    ''' Exceptions are caught silently, which leaves the current grid unchanged.
    ''' </summary>
    Private Sub lnkElencoTaglie_Click(sender As Object, e As EventArgs) Handles lnkElencoTaglie.Click
        Try
            intElementoSel = 0
            Dim frm As New DlgTaglie
            frm.Owner = Me
            frm.intIDarticolo = intIDArticolo
            frm.Text = My.Application.Info.Title + " - Elenco Taglie"
            frm.btnOK.Visible = True
            frm.ShowDialog()
            intIDTaglia = cl._sqlScalar_int("Select IDTaglia From ARTICOLI Where " &
                                            "IDArticolo ='" & intIDArticolo & "'", Nothing)
            PopolaDgTaglieEColori(intIDArticolo, intIDTaglia)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The colour dialog is opened for this article and size with its OK button hidden. The grid is
    ''' rebuilt afterwards so that newly enabled colours show when the filter is unchecked.
    ''' </summary>
    Private Sub lnkAddCOlori_Click(sender As Object, e As EventArgs) Handles lnkAddCOlori.Click
        Try
            intElementoSel = 0
            Dim frm As New DlgColori
            frm.Owner = Me
            frm._intIDTaglia = intIDTaglia
            frm.Text = My.Application.Info.Title + " - Elenco Colori"
            frm._intIDTaglia = intIDTaglia
            frm._intIDArt = intIDArticolo
            frm.btnOK.Visible = False
            frm.ShowDialog()
            PopolaDgTaglieEColori(intIDArticolo, intIDTaglia)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Type 21 always inserts the single selected cell. Otherwise, the two loading forms read every
    ''' typed grid cell, and all other owners insert the single selected cell.
    ''' </summary>
    Private Sub btnAggiungi_Click(sender As Object, e As EventArgs) Handles btnAggiungi.Click
        If intIDTipoDocumento = 21 Then
            AggiungiAlDoc()
        Else
            If Me.Owner.Name = "Form_FattCaricoMagazzino" Or Me.Owner.Name = "Form_DDTFornitori" Then
                AggiungiINDocCarico()
            Else
                AggiungiAlDoc()
            End If
        End If


    End Sub

    Private Sub dgTaglieEColori_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgTaglieEColori.CellClick
    End Sub

    ''' <summary>
    ''' Records the colour, size and colour id of the entered cell. Column 0 and Giacenza are
    ''' ignored, so only size cells change the selection. Outside the loading forms and type 21,
    ''' focus jumps to the quantity box so the user can type at once.
    ''' </summary>
    Private Sub dgTaglieEColori_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgTaglieEColori.CellEnter
        Dim strColoreSEL As String
        Dim intIDColoreSEL As Integer
        Dim strTaglia As String
        Dim Values_Giacenza As Single
        If Me.dgTaglieEColori.Rows.Count = 0 Then Exit Sub
        Dim cel As DataGridViewCell = Me.dgTaglieEColori.CurrentCell
        Dim intiCol As Integer = cel.ColumnIndex
        Dim introw As Integer = cel.RowIndex
        Dim testcolname As String = dgTaglieEColori.Columns(intiCol).Name
        If intiCol = 0 Then Exit Sub
        If testcolname = "Giacenza" Then Exit Sub
        strTaglia = Me.dgTaglieEColori.Columns(intiCol).Name
        Dim ColoreIDx As Integer = 0
        ' Column 0 holds the colour text, and the hidden column 1 holds its numeric id, as laid
        ' out by PopolaCol_Colori.
        strColoreSEL = Me.dgTaglieEColori.Item(ColoreIDx, introw).Value
        Values_Giacenza = CType(Me.dgTaglieEColori.Item(intiCol, introw).Value, Single)
        intIDColoreSEL = CType(Me.dgTaglieEColori.Item(1, introw).Value, Integer)
        Me.txtInfoSelezione.Text = "Colore: " & strColoreSEL & " Taglia: " & strTaglia
        _ColoreSelezionato = strColoreSEL
        _TagliaSelezionata = strTaglia
        _intIDColoreSelezionato = intIDColoreSEL
        If Me.Owner.Name <> "Form_FattCaricoMagazzino" And Me.Owner.Name <> "Form_DDTFornitori" Then
            If intIDTipoDocumento <> 21 Then
                Me.txtQta.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking a size cell inserts one piece of that colour and size. For the two loading
    ''' forms this happens only with document type 21; for every other owner it always happens.
    ''' </summary>
    Private Sub dgTaglieEColori_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgTaglieEColori.CellDoubleClick
        Dim strColoreSEL As String
        Dim intIDColoreSEL As Integer
        Dim strTaglia As String
        Dim Values_Giacenza As Single
        If Me.dgTaglieEColori.Rows.Count = 0 Then Exit Sub
        Dim cel As DataGridViewCell = Me.dgTaglieEColori.CurrentCell
        Dim intiCol As Integer = cel.ColumnIndex
        Dim introw As Integer = cel.RowIndex
        Dim testcolname As String = dgTaglieEColori.Columns(intiCol).Name
        If intiCol = 0 Then Exit Sub
        If testcolname = "Giacenza" Then Exit Sub
        strTaglia = Me.dgTaglieEColori.Columns(intiCol).Name
        Dim ColoreIDx As Integer = 0
        strColoreSEL = Me.dgTaglieEColori.Item(ColoreIDx, introw).Value
        Values_Giacenza = CType(Me.dgTaglieEColori.Item(intiCol, introw).Value, Single)
        intIDColoreSEL = CType(Me.dgTaglieEColori.Item(1, introw).Value, Integer)
        Me.txtInfoSelezione.Text = "Colore: " & strColoreSEL & " Taglia: " & strTaglia
        _ColoreSelezionato = strColoreSEL
        _TagliaSelezionata = strTaglia
        _intIDColoreSelezionato = intIDColoreSEL
        If Me.Owner.Name = "Form_FattCaricoMagazzino" Or Me.Owner.Name = "Form_DDTFornitori" Then
            If intIDTipoDocumento = 21 Then
                If Me.btnAggiungi.Text = "Aggiorna" Then
                    MessageBox.Show("Procedura in fase di realizzazione!")
                Else
                    ' A fixed quantity of 1 per double-click, so three double-clicks add three
                    ' separate rows of one piece each.
                    Dim valori_Qta As Single = 1
                    EseguiMOvimento(valori_Qta, _intIDColoreSelezionato, _ColoreSelezionato, _TagliaSelezionata)
                    txtQta.Text = Nothing
                    lblArtok.Visible = True
                    Timer1.Start()
                End If

            End If

        Else
            If Me.btnAggiungi.Text = "Aggiorna" Then
                MessageBox.Show("Procedura in fase di realizzazione!")
            Else
                Dim valori_Qta As Single = 1
                EseguiMOvimento(valori_Qta, _intIDColoreSelezionato, _ColoreSelezionato, _TagliaSelezionata)
                txtQta.Text = Nothing
                lblArtok.Visible = True
                Timer1.Start()
            End If
        End If

    End Sub
End Class
