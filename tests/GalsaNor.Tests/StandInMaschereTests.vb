Imports System.Data.SqlClient
Imports System.Windows.Forms

' A form of the program using each stand-in opens and does its job under Mono/Xvfb.
<Collection("Archivio")>
Public Class StandInMaschereTests

    Private Shared Function NuovoContatto(nome As String) As Integer
        Using conn As New SqlConnection(GalsaNor.GetConnectionString())
            conn.Open()
            Dim cmd As New SqlCommand("INSERT INTO ANAGRAFICA (DescrizioneNominativo, Codice, Città, IDAzienda) VALUES (@n, @c, @citta, @az); SELECT MAX(IDAnagrafica) FROM ANAGRAFICA", conn)
            cmd.Parameters.AddWithValue("@n", nome)
            cmd.Parameters.AddWithValue("@c", "T4")
            cmd.Parameters.AddWithValue("@citta", "Bolzano")
            cmd.Parameters.AddWithValue("@az", GalsaNor.intIDAziendaCorrente)
            Return CInt(cmd.ExecuteScalar())
        End Using
    End Function

    Private Shared Function Trova(Of T As Control)(f As Form, nome As String) As T
        Return CType(f.Controls.Find(nome, True).Single(), T)
    End Function

    ' Report preview: the contacts list fed by its own query shows the rows in the viewer.
    <Fact>
    Public Sub AnteprimaStampaContattiMostraIRecord()
        NuovoContatto("Anteprima Rossi T4")
        Using r As New RispostaModali, f As New GalsaNor.StampaContatti
            f.Show()
            f.FIltraNuovoReport(" AND ANAGRAFICA.DescrizioneNominativo = 'Anteprima Rossi T4'")
            Dim testo = f.rptSKContatti.Controls(0).Text
            Assert.Contains("Anteprima Rossi T4", testo)
            Assert.Contains("DsElencoNominativi", testo)
            Assert.Empty(r.Testi)
        End Using
    End Sub

    ' PowerPacks: the form's LineShape is drawn on its ShapeContainer.
    <Fact>
    Public Sub MascheraConFormeDisegnaLaLinea()
        Using f As New GalsaNor.DlgGenBarcodePerArt
            f.Show()
            Application.DoEvents()
            Dim contenitore = f.ShapeContainer1
            Using bmp As New Drawing.Bitmap(contenitore.Width, contenitore.Height)
                contenitore.DrawToBitmap(bmp, New Drawing.Rectangle(0, 0, bmp.Width, bmp.Height))
                Dim linea = bmp.GetPixel(200, f.LineShape1.Y1)
                Dim sfondo = bmp.GetPixel(200, f.LineShape1.Y1 + 20)
                Assert.NotEqual(sfondo.ToArgb(), linea.ToArgb())
            End Using
        End Using
    End Sub

    ' Excel export: Conferma finds Excel as CreateObject does and the filtered contacts go into an .xlsx in the chosen folder, read back with ClosedXML.
    <Fact>
    Public Sub EsportaClientiScriveIlFileExcel()
        Dim id = NuovoContatto("Export Bianchi T4")
        Dim cartella = IO.Path.Combine(IO.Path.GetTempPath(), "esporta-t4-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(cartella)
        Dim dati = GalsaNor.SQL_DSAnagrafica(" AND IDAnagrafica = '" & id & "'")
        ' Picks the folder in the folder dialog the export opens (Mono's dialog keeps its FolderBrowserDialog in a field), then presses OK.
        Dim sceltaCartella As New Timer With {.Interval = 20}
        AddHandler sceltaCartella.Tick,
            Sub()
                For Each d In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                    Dim albero = TuttiIControlli(d).OfType(Of TreeView)().FirstOrDefault()
                    If albero Is Nothing Then Continue For
                    Dim campo = d.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).First(Function(c) GetType(FolderBrowserDialog).IsAssignableFrom(c.FieldType) OrElse c.FieldType Is GetType(CommonDialog))
                    CType(campo.GetValue(d), FolderBrowserDialog).SelectedPath = cartella
                    TuttiIControlli(d).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                Next
            End Sub
        sceltaCartella.Start()
        Using r As New RispostaModali, f As New GalsaNor.FrmEsportaClienti
            f.Show()
            f.DatiEsportazione(dati, New Collection, True, "Clienti")
            f.btnOK.PerformClick()
            sceltaCartella.Dispose()
        End Using
        Using libro As New ClosedXML.Excel.XLWorkbook(IO.Path.Combine(cartella, "Clienti.xlsx"))
            Dim foglio = libro.Worksheet(1)
            Assert.Equal("Rag.Soc.\Nominativo", foglio.Cell(1, 3).GetString())
            Assert.Equal("Export Bianchi T4", foglio.Cell(2, 3).GetString())
            Assert.Equal("Bolzano", foglio.Cell(2, 8).GetString())
            Assert.Equal("Clienti", foglio.Cell(2, 16).GetString())
        End Using
        IO.Directory.Delete(cartella, True)
    End Sub

    Private Shared Function TuttiIControlli(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(TuttiIControlli(x)))
    End Function

    ' PrestaShop: a category added through frmAddCategoria under Home is listed by frmCategoriePrestaShop.
    <Fact>
    Public Sub CategoriePrestaShopAggiunteEMostrate()
        Dim parametri = <accounts><account><id>1</id><descrizione>http://127.0.0.1/shop/api</descrizione><WSKey>CHIAVETEST</WSKey></account></accounts>
        ' Where the two forms read it: beside the program (checked), and the working folder (loaded).
        Dim files = {My.Application.Info.DirectoryPath & "/SyncPrestashop", Environment.CurrentDirectory & "/SyncPrestashop", Environment.CurrentDirectory}.Select(Function(c) IO.Path.Combine(c, "Parametri.xml")).ToList()
        For Each file In files
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
            parametri.Save(file)
        Next
        Dim nome = "Cibo T4 " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Using r As New RispostaModali, f As New GalsaNor.frmCategoriePrestaShop With {._idArticolo = "0"}
            f.Show()
            Using agg As New GalsaNor.frmAddCategoria With {._idCategOwner = 2, ._categOwner = "Home"}
                agg.Show()
                Trova(Of TextBox)(agg, "txtTestInsCategoria").Text = nome
                Trova(Of Button)(agg, "btnConferma").PerformClick()
            End Using
            Trova(Of TextBox)(f, "txtFiltraPerCategoria").Text = "Cibo T4"
            Dim griglia = Trova(Of DataGridView)(f, "dgCategorie")
            Assert.Contains(griglia.Rows.Cast(Of DataGridViewRow)(), Function(riga) CStr(CType(riga.DataBoundItem, DataRowView)("name")) = nome)
            Assert.Empty(r.Testi)
        End Using
        files.ForEach(Sub(file) IO.File.Delete(file))
    End Sub

    ' TWAIN: with no scanner attached the scan button reports the error and no image is taken.
    <Fact>
    Public Sub ScansioneSenzaSorgenteNonAcquisisce()
        Using r As New RispostaModali, f As New GalsaNor.frmScansiona
            f.Show()
            f.btnScannerizza.PerformClick()
            Assert.Null(f.PictureBox1.Image)
            Assert.Equal(Cursors.Default, f.Cursor)
            Assert.Single(r.Testi)
        End Using
    End Sub
    ' PrestaShop: an article linked to two categories, then confirmed again with the grid filtered to
    ' one of them, keeps the link to the category the filter hides.
    <Fact>
    Public Sub CategoriePrestaShopFiltrateConservanoLeAltre()
        Dim parametri = <accounts><account><id>1</id><descrizione>http://127.0.0.1/shop/api</descrizione><WSKey>CHIAVETEST</WSKey></account></accounts>
        Dim files = {My.Application.Info.DirectoryPath & "/SyncPrestashop", Environment.CurrentDirectory}.Select(Function(c) IO.Path.Combine(c, "Parametri.xml")).ToList()
        For Each file In files
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
            parametri.Save(file)
        Next
        Dim suffisso = Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim nomi = {"Alfa T51 " & suffisso, "Beta T51 " & suffisso}
        Dim id = ArticoliMagazzinoTests.RegistraArticolo("PSC-T51", "Articolo shop T51", "", 1, 0)
        Dim collegate = Function() cl._DataSet("SELECT name FROM TabPshopCategorie WHERE IDArticolo = '" & id & "' ORDER BY name", "TabPshopCategorie").Tables(0).Rows.Cast(Of DataRow)().Select(Function(x) CStr(x("name"))).ToArray()
        Using r As New RispostaModali, proprietario As New Form
            For Each nome In nomi
                Using agg As New GalsaNor.frmAddCategoria With {._idCategOwner = 2, ._categOwner = "Home"}
                    agg.Show()
                    Trova(Of TextBox)(agg, "txtTestInsCategoria").Text = nome
                    Trova(Of Button)(agg, "btnConferma").PerformClick()
                End Using
            Next
            For Each filtro In {"", nomi(0)}
                Using f As New GalsaNor.frmCategoriePrestaShop With {._idArticolo = CStr(id), .Owner = proprietario}
                    f.Show()
                    Trova(Of ComboBox)(f, "cmgCategDefault").Text = "Home"
                    Trova(Of TextBox)(f, "txtFiltraPerCategoria").Text = filtro
                    For Each riga In Trova(Of DataGridView)(f, "dgCategorie").Rows.Cast(Of DataGridViewRow)().Where(Function(x) nomi.Contains(CStr(x.Cells("name").Value)))
                        riga.Cells("colCategSelect").Value = True
                    Next
                    Trova(Of Button)(f, "btnConferma").PerformClick()
                End Using
                Assert.Equal(nomi, collegate())
            Next
            Assert.Empty(r.Testi)
        End Using
        cl._sql_comando("DELETE FROM TabPshopCategorie WHERE IDArticolo = '" & id & "'", "")
        files.ForEach(Sub(file) IO.File.Delete(file))
    End Sub
End Class
