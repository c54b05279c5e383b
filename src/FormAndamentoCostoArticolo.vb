Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
''' <summary>
''' Loading the window draws the purchase-price history of one fixed article as a line chart. Load
''' calls CaricaGraficoCosto, which binds the designer's only series to a grouped query of price and date. It
''' then pins both axes to bounds from separate scalar queries that use the same article and Carica
''' filter. Those filters must stay in step with the data query, or points fall outside the plotted
''' range.
''' </summary>
Public Class FormAndamentoCostoArticolo
    Private Sub FormAndamentoCostoArticolo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The chart is filled once, at load; nothing here refreshes it later.
        CaricaGraficoCosto()
    End Sub

    Public Sub CaricaGraficoCosto()
        Dim sel_Max As String
        Dim sel_Min As String
        Dim sl_Max_date As String
        Dim sl_Min_date As String
        Dim sel_Max_y As String
        Dim sel_Min_y As String
        Dim ds As DataSet

        ' Takes the series the designer built; after the rename, lookups by name go through
        ' serie.Name(), so they follow the new name.
        Dim serie As Series = ChartAndamentoCostoArt.Series(0)
        serie.Name = "Costo"
        serie.Color = Color.FromArgb(44, 149, 207)
        ChartAndamentoCostoArt.Series(serie.Name()).XValueMember = "DataDocumento"
        ChartAndamentoCostoArt.Series(serie.Name()).YValueMembers = "PrezzoAcquisto"


        ' Returns one row per distinct purchase price, paired with the latest document date at
        ' that price and ordered by date. Example: price 10 on day 1 and day 3 and price 12 on day
        ' 2 give (12, day 2) and (10, day 3), so the earlier use of a repeated price is dropped.
        sel_Max = " SELECT TOP (100) PERCENT A.PrezzoAcquisto, MAX(B.DataDocumento) AS DataDocumento " &
                " FROM  TabDocumenti_Dettaglio AS A INNER JOIN " &
                " TabDocumenti AS B ON A.IDDocumento = B.IDDocumento " &
                " WHERE(A.IDarticolo = 55283) " &
                " GROUP BY A.Carica, A.PrezzoAcquisto " &
                " HAVING(A.Carica = 1) " &
                " ORDER BY DataDocumento "

        ' Latest and earliest dates over all matching rows. Because the series keeps only each
        ' price's latest date, its first point can lie after the axis minimum.
        sl_Max_date = " SELECT TOP (100) PERCENT MAX(B.DataDocumento) AS DataDocumento " &
                                " FROM  TabDocumenti_Dettaglio AS A INNER JOIN " &
                                " TabDocumenti AS B ON A.IDDocumento = B.IDDocumento " &
                                " WHERE(A.IDarticolo = 55283) " &
                                " GROUP BY A.Carica " &
                                " HAVING(A.Carica = 1) " &
                                " ORDER BY DataDocumento "

        sl_Min_date = " SELECT TOP (100) PERCENT Min(B.DataDocumento) AS DataDocumento " &
                        " FROM  TabDocumenti_Dettaglio AS A INNER JOIN " &
                        " TabDocumenti AS B ON A.IDDocumento = B.IDDocumento " &
                        " WHERE(A.IDarticolo = 55283) " &
                        " GROUP BY A.Carica " &
                        " HAVING(A.Carica = 1) " &
                        " ORDER BY DataDocumento "

        sel_Max_y = "SELECT TOP (100) PERCENT MAX(PrezzoAcquisto) AS PrezzoAcquistoMax FROM TabDocumenti_Dettaglio WHERE (IDarticolo = 55283) AND (Carica = 1)"

        sel_Min_y = "SELECT TOP (100) PERCENT MIN(PrezzoAcquisto) AS PrezzoAcquistoMin FROM TabDocumenti_Dettaglio WHERE (IDarticolo = 55283) AND (Carica = 1)"

        ds = cl._DataSet(sel_Max, "Anni")
        ChartAndamentoCostoArt.DataSource = ds.Tables("Anni")

        ' Chart X positions for dates are OLE Automation doubles, so the DateTime results are
        ' converted with ToOADate.
        ChartAndamentoCostoArt.ChartAreas(0).AxisX.Maximum = cl.sqlScalar_date(sl_Max_date).ToOADate()
        ChartAndamentoCostoArt.ChartAreas(0).AxisX.Minimum = cl.sqlScalar_date(sl_Min_date).ToOADate()

        ChartAndamentoCostoArt.ChartAreas(0).AxisY.LabelStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecPrz(), _TipoValuta())

        ' The Y axis spans exactly the lowest to highest price, so the extreme points sit on the
        ' plot's top and bottom edges.
        ChartAndamentoCostoArt.ChartAreas(0).AxisY.Maximum = cl._sqlScalar_dec(sel_Max_y)
        ChartAndamentoCostoArt.ChartAreas(0).AxisY.Minimum = cl._sqlScalar_dec(sel_Min_y)

        ChartAndamentoCostoArt.ChartAreas(0).AxisX.TitleFont = New Font("Segoe UI", 10, FontStyle.Bold)
        ChartAndamentoCostoArt.ChartAreas(0).AxisY.TitleFont = New Font("Segoe UI", 10, FontStyle.Bold)

        ChartAndamentoCostoArt.ChartAreas(0).AxisX.LabelStyle.Font = New Font("Segoe UI", 10)
        ChartAndamentoCostoArt.ChartAreas(0).AxisY.LabelStyle.Font = New Font("Segoe UI", 10)

        ChartAndamentoCostoArt.ChartAreas(0).AxisX.MajorGrid.LineDashStyle = ChartDashStyle.NotSet
        ChartAndamentoCostoArt.ChartAreas(0).AxisY.MajorGrid.LineDashStyle = ChartDashStyle.NotSet

        ' Date labels are hidden, but the line still spans the date range set above.
        ChartAndamentoCostoArt.ChartAreas(0).AxisX.LabelStyle.Enabled = False

    End Sub

End Class
