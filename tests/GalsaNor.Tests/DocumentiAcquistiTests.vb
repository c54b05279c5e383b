Imports GalsaNor
Imports System.Windows.Forms

' Documents, purchases and articles where their parts meet: the document archive, instalments,
' purchase documents and stock, e-invoice numbers, list prices in a row and the e-invoice import, through
' the forms as the main panel opens them. Codes/names start with "TD16".
<Collection("Archivio")>
Public Class DocumentiAcquistiTests

    Public Sub New()
        ' Set by PannelloPrincipale_Load at start (single company): where the program's settings file lives.
        strCartellaArchivio = "Configurazione"
    End Sub

    ' Job: the document archive as the panel opens it (ApriArchivioDoc) lists one type; the type changed in
    ' its list shows the other.
    <Fact>
    Public Sub ArchivioApreFiltraPerTipoEStampa()
        Using r As New RispostaModali
            Dim ddt = {DocumentiTests.RegistraTestata(1, "", 0, "TD16 Cliente Archivio", 16001, 10D, 2.2D),
                       DocumentiTests.RegistraTestata(1, "", 0, "TD16 Cliente Archivio", 16002, 20D, 4.4D)}
            Dim fattura = DocumentiTests.RegistraTestata(2, "FIMM", 0, "TD16 Cliente Archivio", 16003, 30D, 6.6D)
            Dim panel As New Form
            ApriArchivioDoc(panel, 1)
            Dim f = Application.OpenForms.OfType(Of ArchivioDocumenti)().Single()
            Try
                ' The list is loaded by an Async LoadData: the filter's result is read once its table is bound.
                Dim filtra = Sub()
                                 Dim prima = f.dgElenco.DataSource
                                 f.FiltraRecord()
                                 StatisticheTests.Attendi(Function() f.dgElenco.DataSource IsNot prima, 10)
                             End Sub
                f.opzAdOggi.PerformClick()
                filtra()
                Dim elencati = Function(colonna As String) f.dgElenco.Rows.Cast(Of DataGridViewRow)().Select(Function(x) CInt(x.Cells(colonna).Value)).ToList()
                Assert.Subset(elencati("IDDocumento").ToHashSet(), ddt.ToHashSet())
                Assert.DoesNotContain(fattura, elencati("IDDocumento"))
                Assert.All(elencati("TipoDocumento"), Sub(t) Assert.Equal(1, t))

                f.cmbTipoDoc.SelectedValue = 2
                f.SelezionaTipoDoc()
                filtra()
                Assert.Contains(fattura, elencati("IDDocumento"))
                Assert.All(elencati("TipoDocumento"), Sub(t) Assert.Equal(2, t))

            Finally
                f.Dispose()
                panel.Dispose()
            End Try
        End Using
    End Sub

    ' Job: "Genera Fattura da DDT" as the panel opens it (GeneraFatturaDaDoc(0, 2, 1), no customer yet) lists DDTs only,
    ' not the other documents saved.
    <Fact>
    Public Sub GeneraFatturaElencaSoloDDT()
        Using r As New RispostaModali
            Dim ddt = DocumentiTests.RegistraTestata(1, "", 0, "TD16 Cliente Genera", 16011, 10D, 2.2D)
            Dim fattura = DocumentiTests.RegistraTestata(2, "FIMM", 0, "TD16 Cliente Genera", 16012, 10D, 2.2D)
            cl._sql_comando("UPDATE TabDocumenti SET DataDocumento = '" & Date.Today.ToString("yyyy-MM-dd") & "' WHERE IDDocumento IN (" & ddt & ", " & fattura & ")")
            Dim f As New FrmGeneraFattura
            Try
                f.TipoDocContenitore(2, 1, 0)
                f.Show()
                Dim tipi = cl._DataSet("SELECT TipoDocumento FROM TabDocumenti WHERE IDDocumento IN (" &
                                       String.Join(",", f.dgDoc.Rows.Cast(Of DataGridViewRow)().Select(Function(x) CInt(x.Cells(0).Value)).Concat({0})) & ")", "T").Tables(0)
                Assert.Contains(ddt, f.dgDoc.Rows.Cast(Of DataGridViewRow)().Select(Function(x) CInt(x.Cells(0).Value)))
                Assert.All(tipi.Rows.Cast(Of DataRow)(), Sub(x) Assert.Equal(1, CInt(x(0))))
                Assert.Empty(r.Testi)
            Finally
                f.Dispose()
                ' Today's documents would show in other tests' lists of the month.
                cl._sql_comando("DELETE FROM TabDocumenti WHERE IDDocumento IN (" & ddt & ", " & fattura & ")")
            End Try
        End Using
    End Sub

    ' Job: a supplier e-invoice (FatturaPA, two lines, no due date) imported as ImportaXML hands it to frmRegistraArt
    ' ("Importa documento"): the purchase invoice, its two rows, the two articles saved and their stock loaded.
    ' Rule: a file from a supplier not in the archive is refused and writes nothing.
    <Fact>
    Public Sub FatturaFornitoreImportata()
        Using r As New RispostaModali
            If cl._sqlScalar_int("SELECT COUNT(*) FROM ANAGRAFICA WHERE Piva = '02345678903'", Nothing) = 0 Then
                cl._sql_comando("INSERT INTO ANAGRAFICA (DescrizioneNominativo, RagSociale, Piva, TipoContatto, IDAzienda, IDTipologia, bitDisabilita) VALUES ('TD16 Fornitore', 'TD16 Fornitore', '02345678903', 2, " & intIDAziendaCorrente & ", 1, 0)")
            End If
            Dim cartella = IO.Path.Combine(IO.Path.GetTempPath(), "td16-xml")
            IO.Directory.CreateDirectory(cartella)
            Dim xml = "<?xml version=""1.0"" encoding=""UTF-8""?><p:FatturaElettronica versione=""FPR12"" xmlns:p=""http://ivaservizi.agenziaentrate.gov.it/docs/xsd/fatture/v1.2"">" &
                "<FatturaElettronicaHeader><CedentePrestatore><DatiAnagrafici><IdFiscaleIVA><IdPaese>IT</IdPaese><IdCodice>PIVA</IdCodice></IdFiscaleIVA><Anagrafica><Denominazione>TD16 Fornitore</Denominazione></Anagrafica></DatiAnagrafici>" &
                "<Sede><Indirizzo>Via Dante 5</Indirizzo><CAP>20100</CAP><Comune>Milano</Comune><Nazione>IT</Nazione></Sede></CedentePrestatore></FatturaElettronicaHeader>" &
                "<FatturaElettronicaBody><DatiGenerali><DatiGeneraliDocumento><TipoDocumento>TD01</TipoDocumento><Data>2026-12-10</Data><Numero>TD16-F1</Numero><ImportoTotaleDocumento>61.00</ImportoTotaleDocumento></DatiGeneraliDocumento></DatiGenerali><DatiBeniServizi>" &
                "<DettaglioLinee><NumeroLinea>1</NumeroLinea><CodiceArticolo><CodiceTipo>INT</CodiceTipo><CodiceValore>TD16-IA</CodiceValore></CodiceArticolo><Descrizione>TD16 Vite</Descrizione><Quantita>2.00</Quantita><PrezzoUnitario>10.00</PrezzoUnitario><PrezzoTotale>20.00</PrezzoTotale><AliquotaIVA>22.00</AliquotaIVA></DettaglioLinee>" &
                "<DettaglioLinee><NumeroLinea>2</NumeroLinea><CodiceArticolo><CodiceTipo>INT</CodiceTipo><CodiceValore>TD16-IB</CodiceValore></CodiceArticolo><Descrizione>TD16 Dado</Descrizione><Quantita>3.00</Quantita><PrezzoUnitario>10.00</PrezzoUnitario><PrezzoTotale>30.00</PrezzoTotale><AliquotaIVA>22.00</AliquotaIVA></DettaglioLinee>" &
                "<DatiRiepilogo><AliquotaIVA>22.00</AliquotaIVA><ImponibileImporto>50.00</ImponibileImporto><Imposta>11.00</Imposta></DatiRiepilogo></DatiBeniServizi>" &
                "<DatiPagamento><CondizioniPagamento>TP02</CondizioniPagamento><DettaglioPagamento><ModalitaPagamento>MP05</ModalitaPagamento><ImportoPagamento>61.00</ImportoPagamento></DettaglioPagamento></DatiPagamento></FatturaElettronicaBody></p:FatturaElettronica>"
            Dim importa = Function(piva As String) As Integer
                              Dim file = IO.Path.Combine(cartella, "IT" & piva & "_TD16.xml")
                              IO.File.WriteAllText(file, xml.Replace("PIVA", piva))
                              Dim elenco As New ImportaXML
                              Dim f As New frmRegistraArt With {.Owner = elenco, ._sNOmeFIle = file}
                              Try
                                  f.Show()
                                  f.opzMovimentaMagazzino.Checked = True
                                  f.btnImporta.PerformClick()
                                  Return cl._sqlScalar_int("SELECT COUNT(*) FROM TabDocumenti WHERE NumFattFornitore = 'TD16-F1'", Nothing)
                              Finally
                                  f.Dispose()
                                  elenco.Dispose()
                              End Try
                          End Function
            Assert.Equal(0, importa("07777777773"))
            Assert.NotEmpty(r.Testi)
            Assert.True(importa("02345678903") = 1, String.Join(" | ", r.Testi))
            Dim id = cl._sqlScalar_int("SELECT IDDocumento FROM TabDocumenti WHERE NumFattFornitore = 'TD16-F1'", Nothing)
            Assert.Equal(10, cl._sqlScalar_int("SELECT TipoDocumento FROM TabDocumenti WHERE IDDocumento = " & id, Nothing))
            Assert.Equal(2, cl._sqlScalar_int("SELECT COUNT(*) FROM TabDocumenti_Dettaglio WHERE IDDocumento = " & id, Nothing))
            Assert.Equal(2D, cl._sqlScalar_dec("SELECT QtàDisponibile FROM ARTICOLI WHERE CodiceFornitore = 'TD16-IA'"))
            Assert.Equal(3D, cl._sqlScalar_dec("SELECT QtàDisponibile FROM ARTICOLI WHERE CodiceFornitore = 'TD16-IB'"))
        End Using
    End Sub

    ' Job: a supplier e-invoice with two bodies, each with its line 1, opened in frmRegistraArt: only the line
    ' that carries a 10% discount shows it.
    <Fact>
    Public Sub FatturaFornitoreDueCorpiScontoDellaSuaRiga()
        Using r As New RispostaModali
            Dim corpo = Function(sconto As String) "<FatturaElettronicaBody><DatiGenerali><DatiGeneraliDocumento><TipoDocumento>TD01</TipoDocumento><Data>2026-12-10</Data><Numero>TD52-F" & sconto.Length & "</Numero></DatiGeneraliDocumento></DatiGenerali>" &
                "<DatiBeniServizi><DettaglioLinee><NumeroLinea>1</NumeroLinea><Descrizione>TD52 Riga</Descrizione><Quantita>1.00</Quantita><PrezzoUnitario>10.00</PrezzoUnitario>" & sconto &
                "<PrezzoTotale>10.00</PrezzoTotale><AliquotaIVA>22.00</AliquotaIVA></DettaglioLinee></DatiBeniServizi></FatturaElettronicaBody>"
            Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "IT02345678903_TD52.xml")
            IO.File.WriteAllText(file, "<?xml version=""1.0"" encoding=""UTF-8""?><p:FatturaElettronica versione=""FPR12"" xmlns:p=""http://ivaservizi.agenziaentrate.gov.it/docs/xsd/fatture/v1.2"">" &
                "<FatturaElettronicaHeader><CedentePrestatore><DatiAnagrafici><IdFiscaleIVA><IdPaese>IT</IdPaese><IdCodice>02345678903</IdCodice></IdFiscaleIVA><Anagrafica><Denominazione>TD16 Fornitore</Denominazione></Anagrafica></DatiAnagrafici></CedentePrestatore></FatturaElettronicaHeader>" &
                corpo("<ScontoMaggiorazione><Tipo>SC</Tipo><Percentuale>10.00</Percentuale></ScontoMaggiorazione>") & corpo("") & "</p:FatturaElettronica>")
            Dim elenco As New ImportaXML
            Dim f As New frmRegistraArt With {.Owner = elenco, ._sNOmeFIle = file}
            Try
                f.Show()
                Assert.Equal(2, f.dgArticoli.Rows.Count)
                Assert.Equal(10D, CDec(f.dgArticoli.Rows(0).Cells("colSconto1").Value))
                Assert.Null(f.dgArticoli.Rows(1).Cells("colSconto1").Value)
            Finally
                f.Dispose()
                elenco.Dispose()
            End Try
        End Using
    End Sub

    ' Job: the purchase invoice with stock load as the panel opens it (NuovoRegFattCarico): the supplier by its
    ' button (its payment, Contanti), two articles by the picker, an expense added and then cancelled; the
    ' instalments follow each new total, and the one saved equals the amount due of the two rows.
    <Fact>
    Public Sub FatturaCaricoRateDalTotaleCorrente()
        Dim scheda = AnagraficheTests.RegistraNominativo(2, "TD39-F1", "TD39 Fornitore", "")
        Dim forn = CInt(scheda.txtIDAnagrafica.Text)
        scheda.Close()
        For Each codice In {"TD39-A", "TD39-B"}
            ArticoliMagazzinoTests.RegistraArticolo(codice, "Articolo " & codice, "", 1, 0)
        Next
        Using r As New RispostaModali, panel As New Form
            r.Risposta = Function(f)
                             If TypeOf f Is Form_RicercaNominativi Then
                                 Dim el = DirectCast(f, Form_RicercaNominativi)
                                 el.dgElencoNominativi.CurrentCell = el.dgElencoNominativi.Rows.Cast(Of DataGridViewRow)().First(Function(x) CInt(x.Cells("IDAnagrafica_").Value) = forn).Cells("IDAnagrafica_")
                                 el.SelezionaVoce()
                             ElseIf TypeOf f Is selezionaArt Then
                                 Dim sel = DirectCast(f, selezionaArt)
                                 sel.cmbMagazzino.SelectedValue = 1
                                 For Each codice In {"TD39-A", "TD39-B"}
                                     sel.txtCodArticolo.Text = codice : sel.txtQtaDaCar.Text = "1" : sel.OK_Button.PerformClick()
                                 Next
                                 sel.Close()
                             ElseIf TypeOf f Is DlgSpese Then
                                 Dim sp = DirectCast(f, DlgSpese)
                                 sp.txtDescrizione.Text = "TD39 Trasporto" : sp.txtPrezzo.Text = "10" : sp.btnInsert.PerformClick()
                                 sp.dgGrid.CurrentCell = sp.dgGrid.Rows.Cast(Of DataGridViewRow)().First(Function(x) CStr(x.Cells(1).Value) = "TD39 Trasporto").Cells(1)
                                 sp.btnOK.PerformClick()
                             Else
                                 Return False
                             End If
                             Return True
                         End Function
            Dim utentePrima = TabelleBaseTests.UtenteConTuttiIPrivilegi()
            AperturaForm.NuovoRegFattCarico(panel, 10)
            Dim fc = Application.OpenForms.OfType(Of Form_FattCaricoMagazzino)().Single()
            Try
                fc.btnVisFornitori.PerformClick()
                fc.txtNumFatt.Text = "TD39-1"
                fc.btnArticoli.PerformClick()
                Dim righe = fc.txtTotIvato.Text
                Assert.Equal(righe, fc.txtTotImportoRate.Text)
                PagamentiCassaTabelleTests.Esegui(fc, "btnSpese_Click")
                Assert.NotEqual(righe, fc.txtTotIvato.Text)
                Assert.Equal(fc.txtTotIvato.Text, fc.txtTotImportoRate.Text)
                PagamentiCassaTabelleTests.Esegui(fc, "lmk_AnnullaSpesaAggintiva_LinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
                fc.btnRegistra.PerformClick()
                Dim id = cl._sqlScalar_int("SELECT MAX(IDDocumento) FROM TabDocumenti WHERE NumFattFornitore = 'TD39-1'", Nothing)
                Dim dovuto = cl._sqlScalar_dec("SELECT NettoAPagare FROM TabDocumenti WHERE IDDocumento = " & id)
                Assert.Equal(CDec(righe), dovuto)
                Assert.Equal(dovuto, cl._sqlScalar_dec("SELECT SUM(ImportoRata) FROM TabPagamenti WHERE IDDocumento = " & id))
            Finally
                fc.Dispose()
                intIDUtenteConnesso = utentePrima
            End Try
        End Using
    End Sub

    ' Job: the purchase invoice with stock load (NuovoRegFattCarico) finds the supplier's invoice already registered
    ' with the same number and date (a day past the 12th), as its save and its number box check it.
    <Fact>
    Public Sub FatturaCaricoTrovaFatturaFornitoreGiaRegistrata()
        Dim scheda = AnagraficheTests.RegistraNominativo(2, "TD44-F1", "TD44 Fornitore", "")
        Dim forn = CInt(scheda.txtIDAnagrafica.Text)
        scheda.Close()
        Dim id = DocumentiTests.RegistraTestata(10, "", forn, "TD44 Fornitore", 44001, 10D, 2.2D)
        cl._ExecuteNonQueryParam("UPDATE TabDocumenti SET NumFattFornitore = @n, DataFattFornitore = @d WHERE IDDocumento = @id",
                                 New Dictionary(Of String, Object) From {{"@n", "TD44-1"}, {"@d", New Date(2026, 3, 15)}, {"@id", id}}, "")
        Using r As New RispostaModali, panel As New Form
            Dim utentePrima = TabelleBaseTests.UtenteConTuttiIPrivilegi()
            AperturaForm.NuovoRegFattCarico(panel, 10)
            Dim fc = Application.OpenForms.OfType(Of Form_FattCaricoMagazzino)().Single()
            Try
                fc.txtIDFornitore.Text = CStr(forn)
                fc.dteDataFattura.Value = New Date(2026, 3, 15)
                fc.txtNumFatt.Text = "TD44-1"
                Assert.True(fc.SQL_VerifEsistFatturaFornitore(False))
                fc.txtNumFatt.Text = "TD44-2"
                Assert.False(fc.SQL_VerifEsistFatturaFornitore(False))
            Finally
                fc.Dispose()
                intIDUtenteConnesso = utentePrima
            End Try
        End Using
    End Sub

    ' Job: the purchase invoice with stock load (NuovoRegFattCarico): the third of three article rows, moved up twice by
    ' its button, goes first.
    <Fact>
    Public Sub FatturaCaricoSpostaRigaInAltoDueVolte()
        Dim scheda = AnagraficheTests.RegistraNominativo(2, "TD46-F1", "TD46 Fornitore", "")
        Dim forn = CInt(scheda.txtIDAnagrafica.Text)
        scheda.Close()
        Dim codici = {"TD46-A", "TD46-B", "TD46-C"}
        For Each codice In codici
            ArticoliMagazzinoTests.RegistraArticolo(codice, "Articolo " & codice, "", 1, 0)
        Next
        Using r As New RispostaModali, panel As New Form
            r.Risposta = Function(f)
                             If TypeOf f Is Form_RicercaNominativi Then
                                 Dim el = DirectCast(f, Form_RicercaNominativi)
                                 el.dgElencoNominativi.CurrentCell = el.dgElencoNominativi.Rows.Cast(Of DataGridViewRow)().First(Function(x) CInt(x.Cells("IDAnagrafica_").Value) = forn).Cells("IDAnagrafica_")
                                 el.SelezionaVoce()
                             ElseIf TypeOf f Is selezionaArt Then
                                 Dim sel = DirectCast(f, selezionaArt)
                                 sel.cmbMagazzino.SelectedValue = 1
                                 For Each codice In codici
                                     sel.txtCodArticolo.Text = codice : sel.txtQtaDaCar.Text = "1" : sel.OK_Button.PerformClick()
                                 Next
                                 sel.Close()
                             Else
                                 Return False
                             End If
                             Return True
                         End Function
            Dim utentePrima = TabelleBaseTests.UtenteConTuttiIPrivilegi()
            AperturaForm.NuovoRegFattCarico(panel, 10)
            Dim fc = Application.OpenForms.OfType(Of Form_FattCaricoMagazzino)().Single()
            Try
                fc.btnVisFornitori.PerformClick()
                fc.txtNumFatt.Text = "TD46-1"
                fc.btnArticoli.PerformClick()
                Assert.Equal(3, fc.dgDettagli.Rows.Count)
                fc.dgDettagli.CurrentCell = fc.dgDettagli.Item("Descrizione", 2)
                fc.btnSpostaRigaSu.PerformClick()
                fc.btnSpostaRigaSu.PerformClick()
                Assert.Equal("TD46-C", CStr(fc.dgDettagli.Item("CodArticolo", 0).Value))
                Assert.Empty(r.Testi)
            Finally
                fc.Dispose()
                intIDUtenteConnesso = utentePrima
            End Try
        End Using
    End Sub

    ' Job: a new supplier DDT as the panel opens it (NuovoDDTDaFornitore), four lines typed in rows added by its
    ' button: the second, moved down twice by the grid's menu (Riga giù), goes last and stays the current line, so
    ' the menu's Elimina then removes it.
    <Fact>
    Public Sub DDTFornitoreSpostaRigaCentraleInBassoDueVolte()
        cl._sql_comando("INSERT INTO ANAGRAFICA (DescrizioneNominativo, RagSociale, TipoContatto, bitFornitore, IDAzienda, IDTipologia, bitDisabilita) VALUES ('TD64 Fornitore', 'TD64 Fornitore', 2, 1, " & intIDAziendaCorrente & ", 1, 0)")
        Dim forn = cl._sqlScalar_int("SELECT MAX(IDAnagrafica) FROM ANAGRAFICA WHERE DescrizioneNominativo = 'TD64 Fornitore'", Nothing)
        Dim utentePrima = TabelleBaseTests.UtenteConTuttiIPrivilegi()
        Using r As New RispostaModali, panel As New Form
            r.Risposta = Function(w)
                             If TypeOf w IsNot Form_RicercaNominativi Then Return RispostaModali.PremiSi(w)
                             Dim el = DirectCast(w, Form_RicercaNominativi)
                             el.dgElencoNominativi.CurrentCell = el.dgElencoNominativi.Rows.Cast(Of DataGridViewRow)().First(Function(x) CInt(x.Cells("IDAnagrafica_").Value) = forn).Cells("IDAnagrafica_")
                             el.SelezionaVoce()
                             Return True
                         End Function
            AperturaForm.NuovoDDTDaFornitore(panel)
            Dim f = Application.OpenForms.OfType(Of Form_DDTFornitori)().Single()
            Try
                f.btnVisFornitori.PerformClick()
                f.txtNumDDT.Text = "TD64-1"
                For i = 0 To 3
                    f.btnInsRigaVuota.PerformClick()
                    f.dgDettagli.Item("Descrizione", i).Value = "TD64 riga " & (i + 1)
                Next
                f.dgDettagli.CurrentCell = f.dgDettagli.Item("Descrizione", 1)
                f.MnuSpostaRigaGiù.PerformClick()
                f.MnuSpostaRigaGiù.PerformClick()
                Assert.Equal("TD64 riga 2", CStr(f.dgDettagli.Item("Descrizione", 3).Value))
                f.MnuElimina.PerformClick()
                Assert.Equal({"TD64 riga 1", "TD64 riga 3", "TD64 riga 4"}, f.dgDettagli.Rows.Cast(Of DataGridViewRow)().Select(Function(x) CStr(x.Cells("Descrizione").Value)).ToArray())
                Assert.Empty(r.Testi)
            Finally
                f.Dispose()
                intIDUtenteConnesso = utentePrima
                cl._sql_comando("DELETE FROM ANAGRAFICA WHERE IDAnagrafica = " & forn)
            End Try
        End Using
    End Sub

    ' Job: a customer return (type 16) duplicated as the archive does it (DuplicaDocumentoDiVendita) opens as a new
    ' return, type 16, not as a supplier DDT (11).
    <Fact>
    Public Sub DuplicaResoDaClienteRestaReso()
        Dim utentePrima = TabelleBaseTests.UtenteConTuttiIPrivilegi()
        Dim reso = DocumentiTests.RegistraTestata(16, "", 0, "TD42 Cliente Reso", 42001, 10D, 2.2D)
        Dim tipo As String = Nothing
        Using r As New RispostaModali, panel As New Form
            r.Risposta = Function(f)
                             If TypeOf f IsNot Form_DDTFornitori Then Return False
                             tipo = DirectCast(f, Form_DDTFornitori).txtIDTipoDoc.Text
                             f.Close()
                             Return True
                         End Function
            Try
                AperturaForm.DuplicaDocumentoDiVendita(panel, reso, 0, 16, "")
                Assert.Equal("16", tipo)
            Finally
                intIDUtenteConnesso = utentePrima
                cl._sql_comando("DELETE FROM TabDocumenti WHERE IDDocumento = " & reso)
            End Try
        End Using
    End Sub

    ' Job: the list of documents to include (ElencoDocDaIncludere, set up as ApriElencoDocDaIncludere does) for a
    ' customer with no documents: "Seleziona tutto" on the empty list does nothing and raises no error.
    <Fact>
    Public Sub IncludiDocSelezionaTuttoSuElencoVuoto()
        Using r As New RispostaModali
            cl._sql_comando("INSERT INTO ANAGRAFICA (DescrizioneNominativo, RagSociale, TipoContatto, bitCliente, IDAzienda, IDTipologia, bitDisabilita) VALUES ('TDG Cliente Senza Doc', 'TDG Cliente Senza Doc', 1, 1, " & intIDAziendaCorrente & ", 1, 0)")
            Dim idAnag = cl._sqlScalar_int("SELECT MAX(IDAnagrafica) FROM ANAGRAFICA WHERE DescrizioneNominativo = 'TDG Cliente Senza Doc'", Nothing)
            Dim panel As New Form
            Dim f As New ElencoDocDaIncludere With {.Owner = panel}
            Try
                ' Mono raises SelectedIndexChanged when the type list is bound, before its ValueMember is set.
                f.cmbTipoDoc.ValueMember = "IDTipoDocumento"
                f.TipoDocContenitore(2, 1, idAnag)
                f.Show()
                Assert.Equal(0, f.dgDoc.RowCount)
                PagamentiCassaTabelleTests.Esegui(f, "LinkSelTutto_LinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
                Assert.Equal(0, f.dgDoc.RowCount)
                Assert.Empty(r.Testi)
            Finally
                f.Dispose()
                panel.Dispose()
            End Try
        End Using
    End Sub

    ' Job: a new supplier DDT as the panel opens it (NuovoDDTDaFornitore): a net price pasted with a period as its
    ' decimal mark ("12.5") reads as 12,5 when the box is left, and a price shown with its thousands ("1.234,50")
    ' keeps its value.
    <Fact>
    Public Sub DDTFornitorePrezzoConPuntoDecimale()
        Dim utentePrima = TabelleBaseTests.UtenteConTuttiIPrivilegi()
        Using r As New RispostaModali, panel As New Form
            AperturaForm.NuovoDDTDaFornitore(panel)
            Dim f = Application.OpenForms.OfType(Of Form_DDTFornitori)().Single()
            Try
                f.txtPrz4Dec.Text = ""
                f.txtPrezzo.Text = "12.5"
                PagamentiCassaTabelleTests.Esegui(f, "txtPrezzo_LostFocus")
                Assert.Equal(12.5D, CDec(f.txtPrezzo.Text))
                f.txtPrz4Dec.Text = ""
                f.txtPrezzo.Text = "1.234,50"
                PagamentiCassaTabelleTests.Esegui(f, "txtPrezzo_LostFocus")
                Assert.Equal(1234.5D, CDec(f.txtPrezzo.Text))
            Finally
                f.Dispose()
                intIDUtenteConnesso = utentePrima
            End Try
        End Using
    End Sub

    ' Job: a new supplier DDT as the panel opens it (NuovoDDTDaFornitore) that delivers 3 of an article which its included
    ' order (type 4) holds on two lines, of 10 and 2, its references written as the save writes them (ScriviRifDocIncluso):
    ' the line of 10 has 7 still to deliver, and the order is not marked as delivered.
    <Fact>
    Public Sub DDTFornitoreConsegnaDaOrdineConArticoloSuDueRighe()
        Dim utentePrima = TabelleBaseTests.UtenteConTuttiIPrivilegi()
        Dim art = ArticoliMagazzinoTests.RegistraArticolo("TD58-A", "TD58 Articolo in ordine", "", 1, 0)
        Dim ordine = DocumentiTests.RegistraTestata(4, "", 0, "TD58 Fornitore", 58001, 12D, 2.64D)
        DocumentiTests.RegistraRiga(ordine, 4, "TD58-A", 22D, 1, 10, 1D)
        DocumentiTests.RegistraRiga(ordine, 4, "TD58-A", 22D, 1, 2, 1D)
        cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET IDArticolo = " & art & ", QtaConsegnata = 0, QtaDaConsegnare = Quantità WHERE IDDocumento = " & ordine)
        Dim ddt = DocumentiTests.RegistraTestata(11, "", 0, "TD58 Fornitore", 58002, 3D, 0.66D)
        DocumentiTests.RegistraRiga(ddt, 11, "TD58-A", 22D, 1, 3, 1D)
        cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET IDArticolo = " & art & ", IDDocIncluso = " & ordine & ", IDTipoDocIncluso = 4 WHERE IDDocumento = " & ddt)
        Using r As New RispostaModali, panel As New Form
            AperturaForm.NuovoDDTDaFornitore(panel)
            Dim f = Application.OpenForms.OfType(Of Form_DDTFornitori)().Single()
            Try
                f.InserisciRifDocIncluso(0, ordine, 4, "TD58 Fornitore", "Ordine a fornitore", "58001/TDOC", "10/03/2026", 0, 14.64D, 0D)
                f.ScriviRifDocIncluso(ddt, 11)
                Assert.Equal(7D, cl._sqlScalar_dec("SELECT QtaDaConsegnare FROM TabDocumenti_Dettaglio WHERE IDDocumento = " & ordine & " AND Quantità = 10"))
                Assert.Equal(0, cl._sqlScalar_int("SELECT COUNT(*) FROM TabDocumenti WHERE Evaso = 1 AND IDDocumento = " & ordine, Nothing))
            Finally
                f.Dispose()
                intIDUtenteConnesso = utentePrima
                cl._sql_comando("DELETE FROM TabDocumenti_Dettaglio WHERE IDDocumento IN (" & ordine & ", " & ddt & ")")
                cl._sql_comando("DELETE FROM TabDocumenti WHERE IDDocumento IN (" & ordine & ", " & ddt & ")")
                cl._sql_comando("DELETE FROM ARTICOLI WHERE IDArticolo = " & art)
            End Try
        End Using
    End Sub

    ' Job: a new supplier DDT as the panel opens it (NuovoDDTDaFornitore): an article's new purchase price, checked
    ' against its lists and applied as the save does it (VerificaModificaPrezzo, AggiornaListiniMOdificati), reprices
    ' list 1, which follows the base price, and leaves list 2, which has no row for the article, as it was at the till.
    <Fact>
    Public Sub DDTFornitorePrezzoNuovoSoloNeiListiniDellArticolo()
        Dim utentePrima = TabelleBaseTests.UtenteConTuttiIPrivilegi()
        Dim art = ArticoliMagazzinoTests.RegistraArticolo("TD58-L", "TD58 Articolo a listino", "", 1, 0)
        cl._sql_comando("INSERT INTO TabListiniPrezzi (IDListino, IDArticolo, Prezzo, PrezzoIvato, percRicarico, sconto1, ImportoFisso, IDCodiceIva, IDPrzBase, AggAutomDaPrzBase) " &
                        "VALUES (1, " & art & ", 15, 15, 50, 0, 0, 0, 0, 1)")
        cl._sql_comando("INSERT INTO ARTICOLI_POS_VB (IDArticolo, bitCategPos, Listino1, Listino2) VALUES (" & art & ", 0, 15, 20)")
        Using r As New RispostaModali, panel As New Form
            ' The progress window runs the update and closes itself.
            r.Risposta = Function(w) TypeOf w Is frmProcessListini
            AperturaForm.NuovoDDTDaFornitore(panel)
            Dim f = Application.OpenForms.OfType(Of Form_DDTFornitori)().Single()
            Try
                f.VerificaModificaPrezzo(art, 12D)
                f.AggiornaListiniMOdificati()
                Assert.Equal(18D, cl._sqlScalar_dec("SELECT Prezzo FROM TabListiniPrezzi WHERE IDListino = 1 AND IDArticolo = " & art))
                Assert.Equal(18D, cl._sqlScalar_dec("SELECT Listino1 FROM ARTICOLI_POS_VB WHERE IDArticolo = " & art))
                Assert.Equal(20D, cl._sqlScalar_dec("SELECT Listino2 FROM ARTICOLI_POS_VB WHERE IDArticolo = " & art))
            Finally
                f.Dispose()
                intIDUtenteConnesso = utentePrima
                cl._sql_comando("DELETE FROM ARTICOLI_POS_VB WHERE IDArticolo = " & art)
                cl._sql_comando("DELETE FROM TabListiniPrezzi WHERE IDArticolo = " & art)
                cl._sql_comando("DELETE FROM ARTICOLI WHERE IDArticolo = " & art)
            End Try
        End Using
    End Sub

    ' Job: a new supplier invoice as the panel opens it (NuovaFatturaFornitore): an amount pasted with a period as
    ' its decimal mark ("12.5") reads as 12,5 when the box is left, and an amount shown with its thousands
    ' ("1.234,50") keeps its value.
    <Fact>
    Public Sub FatturaFornitoreImportoConPuntoDecimale()
        Dim utentePrima = TabelleBaseTests.UtenteConTuttiIPrivilegi()
        Using r As New RispostaModali, panel As New Form
            AperturaForm.NuovaFatturaFornitore(panel)
            Dim f = Application.OpenForms.OfType(Of Form_RegFatture)().Single()
            Try
                f.txtImporto.Text = "12.5"
                PagamentiCassaTabelleTests.Esegui(f, "txtImporto_LostFocus")
                Assert.Equal(12.5D, CDec(f.txtImporto.Text))
                f.txtImporto.Text = "1.234,50"
                PagamentiCassaTabelleTests.Esegui(f, "txtImporto_LostFocus")
                Assert.Equal(1234.5D, CDec(f.txtImporto.Text))
            Finally
                f.Dispose()
                intIDUtenteConnesso = utentePrima
            End Try
        End Using
    End Sub

    ' Job: the supplier file (ZENVOBEX) from an e-invoice whose customer is a person (Nome, Cognome, no
    ' Denominazione) and whose row has no UnitaMisura: the file is written, the name in its header field
    ' and two blanks for the unit, each record 128 characters.
    <Fact>
    Public Sub ZenvobexClientePersonaSenzaUnitaMisura()
        Dim cartella = IO.Path.Combine(IO.Path.GetTempPath(), "td16-zenvobex")
        IO.Directory.CreateDirectory(cartella)
        Dim xmlFile = IO.Path.Combine(cartella, "fattura.xml")
        Dim outputFile = IO.Path.Combine(cartella, "fattura_ZENVOBEX.txt")
        If IO.File.Exists(outputFile) Then IO.File.Delete(outputFile)
        IO.File.WriteAllText(xmlFile, "<?xml version=""1.0"" encoding=""UTF-8""?><p:FatturaElettronica versione=""FPR12"" xmlns:p=""http://ivaservizi.agenziaentrate.gov.it/docs/xsd/fatture/v1.2"">" &
            "<FatturaElettronicaHeader><CessionarioCommittente><DatiAnagrafici><CodiceFiscale>RSSMRA80A01F205X</CodiceFiscale><Anagrafica><Nome>Mario</Nome><Cognome>Rossi</Cognome></Anagrafica></DatiAnagrafici>" &
            "<Sede><Indirizzo>Via Roma 1</Indirizzo><CAP>20100</CAP><Comune>Milano</Comune><Nazione>IT</Nazione></Sede></CessionarioCommittente></FatturaElettronicaHeader>" &
            "<FatturaElettronicaBody><DatiGenerali><DatiGeneraliDocumento><TipoDocumento>TD01</TipoDocumento><Data>2026-12-10</Data><Numero>123</Numero></DatiGeneraliDocumento></DatiGenerali><DatiBeniServizi>" &
            "<DettaglioLinee><NumeroLinea>1</NumeroLinea><Descrizione>Vite</Descrizione><Quantita>2.00</Quantita><PrezzoUnitario>10.00</PrezzoUnitario><PrezzoTotale>20.00</PrezzoTotale><AliquotaIVA>22.00</AliquotaIVA></DettaglioLinee>" &
            "</DatiBeniServizi></FatturaElettronicaBody></p:FatturaElettronica>")
        Dim gen As New ZenvobexGalririaGenerator(IO.Path.Combine(cartella, "ZenvobexLog.txt"))
        gen.Genera(xmlFile, outputFile, "42", "C1")
        Dim righe = IO.File.ReadAllLines(outputFile)
        Assert.Equal(2, righe.Length)
        Assert.Equal("Mario Rossi".PadRight(30), righe(0).Substring(62, 30))
        Assert.Equal("  ", righe(1).Substring(52, 2))
        Assert.All(righe, Sub(riga) Assert.Equal(128, riga.Length))
    End Sub

    ' Job: the supplier file (ZENVOBEX) from an e-invoice with a discount row (price -5): the row's amounts keep their
    ' widths, the minus sign in their first position, and the VAT rate after them stays in its place.
    <Fact>
    Public Sub ZenvobexRigaDiScontoNegativa()
        Dim cartella = IO.Path.Combine(IO.Path.GetTempPath(), "td16-zenvobex")
        IO.Directory.CreateDirectory(cartella)
        Dim xmlFile = IO.Path.Combine(cartella, "sconto.xml")
        Dim outputFile = IO.Path.Combine(cartella, "sconto_ZENVOBEX.txt")
        If IO.File.Exists(outputFile) Then IO.File.Delete(outputFile)
        IO.File.WriteAllText(xmlFile, "<?xml version=""1.0"" encoding=""UTF-8""?><p:FatturaElettronica versione=""FPR12"" xmlns:p=""http://ivaservizi.agenziaentrate.gov.it/docs/xsd/fatture/v1.2"">" &
            "<FatturaElettronicaHeader><CessionarioCommittente><DatiAnagrafici><Anagrafica><Denominazione>Ditta Prova</Denominazione></Anagrafica></DatiAnagrafici>" &
            "<Sede><Indirizzo>Via Roma 1</Indirizzo></Sede></CessionarioCommittente></FatturaElettronicaHeader>" &
            "<FatturaElettronicaBody><DatiGenerali><DatiGeneraliDocumento><TipoDocumento>TD01</TipoDocumento><Data>2026-12-10</Data><Numero>124</Numero></DatiGeneraliDocumento></DatiGenerali><DatiBeniServizi>" &
            "<DettaglioLinee><NumeroLinea>1</NumeroLinea><Descrizione>Vite</Descrizione><Quantita>2.00</Quantita><PrezzoUnitario>10.00</PrezzoUnitario><PrezzoTotale>20.00</PrezzoTotale><AliquotaIVA>22.00</AliquotaIVA></DettaglioLinee>" &
            "<DettaglioLinee><NumeroLinea>2</NumeroLinea><Descrizione>Sconto</Descrizione><Quantita>1.00</Quantita><PrezzoUnitario>-5.00</PrezzoUnitario><PrezzoTotale>-5.00</PrezzoTotale><AliquotaIVA>22.00</AliquotaIVA></DettaglioLinee>" &
            "</DatiBeniServizi></FatturaElettronicaBody></p:FatturaElettronica>")
        Dim gen As New ZenvobexGalririaGenerator(IO.Path.Combine(cartella, "ZenvobexLog.txt"))
        gen.Genera(xmlFile, outputFile, "42", "C1")
        Dim righe = IO.File.ReadAllLines(outputFile)
        Assert.Equal(3, righe.Length)
        Assert.Equal({"0000100", "-00000500", "-000000500", "22"}, {righe(2).Substring(54, 7), righe(2).Substring(61, 9), righe(2).Substring(70, 10), righe(2).Substring(85, 2)})
        Assert.All(righe, Sub(riga) Assert.Equal(128, riga.Length))
    End Sub

End Class
