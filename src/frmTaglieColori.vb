''' <summary>
''' Builds a read-only stock grid for one article and one size group: one row per colour, one column
''' per size name taken from the size table, and a final per-colour stock column. The caller sets
''' intIDart, intIDTaglie and intIDMagazzino before the form loads. Load fills the warehouse list
''' and selects intIDMagazzino. PopolaDgTaglieEColori must run after that, because both fill steps
''' read the warehouse from the combo box. The colour rows must exist before PopolaCol_Taglie places
''' quantities, since it finds each row by matching colour text in column 0.
''' </summary>
Public Class frmTaglieColori

    ''' <summary>
    ''' Set by the caller; intIDMagazzino is then overwritten from the combo box each time the grid
    ''' is filled or a selection is committed.
    ''' </summary>
    Public intIDart As Integer
    Public intIDTaglie As Integer
    Public intIDMagazzino As Integer

    Private Sub frmTaglieColori_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = IconaProgramma()
        PopolaCmbMagazzino()
        ' Must follow PopolaCmbMagazzino, because SelectedValue is looked up among the bound
        ' IDMagazzino values.
        cmbMagazzino.SelectedValue = intIDMagazzino

    End Sub
    Sub PopolaCmbMagazzino()
        Dim dsMagazzino As DataSet = SQL_DSTabMagazzini(Nothing)
        cmbMagazzino.DataSource = dsMagazzino.Tables("TabMagazzini")
        cmbMagazzino.DisplayMember = "Magazzino"
        cmbMagazzino.ValueMember = "IDMagazzino"
    End Sub
    Sub PopolaDgTaglieEColori()
        ' The grid and the total labels are built only when ModuloTaglieEColori is 1; otherwise
        ' they keep what they already show.
        If ModuloTaglieEColori = 1 Then
            Dim strTagliaRif As String = cl.sqlScalar_str("SELECT DescrizioneTaglia FROM TabTaglie WHERE IDTaglia ='" & intIDTaglie & "'")
            Me.lblTipoTagliaRiferimento.Text = "Descrizione Taglia: " & strTagliaRif

            ' Clearing the columns also drops every row, so each call rebuilds from empty. The
            ' colour columns must come first: PopolaCol_Colori writes to indexes 0 and 1, and
            ' FnumRiga reads column 0.
            Me.dgTaglieEColori.Columns.Clear()
            dgTaglieEColori.DefaultCellStyle.SelectionBackColor = Color.Yellow
            Me.dgTaglieEColori.DefaultCellStyle.SelectionForeColor = Color.Blue

            Me.dgTaglieEColori.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            dgTaglieEColori.MultiSelect = False

            Me.dgTaglieEColori.DefaultCellStyle.Font = New Font(Me.dgTaglieEColori.Font, FontStyle.Bold)
            dgTaglieEColori.RowHeadersVisible = False

            PopolaCol_Colori(intIDart, intIDTaglie)
            PopolaCol_Taglie(intIDTaglie, intIDart)
            Me.dgTaglieEColori.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Adds the colour text column (index 0) and the hidden colour ID column (index 1), then one
    ''' row for each colour returned for this article, size group and warehouse.
    ''' </summary>
    Sub PopolaCol_Colori(ByVal intIDArt As Integer, ByVal intIDTaglia As Integer)
        intIDMagazzino = CInt(cmbMagazzino.SelectedValue)
        aggiungiColonna("_Colore", 150, "Descrizione Colore", Color.Navy, Color.LightYellow, "Colore", True)
        aggiungiColonna("_IDColore", 100, "IDColore", Color.Navy, Color.LightYellow, "IDColore", False)

        Dim strColore As String
        Dim intIDColore As Integer
        Dim intNumRiga As Integer = 0
        Dim dsColoriDisponibili As DataSet = SQL_DSMovColori(intIDArt, Nothing, intIDTaglia, intIDMagazzino)
        For i = 0 To dsColoriDisponibili.Tables(0).Rows.Count - 1

            ' A colour with a null IDColore gets no row, so any quantity for it has no row of its
            ' own to land in.
            If dsColoriDisponibili.Tables(0).Rows(i)("IDColore") Is DBNull.Value Then
                intIDColore = 0
                strColore = Nothing
            Else
                intIDColore = CInt(dsColoriDisponibili.Tables(0).Rows(i)("IDColore"))
                strColore = dsColoriDisponibili.Tables(0).Rows(i)("Colore").ToString

                ' The new row's index equals the row count before the add: with 3 rows present,
                ' the new row is 3.
                intNumRiga = dgTaglieEColori.RowCount
                dgTaglieEColori.Rows.Add()
                dgTaglieEColori.Item(0, intNumRiga).Value = strColore
                dgTaglieEColori.Item(1, intNumRiga).Value = intIDColore
            End If

        Next

    End Sub

    ''' <summary>
    ''' Adds one column per size name, then writes stock into each colour/size cell, sums the
    ''' bought, sold and stock totals, and fills the per-colour stock column.
    ''' </summary>
    Public Sub PopolaCol_Taglie(ByVal intIDTaglia As Integer, ByVal intIDArt As Integer)

        'QUESTA SUB SERVE A POPOLARE IL DATAGRID, le prime colonne saranno TUTTE  i codici taglia

        Dim strTaglie As String
        Dim strColore As String
        Dim strVariantiArt As String
        Dim carico As Single
        Dim scarico As Single
        Dim giacenza As Single
        Dim Ingiacenza As Single
        Dim dsTaglie As DataSet

        Dim strWhere As String = "WHERE IDTaglia ='" & intIDTaglia & "'"
        dsTaglie = SQL_DSTabTaglie(strWhere, Nothing)
        Me.txtIDTaglia.Text = intIDTaglia

        intIDMagazzino = CInt(cmbMagazzino.SelectedValue)

        Dim intNumCol As Integer
        Dim intNumRiga As Integer

        Dim TotAcq As Single
        Dim TotVen As Single
        Dim TotinMag As Single

        ' If no size row matches the ID, no columns are added and the total labels keep their
        ' previous text.
        If dsTaglie.Tables("TabTaglie").Rows.Count <> 0 Then
            For Each COL As DataColumn In dsTaglie.Tables("TabTaglie").Columns
                ' Only columns after the first two (Ordinal > 1) hold size names. Each non-empty
                ' name becomes a column whose Name and header are that text, so a size "M" gives a
                ' column named "M" that is later passed to FnumCol.
                If COL.Ordinal > 1 AndAlso dsTaglie.Tables(0).Rows(0).Item(COL.ColumnName).ToString IsNot DBNull.Value AndAlso Len2(dsTaglie.Tables(0).Rows(0).Item(COL.ColumnName).ToString) <> 0 Then

                    strVariantiArt = dsTaglie.Tables(0).Rows(0).Item(COL.ColumnName).ToString
                    aggiungiColonna(strVariantiArt, 40, strVariantiArt, Color.DarkRed, Color.LightGray, Nothing, True)
                End If
            Next

            aggiungiColonna("Giacenza", 90, " Tot. Giacenza", Color.DarkRed, Color.LightYellow, Nothing, True)
            Dim GruppoTaglie As DataSet = SQL_DSMovTaglie(intIDArt, Nothing, intIDTaglia, intIDMagazzino)

            For i = 0 To GruppoTaglie.Tables(0).Rows.Count - 1

                strTaglie = GruppoTaglie.Tables(0).Rows(i)("Taglia").ToString
                strColore = GruppoTaglie.Tables(0).Rows(i)("Colore").ToString

                If Not IsDBNull(GruppoTaglie.Tables(0).Rows(i)("Giacenza")) Then
                    giacenza = CSng(GruppoTaglie.Tables(0).Rows(i)("Giacenza"))
                Else
                    ' A null stock value shows as 0 in the cell, so every returned size appears
                    ' even when it has no movements.
                    giacenza = 0 'in questo modo visualizzo TUTTE le tg anche se non ci sono movimenti
                End If

                intNumRiga = FnumRiga(dgTaglieEColori, strColore)
                intNumCol = FnumCol(dgTaglieEColori, strTaglie)

                If intNumRiga >= 0 Then
                    dgTaglieEColori.Item(intNumCol, intNumRiga).Value = giacenza

                    dgTaglieEColori.Item(intNumCol, intNumRiga).Style.BackColor = Color.LightYellow
                End If

                carico = CSng(GruppoTaglie.Tables(0).Rows(i)("Carico"))
                scarico = CSng(GruppoTaglie.Tables(0).Rows(i)("Scarico"))

                ' The totals add up every returned row. For example, rows with Carico 10 and 4 and
                ' Scarico 3 and 1 give 14 bought and 4 sold.
                TotAcq += carico
                TotVen += scarico
                TotinMag += giacenza

            Next
            ' FormatNumber with 0 decimals rounds, so a total of 2.6 shows as 3.
            Me.lblTotQtaAcq_TC.Text = FormatNumber(TotAcq, 0)
            Me.lblTotQtaVen_TC.Text = FormatNumber(TotVen, 0)
            Me.lblTotQtaInMag_TC.Text = FormatNumber(TotinMag, 0)
            'QUESTO GRUPPO SERVA A VISUALIZZARE IN BASE AL COLORE IN MAGAZZ. AD ESSO ASSOCIATO 
            Dim dsColoriDisponibili As DataSet = SQL_DSMovColori(intIDArt, Nothing, intIDTaglia, intIDMagazzino)

            ' A second pass over the per-colour results fills the "Giacenza" column, one value per
            ' colour row.
            For i = 0 To dsColoriDisponibili.Tables(0).Rows.Count - 1
                strColore = dsColoriDisponibili.Tables(0).Rows(i)("Colore").ToString
                Ingiacenza = CSng(dsColoriDisponibili.Tables(0).Rows(i)("Giacenza"))

                intNumRiga = FnumRiga(dgTaglieEColori, strColore)
                intNumCol = FnumCol(dgTaglieEColori, "Giacenza")

                If intNumRiga >= 0 Then dgTaglieEColori.Item(intNumCol, intNumRiga).Value = Ingiacenza

            Next

        End If
    End Sub

    ''' <summary>
    ''' Returns the index of the first row whose column 0 text equals valoreCella. If no row
    ''' matches, or an exception is raised and swallowed, the function returns -1.
    ''' </summary>
    Function FnumRiga(ByVal dg As DataGridView, ByVal valoreCella As String) As Integer
        Dim x As Integer
        Try
            Do Until x = dg.RowCount

                If CStr(dg.Item(0, x).Value) = valoreCella Then
                    Return x

                End If
                x += 1
            Loop
        Catch ex As Exception
        End Try
        Return -1
    End Function

    ''' <summary>
    ''' The column is added to the grid before its properties are set. Visible False hides a column
    ''' such as IDColore, but its index is still counted.
    ''' </summary>
    Sub aggiungiColonna(ByVal StrNomeColonna As String, ByVal intWidth As Integer, ByVal strIntestazioneCol As String, ByVal coloreTEsto As Color, ByVal coloreCella As Color, ByVal _DataPropertyNAme As String, ByVal bitVisibile As Boolean)

        Dim IDcol As New DataGridViewTextBoxColumn
        '' Aggiungo le colonne
        Dim _TextBoxCol As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn
        dgTaglieEColori.Columns.AddRange(New DataGridViewColumn() {_TextBoxCol})

        _TextBoxCol.Name = StrNomeColonna
        _TextBoxCol.HeaderText = strIntestazioneCol
        _TextBoxCol.Width = intWidth
        With _TextBoxCol
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .DefaultCellStyle.ForeColor = coloreTEsto

            .DefaultCellStyle.Font = New Font(Me.dgTaglieEColori.Font, FontStyle.Bold)
            .DefaultCellStyle.BackColor = coloreCella

            .DataPropertyName = _DataPropertyNAme
            .Visible = bitVisibile

        End With

    End Sub

    ''' <summary>
    ''' Stores the new warehouse ID and rebuilds the grid and totals for it.
    ''' </summary>
    Private Sub cmbMagazzino_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbMagazzino.SelectionChangeCommitted
        intIDMagazzino = CInt(cmbMagazzino.SelectedValue)
        PopolaDgTaglieEColori()
    End Sub
End Class
