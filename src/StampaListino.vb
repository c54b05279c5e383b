Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Security.Permissions
Imports Microsoft.Reporting.WinForms
Imports System.Text
Public Class StampaListino
    Dim SelListino As Integer

    Private Sub StampaListino_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        MyBase.Dispose()
    End Sub
    ''' <summary>
    ''' Sets the icon and fills both combos before clearing the category text. Binding a DataSource
    ''' selects the first row, so without the clear the first report would be filtered by the first
    ''' category.
    ''' </summary>
    Private Sub StampaListino_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Icon = IconaProgramma()
            Call PopolaDescrizioneListini()
            Call PopolaCategorie()
            cmbCategoria.Text = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Loads every row of TabListiniDescrizione. The combo shows Descrizione, and its SelectedValue
    ''' is the IDListino that SelectListino reads. The adapter opens and closes the connection
    ''' itself.
    ''' </summary>
    Sub PopolaDescrizioneListini()
        'Gestione Popolamento Combo
        Dim cn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Dim cm As New System.Data.SqlClient.SqlCommand("SELECT * FROM TabListiniDescrizione", cn)

        Dim da As New System.Data.SqlClient.SqlDataAdapter(cm)
        Dim ds As New System.Data.DataSet

        da.Fill(ds, "TabListiniDescrizione")
        cmbListino.DataSource = ds.Tables("TabListiniDescrizione")
        cmbListino.DisplayMember = "Descrizione"
        cmbListino.ValueMember = "IDListino"
    End Sub
    ''' <summary>
    ''' Binds categories from the CATEGORIE table: the combo shows categoria, and its SelectedValue
    ''' is the IDcategorie that SelectListino puts in the filter.
    ''' </summary>
    Sub PopolaCategorie()
        Dim da As System.Data.DataSet = SQL_DSTabCATEGORIE(Nothing)

        Me.cmbCategoria.DataSource = da.Tables("CATEGORIE")
        Me.cmbCategoria.DisplayMember = "categoria"
        Me.cmbCategoria.ValueMember = "IDcategorie"
    End Sub
    ''' <summary>
    ''' The GotFocus/LostFocus pairs highlight the focused combo and restore it when focus leaves.
    ''' </summary>
    Private Sub cmbListino_GotFocus(sender As Object, e As EventArgs) Handles cmbListino.GotFocus
        VariabiliGlobali.YellowColor(cmbListino)
    End Sub
    Private Sub cmbListino_LostFocus(sender As Object, e As EventArgs) Handles cmbListino.LostFocus
        VariabiliGlobali.WhiteColor(cmbListino)
    End Sub
    Private Sub cmbCategoria_GotFocus(sender As Object, e As EventArgs) Handles cmbCategoria.GotFocus
        YellowColor(cmbCategoria)
    End Sub
    Private Sub cmbCategoria_LostFocus(sender As Object, e As EventArgs) Handles cmbCategoria.LostFocus
        WhiteColor(cmbCategoria)
    End Sub
    ''' <summary>
    ''' Builds the query for the chosen price list and optional category, fills a new DataSet, and
    ''' binds it to the report's data source. It then sets the report parameter and redraws the
    ''' report.
    ''' </summary>
    Sub SelectListino()
        'Carica il Listino
        Dim Condizione As New StringBuilder
        'Carica la tabella da mostrare nel report come oggetto Dataset
        If VerificaLunghezzaNulla.Len2(cmbCategoria.Text) = 0 Then
            ' An empty category box means no filter, and "0" marks that case for the check below.
            txtIDCategoria.Text = "0"
        Else
            ' Text typed that matches no list item leaves SelectedValue as Nothing, which
            ' Convert.ToInt32 turns into 0, so no filter is added. With a category of value 7, the
            ' condition becomes " AND ARTICOLI.IDcategorie = '7'".
            txtIDCategoria.Text = Convert.ToInt32(cmbCategoria.SelectedValue)
        End If
        Dim NomeLListino As String = Trim(cmbListino.Text)
        Dim IDListino As Integer = Convert.ToInt32(cmbListino.SelectedValue)

        ' Both tests must hold, so an empty box and an unmatched entry both give the unfiltered
        ' list.
        If VerificaLunghezzaNulla.Len2(cmbCategoria.Text) <> 0 And txtIDCategoria.Text <> "0" Then
            Condizione.Append(" AND ARTICOLI.IDcategorie = '" & Convert.ToInt32(txtIDCategoria.Text) & "'")
        End If
        'IMPOSTAZIONE Parametri Report
        Dim listaParam As List(Of ReportParameter) = New List(Of ReportParameter)()
        ' The name must match a parameter defined in the report, or SetParameters fails.
        listaParam.Add(New ReportParameter("rpt_NomeListino", NomeLListino))

        'Semplice select SQL per estrarre i dati dal database
        Dim TabListini As String = "SELECT  ARTICOLI.CodiceArticolo, ARTICOLI.IDcategorie, ARTICOLI.Descrizione, ARTICOLI.UM, " _
                                   & "TabListiniPrezzi.IDListino, TabListiniPrezzi.Prezzo, TabListiniPrezzi.PrezzoIvato, TabListiniDescrizione.Descrizione AS Listino, " _
                                   & "TabListiniPrezzi.AliquotaIva " _
                                   & "FROM ARTICOLI " _
                                   & "INNER JOIN TabListiniPrezzi ON ARTICOLI.IDArticolo = TabListiniPrezzi.IDArticolo " _
                                   & "INNER JOIN   TabListiniDescrizione ON TabListiniPrezzi.IDListino = TabListiniDescrizione.IDListino " _
                                   & " WHERE (TabListiniPrezzi.IDListino = '" & IDListino & "') " & Condizione.ToString.Substring(0) _
                                   & " ORDER BY ARTICOLI.Descrizione"


        Dim Connessione As SqlConnection = New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        Dim DatiReport As SqlDataAdapter = New SqlDataAdapter(TabListini, Connessione)
        Dim DSet As DataSet = New DataSet()
        Using Connessione
            Connessione.Open()
            DatiReport.Fill(DSet, "ARTICOLI")
        End Using
        ' The designer registered this BindingSource as the report's "DataSet1" source, so
        ' pointing it at the new table is what feeds the report fresh rows.
        DTable_ListinoPrezziBindingSource.DataSource = DSet
        DTable_ListinoPrezziBindingSource.DataMember = "ARTICOLI"
        ''********* carica il Report optando per il caricamento embedded, ossia l'oggetto è contenuto internamente alla dll e non esternamente ****************
        rptListini.LocalReport.ReportEmbeddedResource = My.Application.Info.AssemblyName & ".ListinoPrezziReport.rdlc"
        ' Parameters are set after the report resource is assigned, because they are checked
        ' against that report's definition.
        rptListini.LocalReport.SetParameters(listaParam)
        rptListini.RefreshReport()
    End Sub
    ''' <summary>
    ''' Clears the category and reloads the whole price list straight away.
    ''' </summary>
    Private Sub lnkPulisciCategoria_Click(sender As Object, e As EventArgs) Handles lnkPulisciCategoria.Click
        cmbCategoria.Text = Nothing
        SelListino = Convert.ToInt32(cmbListino.SelectedValue)
        SelectListino()
    End Sub
    ''' <summary>
    ''' Each preview runs a new query, so the report reflects the current selections and database
    ''' contents.
    ''' </summary>
    Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click
        SelListino = Convert.ToInt32(cmbListino.SelectedValue)
        SelectListino()
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
