Imports GalsaNor
Imports System.Windows.Forms

' Counter sale on the touch-screen till (VBTouch_Screen) and invoice made from a DDT (FrmGeneraFattura),
' through the forms' own methods as the panel opens them. Codes/names start with "TVB".
<Collection("Archivio")>
Public Class VenditaBancoTests

    Public Sub New()
        ' Set by PannelloPrincipale_Load at start (single company): where the program's settings file lives.
        strCartellaArchivio = "Configurazione"
    End Sub

    ' The till's reference data: VAT code, department, cash payment, one article priced (10 unless given) + VAT in the archive's
    ' price list 1 (the till's keys read columns Listino1..10).
    Private Shared Function PreparaArticolo(codice As String, Optional prezzo As Decimal = 10D) As Integer
        Dim idIva = cl._sqlScalar_int("SELECT MAX(IDCodiceIva) FROM TabellaCodiciIva WHERE CodiceIva = 'TVB22'", Nothing)
        ' Totals with 2 decimals.
        ArticoliMagazzinoTests.ParametriAzienda()
        If idIva = 0 Then
            cl._sql_comando("INSERT INTO TabellaCodiciIva (CodiceIva, AliquotaIva, Descrizione) VALUES ('TVB22', 22, 'TVB Iva 22%')")
            idIva = cl._sqlScalar_int("SELECT MAX(IDCodiceIva) FROM TabellaCodiciIva WHERE CodiceIva = 'TVB22'", Nothing)
            cl._sql_comando("INSERT INTO ARTICOLI_REPARTI (NumReparto, Descrizione, IDCodiceIva, Aliquota) VALUES ('1', 'TVB Reparto', " & idIva & ", 22)")
            cl._sql_comando("INSERT INTO TabModalitaPagamento (IDModPagamento, TipoPagamento, descrizione) VALUES (9701, 'Contanti', 'TVB Contanti')")
        End If
        cl._sql_comando("INSERT INTO ARTICOLI (CodiceArticolo, Descrizione, UM, IDCodiceIva, QtàDisponibile) VALUES ('" & codice & "', 'TVB Articolo " & codice & "', 'PZ', " & idIva & ", 10)")
        Dim idArt = cl._sqlScalar_int("SELECT MAX(IDArticolo) FROM ARTICOLI WHERE CodiceArticolo = '" & codice & "'", Nothing)
        cl._sql_comando("INSERT INTO TabListiniPrezzi (IDListino, IDArticolo, Prezzo, PrezzoIvato, IDCodiceIva, AliquotaIva) VALUES (1, " & idArt & ", " & Str(prezzo) & ", " & Str(prezzo * 1.22D) & ", " & idIva & ", 22)")
        Return idArt
    End Function

    ' Job: a counter sale on the touch till, on the archive's price list 1 and main warehouse, which it opens on: two articles
    ' entered (VerificaTipologiaArt, as their keys or barcodes do), 2 at 10 and 1 at 5; the sale registered writes the type-8
    ' document at list 1's prices on the main warehouse, shown by its name, its two rows and the unloads from it.
    <Fact>
    Public Sub VenditaAlBancoTouchRegistrata()
        Using r As New RispostaModali
            Dim articoli = {PreparaArticolo("TVB-1"), PreparaArticolo("TVB-2", 5D)}
            Dim f As New VBTouch_Screen
            Try
                f.ValorizzaNumCol()
                f.Inizializza(8)
                f.NuovoDocumento()
                f.Show()
                Assert.Equal({1, 1}, {CInt(f.cmbListino.SelectedValue), CInt(f.cmbMagazzino.SelectedValue)})
                Assert.Equal("Magazzino Principale", f.cmbMagazzino.Text)
                f.VerificaTipologiaArt(articoli(0), 1, 2, False, 0D)
                f.VerificaTipologiaArt(articoli(1), 1, 1, False, 0D)
                Assert.Equal(2, f.dgDettagli.RowCount)
                f.cmbPagamento.SelectedValue = 9701
                f.Registra_ModificaDocumento(0)

                Dim id = CInt(f.txtIDFattura.Text)
                Assert.True(id > 0, String.Join(" | ", r.Testi))
                Dim testata = cl._DataSet("SELECT * FROM TabDocumenti WHERE IDDocumento = " & id, "TabDocumenti").Tables(0).Rows(0)
                Assert.Equal(8, CInt(testata("TipoDocumento")))
                Assert.Equal({30.5D, 1D}, {CDec(testata("TotaleIvato")), CDec(testata("IDMagazzino"))})
                Dim righe = SQL_DSTabDocumentoDettaglio("WHERE IDDocumento = " & id, "IDRiga").Tables(0)
                Assert.Equal({"TVB-1 2 20", "TVB-2 1 5"}, righe.Rows.Cast(Of DataRow)().Select(Function(x) x("CodiceArticolo").ToString & " " & CSng(x("Quantità")) & " " & CSng(x("TotaleImponibile"))).ToArray())
                Dim scarico = cl._sqlScalar_dec("SELECT SUM(Scaricato) FROM MovimentazioneArticoli WHERE IDMagazzino = 1 AND IDDocumento = " & id)
                Assert.Equal(3D, scarico)
            Finally
                f.Dispose()
            End Try
        End Using
    End Sub

    ' A DDT of today for the customer, with two rows, as DocumentiTests saves one (SQL_RegistraNuovoDoc, Sql_RegistraDettagliDoc).
    Private Shared Function RegistraDDT(idAnag As Integer, ragSoc As String, numero As Integer) As Integer
        Dim oggi = Date.Today
        SQL_RegistraNuovoDoc(1, "", idAnag, 1, 1, ragSoc, "Via Roma 1", "Milano", "MI", "20100", "Italia", "01234567890", "",
                             "", "", "", "", "", "", 0, numero, "TVB", numero & "/TVB", oggi.Year, oggi, "TVB Contanti", "", "Vendita",
                             "", "", "", "", 0, 150D, 27D, 177D, 177D, "", "", Nothing, "", 9701, 0, 0, "", 0D, 0D, "",
                             0D, 0D, 0, 0, 0, 0, 0, 0D, 177D, 0D, False, "", Nothing, "", Nothing, Trim(_IdentificativoCASSA()), "10:00",
                             False, 0, False, False, 0, "", 0, 0, 0, 0D, 0D, False, "", "", "", 0)
        Dim id = SQL_UltimoIDDocRegistrato(1, Trim(_IdentificativoCASSA()))
        ' Each row an article (saved as the article form saves it) with the VAT code of its rate (the base archive has 22%).
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabellaCodiciIva WHERE AliquotaIva = 10", Nothing) = 0 Then
            cl._sql_comando("INSERT INTO TabellaCodiciIva (CodiceIva, AliquotaIva, Descrizione) VALUES ('i10', 10, 'Aliquota 10%')", "")
        End If
        For Each riga In {("TVB-D1", 22D, 2.0F, 50D), ("TVB-D2", 10D, 1.0F, 50D)}
            Dim imponibile = CDec(riga.Item3) * riga.Item4
            Dim idIva = cl._sqlScalar_int("SELECT MIN(IDCodiceIva) FROM TabellaCodiciIva WHERE AliquotaIva = " & CInt(riga.Item2), Nothing)
            Dim codice = riga.Item1 & "-" & numero
            Sql_RegistraDettagliDoc(id, 1, numero & "/TVB", codice, "Articolo " & codice, "", "PZ", riga.Item2, riga.Item3, 1, riga.Item4, 0D, 0, 0, 0,
                                    Math.Round(imponibile * riga.Item2 / 100, 2), imponibile, ArticoliMagazzinoTests.RegistraArticolo(codice, "Articolo " & codice, "", 1, 0), idIva, oggi.Year, 0, 0, 0D, 0, False, 0, 0, 0, 0,
                                    True, False, "", Nothing, 0, 0, 0, 0, "", "", 0, "", Nothing, 0, 0, 0, False, 0, 0D, 0D, False, False,
                                    imponibile, 0, 0, 0, "", "", 0, "", Nothing, 0, 0, 0, 0, 0, 0, 0)
        Next
        Return id
    End Function

    ' Job: "Genera Fattura da DDT": FrmGeneraFattura as AF.GeneraFatturaDaDoc opens it lists the customer's DDT;
    ' the DDT chosen and the invoice generated, Form_Documenti opens with its rows and is saved as the user
    ' does (payment chosen, Registra): the invoice carries the DDT's rows and totals and the DDT is marked invoiced.
    <Fact>
    Public Sub FatturaGenerataDaDDT()
        PreparaArticolo("TVB-F")
        ' The customer as the contact form saves it (Form_Documenti reads the company's record).
        Dim scheda = AnagraficheTests.RegistraNominativo(1, "TVB-C9301", "TVB Cliente Fattura", "01234567897")
        Dim idAnag = CInt(scheda.txtIDAnagrafica.Text)
        scheda.Close()
        Dim idDDT = RegistraDDT(idAnag, "TVB Cliente Fattura", 9301)

        Dim testi As New List(Of String)
        Dim idFattura = 0
        Dim inCorso = False
        Dim fatto = False
        Using mano As New Timer With {.Interval = 100}
            ' The person at the screen: saves the invoice form once, closes every other window it opens.
            AddHandler mano.Tick,
                Sub()
                    For Each finestra In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                        Dim doc = TryCast(finestra, Form_Documenti)
                        If doc IsNot Nothing Then
                            If inCorso Then Continue For
                            If Not fatto Then
                                inCorso = True
                                testi.Add("Righe: " & doc.dgDettagli.RowCount)
                                If Len2(doc.cmbPagamento.Text) = 0 Then doc.cmbPagamento.SelectedValue = 9701
                                GetType(Form_Documenti).GetMethod("btnRegistra_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(doc, {doc.btnRegistra, EventArgs.Empty})
                                idFattura = CInt(Val(doc.txtIDDoc.Text))
                                fatto = True
                                inCorso = False
                            End If
                        Else
                            testi.Add(finestra.Text & ": " & String.Join(" ", finestra.Controls.Cast(Of Control)().Select(Function(c) c.Text)))
                        End If
                        finestra.Close()
                    Next
                End Sub
            mano.Start()
            Dim f As New FrmGeneraFattura
            Try
                f.TipoDocContenitore(2, 1, idAnag)
                f.btnGeneraFatt.Visible = True
                f.Show()
                Dim riga = f.dgDoc.Rows.Cast(Of DataGridViewRow)().Single(Function(x) CInt(x.Cells(0).Value) = idDDT)
                f.dgDoc.CurrentCell = riga.Cells(1)
                GetType(FrmGeneraFattura).GetMethod("dgDoc_CellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {f.dgDoc, New DataGridViewCellEventArgs(1, riga.Index)})
                f.GeneraFattura("FIMM")
            Finally
                f.Dispose()
            End Try
        End Using

        Assert.True(idFattura > 0, String.Join(" | ", testi))
        Dim fattura = cl._DataSet("SELECT * FROM TabDocumenti WHERE IDDocumento = " & idFattura, "TabDocumenti").Tables(0).Rows(0)
        Assert.Equal(2, CInt(fattura("TipoDocumento")))
        Assert.Equal(idAnag, CInt(fattura("IDAnagrafica")))
        Assert.Equal(150D, CDec(fattura("TotaleImponibile")))
        Assert.Equal(177D, CDec(fattura("TotaleIvato")))
        Dim righe = SQL_DSTabDocumentoDettaglio("WHERE IDDocumento = " & idFattura & " AND CodiceArticolo LIKE 'TVB-D%'", "IDRiga").Tables(0)
        Assert.Equal(2, righe.Rows.Count)
        Assert.Equal(100D, CDec(righe.Rows(0)("TotaleImponibile")))
        Dim ddt = cl._DataSet("SELECT * FROM TabDocumenti WHERE IDDocumento = " & idDDT, "TabDocumenti").Tables(0).Rows(0)
        Assert.Equal(idFattura, CInt(ddt("IDDocGenerato")))
        Assert.Equal(2, CInt(ddt("IDTipoDocGenerato")))
    End Sub

    ' Rule beneath "Genera Fattura da DDT": the list offers the customer's DDT of the month not yet invoiced;
    ' once the DDT is marked as included in an invoice (SQL_ReimpostaStatoEmissioneFattura, as Form_Documenti's
    ' save does) it leaves the list, and "documents generated" shows it again.
    <Fact>
    Public Sub ElencoDDTDaFatturare()
        Dim scheda = AnagraficheTests.RegistraNominativo(1, "TVB-C9302", "TVB Cliente Elenco", "01234567897")
        Dim idAnag = CInt(scheda.txtIDAnagrafica.Text)
        scheda.Close()
        Using r As New RispostaModali
            Dim idDDT = RegistraDDT(idAnag, "TVB Cliente Elenco", 9302)
            Dim f As New FrmGeneraFattura
            Try
                f.TipoDocContenitore(2, 1, idAnag)
                f.Show()
                Dim elencati = Function() f.dgDoc.Rows.Cast(Of DataGridViewRow)().Select(Function(x) CInt(x.Cells(0).Value)).ToList()
                Assert.Equal({idDDT}, elencati())

                SQL_ReimpostaStatoEmissioneFattura(idDDT, 1, "Fattura Immediata N° 1/TVB", 990301, 2)
                f.FiltraRecord()
                Assert.Empty(elencati())
                f.opzVisDocGenerati.Checked = True
                f.FiltraRecord()
                Assert.Equal({idDDT}, elencati())
                Assert.Equal("Incluso In: Fattura Immediata N° 1/TVB", cl.sqlScalar_str("SELECT StatoDocumento FROM TabDocumenti WHERE IDDocumento = " & idDDT))
                Assert.Empty(r.Testi)
            Finally
                f.Dispose()
            End Try
        End Using
    End Sub

    ' Rule beneath "Genera Fattura" from a customer order: an order already turned into a DDT but with 0.4 of a row
    ' still to deliver is still an order to invoice, so entering its row in the archive (as the panel opens it)
    ' leaves "Genera Fattura" and "Genera DDT" usable.
    <Fact>
    Public Sub OrdineConFrazioneDaConsegnareResta()
        Using r As New RispostaModali
            Dim ordine = DocumentiTests.RegistraTestata(5, "", 0, "TVB Cliente Ordine", 9303, 10D, 2.2D)
            Dim ddt = DocumentiTests.RegistraTestata(1, "", 0, "TVB Cliente Ordine", 9304, 6D, 1.32D)
            DocumentiTests.RegistraRiga(ordine, 5, "TVB-O1", 22D, 0, 1, 10D)
            cl._sql_comando("UPDATE TabDocumenti SET IDDocGenerato = " & ddt & ", IDTipoDocGenerato = 1 WHERE IDDocumento = " & ordine)
            cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET QtaDaConsegnare = 0.4 WHERE IDDocumento = " & ordine)
            Dim panel As New Form
            ApriArchivioDoc(panel, 5)
            Dim f = Application.OpenForms.OfType(Of ArchivioDocumenti)().Single()
            Try
                ' The list is loaded by an Async LoadData, the opening's own load too: the order's row is awaited.
                Dim righe = Function() f.dgElenco.Rows.Cast(Of DataGridViewRow)().Where(Function(x) CInt(x.Cells("IDDocumento").Value) = ordine)
                f.opzAdOggi.PerformClick()
                f.FiltraRecord()
                StatisticheTests.Attendi(Function() righe().Any())
                Dim riga = righe().Single()
                f.btnGeneraFatt.Enabled = False
                f.dgElenco.CurrentCell = Nothing
                f.dgElenco.CurrentCell = riga.Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
                Application.DoEvents()
                Assert.True(f.btnGeneraFatt.Enabled)
                Assert.True(f.btnGeneraDDT.Enabled)
            Finally
                f.Dispose()
                panel.Dispose()
                cl._sql_comando("DELETE FROM TabDocumenti_Dettaglio WHERE IDDocumento = " & ordine)
                cl._sql_comando("DELETE FROM TabDocumenti WHERE IDDocumento IN (" & ordine & ", " & ddt & ")")
            End Try
        End Using
    End Sub

    ' Job: a weighed article entered twice on the till (VerificaTipologiaArt, as its key does), 0.3 each time, with the setting
    ' that adds to the article's row (IncrementaQtaInRigaDoc) on: one row of 0.6.
    <Fact>
    Public Sub PesataSommataNellaRiga()
        Dim prima = cl._DataSet("SELECT IncrementaQtaInRigaDoc FROM TAB_PARAMETRI", "TAB_PARAMETRI").Tables(0).Rows(0)(0)
        Dim articolo = PreparaArticolo("TVB-K1")
        Using r As New RispostaModali
            Dim f As New VBTouch_Screen
            Try
                cl._sql_comando("UPDATE TAB_PARAMETRI SET IncrementaQtaInRigaDoc = 1")
                f.ValorizzaNumCol()
                f.Inizializza(8)
                f.NuovoDocumento()
                f.Show()
                f.VerificaTipologiaArt(articolo, 1, 0.3F, False, 0D)
                f.VerificaTipologiaArt(articolo, 1, 0.3F, False, 0D)
                Assert.Equal(1, f.dgDettagli.RowCount)
                Assert.Equal(0.6D, CDec(f.dgDettagli.Item("Quantità", 0).Value))
            Finally
                f.Dispose()
                cl._sql_comando("UPDATE TAB_PARAMETRI SET IncrementaQtaInRigaDoc = " & If(IsDBNull(prima), "NULL", If(CBool(prima), "1", "0")))
                cl._sql_comando("DELETE FROM TabListiniPrezzi WHERE IDArticolo = " & articolo)
                cl._sql_comando("DELETE FROM ARTICOLI WHERE IDArticolo = " & articolo)
            End Try
        End Using
    End Sub

    ' Job: the recipient's country button on the till (btnNazioneD) with a country picked in its list (DlgCodiciStati, as a
    ' double-click on the row does): the field takes the country picked.
    <Fact>
    Public Sub NazioneDestinatarioScelta()
        Dim francia = cl.sqlScalar_str("SELECT Descrizione FROM Tab_CodiciISOStati WHERE CodISO = 'FR'").Trim()
        Using r As New RispostaModali
            r.Risposta = Function(w)
                             Dim elenco = TryCast(w, DlgCodiciStati)
                             If elenco Is Nothing Then Return False
                             elenco.dgGrid.CurrentCell = elenco.dgGrid.Rows.Cast(Of DataGridViewRow)().First(Function(x) CStr(x.Cells(1).Value).Trim() = francia).Cells(1)
                             elenco.SelezionaVoce()
                             Return True
                         End Function
            Dim f As New VBTouch_Screen
            Try
                f.ValorizzaNumCol()
                f.Inizializza(8)
                f.NuovoDocumento()
                f.Show()
                PagamentiCassaTabelleTests.Esegui(f, "btnNazioneD_Click")
                Assert.Equal(francia, f.cmbNazione_D.Text)
            Finally
                f.Dispose()
            End Try
        End Using
    End Sub

    ' Job: "Elimina riga" on the till with rows but no current cell removes nothing (the row is not selected).
    <Fact>
    Public Sub EliminaRigaSenzaCellaCorrente()
        Using r As New RispostaModali
            Dim articolo = PreparaArticolo("TVB-E1")
            Dim f As New VBTouch_Screen
            Try
                f.ValorizzaNumCol()
                f.Inizializza(8)
                f.NuovoDocumento()
                f.Show()
                f.VerificaTipologiaArt(articolo, 1, 1, False, 0D)
                Assert.Equal(1, f.dgDettagli.RowCount)
                f.dgDettagli.CurrentCell = Nothing
                f.EliminaRiga()
                Assert.Equal(1, f.dgDettagli.RowCount)
            Finally
                f.Dispose()
            End Try
        End Using
    End Sub

    ' Job: a registered sale recalled on the till (SQLVIsualizzaDocumento, as "Ultima vendita" does) keeps its own number
    ' when the user leaves the date field (DataDoc.Validated); only a new sale draws a fresh number there.
    <Fact>
    Public Sub VenditaRichiamataTieneIlNumero()
        Using r As New RispostaModali
            Dim articolo = PreparaArticolo("TVB-N1")
            Dim f As New VBTouch_Screen
            Try
                f.ValorizzaNumCol()
                f.Inizializza(8)
                f.NuovoDocumento()
                f.Show()
                f.VerificaTipologiaArt(articolo, 1, 1, False, 0D)
                f.cmbPagamento.SelectedValue = 9701
                f.Registra_ModificaDocumento(0)
                Dim id = CInt(f.txtIDFattura.Text)
                Assert.True(id > 0, String.Join(" | ", r.Testi))
                Dim numero = cl.sqlScalar_str("SELECT NumeroDocumento FROM TabDocumenti WHERE IDDocumento = " & id).Trim()

                f.NuovoDocumento()
                f.SQLVIsualizzaDocumento(id)
                Assert.Equal(numero, f.txtNumDoc.Text.Trim())
                GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.DataDoc, {EventArgs.Empty})
                Assert.Equal(numero, f.txtNumDoc.Text.Trim())
            Finally
                f.Dispose()
            End Try
        End Using
    End Sub

    ' Job: fidelity points of a till sale (FidelityManager.CalcolaPuntiEVendite, as the till runs it after a sale), 25 for 250
    ' at 10 a point; the prize then taken in the redemption dialog (frmRiscattaPunti, first option: 20 points off for a voucher);
    ' the sale saved again: its points are worked out again, and the 20 points taken off stay off, 5 left on the card.
    <Fact>
    Public Sub PuntiScalatiRestanoDopoIlRicalcoloDellaVendita()
        Dim prima = cl._DataSet("SELECT ImportoPerPunto, NumPuntiPerPremio, ImportoDaRiscattare FROM TAB_PARAMETRI", "TAB_PARAMETRI").Tables(0).Rows(0)
        Dim valore = Function(c As String) If(IsDBNull(prima(c)), "NULL", CStr(CInt(prima(c))))
        Dim f = AnagraficheTests.RegistraNominativo(1, "TVB-F1", "TVB Cliente Punti", "")
        Dim id = CInt(f.txtIDAnagrafica.Text)
        f.Close()
        Try
            cl._sql_comando("UPDATE TAB_PARAMETRI SET ImportoPerPunto = 10, NumPuntiPerPremio = 20, ImportoDaRiscattare = 5")
            cl._sql_comando("INSERT INTO TabDocumenti (IDAnagrafica, TotaleIvato) VALUES (" & id & ", 250)")
            Dim doc = cl._sqlScalar_int("SELECT MAX(IDDocumento) FROM TabDocumenti WHERE IDAnagrafica = " & id, Nothing)
            Using r As New RispostaModali
                Dim fid As New FidelityManager
                fid.CalcolaPuntiEVendite(doc, id, "Vendita TVB")
                Dim somma = fid.CalcTotaliPuntiPerClienteFunction(id)
                Assert.Equal(25, somma)
                Using riscatto As New frmRiscattaPunti(id, somma, "Vendita TVB", doc, 8, 250D, 0D) With {.Owner = New Form}
                    riscatto.Show()
                    riscatto.check1.Checked = True
                    riscatto.btnConferma.PerformClick()
                End Using
                fid.CalcolaPuntiEVendite(doc, id, "Vendita TVB")
                Assert.Empty(r.Testi)
            End Using
            Dim punti = cl._DataSet("SELECT TotPunti FROM TabPuntiTessera WHERE IDDocumento = " & doc & " ORDER BY IdPunti", "P").Tables(0)
            Assert.Equal({25, -20}, punti.Rows.Cast(Of DataRow)().Select(Function(x) CInt(x("TotPunti"))).ToArray())
            Assert.Equal(5, cl._sqlScalar_int("SELECT TotPunti FROM ANAGRAFICA WHERE IDAnagrafica = " & id, Nothing))
        Finally
            cl._sql_comando("UPDATE TAB_PARAMETRI SET ImportoPerPunto = " & valore("ImportoPerPunto") & ", NumPuntiPerPremio = " &
                            valore("NumPuntiPerPremio") & ", ImportoDaRiscattare = " & valore("ImportoDaRiscattare"))
            cl._sql_comando("DELETE FROM TabPuntiTessera WHERE IDAnagrafica = " & id)
            cl._sql_comando("DELETE FROM TabDocumenti WHERE IDAnagrafica = " & id)
            ' The demo version's contact limit counts every row: the customer is not left for other tests.
            cl._sql_comando("DELETE FROM ANAGRAFICA WHERE IDAnagrafica = " & id)
        End Try
    End Sub

    ' Job: a quick-payment button on the till pays with its own mode: with no instalments yet the combo takes it and the
    ' instalment is made in it; over existing instalments, the warning not confirmed, mode and instalments stay.
    <Fact>
    Public Sub PagamentoRapidoUsaLaSuaModalita()
        Using r As New RispostaModali
            Dim articolo = PreparaArticolo("TVB-P1")
            Dim f As New VBTouch_Screen
            Try
                f.ValorizzaNumCol()
                f.Inizializza(8)
                f.NuovoDocumento()
                f.Show()
                f.VerificaTipologiaArt(articolo, 1, 1, False, 0D)
                f.cmbPagamento.SelectedValue = 11
                f.dgRatePagamenti.Rows.Clear()
                Dim modi = Function() f.dgRatePagamenti.Rows.Cast(Of DataGridViewRow)().Where(Function(x) Not x.IsNewRow).Select(Function(x) CInt(x.Cells("dgIDModPagamento").Value)).ToArray()
                f.InserisciPagamentorapido(9701)
                Assert.Equal({9701, 9701}, {CInt(f.cmbPagamento.SelectedValue)}.Concat(modi()).ToArray())
                f.InserisciPagamentorapido(11)
                Assert.Equal({9701, 9701}, {CInt(f.cmbPagamento.SelectedValue)}.Concat(modi()).ToArray())
            Finally
                f.Dispose()
            End Try
        End Using
    End Sub
End Class
