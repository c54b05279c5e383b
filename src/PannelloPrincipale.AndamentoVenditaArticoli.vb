' Builds and fills the per-year sales trend view using two DataGridViews. The first lists quantity
' sold per article or per category, with one column for each year found in TabDocumenti_Dettaglio.
' The second is a single-row grid of revenue per year, laid out under the first.
' InizializzaAndamentoPerAnnoVenditaArticoli only lays out the article-mode columns with no data;
' AndamentoPerAnnoVenditaArticoli rebuilds the columns for the chosen grouping, composes PIVOT
' queries from the same year list, binds the results and passes the years on. Columns meet data
' only through DataPropertyName equal to the year text, so the column set and the queries must
' share one year list. ConfrontaValori then marks each year cell against the previous year,
' finding cells by "col" plus the year.
Imports System.Text
Partial Public Class PannelloPrincipale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prepares the grids shown before any search: makes the legend and filter panels visible,
    ''' reads the year list and adds the article-mode columns to both grids, but binds no data.
    ''' </summary>
    Public Sub InizializzaAndamentoPerAnnoVenditaArticoli()
        ''''''''''''''''''''''''''''''''''
        '' Visualizzo Legenda Immagini ''
        ''''''''''''''''''''''''''''''''''
        PanelLegenda.Visible = True
        PanelFiltri.Visible = True

        Dim cnt As Integer
        Dim MyStringCaption As New StringBuilder
        Dim MyStringLabel As New StringBuilder
        Dim MyStringSpazioSum As New StringBuilder
        Dim MyStringSoloLabel As New StringBuilder
        Dim ArrayAnniDocumento As New ArrayList
        Dim _newDataSet As New DataSet
        Dim dvStyle As New DataGridViewCellStyle


        ' AggiornaValoriNulliAnno runs before the year query here; AndamentoPerAnnoVenditaArticoli
        ' does not call it.
        AggiornaValoriNulliAnno()
        ' Distinct non-zero years in ascending order; this order fixes the left-to-right order of
        ' the year columns and the pairs that ConfrontaValori compares.
        Dim SQLStringAnni As String = "SELECT TOP (100) PERCENT AnnoDocumento " & _
        "FROM TabDocumenti_Dettaglio " & _
        "GROUP BY AnnoDocumento " & _
        "HAVING (AnnoDocumento <> 0) " & _
        "ORDER BY AnnoDocumento"
        _newDataSet = cl._DataSet(SQLStringAnni, "Anni")


        ' Years are kept as the raw field objects and are later concatenated into names, headers
        ' and SQL text, so each is used in its text form, e.g. 2023 gives "col2023".
        For counter As Integer = 0 To _newDataSet.Tables(0).Rows.Count - 1
            ArrayAnniDocumento.Add(_newDataSet.Tables(0).Rows(counter).Item("AnnoDocumento"))
        Next

        ''''''''''''''''''''
        ''' Costruisco DataGridView 
        ''''''''''''''''''''''''''''''
        dgArticoliAndamentoVendita.Columns.Clear()
        ' Clearing DataSource as well as the columns leaves both grids empty until
        ' AndamentoPerAnnoVenditaArticoli binds new tables.
        dgArticoliAndamentoVendita.DataSource = Nothing

        dgAndamentoRicavo.Columns.Clear()
        dgAndamentoRicavo.DataSource = Nothing

        Dim ColCodArticolo As New System.Windows.Forms.DataGridViewTextBoxColumn
        ColCodArticolo.DataPropertyName = "CodiceArticolo"
        ColCodArticolo.HeaderText = "Codice Articolo"
        ColCodArticolo.Name = "colCodArt"
        ColCodArticolo.ReadOnly = True
        ColCodArticolo.Width = 150
        ColCodArticolo.SortMode = DataGridViewColumnSortMode.NotSortable
        dgArticoliAndamentoVendita.Columns.Add(ColCodArticolo)

        Dim ColDescrArt As New System.Windows.Forms.DataGridViewTextBoxColumn
        ColDescrArt.DataPropertyName = "Descrizione"
        ColDescrArt.HeaderText = "Descrizione"
        ColDescrArt.Name = "colDescr_Andamento"
        ColDescrArt.ReadOnly = True
        dgArticoliAndamentoVendita.Columns.Add(ColDescrArt)
        ColDescrArt.Width = 350
        ColDescrArt.SortMode = DataGridViewColumnSortMode.NotSortable

        Dim cntAnni As Integer = ArrayAnniDocumento.Count

        ' The revenue grid has no code or description column, so this blank column takes their
        ' combined width (150 + 350 = 500) and keeps each revenue year column under the matching
        ' quantity year column. Its empty DataPropertyName binds it to nothing.
        Dim ColVuota_ As New System.Windows.Forms.DataGridViewTextBoxColumn
        ColVuota_.DataPropertyName = ""
        ColVuota_.HeaderText = ""
        ColVuota_.Name = "colVuota"
        ColVuota_.ReadOnly = True
        ColVuota_.Width = 500
        ColVuota_.SortMode = DataGridViewColumnSortMode.NotSortable

        dgAndamentoRicavo.Columns.Add(ColVuota_)


        ' With no years found only the fixed columns are added: no year columns and no total
        ' columns.
        If cntAnni <> 0 Then

            For Each anno As Object In ArrayAnniDocumento
                cnt = cnt + 1
                MyStringCaption.Append(", ISNULL([" & anno & "],0) AS [" & anno & "]")

                If cnt = cntAnni Then
                    MyStringSpazioSum.Append(anno)
                Else
                    MyStringSpazioSum.Append(anno & ",")
                End If

                If cnt = cntAnni Then
                    MyStringLabel.Append("[" & anno & "]")
                Else
                    MyStringLabel.Append("[" & anno & "], ")
                End If

                If cnt = cntAnni Then
                    MyStringSoloLabel.Append("ISNULL([" & anno & "], 0)")
                Else
                    MyStringSoloLabel.Append("ISNULL([" & anno & "], 0) + ")
                End If


                ' Per-year quantity column. DataPropertyName is the year text, which is the column
                ' name the PIVOT query produces for that year. A TextAndImageColumn is used so
                ' ConfrontaValori can put a trend image in its cells.
                Dim ColAnno0 As New TextAndImageColumn
                ColAnno0.DataPropertyName = anno

                dvStyle = New DataGridViewCellStyle
                dvStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                ' "n2" shows quantities with two decimals and group separators.
                dvStyle.Format = "n2"
                dvStyle.NullValue = ""
                ColAnno0.DefaultCellStyle = dvStyle


                ColAnno0.HeaderText = anno
                ' ConfrontaValori looks cells up by this name, so the "col" prefix plus year must
                ' not change.
                ColAnno0.Name = "col" & anno
                ColAnno0.ReadOnly = True

                ColAnno0.SortMode = DataGridViewColumnSortMode.NotSortable
                ColAnno0.Width = 100

                dgArticoliAndamentoVendita.Columns.Add(ColAnno0)
                dgArticoliAndamentoVendita.Columns("col" & anno).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight


                ''' COSTRUISCO DATAGRID CHE CONTIENE TOTALE RICAVO ''

                Dim colCodAnno0 As New TextAndImageColumn
                colCodAnno0.DataPropertyName = anno

                dvStyle = New DataGridViewCellStyle
                dvStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                ' Revenue cells take their format from RicavaFormattazioneNumeri instead of the
                ' fixed "n2" used for quantities.
                dvStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecQta, _TipoValuta)
                dvStyle.NullValue = ""
                colCodAnno0.DefaultCellStyle = dvStyle


                colCodAnno0.HeaderText = anno
                colCodAnno0.Name = "colRicavo" & anno
                colCodAnno0.ReadOnly = True

                colCodAnno0.SortMode = DataGridViewColumnSortMode.NotSortable
                colCodAnno0.Width = 100

                dgAndamentoRicavo.Columns.Add(colCodAnno0)
                dgAndamentoRicavo.Columns("colRicavo" & anno).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight


            Next


            ' Added after the loop so the total sits to the right of the newest year; TotVenduto
            ' is the alias the quantity query gives to the sum of all year columns.
            Dim ColTotVenduto As New DataGridViewTextBoxColumn
            ColTotVenduto.DataPropertyName = "TotVenduto"

            dvStyle = New DataGridViewCellStyle
            dvStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dvStyle.Format = "n2"
            dvStyle.NullValue = ""
            dvStyle.Font = New Font("Segoe UI Semibold", 8.25!, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point, CType(0, Byte))
            ColTotVenduto.DefaultCellStyle = dvStyle

            ColTotVenduto.HeaderText = "Tot. Qtà Venduta"
            ColTotVenduto.Name = "colTotVenduto"
            ColTotVenduto.ReadOnly = True

            ColTotVenduto.Width = 130
            ColTotVenduto.SortMode = DataGridViewColumnSortMode.NotSortable
            dgArticoliAndamentoVendita.Columns.Add(ColTotVenduto)
            dgArticoliAndamentoVendita.Columns("colTotVenduto").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight

            ''' COSTRUISCO COLONNA CHE CONTIENE TOTALE RICAVO ''

            Dim ColTotRicavo As New DataGridViewTextBoxColumn
            ' Matches the TotImponibileRicavo alias that the revenue query gives to the sum of the
            ' per-year revenues.
            ColTotRicavo.DataPropertyName = "TotImponibileRicavo"

            dvStyle = New DataGridViewCellStyle
            dvStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dvStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecQta, _TipoValuta)
            dvStyle.NullValue = ""
            dvStyle.Font = New Font("Segoe UI Semibold", 8.25!, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point, CType(0, Byte))
            ColTotRicavo.DefaultCellStyle = dvStyle

            ColTotRicavo.HeaderText = "Tot. Ricavo"
            ColTotRicavo.Name = "colTotRicavo"
            ColTotRicavo.ReadOnly = True

            ColTotRicavo.Width = 130
            ColTotRicavo.SortMode = DataGridViewColumnSortMode.NotSortable
            dgAndamentoRicavo.Columns.Add(ColTotRicavo)
            dgAndamentoRicavo.Columns("colTotRicavo").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight


        End If

    End Sub

    ''' <summary>
    ''' Rebuilds both grids for the chosen grouping (article or category), runs a quantity pivot and
    ''' a revenue pivot over the same years and filters, binds them, and then starts trend
    ''' processing on the year list. When no years exist, only the fixed columns are rebuilt and
    ''' nothing is queried.
    ''' </summary>
    Public Sub AndamentoPerAnnoVenditaArticoli()
        Dim _Where As String
        Dim OrdinaPer As String
        Dim cnt As Integer
        Dim MyStringWHERE As New StringBuilder
        Dim MyStringCaption As New StringBuilder
        Dim MyStringLabel As New StringBuilder
        Dim MyStringSpazioSum As New StringBuilder
        Dim MyStringSoloLabel As New StringBuilder
        Dim ArrayAnniDocumento As New ArrayList
        Dim _newDataSet As New DataSet
        Dim dvStyle As New DataGridViewCellStyle


        Dim SQLStringAnni As String = "SELECT TOP (100) PERCENT AnnoDocumento " & _
        "FROM TabDocumenti_Dettaglio " & _
        "GROUP BY AnnoDocumento " & _
        "HAVING (AnnoDocumento <> 0) " & _
        "ORDER BY AnnoDocumento"
        ' Same distinct-year query as the initialisation, re-run so the columns match the years
        ' present now.
        _newDataSet = cl._DataSet(SQLStringAnni, "Anni")


        For counter As Integer = 0 To _newDataSet.Tables(0).Rows.Count - 1
            ArrayAnniDocumento.Add(_newDataSet.Tables(0).Rows(counter).Item("AnnoDocumento"))
        Next

        ''''''''''''''''''''
        ''' Costruisco DataGridView 
        ''''''''''''''''''''''''''''''
        dgArticoliAndamentoVendita.Columns.Clear()
        dgAndamentoRicavo.Columns.Clear()


        ' Article grouping shows code and description, category grouping only the category; with
        ' neither option checked no key column is added.
        If opzRaggruppaPerArticolo.Checked = True Then

            Dim ColCodArticolo As New System.Windows.Forms.DataGridViewTextBoxColumn
            ColCodArticolo.DataPropertyName = "CodiceArticolo"
            ColCodArticolo.HeaderText = "Codice Articolo"
            ColCodArticolo.Name = "colCodArt"
            ColCodArticolo.ReadOnly = True
            ColCodArticolo.Width = 150
            ColCodArticolo.SortMode = DataGridViewColumnSortMode.NotSortable
            dgArticoliAndamentoVendita.Columns.Add(ColCodArticolo)

            Dim ColDescrArt As New System.Windows.Forms.DataGridViewTextBoxColumn
            ColDescrArt.DataPropertyName = "Descrizione"
            ColDescrArt.HeaderText = "Descrizione"
            ColDescrArt.Name = "colDescr_Andamento"
            ColDescrArt.ReadOnly = True
            ColDescrArt.Width = 350
            ColDescrArt.SortMode = DataGridViewColumnSortMode.NotSortable
            dgArticoliAndamentoVendita.Columns.Add(ColDescrArt)


        ElseIf opzRaggruppaPerCategoria.Checked Then
            Dim ColDescrArt As New System.Windows.Forms.DataGridViewTextBoxColumn
            ColDescrArt.DataPropertyName = "Categoria"
            ColDescrArt.HeaderText = "Categoria"
            ColDescrArt.Name = "colCategoria_Andamento"
            ColDescrArt.ReadOnly = True
            ColDescrArt.Width = 350
            ColDescrArt.SortMode = DataGridViewColumnSortMode.NotSortable
            dgArticoliAndamentoVendita.Columns.Add(ColDescrArt)
        End If




        Dim cntAnni As Integer = ArrayAnniDocumento.Count

        Dim ColVuota_ As New System.Windows.Forms.DataGridViewTextBoxColumn
        ColVuota_.DataPropertyName = ""
        ColVuota_.HeaderText = ""
        ColVuota_.Name = "colVuota"
        ColVuota_.ReadOnly = True

        ' Spacer width follows the key columns on the left: 150 + 350 = 500 for article grouping,
        ' 350 for the single category column.
        If opzRaggruppaPerArticolo.Checked = True Then
            ColVuota_.Width = 500
        Else
            ColVuota_.Width = 350
        End If

        ColVuota_.SortMode = DataGridViewColumnSortMode.NotSortable

        dgAndamentoRicavo.Columns.Add(ColVuota_)


        If cntAnni <> 0 Then

            For Each anno As Object In ArrayAnniDocumento
                cnt = cnt + 1
                ' Four SQL fragments come from the same ordered years. With 2022 and 2023:
                ' MyStringCaption ", ISNULL([2022],0) AS [2022], ISNULL([2023],0) AS [2023]",
                ' MyStringSpazioSum "2022,2023", MyStringLabel "[2022], [2023]", MyStringSoloLabel
                ' "ISNULL([2022], 0) + ISNULL([2023], 0)". The caption starts with a comma because
                ' it follows the key columns in the SELECT.
                MyStringCaption.Append(", ISNULL([" & anno & "],0) AS [" & anno & "]")

                ' The cnt = cntAnni tests leave out the separator after the last year so each list
                ' stays valid SQL.
                If cnt = cntAnni Then
                    MyStringSpazioSum.Append(anno)
                Else
                    MyStringSpazioSum.Append(anno & ",")
                End If

                If cnt = cntAnni Then
                    MyStringLabel.Append("[" & anno & "]")
                Else
                    MyStringLabel.Append("[" & anno & "], ")
                End If

                If cnt = cntAnni Then
                    MyStringSoloLabel.Append("ISNULL([" & anno & "], 0)")
                Else
                    MyStringSoloLabel.Append("ISNULL([" & anno & "], 0) + ")
                End If

                ' Same per-year column as in the initialisation, rebuilt because the columns were
                ' cleared above.
                Dim ColAnno0 As New TextAndImageColumn
                ColAnno0.DataPropertyName = anno


                dvStyle = New DataGridViewCellStyle
                dvStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                dvStyle.Format = "n2"
                dvStyle.NullValue = ""
                ColAnno0.DefaultCellStyle = dvStyle


                ColAnno0.HeaderText = anno
                ColAnno0.Name = "col" & anno
                ColAnno0.ReadOnly = True
                ColAnno0.Width = 100
                ColAnno0.SortMode = DataGridViewColumnSortMode.NotSortable

                dgArticoliAndamentoVendita.Columns.Add(ColAnno0)
                dgArticoliAndamentoVendita.Columns("col" & anno).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight


                ''' COSTRUISCO DATAGRID CHE CONTIENE TOTALE RICAVO ''
                Dim colCodAnno0 As New TextAndImageColumn
                colCodAnno0.DataPropertyName = anno

                dvStyle = New DataGridViewCellStyle
                dvStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                dvStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecQta, _TipoValuta)
                dvStyle.NullValue = ""
                colCodAnno0.DefaultCellStyle = dvStyle


                colCodAnno0.HeaderText = anno
                colCodAnno0.Name = "colRicavo" & anno
                colCodAnno0.ReadOnly = True
                colCodAnno0.SortMode = DataGridViewColumnSortMode.NotSortable
                colCodAnno0.Width = 100


                dgAndamentoRicavo.Columns.Add(colCodAnno0)
                dgAndamentoRicavo.Columns("colRicavo" & anno).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight


            Next

            ' Uses its own style object with a 9 pt font, while the revenue total keeps 8.25 pt.
            Dim dvStyle_ColVenduto As New DataGridViewCellStyle
            Dim ColTotVenduto As New DataGridViewTextBoxColumn
            ColTotVenduto.DataPropertyName = "TotVenduto"

            dvStyle_ColVenduto.Alignment = DataGridViewContentAlignment.MiddleRight
            dvStyle_ColVenduto.Format = "n2"
            dvStyle_ColVenduto.NullValue = ""
            dvStyle_ColVenduto.Font = New Font("Segoe UI Semibold", 9.0!, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point, CType(0, Byte))
            ColTotVenduto.DefaultCellStyle = dvStyle_ColVenduto

            ColTotVenduto.HeaderText = "Tot. Qtà Venduta"
            ColTotVenduto.Name = "colTotVenduto"
            ColTotVenduto.ReadOnly = True

            ColTotVenduto.Width = 130
            ColTotVenduto.SortMode = DataGridViewColumnSortMode.NotSortable
            dgArticoliAndamentoVendita.Columns.Add(ColTotVenduto)
            dgArticoliAndamentoVendita.Columns("colTotVenduto").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight

            ''' COSTRUISCO COLONNA CHE CONTIENE TOTALE RICAVO ''

            Dim ColTotRicavo As New DataGridViewTextBoxColumn
            ColTotRicavo.DataPropertyName = "TotImponibileRicavo"

            dvStyle = New DataGridViewCellStyle
            dvStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            dvStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecQta, _TipoValuta)
            dvStyle.NullValue = ""
            dvStyle.Font = New Font("Segoe UI Semibold", 8.25!, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point, CType(0, Byte))
            ColTotRicavo.DefaultCellStyle = dvStyle

            ColTotRicavo.HeaderText = "Tot. Ricavo"
            ColTotRicavo.Name = "colTotRicavo"
            ColTotRicavo.ReadOnly = True

            ColTotRicavo.Width = 130
            ColTotRicavo.SortMode = DataGridViewColumnSortMode.NotSortable
            dgAndamentoRicavo.Columns.Add(ColTotRicavo)
            dgAndamentoRicavo.Columns("colTotRicavo").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight


            ''' POPOLO DATAGRID O DATASOURCE  '''

            ' qui costruisco il where in base al tipo di filtro
            'contengono, uguale o che inizia per
            If opzRaggruppaPerArticolo.Checked = True Then
                ' Text filters are built only for article grouping; in category mode MyStringWHERE
                ' stays empty and both queries cover every article. The match mode (begins with,
                ' contains, equal) comes from the option buttons, and the text is trimmed and
                ' passed through Apici before going between quotes.
                If Trim(txtDescrizione.Text) <> String.Empty Then

                    If opzCheInizianoPer.Checked = True Then
                        ' Each fragment starts with AND because it is appended after the fixed
                        ' WHERE conditions.
                        MyStringWHERE.Append("AND (Descrizione LIKE '" & Trim(Apici(txtDescrizione.Text)) & "%')")
                    ElseIf opzCheContengono.Checked = True Then
                        MyStringWHERE.Append("AND (Descrizione LIKE '%" & Trim(Apici(txtDescrizione.Text)) & "%')")
                    ElseIf opzUgualeACodArt.Checked = True Then
                        MyStringWHERE.Append("AND (Descrizione = '" & Trim(Apici(txtDescrizione.Text)) & "')")
                    End If
                End If

                If Trim(txtCodArticolo.Text) <> String.Empty Then
                    If opzCheInizianoPer.Checked = True Then
                        MyStringWHERE.Append(" AND (CodiceArticolo LIKE '" & Trim(Apici(txtCodArticolo.Text)) & "%')")
                    ElseIf opzCheContengono.Checked = True Then
                        MyStringWHERE.Append(" AND (CodiceArticolo LIKE '%" & Trim(Apici(txtCodArticolo.Text)) & "%')")
                    ElseIf opzUgualeACodArt.Checked = True Then
                        MyStringWHERE.Append(" AND (CodiceArticolo = '" & Trim(Apici(txtCodArticolo.Text)) & "')")
                    End If
                End If

                'qui costruisco la parte ORDER BY 
                If opzOrdinaPerDescizione.Checked = True Then
                    OrdinaPer = "Descrizione"
                ElseIf opzOrdinaPerVenduto.Checked = True Then
                    ' Descending order puts the largest total quantity at the top.
                    OrdinaPer = "TotVenduto DESC"
                End If

                ' The inner query sums Quantità per article and year for IDTipoDocumento 2 or 8,
                ' non-zero IDarticolo and the listed years. PIVOT turns each year into a column,
                ' and the outer SELECT replaces missing years with 0 and adds them into
                ' TotVenduto. An article sold only in 2022 gets [2023] = 0 and TotVenduto equal to
                ' its 2022 quantity.
                _Where = "SELECT CodiceArticolo, Descrizione " & MyStringCaption.ToString.Substring(0) & ", (" & MyStringSoloLabel.ToString.Substring(0) & ") AS TotVenduto " & _
                "FROM  " & _
                "(SELECT  TOP (100) PERCENT CodiceArticolo, Descrizione, SUM(Quantità) AS Quantità, IDarticolo, AnnoDocumento  " & _
                "FROM TabDocumenti_Dettaglio " & _
                 " WHERE (IDTipoDocumento IN(2,8)) AND (IDarticolo <> 0) AND (AnnoDocumento IN (" & MyStringSpazioSum.ToString.Substring(0) & ")) " & MyStringWHERE.ToString.Substring(0) & _
                " GROUP BY CodiceArticolo, Descrizione, IDarticolo, AnnoDocumento) AS tmp  " & _
                 " PIVOT  " & _
                "(SUM(Quantità)  " & _
                "FOR [AnnoDocumento] IN (" & MyStringLabel.ToString.Substring(0) & "))  AS PivotTable " & _
                " ORDER BY " & OrdinaPer

            ElseIf opzRaggruppaPerCategoria.Checked = True Then
                'qui costruisco la parte ORDER BY 
                If opzOrdinaPerDescizione.Checked = True Then
                    OrdinaPer = "Categoria"
                ElseIf opzOrdinaPerVenduto.Checked = True Then
                    OrdinaPer = "TotVenduto DESC"
                End If
                ' Same pivot grouped by Categoria instead of article; an empty category is shown
                ' under the label '++ SENZA CATEGORIA ++', so those rows still appear.
                _Where = "SELECT " & _
                " CASE WHEN LEN(Categoria) > 0 THEN Categoria ELSE '++ SENZA CATEGORIA ++' END AS Categoria " & MyStringCaption.ToString.Substring(0) & ", (" & MyStringSoloLabel.ToString.Substring(0) & ") AS TotVenduto " & _
               "FROM  " & _
               "(SELECT  TOP (100) PERCENT Categoria, SUM(Quantità) AS Quantità, AnnoDocumento  " & _
               "FROM TabDocumenti_Dettaglio " & _
                " WHERE (IDTipoDocumento IN(2,8)) AND (IDarticolo <> 0) AND (AnnoDocumento IN (" & MyStringSpazioSum.ToString.Substring(0) & ")) " & MyStringWHERE.ToString.Substring(0) & _
               " GROUP BY Categoria, AnnoDocumento) AS tmp  " & _
                " PIVOT  " & _
               "(SUM(Quantità)  " & _
               "FOR [AnnoDocumento] IN (" & MyStringLabel.ToString.Substring(0) & "))  AS PivotTable " & _
                " ORDER BY " & OrdinaPer
            End If


            ' Returns a single row: a leading constant 0 that no grid column binds to, each year's
            ' summed TotImponibileRicavo and their total under the TotImponibileRicavo alias. It
            ' uses the same document types, years and MyStringWHERE as the quantity query, so both
            ' grids describe the same rows.
            Dim ImportoRicavo As String = "SELECT 0 " & MyStringCaption.ToString.Substring(0) & ", (" & MyStringSoloLabel.ToString.Substring(0) & ") AS TotImponibileRicavo " & _
                "FROM  " & _
                "(SELECT  TOP (100) PERCENT SUM(TotImponibileRicavo) AS TotImponibileRicavo, AnnoDocumento  " & _
                "FROM TabDocumenti_Dettaglio " & _
                " WHERE (IDTipoDocumento IN(2,8)) AND (IDarticolo <> 0) AND (AnnoDocumento IN (" & MyStringSpazioSum.ToString.Substring(0) & ")) " & MyStringWHERE.ToString.Substring(0) & _
                " GROUP BY AnnoDocumento) AS tmp  " & _
                " PIVOT  " & _
                "(SUM(TotImponibileRicavo) " & _
                " FOR [AnnoDocumento] IN (" & MyStringLabel.ToString.Substring(0) & "))  AS PivotTable "


            Dim dati_Articoli As New DataTable
            ' Both queries run through cl._DataTable with the connection string from
            ' DB_connessione.
            dati_Articoli = cl._DataTable(_Where, DB_connessione.GetConnectionString())


            ' Setting AutoGenerateColumns to False keeps only the columns built above; result
            ' columns attach to them by DataPropertyName, such as the year columns and TotVenduto.
            dgArticoliAndamentoVendita.AutoGenerateColumns = False
            dgArticoliAndamentoVendita.DataSource = dati_Articoli


            Dim datitmpRicavoLordo As New DataTable
            datitmpRicavoLordo = cl._DataTable(ImportoRicavo, DB_connessione.GetConnectionString())
            dgAndamentoRicavo.AutoGenerateColumns = False
            dgAndamentoRicavo.DataSource = datitmpRicavoLordo


            ' The year list is stored in _NewArrayTrend before AvviaThread is called, and the same
            ' list is then passed to ConfrontaValoriRicavo.
            Me._NewArrayTrend = ArrayAnniDocumento
            AvviaThread()
            ConfrontaValoriRicavo(ArrayAnniDocumento)

            GC.Collect()
            GC.WaitForPendingFinalizers()
            GC.SuppressFinalize(Me)
            GC.Collect()
        End If

    End Sub

    ''' <summary>
    ''' Marks the trend between consecutive years in every row of the quantity grid. The later
    ''' year's cell gets an up image if the earlier value is smaller, down if larger, and an equal
    ''' sign if they match. With 2021, 2022 and 2023, the pairs (2021, 2022) and (2022, 2023) are
    ''' compared; on the third pass cnt reaches 3 and the method exits, so first-year cells never
    ''' get an image.
    ''' </summary>
    Public Sub ConfrontaValori(ByVal ArrayAnni As ArrayList)

        Dim cnt As Integer = 0
        ' The loop variable is not read; cnt indexes the list so the current and the next year can
        ' both be fetched.
        For Each anno As Object In ArrayAnni

            Dim nomeColProg As String = "col" & ArrayAnni.Item(cnt)
            cnt = cnt + 1
            If cnt = ArrayAnni.Count Then Exit Sub
            Dim nomeColNex As String = "col" & ArrayAnni.Item(cnt)

            For Each row As DataGridViewRow In dgArticoliAndamentoVendita.Rows
                Dim cell1 As DataGridViewCell = row.Cells(nomeColProg)
                Dim cell2 As DataGridViewCell = row.Cells(nomeColNex)

                ' Cell values are compared as Object through late binding; the ISNULL in the
                ' quantity query gives each year cell a number rather than a null.
                If cell1.Value < cell2.Value Then
                    ' The cast relies on the year columns being TextAndImageColumn, as created in
                    ' both builder methods.
                    CType(row.Cells(nomeColNex), TextAndImageCell).Image = My.Resources.up_20px
                ElseIf cell1.Value > cell2.Value Then
                    CType(row.Cells(nomeColNex), TextAndImageCell).Image = My.Resources.down_20px
                ElseIf cell1.Value = cell2.Value Then
                    CType(row.Cells(nomeColNex), TextAndImageCell).Image = My.Resources.equal_sign_20px

                End If
            Next

        Next

    End Sub
   
End Class
