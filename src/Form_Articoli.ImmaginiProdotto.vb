Imports System.Drawing.Text
Imports System.Data.SqlClient
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Management
Imports Microsoft.Reporting.WinForms
Imports System.Environment
Imports System.Drawing
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Form_Articoli
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the article's purchase cost as a line: price on Y and document date on X, with both
    ''' axes pinned to the exact minimum and maximum. When prices or dates do not vary, it shows
    ''' only a title saying the data are not sufficient. Any exception is swallowed, so the chart
    ''' stays as far as it got.
    ''' </summary>
    Public Sub VisualizzaAndamentoCostoArt(int_IDArticolo As Integer)
        Try
            Dim dataSetAnni As DataSet = New DataSet()

            ' Clearing series, titles and source first keeps repeated calls for different articles
            ' from stacking series or titles on the same chart.
            ChartAndamentoCostoArt.Series.Clear()
            ChartAndamentoCostoArt.Titles.Clear()
            ChartAndamentoCostoArt.DataSource = Nothing

            Dim StockSerie As New System.Windows.Forms.DataVisualization.Charting.Series()
            Dim ChartAreaStock As New System.Windows.Forms.DataVisualization.Charting.ChartArea()
            Dim TitoloGrafico As New System.Windows.Forms.DataVisualization.Charting.Title()
            TitoloGrafico.Font = New Font("Segoe UI Semibold", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            TitoloGrafico.Name = "Title1"
            TitoloGrafico.Text = "Andamento Costo Articolo"


            ' The series is attached by name to "ChartArea1", while the axis settings below go to
            ' ChartAreas(0), so the first area of the designer chart has to carry that name.
            StockSerie.ChartArea = "ChartArea1"
            StockSerie.Name = "Costo"
            StockSerie.ChartType = DataVisualization.Charting.SeriesChartType.Line
            StockSerie.Color = Color.FromArgb(44, 149, 207)
            StockSerie.BorderWidth = 5


            ChartAndamentoCostoArt.ChartAreas(0).AxisX.TitleFont = New Font("Segoe UI", 10, FontStyle.Bold)
            ChartAndamentoCostoArt.ChartAreas(0).AxisY.TitleFont = New Font("Segoe UI", 10, FontStyle.Bold)
            ChartAndamentoCostoArt.ChartAreas(0).AxisX.LabelStyle.Font = New Font("Segoe UI", 10)
            ChartAndamentoCostoArt.ChartAreas(0).AxisY.LabelStyle.Font = New Font("Segoe UI", 10)
            ChartAndamentoCostoArt.ChartAreas(0).AxisX.MajorGrid.LineDashStyle = ChartDashStyle.NotSet
            ChartAndamentoCostoArt.ChartAreas(0).AxisY.MajorGrid.LineDashStyle = ChartDashStyle.NotSet

            ' X labels are hidden, so the dates only position the points between the pinned
            ' minimum and maximum.
            ChartAndamentoCostoArt.ChartAreas(0).AxisX.LabelStyle.Enabled = False

            'Porto le serie sul chart.
            ChartAndamentoCostoArt.Series.Add(StockSerie)
            ' These member names must match the column aliases of the point query below,
            ' PrezzoAcquisto and DataDocumento.
            ChartAndamentoCostoArt.Series(StockSerie.Name).XValueMember = "DataDocumento"
            ChartAndamentoCostoArt.Series(StockSerie.Name).YValueMembers = "PrezzoAcquisto"

            ChartAndamentoCostoArt.DataBind()
            ChartAndamentoCostoArt.Update()
            ChartAndamentoCostoArt.Refresh()
            ChartAndamentoCostoArt.ResetAutoValues()
            ' One point per distinct purchase price among the article's detail rows with Carica =
            ' 1, each placed at the latest document date where that price occurs, sorted by date.
            ' Example: price 10 at t1 and t3, price 12 at t2 gives the points (t2, 12) then (t3,
            ' 10), so a price that comes back shows only its last occurrence.
            Dim sqlSelectValoreAbbigliamento_anni As String = " SELECT TOP (100) PERCENT A.PrezzoAcquisto, MAX(B.DataDocumento) AS DataDocumento " _
                                                                            & " FROM  TabDocumenti_Dettaglio AS A INNER JOIN " _
                                                                            & " TabDocumenti AS B ON A.IDDocumento = B.IDDocumento " _
                                                                            & " WHERE(A.IDarticolo = '" & int_IDArticolo & "') " _
                                                                            & " GROUP BY A.Carica, A.PrezzoAcquisto " _
                                                                            & " HAVING(A.Carica = 1) " _
                                                                            & " ORDER BY DataDocumento "


            ' Grouping by Carica with HAVING Carica = 1 leaves a single row, so these two queries
            ' give the latest and the earliest load date of the article, which become the X-axis
            ' range.
            Dim Data_max As String = " SELECT TOP (100) PERCENT MAX(B.DataDocumento) AS DataDocumento " _
                                                                                & " FROM  TabDocumenti_Dettaglio AS A INNER JOIN " _
                                                                                & " TabDocumenti AS B ON A.IDDocumento = B.IDDocumento " _
                                                                                & " WHERE(A.IDarticolo = '" & int_IDArticolo & "') " _
                                                                                & " GROUP BY A.Carica " _
                                                                                & " HAVING(A.Carica = 1) " _
                                                                                & " ORDER BY DataDocumento "


            Dim Data_min As String = " SELECT TOP (100) PERCENT Min(B.DataDocumento) AS DataDocumento " _
                                                                                & " FROM  TabDocumenti_Dettaglio AS A INNER JOIN " _
                                                                                & " TabDocumenti AS B ON A.IDDocumento = B.IDDocumento " _
                                                                                & " WHERE(A.IDarticolo= '" & int_IDArticolo & "') " _
                                                                                & " GROUP BY A.Carica " _
                                                                                & " HAVING(A.Carica = 1) " _
                                                                                & " ORDER BY DataDocumento "

            ' Highest and lowest purchase price over the same Carica = 1 rows; they become the
            ' Y-axis range.
            Dim ValoreMaxPrezzoAcquisto As String = "SELECT TOP (100) PERCENT MAX(PrezzoAcquisto) AS PrezzoAcquistoMax FROM TabDocumenti_Dettaglio WHERE (IDarticolo = '" & int_IDArticolo & "') AND (Carica = 1)"
            Dim ValoreMinPrezzoAcquisto As String = "SELECT TOP (100) PERCENT MIN(PrezzoAcquisto) AS PrezzoAcquistoMin FROM TabDocumenti_Dettaglio WHERE (IDarticolo = '" & int_IDArticolo & "') AND (Carica = 1)"

            Dim data_max_date As Date = cl.sqlScalar_date(Data_max)
            Dim data_min_date As Date = cl.sqlScalar_date(Data_min)
            Dim prezzo_max As Decimal = cl._sqlScalar_dec(ValoreMaxPrezzoAcquisto)
            Dim prezzo_min As Decimal = cl._sqlScalar_dec(ValoreMinPrezzoAcquisto)

            ' Equal bounds would give a zero-height Y range. Example: every load at price 10 gives
            ' max = min = 10, so only the "not sufficient" title is shown and no data is bound.
            If prezzo_max = prezzo_min Then
                TitoloGrafico.Text = "Dati non sufficienti"
                ChartAndamentoCostoArt.Titles.Add(TitoloGrafico)
                Exit Sub
            End If

            ' The same rule applies to time: a single load date, or all loads on one date, would
            ' give a zero-width X range.
            If data_max_date = data_min_date Then
                TitoloGrafico.Text = "Dati non sufficienti"
                ChartAndamentoCostoArt.Titles.Add(TitoloGrafico)
                Exit Sub
            End If

            ' The point data is fetched and bound only after both checks have passed.
            dataSetAnni = cl._DataSet(sqlSelectValoreAbbigliamento_anni, "Anni")
            ChartAndamentoCostoArt.DataSource = dataSetAnni.Tables("Anni")


            ' Chart axes hold doubles, so the dates are converted with ToOADate, the same numeric
            ' form the chart uses for DateTime X values.
            ChartAndamentoCostoArt.ChartAreas(0).AxisX.Maximum = data_max_date.ToOADate()
            ChartAndamentoCostoArt.ChartAreas(0).AxisX.Minimum = data_min_date.ToOADate()

            ' Y labels use the number format returned for the configured price decimals and
            ' currency type.
            ChartAndamentoCostoArt.ChartAreas(0).AxisY.LabelStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecPrz, _TipoValuta)
            ' With the axis pinned exactly to the bounds, the cheapest and dearest points lie on
            ' the bottom and top edges of the plot.
            ChartAndamentoCostoArt.ChartAreas(0).AxisY.Maximum = prezzo_max
            ChartAndamentoCostoArt.ChartAreas(0).AxisY.Minimum = prezzo_min
            ChartAndamentoCostoArt.Titles.Add(TitoloGrafico)
            ChartAndamentoCostoArt.Invalidate()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Opens the size-variant barcode window as a modal dialog owned by this form. Both an article
    ''' and a size type must be present first.
    ''' </summary>
    Private Sub btnBarcodeVarianti_Click(sender As Object, e As EventArgs) Handles btnBarcodeVarianti.Click
        If Len2(txtIDArticolo.Text) = 0 Then
            MessageBoxAutoClose.Show("Registrare o caricare prima l'articolo!", "Attenzione")
            Exit Sub
        End If
        If Len2(cmbTipoDiTaglia.Text) = 0 Then
            MessageBoxAutoClose.Show("Selezionare una tipologia di taglia!", "Attenzione")
            Exit Sub
        End If

        Dim int_IDCategTaglia As Integer
        If Len2(cmbTipoDiTaglia.Text) = 0 Then
            int_IDCategTaglia = 0
        Else
            ' The combo's SelectedValue, not its text, is passed on as the size category id;
            ' Convert.ToInt32 throws if that value is not numeric.
            int_IDCategTaglia = Convert.ToInt32(cmbTipoDiTaglia.SelectedValue)
        End If

        Dim n As New BarcodeVarianti
        n.Owner = Me
        ' The window receives the intIDArticolo field, not the text box content, so the two must
        ' refer to the same article.
        n._IDArticolo = intIDArticolo
        n._IDCategTaglia = int_IDCategTaglia
        n.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows the article's cover photo on the card. The name comes from the TabImmaginiProdotto row
    ''' with cover = 1, or from the argument when there is no such row. The file is looked for in
    ''' the article's own subfolder, then directly in the shared folder under the argument's name.
    ''' Example: article 42 with cover a.jpg resolves to ...\AllegatiArticoli\42\a.jpg. If neither
    ''' file exists, the picture is cleared.
    ''' </summary>
    Public Sub GetImageCoverProduct(strNomeFileImmagine As String)

        Dim strSqlSelectImage As String = String.Format("SELECT name FROM TabImmaginiProdotto " _
                                           & " WHERE  (Id_Articolo = {0}) AND (cover = 1)", intIDArticolo)
        Dim strNomeImmagine As String = cl.sqlScalar_str(strSqlSelectImage)
        If Len2(strNomeImmagine) = 0 Then
            strNomeImmagine = strNomeFileImmagine
        End If

        Select Case _tipologiaPathArticoli()
            Case "Locale", "NoCopia"
                _PathFileAllegato = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiArticoli\" & intIDArticolo & "\" & strNomeImmagine
            Case "Personalizzato"
                _PathFileAllegato = Trim(_pathAllegatiArticoli()) & "\" & intIDArticolo & "\" & strNomeImmagine
        End Select

        ' The fallback always uses the argument, not the name read from the database. When the
        ' argument is Nothing, as after a cover change, the fallback points at the bare folder,
        ' which File.Exists reports as missing.
        If Not File.Exists(_PathFileAllegato) Then 'cerca l'imnmagine nella cartella condivisa senza suffisso    
            Select Case _tipologiaPathArticoli()
                Case "Locale", "NoCopia"
                    _PathFileAllegato = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiArticoli\" & strNomeFileImmagine
                Case "Personalizzato"
                    _PathFileAllegato = Trim(_pathAllegatiArticoli()) & "\" & strNomeFileImmagine
            End Select
        End If

        If File.Exists(_PathFileAllegato) Then
            pbFotoArt.ImageLocation = _PathFileAllegato
        Else
            pbFotoArt.ImageLocation = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Scales the image so its longer side becomes maxSize while keeping the aspect ratio. Images
    ''' smaller than maxSize are enlarged too. Example with maxSize 1200: 3000x2000 gives ratio
    ''' min(0.4, 0.6) = 0.4 and a result of 1200x800; 600x400 gives ratio 2 and also 1200x800.
    ''' </summary>
    Function ResizeImage(ByVal filePath As String, ByVal maxSize As Integer) As System.Drawing.Image
        ' The Using disposes the source image before returning, so the file on disk is no longer
        ' held open. The caller owns the returned bitmap.
        Using original As System.Drawing.Image = System.Drawing.Image.FromFile(filePath)

            'calcolo ridimensionamento
            Dim ratio As Double = Math.Min(maxSize / original.Width, maxSize / original.Height)
            ' CInt rounds to the nearest integer, with halves going to the even number, so one
            ' side can differ by a pixel from the exact ratio.
            Dim newWidth As Integer = CInt(original.Width * ratio)
            Dim newHeight As Integer = CInt(original.Height * ratio)

            'crea immagine ridimensionata
            Dim resizedImage As New Bitmap(newWidth, newHeight)
            Using g As Graphics = Graphics.FromImage(resizedImage)
                g.InterpolationMode = InterpolationMode.HighQualityBicubic
                g.DrawImage(original, 0, 0, newWidth, newHeight)
            End Using

            Return resizedImage
        End Using
    End Function

    ''' <summary>
    ''' Stores a resized copy of the chosen file in the article folder under its original name. The
    ''' folder is created even when no source path is given.
    ''' </summary>
    Sub CopiaFileImmagineInCartellaDestinazione(pathFIleOrigine As String, pathFolderDestination As String, strNomeFileOrigine As String)
        If Not Directory.Exists(pathFolderDestination) Then Directory.CreateDirectory(pathFolderDestination)
        If Len2(pathFIleOrigine) = 0 Then
            Exit Sub
        End If
        ' Every stored image is redrawn so its longer side is 1200 px, whatever its original size.
        Dim maxSize = 1200 ' 1200px

        'imposta max size
        Dim bigImg As Image = ResizeImage(pathFIleOrigine, maxSize)

        'esegue il salvataggio
        If File.Exists(pathFolderDestination & "\" & strNomeFileOrigine) = False Then
            ' Saved as JPEG whatever the source type or extension, so a .bmp or .gif name holds
            ' JPEG data.
            bigImg.Save(pathFolderDestination & "\" & strNomeFileOrigine, ImageFormat.Jpeg)
        End If
        bigImg.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the article's image folder in the Windows shell, creating it first so the button also
    ''' works before any image has been added. Errors are shown to the user.
    ''' </summary>
    Private Sub btnVIsPercorso_Click(sender As Object, e As EventArgs) Handles btnVIsPercorso.Click
        Try

            If intIDArticolo = 0 Then
                MessageBoxAutoClose.Show("Selezionare un articolo", "Attenzione")
                Exit Sub
            End If
            Dim PathFileAllegato As String = ""
            Select Case _tipologiaPathArticoli()
                Case "Locale", "NoCopia"
                    PathFileAllegato = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiArticoli\" & intIDArticolo
                Case "Personalizzato"
                    PathFileAllegato = Trim(_pathAllegatiArticoli()) & "\" & intIDArticolo
            End Select

            If Directory.Exists(PathFileAllegato) = False Then
                IO.Directory.CreateDirectory(PathFileAllegato)
            End If

            ' Process.Start with a directory path lets the shell open it in a file-browser window.
            Dim p As Process = System.Diagnostics.Process.Start(PathFileAllegato)
        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try
    End Sub
    ''' <summary>
    ''' Adds a TabImmaginiProdotto row for the article and image name unless one already exists. It
    ''' uses parameterized commands on two separate connections: a count first, then the insert.
    ''' When the row already exists no row is added; its stored cover flag is set only when bitCover
    ''' is True.
    ''' </summary>
    Sub Sql_RegistraImmagineAllegata(idArt As Integer, bitCover As Boolean, path As String, nameImage As String)
        Dim cont As Integer
        Using countConnection As New SqlConnection(GetConnectionString())
            Dim countCommand As New SqlCommand("SELECT COUNT(*) FROM TabImmaginiProdotto " _
                                               & "WHERE Id_Articolo = @Id_Articolo AND name = @name", countConnection)
            countCommand.Parameters.AddWithValue("@Id_Articolo", idArt)
            countCommand.Parameters.AddWithValue("@name", If(nameImage, ""))
            countConnection.Open()
            cont = CInt(countCommand.ExecuteScalar())
        End Using
        If cont <= 0 Then
            Dim sqlInsertImage As String = "INSERT INTO TabImmaginiProdotto ([Id_Articolo], [Id_Attributo], [Barcode], [cover], [name],[Id_imagePShop]) " _
                                        & "VALUES (@Id_Articolo, @Id_Attributo, @Barcode, @cover, @name, @Id_imagePShop) "
            Using connection As New SqlConnection(GetConnectionString())
                Dim command As New SqlCommand(sqlInsertImage, connection)
                command.Parameters.AddWithValue("@Id_Articolo", idArt)
                ' New rows always get Id_Attributo 0, an empty Barcode and Id_imagePShop 0; only
                ' the article, the name and the cover flag vary.
                command.Parameters.AddWithValue("@Id_Attributo", 0)
                command.Parameters.AddWithValue("@Barcode", "")
                command.Parameters.AddWithValue("@cover", bitCover)
                command.Parameters.AddWithValue("@name", nameImage)
                command.Parameters.AddWithValue("@Id_imagePShop", 0)

                connection.Open()

                Dim rowsAffected As Integer = command.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)

                connection.Close()
            End Using
        ElseIf bitCover Then
            Using connection As New SqlConnection(GetConnectionString())
                Dim command As New SqlCommand("UPDATE TabImmaginiProdotto SET cover = @cover " _
                                              & "WHERE Id_Articolo = @Id_Articolo AND name = @name", connection)
                command.Parameters.AddWithValue("@cover", bitCover)
                command.Parameters.AddWithValue("@Id_Articolo", idArt)
                command.Parameters.AddWithValue("@name", If(nameImage, ""))
                connection.Open()
                command.ExecuteNonQuery()
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected image row by Id_image, then removes it from the grid and clears the
    ''' preview. It also clears the card photo when that row was the cover, and finally calls
    ''' EliminaImmagineDaPath with the article and cover flag. No other image is promoted to cover
    ''' here.
    ''' </summary>
    Private Sub btnEliminaImgAllegata_Click(sender As Object, e As EventArgs) Handles btnEliminaImgAllegata.Click
        If dgImmaginiProdotto.RowCount = 0 Then
            Exit Sub
        End If
        Dim colonna = dgImmaginiProdotto.CurrentCell.ColumnIndex
        Dim riga As Integer = dgImmaginiProdotto.CurrentCell.RowIndex
        If MessageBox.Show("Confermi Eliminazione ?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim int_ID_image As Integer
            Dim int_Id_Articolo As Integer
            Dim bitCover As Boolean = False
            If Registra = False Then
                ' The values are read before RemoveAt, because the row and its cells are gone
                ' afterwards.
                int_ID_image = dgImmaginiProdotto("Id_image", riga).Value
                int_Id_Articolo = dgImmaginiProdotto("Id_Articolo", riga).Value
                bitCover = dgImmaginiProdotto("cover", riga).Value
                cl.UpdateQuery("DELETE FROM TabImmaginiProdotto WHERE Id_image ='" & int_ID_image & "'", Nothing)

                dgImmaginiProdotto.Rows.RemoveAt(riga)
                picImageProduct.ImageLocation = Nothing
                If bitCover = True Then
                    pbFotoArt.ImageLocation = Nothing
                End If

                EliminaImmagineDaPath(int_Id_Articolo, bitCover)

            End If
        End If
    End Sub


    Private Sub dgImmaginiProdotto_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgImmaginiProdotto.RowEnter

    End Sub

    ''' <summary>
    ''' Previews the clicked row's image, zoomed. The path is resolved like the cover: first the row
    ''' article's subfolder, then the shared folder under the bare file name. Any exception, for
    ''' example an empty name cell on ToString, is swallowed and leaves the preview as it was.
    ''' </summary>
    Private Sub dgImmaginiProdotto_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgImmaginiProdotto.CellClick
        Try

            If dgImmaginiProdotto.RowCount = 0 Then
                Exit Sub
            End If

            Dim colonna = dgImmaginiProdotto.CurrentCell.ColumnIndex
            Dim riga As Integer = dgImmaginiProdotto.CurrentCell.RowIndex
            Dim strNomeFile As String = dgImmaginiProdotto.Rows(riga).Cells("name_IMG").Value.ToString
            Dim Id_Articolo_img As Integer = dgImmaginiProdotto.Rows(riga).Cells("Id_Articolo").Value

            Select Case _tipologiaPathArticoli()
                Case "Locale", "NoCopia"
                    _PathFileAllegato = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiArticoli\" & Id_Articolo_img & "\" & strNomeFile
                Case "Personalizzato"
                    _PathFileAllegato = Trim(_pathAllegatiArticoli()) & "\" & Id_Articolo_img & "\" & strNomeFile
            End Select

            If Not File.Exists(_PathFileAllegato) Then 'cerca l'imnmagine nella cartella condivisa senza suffisso

                Select Case _tipologiaPathArticoli()
                    Case "Locale", "NoCopia"
                        _PathFileAllegato = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiArticoli\" & strNomeFile

                    Case "Personalizzato"
                        _PathFileAllegato = Trim(_pathAllegatiArticoli()) & "\" & strNomeFile
                End Select

            End If

            picImageProduct.SizeMode = PictureBoxSizeMode.Zoom
            If (_PathFileAllegato.Length = 0) Then
                picImageProduct.ImageLocation = Nothing
            Else
                picImageProduct.ImageLocation = _PathFileAllegato
            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Makes the clicked image the cover, but only when the click falls in the cover column of a
    ''' row that is not already the cover, and only after the user confirms. The database ends with
    ''' cover = 1 on this Id_image and 0 on the article's other images. The card photo is then
    ''' reloaded and UpdateImgCoverInArticoli receives the new name.
    ''' </summary>
    Private Sub dgImmaginiProdotto_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgImmaginiProdotto.CellContentClick
        Try

            If dgImmaginiProdotto.Rows.Count = 0 Then
                Exit Sub
            End If

            Dim colonna = dgImmaginiProdotto.CurrentCell.ColumnIndex
            Dim riga As Integer = dgImmaginiProdotto.CurrentCell.RowIndex
            Dim strNomeFile As String = dgImmaginiProdotto.Rows(riga).Cells("name_IMG").Value.ToString
            Dim Id_Articolo_img As Integer = dgImmaginiProdotto.Rows(riga).Cells("Id_Articolo").Value
            Dim int_Id_image As Integer = dgImmaginiProdotto.Rows(riga).Cells("Id_image").Value
            Dim bitCover As Boolean = dgImmaginiProdotto.Rows(riga).Cells("cover").Value


            If dgImmaginiProdotto.Rows(riga).Cells("cover").ColumnIndex = colonna And bitCover = False Then
                If MessageBox.Show("Impostare l'immagine:" & vbNewLine _
                                   & String.Format("{0} ", strNomeFile) _
                                   & vbNewLine & "come predefinita di copertina ?", "Messaggi di conferma", MessageBoxButtons.YesNo, MessageBoxIcon.Question) =
                    DialogResult.Yes Then

                    ' Each pass clears the grid checkbox of one row and reruns the same
                    ' article-wide UPDATE, so afterwards every image of the article is False both
                    ' on screen and in the table.
                    For Each oRow As DataGridViewRow In dgImmaginiProdotto.Rows
                        oRow.Cells("cover").Value = False
                        cl._sql_comando(String.Format("UPDATE [TabImmaginiProdotto] SET cover = 'False' WHERE Id_Articolo = '{0}'", Id_Articolo_img), "")

                    Next
                    ' The chosen image is set to True only after the loop, so the article-wide
                    ' clearing cannot overwrite it.
                    cl._sql_comando(String.Format("UPDATE [TabImmaginiProdotto] SET cover = 'True' WHERE Id_image = '{0}'", int_Id_image), "")


                    If bitCover = True Then
                        dgImmaginiProdotto.Rows(riga).Cells("cover").Value = False
                    Else
                        dgImmaginiProdotto.Rows(riga).Cells("cover").Value = True
                    End If

                    ' Passing Nothing makes the cover lookup read the name just stored in the
                    ' database rather than a given file name.
                    GetImageCoverProduct(Nothing)

                    UpdateImgCoverInArticoli(strNomeFile, Id_Articolo_img)
                End If


            End If

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Opens the current row's image with its associated application. Only the article subfolder is
    ''' tried here, without the shared-folder fallback used by the preview.
    ''' </summary>
    Private Sub btnMostraImmagine_Click(sender As Object, e As EventArgs) Handles btnMostraImmagine.Click
        If dgImmaginiProdotto.Rows.Count = 0 Then Exit Sub

        Dim riga As Integer = dgImmaginiProdotto.CurrentRow.Index
        Dim strNomeFile As String = dgImmaginiProdotto.Rows(riga).Cells("name_IMG").Value.ToString
        Dim Id_Articolo_img As Integer = dgImmaginiProdotto.Rows(riga).Cells("Id_Articolo").Value

        Select Case _tipologiaPathArticoli()
            Case "Locale", "NoCopia"
                _PathFileAllegato = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiArticoli\" & Id_Articolo_img & "\" & strNomeFile
            Case "Personalizzato"
                _PathFileAllegato = Trim(_pathAllegatiArticoli()) & "\" & Id_Articolo_img & "\" & strNomeFile
        End Select
        ApriFileSelezionato(_PathFileAllegato)
    End Sub


    ''' <summary>
    ''' Reports a missing file by its full path. Any exception from Process.Start is reported as
    ''' having no associated application.
    ''' </summary>
    Sub ApriFileSelezionato(strPathFile As String)
        Try
            If Not (File.Exists(strPathFile)) Then
                MessageBoxAutoClose.Show("Il file nel percorso " & strPathFile & vbNewLine & "non esiste!", "Attenzione")
                Exit Sub
            End If
            Dim p As Process = System.Diagnostics.Process.Start(strPathFile)
        Catch ex As Exception
            MessageBoxAutoClose.Show("Nessuna applicazione associata al file specificato", "Attenzione")
        End Try
    End Sub

    ''' <summary>
    ''' Adds a new image as the cover. Every cover flag of the article is cleared in the grid and
    ''' the table only after a file has been chosen in the dialog.
    ''' </summary>
    Private Sub btnInsFotoCover_Click(sender As Object, e As EventArgs) Handles btnInsFotoCover.Click
        If Len2(txtIDArticolo.Text) = 0 Then
            MessageBoxAutoClose.Show("Registrare o selezionare prima l'articolo!", "Attenzione")
            Exit Sub
        End If
        ' The text is converted implicitly to Integer, which throws if it is not numeric.
        Dim intColonnaTab As Integer = txtIDArticolo.Text
        AddImageProduct(True) 'immagine di copertina

    End Sub

    ''' <summary>
    ''' When the grid is empty, the first image added becomes the cover. Later images are added as
    ''' non-cover.
    ''' </summary>
    Private Sub btnAddImageProduct_Click(sender As Object, e As EventArgs) Handles btnAddImageProduct.Click
        If Len2(txtIDArticolo.Text) = 0 Then
            MessageBoxAutoClose.Show("Registrare o selezionare prima l'articolo!", "Attenzione")
            Exit Sub
        End If
        If dgImmaginiProdotto.RowCount = 0 Then
            AddImageProduct(True) 'verifica la prima immagine nella tabella per impostarla come copertina
            Exit Sub
        End If
        AddImageProduct(False) 'aggiunge immagini non di copertina

    End Sub

    ''' <summary>
    ''' Lets the user pick an image. The resized copy goes into the article folder, the table row is
    ''' registered, the grid is reloaded and the last row is selected and previewed. For a cover
    ''' image it also sets the card photo and calls UpdateImgCoverInArticoli. Nothing happens if the
    ''' dialog is not confirmed.
    ''' </summary>
    Private Sub AddImageProduct(IsCover As Boolean)
        If Len2(txtIDArticolo.Text) = 0 Then
            MessageBoxAutoClose.Show("Registrare o selezionare prima l'articolo!", "Attenzione")
            Exit Sub
        End If
        Dim int_IDArticolo As Integer
        ' Convert.ToInt32 throws on non-numeric text; an id of 0 stops here before the dialog
        ' opens.
        int_IDArticolo = Convert.ToInt32(txtIDArticolo.Text)

        If int_IDArticolo = 0 Then
            Exit Sub
        End If

        With OpenFileDialog1
            .FileName = ""
            'filtra solo immagini
            .Filter = "jpg files (*.jpg)|*.jpg|bmp files (*.bmp)|*.bmp|gif files (*.gif)|*.gif| All files (*.*)|*.*"
            .FilterIndex = 1
            .Title = "Seleziona File"
        End With

        Dim result = OpenFileDialog1.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            Dim strPathFile As String
            Dim strNomeFile As String
            Dim strPathAllegato As String
            Try
                strPathFile = OpenFileDialog1.FileName
                strNomeFile = OpenFileDialog1.SafeFileName

                If strPathFile = Nothing Then
                    Exit Sub
                End If

            Catch ex As Exception
                Throw ex
            End Try
            strPathAllegato = ""
            If strPathFile <> Nothing Then
                Dim PathFileAllegato As String

                Select Case _tipologiaPathArticoli()
                    Case "Locale", "NoCopia"
                        strPathAllegato = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiArticoli\" & int_IDArticolo
                    Case "Personalizzato"
                        strPathAllegato = Trim(_pathAllegatiArticoli()) & "\" & int_IDArticolo
                End Select
                PathFileAllegato = strPathAllegato & "\" & strNomeFile

                If IsCover = True Then
                    For Each oRow As DataGridViewRow In dgImmaginiProdotto.Rows
                        oRow.Cells("cover").Value = False
                        cl._sql_comando(String.Format("UPDATE [TabImmaginiProdotto] SET cover = 'False' WHERE Id_Articolo = '{0}'", int_IDArticolo), "")

                    Next
                End If

                ' The copy is made before registering, and the grid is reloaded after registering,
                ' so the new row can be found in the reload.
                CopiaFileImmagineInCartellaDestinazione(strPathFile, strPathAllegato, strNomeFile)
                Sql_RegistraImmagineAllegata(int_IDArticolo, IsCover, strPathAllegato, strNomeFile)
                PopolaElencoImmaginiArticolo(int_IDArticolo)
                ' Selecting the last row relies on the reloaded list placing the newly registered
                ' image at the end.
                Dim index As Integer = dgImmaginiProdotto.RowCount - 1
                dgImmaginiProdotto.CurrentCell = dgImmaginiProdotto.Item("name_IMG", index)
                ' The preview points at the stored copy. If a file of the same name was already
                ' there, that earlier file is what is shown.
                picImageProduct.ImageLocation = PathFileAllegato

                If IsCover = True Then
                    pbFotoArt.ImageLocation = PathFileAllegato
                    UpdateImgCoverInArticoli(strNomeFile, int_IDArticolo)
                End If

            Else
                picImageProduct.ImageLocation = Nothing
            End If
        End If
    End Sub

End Class
