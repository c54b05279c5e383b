Imports System.Windows.Forms
Imports GalsaNor

' Cost centres (TabRifCodici, Oggetto 'CentriCosto') chosen and cleared with the "clear" link, with the
' company's cost centres on (TAB_PARAMETRI.CentriDiCosto). Codes/names start with "TCC".
<Collection("Archivio")>
Public Class CentriDiCostoTests

    Public Sub New()
        ' Set by PannelloPrincipale_Load at start (single company): where the program's settings file lives.
        strCartellaArchivio = "Configurazione"
    End Sub

    ' True turns the company's cost centres on and makes two through their list (DlgCentriDiCosto), once;
    ' False (at each test's end) turns them off again. Gives their IDs: the second is not the combos' first item.
    Private Shared Function CentriDiProva(attivi As Boolean) As Integer()
        cl._ExecuteNonQueryParam("UPDATE TAB_PARAMETRI SET CentriDiCosto = @c", New Dictionary(Of String, Object) From {{"@c", attivi}}, "")
        If attivi AndAlso cl._sqlScalar_int("SELECT COUNT(*) FROM TabRifCodici WHERE Codice = 'TCC2'", Nothing) = 0 Then
            Using r As New RispostaModali, d As New DlgCentriDiCosto
                d.Show()
                For Each cc In {("TCC1", "TCC Magazzino"), ("TCC2", "TCC Ufficio")}
                    d.txtCodice.Text = cc.Item1 : d.txtDescrizione.Text = cc.Item2 : d.btnInsert.PerformClick()
                Next
            End Using
        End If
        Return {cl._sqlScalar_int("SELECT ID FROM TabRifCodici WHERE Codice = 'TCC1'", Nothing), cl._sqlScalar_int("SELECT ID FROM TabRifCodici WHERE Codice = 'TCC2'", Nothing)}
    End Function

    ' Job: in a new invoice, a row added with a centre chosen carries it; after the clear link the combo is
    ' empty and the next row carries no centre.
    <Fact>
    Public Sub FatturaCentroSceltoPoiTolto()
        Dim cc = CentriDiProva(True)
        Try
            Using r As New RispostaModali, d As New Form_Documenti With {.Owner = New Form}
                d.SelezionaTipoDoc(2, "FIMM") : d.NuovoDocumento() : d.Show()
                Dim art = ArticoliMagazzinoTests.RegistraArticolo("TCC-A", "Articolo centri", "", 1, 0)
                d.cmbCentriDiCosto.SelectedValue = cc(1)
                d.InserisciArticoloInRiga(1, 1, art, "", Nothing, 0, 0, "", "", 0, "", Nothing, 0)
                PagamentiCassaTabelleTests.Esegui(d, "lnkcancellaCentriCosto_LinkClicked")
                Assert.Equal("", d.cmbCentriDiCosto.Text)
                d.InserisciArticoloInRiga(1, 1, art, "", Nothing, 0, 0, "", "", 0, "", Nothing, 0)
                Assert.Equal({cc(1), 0}, d.dgDettagli.Rows.Cast(Of DataGridViewRow)().Select(Function(x) CInt(x.Cells("IDCentroDiCosto").Value)))
            End Using
        Finally
            CentriDiProva(False)
        End Try
    End Sub

    ' Job: in a new invoice with a centre chosen, a customer of the record form (no centre code) leaves no centre
    ' chosen, as on .NET, and the next row carries none; a customer with a centre's code brings that centre.
    <Fact>
    Public Sub FatturaCentroSceltoPoiCliente()
        Dim cc = CentriDiProva(True)
        Try
            Dim clienti = {AnagraficheTests.RegistraNominativo(1, "TCC-C1", "TCC Cliente", ""), AnagraficheTests.RegistraNominativo(1, "TCC-C2", "TCC Cliente centro", "")}
            cl._ExecuteNonQueryParam("UPDATE ANAGRAFICA SET CodCentroDiCosto = 'TCC2' WHERE Codice = @c", New Dictionary(Of String, Object) From {{"@c", "TCC-C2"}}, "")
            Using r As New RispostaModali, d As New Form_Documenti With {.Owner = New Form}
                d.SelezionaTipoDoc(2, "FIMM") : d.NuovoDocumento() : d.Show()
                Dim art = ArticoliMagazzinoTests.RegistraArticolo("TCC-B", "Articolo centri clienti", "", 1, 0)
                d.cmbCentriDiCosto.SelectedValue = cc(1)
                For Each c In clienti
                    d.FiltraDatiCliente(CInt(c.txtIDAnagrafica.Text)) : c.Close()
                    d.InserisciArticoloInRiga(1, 1, art, "", Nothing, 0, 0, "", "", 0, "", Nothing, 0)
                Next
                Assert.Equal({0, cc(1)}, d.dgDettagli.Rows.Cast(Of DataGridViewRow)().Select(Function(x) CInt(x.Cells("IDCentroDiCosto").Value)))
            End Using
        Finally
            CentriDiProva(False)
        End Try
    End Sub

    ' Job: the centre totals (issued documents, up to today) of one centre list its rows only; after the
    ' clear link they list the rows of every centre.
    <Fact>
    Public Sub TotaliCentroSceltoPoiTolto()
        Dim cc = CentriDiProva(True)
        Try
            cl._ExecuteNonQueryParam("INSERT INTO Tab_TipoConto (CodConto, Descrizione, CodContropartita) VALUES (@c, @d, @cp)",
                New Dictionary(Of String, Object) From {{"@c", "TCC-T1"}, {"@d", "Conto prove centri"}, {"@cp", "TCC"}}, "")
            Dim conto = cl._sqlScalar_int("SELECT MAX(IDTipoConto) FROM Tab_TipoConto WHERE CodConto = 'TCC-T1'", Nothing)
            Dim id = DocumentiTests.RegistraTestata(2, "FIMM", 0, "TCC Cliente", 9301, 30D, 6.6D)
            DocumentiTests.RegistraRiga(id, 2, "TCC-1", 22D, 1, 1, 10D, conto, cc(0))
            DocumentiTests.RegistraRiga(id, 2, "TCC-2", 22D, 1, 1, 20D, conto, cc(1))
            Using r As New RispostaModali, f As New frmTotaliPerCentriCosto With {.Owner = New Form}
                f.Show()
                f.opzDocEmessi.PerformClick() : f.opzAdOggi.PerformClick()
                Dim centri = Function() DirectCast(f.dgDettagliDoc.DataSource, DataTable).Rows.Cast(Of DataRow)().
                    Where(Function(x) x("Descrizione").ToString.StartsWith("Articolo TCC")).Select(Function(x) x("Centrodicosto").ToString).ToArray()
                f.cmbCentriDiCosto.SelectedValue = cc(1)
                Assert.Equal({"TCC Ufficio"}, centri())
                PagamentiCassaTabelleTests.Esegui(f, "lnkcancellaCentriCosto_LinkClicked")
                Assert.Equal({"TCC Magazzino", "TCC Ufficio"}, centri().OrderBy(Function(x) x))
            End Using
        Finally
            CentriDiProva(False)
        End Try
    End Sub

    ' Registers two contacts of the given type, the first with centre code TCC2, the second with none (NULL), loads
    ' them one after the other into a new document through carica and returns the centre shown after each.
    Private Shared Function CentriDopoDueContatti(tipo As Integer, codici As String(), nomi As String(), carica As Action(Of Integer), centro As Func(Of String)) As List(Of String)
        Dim schede = {AnagraficheTests.RegistraNominativo(tipo, codici(0), nomi(0), ""), AnagraficheTests.RegistraNominativo(tipo, codici(1), nomi(1), "")}
        cl._ExecuteNonQueryParam("UPDATE ANAGRAFICA SET CodCentroDiCosto = 'TCC2' WHERE Codice = @c", New Dictionary(Of String, Object) From {{"@c", codici(0)}}, "")
        cl._ExecuteNonQueryParam("UPDATE ANAGRAFICA SET CodCentroDiCosto = NULL WHERE Codice = @c", New Dictionary(Of String, Object) From {{"@c", codici(1)}}, "")
        Dim centri As New List(Of String)
        For Each scheda In schede
            carica(CInt(scheda.txtIDAnagrafica.Text)) : scheda.Close()
            centri.Add(centro())
        Next
        Return centri
    End Function

    ' Job: in a new supplier invoice, a supplier with a centre's code brings that centre; a supplier with no
    ' centre code (NULL) chosen after it leaves no centre chosen, so the next rows do not carry the first one's.
    <Fact>
    Public Sub FatturaFornitoreCentroPoiFornitoreSenzaCentro()
        CentriDiProva(True)
        Try
            Using r As New RispostaModali, f As New Form_RegFatture With {.Owner = New Form}
                f.TipoDoc(3) : f.PopolaComboBox() : f.PulisciCampi() : f.NuovoDocumento() : f.Show()
                Assert.Equal({"TCC Ufficio", ""}, CentriDopoDueContatti(2, {"TCC-F2", "TCC-F1"}, {"TCC Fornitore centro", "TCC Fornitore"},
                                                                         Sub(id) f.FiltraDatiFornitore(id), Function() f.cmbCentriDiCosto.Text))
            End Using
        Finally
            CentriDiProva(False)
        End Try
    End Sub

    ' Job: in a new sales invoice, a customer with a centre's code brings that centre; a customer with no
    ' centre code (NULL) chosen after it leaves no centre chosen, so the next rows do not carry the first one's.
    <Fact>
    Public Sub FatturaClienteCentroPoiClienteSenzaCentro()
        CentriDiProva(True)
        Try
            Using r As New RispostaModali, d As New Form_Documenti With {.Owner = New Form}
                d.SelezionaTipoDoc(2, "FIMM") : d.NuovoDocumento() : d.Show()
                Assert.Equal({"TCC Ufficio", ""}, CentriDopoDueContatti(1, {"TCC-C4", "TCC-C3"}, {"TCC Cliente centro 2", "TCC Cliente 2"},
                                                                         Sub(id) d.FiltraDatiCliente(id), Function() d.cmbCentriDiCosto.Text))
            End Using
        Finally
            CentriDiProva(False)
        End Try
    End Sub

    ' Job: in a new stock-load purchase invoice, a supplier with a centre's code brings that centre; a supplier
    ' with no centre code (NULL) chosen after it leaves no centre chosen.
    <Fact>
    Public Sub FatturaCaricoCentroPoiFornitoreSenzaCentro()
        CentriDiProva(True)
        Try
            Using r As New RispostaModali, f As New Form_FattCaricoMagazzino With {.Owner = New Form, .Registra = True, .intTipoDocumento = 10}
                f.SelezionaTipoDoc() : f.PulisciCampi() : f.NuovoDocumento() : f.Show()
                Assert.Equal({"TCC Ufficio", ""}, CentriDopoDueContatti(2, {"TCC-F4", "TCC-F3"}, {"TCC Fornitore centro 2", "TCC Fornitore 2"},
                                                                         Sub(id) f.FiltraDatiFornitore(id), Function() f.cmbCentriDiCosto.Text))
            End Using
        Finally
            CentriDiProva(False)
        End Try
    End Sub
End Class
