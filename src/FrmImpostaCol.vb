<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmImpostaCol
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses which set of rows Load builds: "Elenco_Articoli", "selezionaArt" and the five
    ''' document screens are matched exactly, case included. Any other value, including Nothing,
    ''' leaves the grid empty, and AdattaForm then shrinks the window to a height of 50.
    ''' </summary>
    Public FormChiamante As String
    ''' <summary>
    ''' Document type, compared against tipoDoc values in Load and inside the selezionaArt row
    ''' builders. It stays 0 unless the caller sets it. Both public fields must be set after New and
    ''' before the form is shown, because Load reads them only once.
    ''' </summary>
    Public intIDTipoDOc As Integer

    ' Document type ids (TipoDocumento) as the document screens open them.
    Private Enum tipoDoc As Integer
        DDT = 1
        FatturaImmediata = 2
        OrdineAlFornitore = 4
        OrdineDalCliente = 5
        PreventivoVenditaPA = 6
        FatturaProforma = 7
        Scontrino = 8
        TicketFiscale = 9
        FatturaDiCarico = 10
        RegFattCarico = 10
        NotaAccredito = 12
        FatturaDiCaricoNC = 14
        RegFattFornitoreNC = 14
        ResoAlFornitore = 14
        CaricoNonFiscale = 15
        ResoDaCliente = 16
        ReversoNonFiscale = 21
    End Enum

    ''' <summary>
    ''' The constructor only builds the controls. No rows exist until the Load event runs, so the
    ''' caller's settings are read at show time, not here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is always disposed, even if disposing the designer
        ' container throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImpostaCol))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dgElenco = New System.Windows.Forms.DataGridView()
        Me.col_NomeColonna = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Abilita = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Panel1.SuspendLayout()
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.dgElenco)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(357, 424)
        Me.Panel1.TabIndex = 0
        '
        'dgElenco
        '
        Me.dgElenco.AllowUserToAddRows = False
        Me.dgElenco.AllowUserToDeleteRows = False
        Me.dgElenco.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgElenco.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgElenco.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_NomeColonna, Me.col_Abilita})
        Me.dgElenco.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgElenco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgElenco.Location = New System.Drawing.Point(0, 0)
        Me.dgElenco.Name = "dgElenco"
        Me.dgElenco.ReadOnly = True
        Me.dgElenco.RowHeadersVisible = False
        Me.dgElenco.RowHeadersWidth = 30
        Me.dgElenco.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Yellow
        Me.dgElenco.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Navy
        Me.dgElenco.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgElenco.Size = New System.Drawing.Size(357, 424)
        Me.dgElenco.TabIndex = 0
        '
        'col_NomeColonna
        '
        Me.col_NomeColonna.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_NomeColonna.HeaderText = "Nome Colonna"
        Me.col_NomeColonna.Name = "col_NomeColonna"
        Me.col_NomeColonna.ReadOnly = True
        '
        'col_Abilita
        '
        Me.col_Abilita.HeaderText = "Abilita"
        Me.col_Abilita.MinimumWidth = 60
        Me.col_Abilita.Name = "col_Abilita"
        Me.col_Abilita.ReadOnly = True
        Me.col_Abilita.Width = 60
        '
        'FrmImpostaCol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Info
        Me.ClientSize = New System.Drawing.Size(357, 424)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmImpostaCol"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Imposta Colonne"
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgElenco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' The grid fills this panel, and the panel fills the form, so resizing the form in AdattaForm
    ''' resizes the grid with it.
    ''' </summary>
    Friend WithEvents Panel1 As Panel
    ''' <summary>
    ''' The grid is read-only, with no add or delete rows. Because there is never a trailing new-row
    ''' line, each Rows.Add appends at index Rows.Count - 1, which is what the cont counters rely
    ''' on.
    ''' </summary>
    Friend WithEvents dgElenco As DataGridView
    ''' <summary>
    ''' The Item lookups in the row builders find these columns by the strings "col_NomeColonna" and
    ''' "col_Abilita". Renaming a column's Name without changing those strings would make every
    ''' lookup fail.
    ''' </summary>
    Friend WithEvents col_NomeColonna As DataGridViewTextBoxColumn
    ''' <summary>
    ''' Each cell holds the Boolean returned by the _Mostra… calls, so a tick means the matching
    ''' column is currently shown. The column is read-only, so this window displays the settings
    ''' without editing them.
    ''' </summary>
    Friend WithEvents col_Abilita As DataGridViewCheckBoxColumn

    Private Sub FrmImpostaCol_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Replaces the icon loaded from resources in InitializeComponent with the program's common
        ' icon.
        Me.Icon = IconaProgramma()

        Select Case FormChiamante
            Case "Elenco_Articoli"
                ImpostaRighe_FormElencoArticoli()
            Case "selezionaArt"
                ImpostaRighe_selezionaArtPerDoc()
            ' All five document-entry screens share one list per document type, so the calling
            ' screen matters only to reach this inner Select.
            Case "Form_Documenti", "Form_FattCaricoMagazzino", "Form_DDTFornitori", "VBTouch_Screen", "Form_Impostazioni"

                ' A document type with no Case here adds no rows, and the form still passes
                ' through AdattaForm.
                Select Case intIDTipoDOc
                    Case tipoDoc.DDT
                        ImpostaRighe_DDT()
                    Case tipoDoc.FatturaImmediata
                        ImpostaRighe_FattureImm_e_Acc()
                    Case tipodoc.FatturaProforma
                        ImpostaRighe_FatturaProforma()
                    Case tipoDoc.Scontrino
                        ImpostaRighe_VenditaABanco()
                    Case tipoDoc.TicketFiscale
                        ImpostaRighe_RicFiscale()
                    Case tipoDoc.OrdineAlFornitore
                        ImpostaRighe_OrdineAlFornitore()
                    Case tipodoc.OrdineDalCliente
                        ImpostaRighe_OrdineAlCliente()
                    Case tipoDoc.PreventivoVenditaPA
                        ImpostaRighe_PreventivoVendita()
                    Case tipoDoc.NotaAccredito
                        ImpostaRighe_NotaAccredito()
                    Case tipoDoc.ResoAlFornitore
                        ImpostaRighe_DocResoAFornitore()
                    ' Both the normal and the NC load invoice use the same row list.
                    Case tipoDoc.FatturaDiCarico
                        ImpostaRighe_RegFattCarico()
                    Case tipoDoc.FatturaDiCaricoNC
                        ImpostaRighe_RegFattCarico()
                    ' Non-fiscal load and non-fiscal reverse documents share one row list.
                    Case tipoDoc.CaricoNonFiscale, tipoDoc.ReversoNonFiscale
                        ImpostaRighe_DocCaricoNonFiscale()
                    Case tipoDoc.ResoDaCliente
                        ImpostaRighe_DDTResoDaCliente()

                End Select

        End Select

        ' Runs after whichever builder was chosen, so the height always matches the rows actually
        ' added, including optional ones.
        AdattaForm()

    End Sub

    ''' <summary>
    ''' Sums the heights of all grid rows and sets the form height to that sum plus 50. The width
    ''' stays unchanged. The grid has no scroll bars, so it must grow to show every row. For
    ''' example, 12 rows of 22 pixels give 264 + 50 = 314. The extra 50 pixels cover the title bar,
    ''' the borders and the column header row.
    ''' </summary>
    Sub AdattaForm()
        Dim cavalloHPx As Integer
        For Each riga As DataGridViewRow In dgElenco.Rows
            cavalloHPx = cavalloHPx + riga.Height
        Next

        ' Yh is read here but never used for the new size; only the width is carried over.
        Dim Xw As Integer = Me.Width
        Dim Yh As Integer = Me.Height

        Me.Size = New Size(Xw, cavalloHPx + 50)
    End Sub

    ''' <summary>
    ''' Builds the same list as ImpostaRighe_selezionaArtPerDoc, but reads each setting under the
    ''' "selezionaArtTS" group, and the Barcode and Ultimo Fornitore rows come after the quantity
    ''' rows. Each block adds a row, fills it at index cont, then advances cont, so cont always
    ''' equals the number of rows so far.
    ''' </summary>
    Sub ImpostaRighe_selezionaArtTSPerDoc()
        Dim cont As Integer = 0

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Codice Art."
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_CodiceArticolo", "selezionaArtTS")

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Codice Art. Sostituito"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_CodiceArtSostituito", "selezionaArtTS")

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Unità di Misura"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_UM", "selezionaArtTS")

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Prz. Unitario"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_PrezzoFornitore", "selezionaArtTS")

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Prz. Unitario Ivato"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_PrezzoFornitoreIvato", "selezionaArtTS")

        cont += 1

        ' The two list-price rows are left out for supplier orders, supplier invoice
        ' registrations, supplier credit notes and supplier returns. In those cases cont is not
        ' advanced, so the following rows move up two places with no gaps.
        If intIDTipoDOc <> tipoDoc.OrdineAlFornitore AndAlso intIDTipoDOc <> tipoDoc.RegFattCarico AndAlso intIDTipoDOc <> tipoDoc.RegFattFornitoreNC AndAlso intIDTipoDOc <> tipoDoc.ResoAlFornitore Then
            dgElenco.Rows.Add()
            dgElenco.Item("col_NomeColonna", cont).Value = "Prz. Listino"
            dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_PrezzoListino", "selezionaArtTS")

            cont += 1

            dgElenco.Rows.Add()
            dgElenco.Item("col_NomeColonna", cont).Value = "Prz. Listino Ivato"
            dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_PrezzoListinoIvato", "selezionaArtTS")

            cont += 1

        End If
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Costo Medio"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_CostoMedio", "selezionaArtTS")

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Qtà Minima"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_qtaminima", "selezionaArtTS")

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Qtà Disponibile"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_QtàDisponibile", "selezionaArtTS")

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Barcode"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_barcode", "selezionaArtTS")


        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Ultimo Fornitore"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_UltimoFornitore", "selezionaArtTS")


        cont += 1

    End Sub

    ''' <summary>
    ''' Rows for the article selection grid used while entering a document. Each setting is read
    ''' with _MostraColonna under the "selezionaArt" group. It has 12 rows, or 10 when the document
    ''' type filter below drops the list prices.
    ''' </summary>
    Sub ImpostaRighe_selezionaArtPerDoc()
        Dim cont As Integer = 0

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Codice Art."
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_CodiceArticolo", "selezionaArt")

        cont += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Codice Art. Sostituito"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_CodiceArtSostituito", "selezionaArt")

        cont += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Barcode"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_barcode", "selezionaArt")

        cont += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Unità di Misura"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_UM", "selezionaArt")

        cont += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Prz. Unitario"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_PrezzoFornitore", "selezionaArt")

        cont += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Prz. Unitario Ivato"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_PrezzoFornitoreIvato", "selezionaArt")

        cont += 1

        ' Same filter as in the TS version: for supplier-side document types the list-price and
        ' list-price-with-VAT rows are skipped, and the counter skips with them.
        If intIDTipoDOc <> tipoDoc.OrdineAlFornitore AndAlso intIDTipoDOc <> tipoDoc.RegFattCarico AndAlso intIDTipoDOc <> tipoDoc.RegFattFornitoreNC AndAlso intIDTipoDOc <> tipoDoc.ResoAlFornitore Then

            dgElenco.Rows.Add()
            dgElenco.Item("col_NomeColonna", cont).Value = "Prz. Listino"
            dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_PrezzoListino", "selezionaArt")

            cont += 1

            dgElenco.Rows.Add()
            dgElenco.Item("col_NomeColonna", cont).Value = "Prz. Listino Ivato"
            dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_PrezzoListinoIvato", "selezionaArt")

            cont += 1


        End If

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Costo Medio"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_CostoMedio", "selezionaArt")

        cont += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Qtà Minima"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_qtaminima", "selezionaArt")

        cont += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Qtà Disponibile"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_QtàDisponibile", "selezionaArt")

        cont += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Ultimo Fornitore"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_UltimoFornitore", "selezionaArt")

        cont += 1

    End Sub

    ''' <summary>
    ''' Rows for the article list screen. Unlike the other builders, each value comes from its own
    ''' dedicated _Mostra…InEA function rather than _MostraColonna with a key, so adding a row here
    ''' means calling a matching function. It always adds exactly 12 rows.
    ''' </summary>
    Sub ImpostaRighe_FormElencoArticoli()
        Dim cont As Integer = 0

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "ID Articoli"
        dgElenco.Item("col_Abilita", cont).Value = _MostraIDArticoloInEA()

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Codice Art. Sostituito"
        dgElenco.Item("col_Abilita", cont).Value = _MostraCodiceArtSostituitoInEA()

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Barcode"
        dgElenco.Item("col_Abilita", cont).Value = _MostraBarcodeInEA()

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Categoria"
        dgElenco.Item("col_Abilita", cont).Value = _MostracategoriaInEA()
        cont += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Prz. Unitario"
        dgElenco.Item("col_Abilita", cont).Value = _MostraPrezzoFornitoreInEA()

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "% Sconto 1"
        dgElenco.Item("col_Abilita", cont).Value = _MostraScontoArt1InEA()

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "% Sconto 2"
        dgElenco.Item("col_Abilita", cont).Value = _MostraScontoArt2InEA()

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "% Sconto 3"
        dgElenco.Item("col_Abilita", cont).Value = _MostraScontoArt3InEA()

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Costo Medio"
        dgElenco.Item("col_Abilita", cont).Value = _MostraCostoMedioInEA()
        cont += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Qtà Dispon."
        dgElenco.Item("col_Abilita", cont).Value = _MostraQtàDisponibileInEA()

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Qtà Minima"
        dgElenco.Item("col_Abilita", cont).Value = _MostraQtàMinimaInEA()

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Ultimo Fornitore"
        dgElenco.Item("col_Abilita", cont).Value = _MostraUltimoFornitoreInEA()

        cont += 1
        ' Resizes the form here as well. Load calls AdattaForm again afterwards, and with the same
        ' rows it produces the same height.
        AdattaForm()

    End Sub

    ''' <summary>
    ''' Rows for non-fiscal load and reverse documents, all read under the "15" group with
    ''' _MostraColonna. There are 14 fixed rows. The cost-centre row and the size-and-colour row
    ''' each add one, and the lot rows add three, so the count ranges from 14 to 19.
    ''' </summary>
    Sub ImpostaRighe_DocCaricoNonFiscale()
        Dim cont As Integer = 0

        dgElenco.Rows.Add()
        ' A literal 0 is used for the first row. It equals cont at this point, but later rows must
        ' use cont.
        dgElenco.Item("col_NomeColonna", 0).Value = "Codice Art."
        dgElenco.Item("col_Abilita", 0).Value = _MostraColonna("vis_CodArticolo", "15")

        cont += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Categoria"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_categoria", "15")

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Aliq. IVA"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_AliquotaIVA", "15")

        cont += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "% Sconto 1"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_Sconto1", "15")

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "% Sconto 2"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_Sconto2", "15")

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "% Sconto 3"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_Sconto3", "15")

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "% Sconto 4"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_Sconto4", "15")

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "% Sconto 5"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_Sconto5", "15")

        cont += 1

        ' The cost-centre row appears only when the CentriDiCosto flag in TAB_PARAMETRI is true.
        ' The counter is advanced inside the If, so the rows below stay adjacent whether or not
        ' the row is added.
        If cl.sqlScalar_bit("SELECT CentriDiCosto FROM TAB_PARAMETRI") Then
            dgElenco.Rows.Add()
            dgElenco.Item("col_NomeColonna", cont).Value = "CentroDiCosto"
            dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_CentroDiCosto", "15")
            cont += 1
        End If

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Tot. Imponibile"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_TotaleImponibile", "15")

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Tot. Imposta"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_TotaleImposta", "15")

        cont += 1

        ' When DisabilitaPerSmart returns True, both the size-and-colour row and the three lot
        ' rows are left out, whatever the module settings are.
        If DisabilitaPerSmart() = False Then
            ' The size-and-colour row needs ModuloTaglieEColori to equal exactly 1; any other
            ' value leaves it out.
            If ModuloTaglieEColori = 1 Then
                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", cont).Value = "Taglie e Colori"
                dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_TagliaColore", "15")

                cont += 1
            End If

            ' Serial/lot number, lot expiry date and lot production date are added together or not
            ' at all, depending on _GestLottiSeriali.
            If _GestLottiSeriali() Then
                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", cont).Value = "Seriale\Lotto"
                dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_SerialeLotto", "15")

                cont += 1
                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", cont).Value = "Data Scadenza Lotto"
                dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_DataScadLotto", "15")

                cont += 1
                dgElenco.Rows.Add()
                dgElenco.Item("col_NomeColonna", cont).Value = "Data Produzione Lotto"
                dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_DataProdLotto", "15")

                cont += 1
            End If
        End If

        ' The last four rows are always added after any optional rows, so their indices move
        ' between 10 and 15 depending on the flags above.
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Magazzino"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_Magazzino", "15")

        cont += 1

        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Movimenta Magazzino"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_ScaricaMagazzino", "15")

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Giacenza"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_Giacenza", "15")

        cont += 1
        dgElenco.Rows.Add()
        dgElenco.Item("col_NomeColonna", cont).Value = "Prezzo Unitario Scontato"
        dgElenco.Item("col_Abilita", cont).Value = _MostraColonna("vis_PrzUnitScontato", "15")

        cont += 1

    End Sub
End Class
