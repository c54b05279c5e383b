Imports System.Windows.Forms
Imports GalsaNor

' Sales documents, e-invoice XML, payments, accounting and RiBa, through the program's own
' modules as Form_Documenti, GenFattSelezionate, Form_Pagamento, PrimaNotaContabile and
' FrmEsportaRIBA call them. Codes/names start with "TDOC" so they don't meet other tests' data.
<Collection("Archivio")>
Public Class DocumentiTests

    Public Sub New()
        ' Set by PannelloPrincipale_Load at start (single company): where the program's settings file lives.
        strCartellaArchivio = "Configurazione"
    End Sub

    ' Header as Form_Documenti.Registra writes it (SQL_RegistraNuovoDoc), then the form's ID read-back.
    Friend Shared Function RegistraTestata(tipo As Integer, cod As String, idAnag As Integer, ragSoc As String, numero As Integer,
                                            imponibile As Decimal, iva As Decimal, Optional idModPag As Integer = 0, Optional serie As String = "TDOC") As Integer
        Dim numerazione = numero & "/" & serie
        SQL_RegistraNuovoDoc(tipo, cod, idAnag, 1, 1, ragSoc, "Via Roma 1", "Milano", "MI", "20100", "Italia", "01234567890", "",
                             "", "", "", "", "", "", 0, numero, serie, numerazione, 2026, New Date(2026, 3, 10), "Contanti", "", "Vendita",
                             "", "", "", "", 0, imponibile, iva, imponibile + iva, imponibile + iva, "", "", Nothing, "", idModPag, 0, 0, "", 0D, 0D, "",
                             0D, 0D, 0, 0, 0, 0, 0, 0D, imponibile + iva, 0D, False, "", Nothing, "", Nothing, Trim(_IdentificativoCASSA()), "10:00",
                             False, 0, False, False, 0, "", 0, 0, 0, 0D, 0D, False, "", "", "", 0)
        Return SQL_UltimoIDDocRegistrato(tipo, Trim(_IdentificativoCASSA()))
    End Function

    ' One row as ScriviNeiDettagli writes it (Sql_RegistraDettagliDoc).
    Friend Shared Sub RegistraRiga(idDoc As Integer, tipo As Integer, codArt As String, aliquota As Decimal, idCodIva As Integer,
                                    qta As Single, prezzo As Decimal, Optional idConto As Integer = 0, Optional idCentro As Integer = 0)
        Dim imponibile = CDec(qta) * prezzo
        Sql_RegistraDettagliDoc(idDoc, tipo, "TDOC", codArt, "Articolo " & codArt, "", "PZ", aliquota, qta, 1, prezzo, 0D, 0, 0, 0,
                                Math.Round(imponibile * aliquota / 100, 2), imponibile, 0, idCodIva, 2026, 0, 0, 0D, 0, False, 0, idConto, 0, 0,
                                True, False, "", Nothing, 0, 0, 0, 0, "", "", 0, "", Nothing, 0, 0, idCentro, False, 0, 0D, 0D, False, False,
                                imponibile, 0, 0, 0, "", "", 0, "", Nothing, 0, 0, 0, 0, 0, 0, 0)
    End Sub

    ' Job: a DDT with two rows saved and read back; the VAT summary groups the rows by rate.
    <Fact>
    Public Sub DDTRegistratoConRigheERiepilogoIva()
        Using r As New RispostaModali
            Dim id = RegistraTestata(1, "", 0, "TDOC Cliente DDT", 9101, 150D, 23D)
            Assert.True(id > 0)
            RegistraRiga(id, 1, "TDOC-A", 22D, 1, 2, 50D)
            RegistraRiga(id, 1, "TDOC-B", 10D, 2, 1, 50D)
            RegistraRiga(id, 1, "TDOC-C", 22D, 1, 1, 0D)

            Dim testata = cl._DataSet("SELECT * FROM TabDocumenti WHERE IDDocumento = " & id, "TabDocumenti").Tables(0).Rows(0)
            Assert.Equal("9101/TDOC", testata("Numerazione").ToString)
            Assert.Equal(173D, CDec(testata("TotaleIvato")))
            Assert.Equal(New Date(2026, 3, 10), CDate(testata("DataDocumento")).Date)
            Assert.StartsWith(DSFiltraDescrDocumento(1), testata("DescrizioneDoc").ToString)

            Dim righe = SQL_DSTabDocumentoDettaglio("WHERE IDDocumento = " & id, "IDRiga").Tables(0)
            Assert.Equal(3, righe.Rows.Count)
            Assert.Equal("TDOC-A", righe.Rows(0)("CodiceArticolo").ToString)
            Assert.Equal(100D, CDec(righe.Rows(0)("TotaleImponibile")))

            Dim riep = SQL_DSSommaAliquotaIVA(id).Tables(0)
            Assert.Equal(2, riep.Rows.Count)
            Assert.Equal(22D, CDec(riep.Rows(0)("AliquotaIVA")))
            Assert.Equal(100D, CDec(riep.Rows(0)("TotaleImponibile")))
            Assert.Equal(22D, CDec(riep.Rows(0)("TotaleImposta")))
            Assert.Equal(5D, CDec(riep.Rows(1)("TotaleImposta")))
            Assert.Empty(r.Testi)
        End Using
    End Sub

    ' Job: a DDT saved in Form_Documenti as the panel opens it, with the same article subject to tax deduction (its
    ' stock unloaded at the list price) on two rows of 2 and 5: each row's movement keeps its own total at list 1's 10.
    <Fact>
    Public Sub DDTStessoArticoloConDetrazioneSuDueRighe()
        ArticoliMagazzinoTests.ParametriAzienda()
        Dim clsS As New ClScrittureContabili : clsS.Update_Contabilità()
        Dim scheda = AnagraficheTests.RegistraNominativo(1, "TDOC-C9105", "TDOC Cliente Detrazione", "01234567897")
        Dim idAnag = CInt(scheda.txtIDAnagrafica.Text)
        scheda.Close()
        Dim idArt = ArticoliMagazzinoTests.RegistraArticolo("TDOC-DF", "Condizionatore TDOC", "", 1, 0)
        cl._sql_comando("UPDATE ARTICOLI SET SoggDetrFiscale = 1, ScaricaPrzListinoConDetrFisc = 1 WHERE IDArticolo = " & idArt)
        Dim idIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM TabellaCodiciIva WHERE CodiceIva = 'i22'", Nothing)
        cl._sql_comando("INSERT INTO TabListiniPrezzi (IDListino, IDArticolo, Prezzo, PrezzoIvato, percRicarico, sconto1, ImportoFisso, IDCodiceIva, IDPrzBase, AggAutomDaPrzBase, PrzBaseSelezionato) " &
                        "VALUES (1, " & idArt & ", 10, 12.2, 0, 0, 0, " & idIva & ", 0, 0, 0)")
        Using r As New RispostaModali, d As New Form_Documenti With {.Owner = New Form}
            d.SelezionaTipoDoc(1, Nothing) : d.NuovoDocumento() : d.Show()
            d.FiltraDatiCliente(idAnag)
            For Each qta In {2, 5}
                d.InserisciArticoloInRiga(qta, 1, idArt, "", Nothing, 0, 0, "", "", 0, "", Nothing, 0)
            Next
            ' The archive's cash payment (TabModalitaPagamento 11).
            d.cmbPagamento.SelectedValue = 11
            PagamentiCassaTabelleTests.Esegui(d, "btnRegistra_Click", EventArgs.Empty)
            Dim id = CInt(Val(d.txtIDDoc.Text))
            Assert.True(id > 0, String.Join(" | ", r.Testi))
            Dim totali = cl._DataSet("SELECT ImportoTotale FROM MovimentazioneArticoli WHERE IDDocumento = " & id & " ORDER BY Scaricato", "M").Tables(0)
            Assert.Equal({20D, 50D}, totali.Rows.Cast(Of DataRow)().Select(Function(x) CDec(x("ImportoTotale"))).ToArray())
        End Using
        ' The demo version's contact limit counts every row: the customer is not left for other tests.
        cl._sql_comando("DELETE FROM ANAGRAFICA WHERE IDAnagrafica = " & idAnag)
    End Sub

    ' Job: a purchase voucher read by its barcode (InserisciBuonoInRiga, as the barcode box does for a voucher) in a
    ' DDT after two articles picked together in the article list (each ticked one held in CollectionArtInDoc): the
    ' voucher's own row, the third, is the read-only orange one; the article rows are left as they were. Then, with
    ' VAT-inclusive entry, the first row's gross typed as 100 in the service dialog (frmModServizi, seeded as the
    ' grid's double click seeds it) keeps its four-decimal net, 81,9672.
    <Fact>
    Public Sub BuonoDopoArticoliSceltiInsiemeEvidenziato()
        ArticoliMagazzinoTests.ParametriAzienda()
        Dim scheda = AnagraficheTests.RegistraNominativo(1, "TDOC-C9106", "TDOC Cliente Buono", "01234567897")
        Dim idAnag = CInt(scheda.txtIDAnagrafica.Text)
        scheda.Close()
        Dim idIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM TabellaCodiciIva WHERE CodiceIva = 'i22'", Nothing)
        cl._sql_comando("INSERT INTO TabRegBuonoAcquisti (IDAnagrafica, Data, Barcode, IDCodiceIva, AliquotaIva, TotaleCredito, TotaleCreditoIvato, TotaleResiduo, TotaleResiduoIvato) " &
                        "VALUES (" & idAnag & ", '2026-03-10', 'TDOC-BUONO-9106', " & idIva & ", 22, 50, 61, 50, 61)")
        Try
            Using r As New RispostaModali, d As New Form_Documenti With {.Owner = New Form}
                d.SelezionaTipoDoc(1, Nothing) : d.NuovoDocumento() : d.Show()
                d.FiltraDatiCliente(idAnag)
                CollectionArtInDoc.Clear()
                For Each codice In {"TDOC-B1", "TDOC-B2"}
                    Dim id = ArticoliMagazzinoTests.RegistraArticolo(codice, "Articolo " & codice, "", 1, 0)
                    CollectionArtInDoc.Add(id, CStr(id))
                Next
                d.AggiornaDataGrid(1, 1, CInt(CollectionArtInDoc(1)))
                d.InserisciBuonoInRiga("TDOC-BUONO-9106")
                Dim righe = d.dgDettagli.Rows.Cast(Of DataGridViewRow)().ToArray()
                Assert.Equal({False, False, True}, righe.Select(Function(x) x.ReadOnly).ToArray())
                Assert.Equal({False, False, True}, righe.Select(Function(x) x.DefaultCellStyle.BackColor = Drawing.Color.Orange).ToArray())
                Assert.Equal({0, 0, cl._sqlScalar_int("SELECT IDBuono FROM TabRegBuonoAcquisti WHERE Barcode = 'TDOC-BUONO-9106'", Nothing)},
                             righe.Select(Function(x) Convert.ToInt32(x.Cells("colIDBuono").Value)).ToArray())

                d.opzInsPrzIvato.Checked = True
                Using s As New frmModServizi With {.Owner = d, ._numRIga = 0, .strDescrizione = "Servizio TDOC", .intIDCOdIva = idIva,
                                                    .valImporto = CDec(d.dgDettagli("PrzUnit4dec", 0).Value)}
                    s.Show()
                    s.txtImportoIvato.Text = "100"
                    PagamentiCassaTabelleTests.Esegui(s, "txtImportoIvato_LostFocus")
                    s.btnUpdate.PerformClick()
                End Using
                Assert.Equal(81.9672D, CDec(d.dgDettagli("PrzUnit4dec", 0).Value))
            End Using
        Finally
            CollectionArtInDoc.Clear()
            cl._sql_comando("DELETE FROM ANAGRAFICA WHERE IDAnagrafica = " & idAnag)
        End Try
    End Sub

    ' Job: instalments of an invoice written to the due-date table (TabPagamenti) as Form_Pagamento does.
    <Fact>
    Public Sub RatePagamentoRegistrateNelloScadenzario()
        Using r As New RispostaModali
            Dim id = RegistraTestata(2, "FIMM", 0, "TDOC Cliente Rate", 9102, 200D, 44D)
            For Each rata In {New Date(2026, 4, 30), New Date(2026, 5, 31)}
                Dim idPag = SQL_RegistraPagamenti(0, "RiBa 30/60", rata, 122D, False, True, False, 2, "Fattura", id, "9102/TDOC",
                                                  New Date(2026, 3, 10), 244D, 0, "TDOC Cliente Rate", "", Nothing, 122D, 0D, 0, False,
                                                  0, 0, "", "", 1, False, "", "RB", Nothing, False, False)
                Assert.True(idPag > 0)
            Next
            Dim rate = cl._DataSet("SELECT * FROM TabPagamenti WHERE IDDocumento = " & id & " ORDER BY DataScadenzaRata", "TabPagamenti").Tables(0)
            Assert.Equal(2, rate.Rows.Count)
            Assert.Equal(244D, rate.Rows.Cast(Of DataRow)().Sum(Function(x) CDec(x("ImportoRata"))))
            Assert.Equal(New Date(2026, 5, 31), CDate(rate.Rows(1)("DataScadenzaRata")).Date)
            Assert.False(CBool(rate.Rows(0)("Saldato")))
            Assert.Empty(r.Testi)
        End Using
    End Sub

    ' Job: a DDT whose header has no user and no expense (NULL columns, as an older release left them) opens
    ' for viewing with its data, no expense and no error.
    <Fact>
    Public Sub DocumentoSenzaSpesaEUtenteSiApre()
        Using r As New RispostaModali
            Dim id = RegistraTestata(1, "", 0, "TDOC Cliente Nulli", 9104, 10D, 2.2D)
            cl._sql_comando("UPDATE TabDocumenti SET IDUtente = NULL, IDDestinazione = NULL, IDSpesaDoc = NULL, DescrizioneSpesa = NULL, " &
                            "PrezzoSpesa = NULL, AliqIVASpesa = NULL WHERE IDDocumento = " & id, "")
            Using d As New Form_Documenti With {.Owner = New Form, .Registra = False}
                d.SelezionaTipoDoc(1, Nothing) : d.PulisciCampi()
                d.VIsualizzaDocumento(id)
                Assert.Equal("TDOC Cliente Nulli", Trim(d.txtRagSoc_D.Text))
                Assert.Equal("0", d.txtIdSpesa.Text)
                Assert.Equal("", d.txtSpesa.Text)
            End Using
        End Using
    End Sub

    ' Job: on an archive without a chart of accounts, Update_Contabilità (run by the main panel)
    ' makes it; a second run adds nothing; a double entry in the journal balances and is removed by document.
    <Fact>
    Public Sub PianoDeiContiEPrimaNota()
        Using r As New RispostaModali
            Dim cont As New ClScrittureContabili
            cont.Update_Contabilità()
            For Each t In {"PianoConti_B", "PianoConti_C", "PianoConti_D", "TabLibroGiornale", "TabContiPredefiniti"}
                Assert.True(verificaEsistTabellaInDB(t) = 1, t & " | " & String.Join(" | ", r.Testi))
            Next
            Dim nB = cl._sqlScalar_int("SELECT COUNT(*) FROM PianoConti_B", Nothing)
            Dim nD = cl._sqlScalar_int("SELECT COUNT(*) FROM PianoConti_D", Nothing)
            Assert.Equal(13, nB)
            cont.Update_Contabilità()
            Assert.Equal(nD, cl._sqlScalar_int("SELECT COUNT(*) FROM PianoConti_D", Nothing))
            Assert.True(cont.idVenditaMerce() > 0)
            Assert.True(cont.idCreditoVsCliente() > 0)

            cont.IDDocumento = 990101
            cont.Anno = 2026
            cont.DataReg = New Date(2026, 3, 10)
            cont.DataDoc = New Date(2026, 3, 10)
            cont.Tipologia = "FV"
            cont.NProgr = "1"
            cont.IDConto = cont.idCreditoVsCliente()
            cont.Dare = 122D
            cont.Avere = 0D
            cont.RegIn_TabLibroGiornale()
            cont.IDConto = cont.idVenditaMerce()
            cont.Dare = 0D
            cont.Avere = 122D
            cont.RegIn_TabLibroGiornale()
            Dim dare = cl._sqlScalar_dec("SELECT SUM(Dare) FROM TabLibroGiornale WHERE IDDocumento = 990101")
            Dim avere = cl._sqlScalar_dec("SELECT SUM(Avere) FROM TabLibroGiornale WHERE IDDocumento = 990101")
            Assert.Equal(122D, dare)
            Assert.Equal(dare, avere)
            cont.DelIn_TabLIbroGiornale()
            Assert.Equal(0, cl._sqlScalar_int("SELECT COUNT(*) FROM TabLibroGiornale WHERE IDDocumento = 990101", Nothing))
            Assert.Empty(r.Testi)
        End Using
    End Sub

    ' Job: the ledger (FrmGestPartite, "Avvia elaborazione") of two customers and of one supplier, each with an
    ' invoice and a paid instalment in the year: its three background stages list the documents, the payments
    ' and the balance.
    <Fact>
    Public Sub PartitarioClientiEFornitori()
        Dim conti As New List(Of Integer)
        For Each c In {("TDOC Partite Uno", 1, 2, 1220D, 500D), ("TDOC Partite Due", 1, 2, 610D, 610D), ("TDOC Partite Forn", 2, 3, 366D, 200D)}
            cl._sql_comando("INSERT INTO ANAGRAFICA (DescrizioneNominativo, TipoContatto) VALUES ('" & c.Item1 & "', " & c.Item2 & ")")
            conti.Add(cl._sqlScalar_int("SELECT MAX(IDAnagrafica) FROM ANAGRAFICA", Nothing))
            Dim idDoc = RegistraTestata(c.Item3, "FIMM", conti.Last(), c.Item1, 9400 + conti.Count, c.Item4, 0D)
            Dim idPag = SQL_RegistraPagamenti(0, "Contanti", New Date(2026, 3, 10), c.Item5, True, c.Item2 = 1, c.Item2 = 2, c.Item3, "Fattura", idDoc, "TDOC",
                                              New Date(2026, 3, 10), c.Item4, conti.Last(), c.Item1, "Cassa", New Date(2026, 3, 10), 0D, c.Item5, 390, False,
                                              0, 0, "", "", c.Item2, False, "", "Contanti", Nothing, False, False)
            InsPrimaNota(idPag, 0, c.Item5, idDoc, New Date(2026, 3, 10))
        Next
        For Each cliente In {True, False}
            Dim f As New FrmGestPartite
            Using r As New RispostaModali
                f.Show()
                If Not cliente Then f.opzFornitore.PerformClick()
                f.dteDataRif.Value = New Date(2026, 12, 31)
                f.btnAvviaElab.PerformClick()
                StatisticheTests.Attendi(Function() f.dgReport.DataSource IsNot Nothing, 60)
                Dim righe = f.dgReport.Rows.Cast(Of Windows.Forms.DataGridViewRow)().Select(Function(x) String.Join("|", x.Cells.Cast(Of Windows.Forms.DataGridViewCell)().Select(Function(y) y.Value))).ToList()
                For Each conto In If(cliente, {(conti(0), 720D), (conti(1), 0D)}, {(conti(2), -166D)})
                    Dim mie = righe.Where(Function(x) x.StartsWith(conto.Item1 & "|")).ToList()
                    ' Opening, invoice, payment, the totals' labels and the totals with the balance.
                    Assert.Equal(5, mie.Count)
                    Assert.EndsWith(Format(conto.Item2, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta())), mie.Last())
                Next
                Assert.Empty(r.Testi)
                f.Close()
            End Using
        Next
    End Sub

    ' Job: a down payment (Acconto) paid, as frmImpostaPagato writes it (InsPrimaNota), is described "Acconto Incasso - ...";
    ' its state changed with no AccreditoIn (Sql_ModificaStatoPagamentoInPrimaNOtaContabile) updates the entry, income and expense.
    <Fact>
    Public Sub AccontoInPrimaNotaEStatoSenzaAccreditoIn()
        Using r As New RispostaModali
            cl._sql_comando("INSERT INTO ANAGRAFICA (DescrizioneNominativo, TipoContatto) VALUES ('TDOC Acconto', 1)")
            Dim idAnag = cl._sqlScalar_int("SELECT MAX(IDAnagrafica) FROM ANAGRAFICA", Nothing)
            Dim idDoc = RegistraTestata(2, "FIMM", idAnag, "TDOC Acconto", 9431, 500D, 0D)
            Dim idPag = SQL_RegistraPagamenti(0, "Contanti", New Date(2026, 3, 10), 200D, True, True, False, 2, "Fattura", idDoc, "TDOC",
                                              New Date(2026, 3, 10), 500D, idAnag, "TDOC Acconto", "", New Date(2026, 3, 10), 0D, 200D, 390, False,
                                              0, 0, "", "", 1, True, "", "Contanti", Nothing, False, False)
            InsPrimaNota(idPag, 0, 200D, idDoc, New Date(2026, 3, 10))
            Dim filtro = " FROM TabPrimaNotaContabile WHERE IDDocumento = " & idDoc & " AND IDPagamento = " & idPag
            Assert.StartsWith("Acconto Incasso - ", cl.sqlScalar_str("SELECT Operazione" & filtro))
            Assert.True(Sql_ModificaStatoPagamentoInPrimaNOtaContabile("", New Date(2026, 3, 12), 150D, "Entrata", idDoc, idPag))
            Assert.Equal(150D, cl._sqlScalar_dec("SELECT Entrate" & filtro))
            Assert.True(Sql_ModificaStatoPagamentoInPrimaNOtaContabile("", New Date(2026, 3, 12), 120D, "Uscita", idDoc, idPag))
            Assert.Equal(120D, cl._sqlScalar_dec("SELECT Uscite" & filtro))
            Assert.Empty(r.Testi)
        End Using
    End Sub

    ' Job: the ledger (FrmGestPartite) of two customers, each with a 1000 invoice before the period: one has a cash-book entry in
    ' the period with both an incoming 500 and an outgoing 100, the other a refund of 100 paid out before the period. The entry
    ' is listed and counted (1000 + 100 - 500), and the refund raises the opening balance as its Dare does in the report (1100).
    <Fact>
    Public Sub PartitarioIncassoConUsciteERimborsoPrimaDelPeriodo()
        Dim conti As New List(Of Integer)
        For Each c In {("TDOC Partite Misto", 9421, New Date(2026, 9, 10), 500D, 100D), ("TDOC Partite Rimborso", 9422, New Date(2026, 4, 10), 0D, 100D)}
            cl._sql_comando("INSERT INTO ANAGRAFICA (DescrizioneNominativo, TipoContatto) VALUES ('" & c.Item1 & "', 1)")
            conti.Add(cl._sqlScalar_int("SELECT MAX(IDAnagrafica) FROM ANAGRAFICA", Nothing))
            Dim idDoc = RegistraTestata(2, "FIMM", conti.Last(), c.Item1, c.Item2, 1000D, 0D)
            cl._ExecuteNonQueryParam("INSERT INTO TabPrimaNotaContabile (Data, Entrate, Uscite, IDDocumento, IDAnagrafica, Operazione, Note) " &
                                     "VALUES (@Data, @Entrate, @Uscite, @IDDocumento, @IDAnagrafica, 'Pagamento', 'TDOC')",
                New Dictionary(Of String, Object) From {{"@Data", c.Item3}, {"@Entrate", c.Item4}, {"@Uscite", c.Item5}, {"@IDDocumento", idDoc}, {"@IDAnagrafica", conti.Last()}}, "")
        Next
        Dim f As New FrmGestPartite
        Using r As New RispostaModali
            f.Show()
            f.dteDataRif.Value = New Date(2027, 6, 30)
            f.btnAvviaElab.PerformClick()
            StatisticheTests.Attendi(Function() f.dgReport.DataSource IsNot Nothing, 60)
            Dim righe = f.dgReport.Rows.Cast(Of Windows.Forms.DataGridViewRow)().Select(Function(x) String.Join("|", x.Cells.Cast(Of Windows.Forms.DataGridViewCell)().Select(Function(y) y.Value))).ToList()
            For Each conto In {(conti(0), 4, 600D), (conti(1), 3, 1100D)}
                Dim mie = righe.Where(Function(x) x.StartsWith(conto.Item1 & "|")).ToList()
                Assert.Equal(conto.Item2, mie.Count)
                Assert.EndsWith(Format(conto.Item3, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta())), mie.Last())
            Next
            Assert.Empty(r.Testi)
            f.Close()
        End Using
    End Sub

    ' Job: the DATEV export list (FrmEsportaDocXDatev as ApriFormExportDatev opens it), Per Anno on a past year:
    ' the issued credit notes of that year, of the current company only.
    <Fact>
    Public Sub DatevElencaDocumentiDellAnnoEDellAzienda()
        Using r As New RispostaModali
            Dim nostra = RegistraTestata(12, "TDOC", 0, "TDOC Datev Nostra", 9201, 10D, 2D)
            Dim altra = RegistraTestata(12, "TDOC", 0, "TDOC Datev Altra", 9202, 10D, 2D)
            cl._sql_comando("UPDATE TabDocumenti SET DataDocumento = '2025-03-10' WHERE IDDocumento IN (" & nostra & ", " & altra & ")")
            cl._sql_comando("UPDATE TabDocumenti SET IDAzienda = " & (intIDAziendaCorrente + 1) & " WHERE IDDocumento = " & altra)
            Dim f As New FrmEsportaDocXDatev
            f.ApriTipoArchivio(12)
            Dim ds = f.DSDocExportDatev(12, "PerAnno", "", "", "", Date.Today, Date.Today, 2025, 0, Nothing, "", "", "", "")
            Dim ids = ds.Tables(0).Rows.Cast(Of DataRow)().Select(Function(x) CInt(x("IDDocumento"))).ToList()
            Assert.Contains(nostra, ids)
            Assert.DoesNotContain(altra, ids)
            f.Close()
        End Using
    End Sub

    ' Job: the RiBa file as FrmEsportaRIBA.GeneraInvio writes it: IB, one 14..70 group per bill, EF;
    ' every record 120 characters, EF counts the bills, their total in cents and all records.
    <Fact>
    Public Sub RibaRecordDa120ETotali()
        Dim riba As New DatiCbiRiba With {.AbiAzienda = "03069", .CabAzienda = "09606", .CodiceSia = "A1B2C",
            .CodificaFiscale = "01234567890", .ContoAzienda = "000000123456", .DataCreazione = New Date(2026, 3, 10),
            .DataAutorizzazione = New Date(2026, 3, 10), .DescrizioneAzienda = "TDOC Azienda", .RagioneSociale = "TDOC Azienda",
            .NomeSupporto = "", .NumeroAutorizzazione = "", .ProvinciaFinanza = ""}
        Dim righe As New List(Of String) From {riba.RecordIB()}
        For Each importo In {100.5D, 49.5D}
            riba.AbiCliente = "01005" : riba.CabCliente = "01600" : riba.CapDebitore = "20100"
            riba.DescrizioneDebitore = "TDOC Cliente con un nome molto lungo che supera i sessanta caratteri del campo"
            riba.IndirizzoDebitore = "Via Roma 1" : riba.LocalitaDebitore = "Milano" : riba.ProvinciaDebitore = "MI"
            riba.DataScadenza = New Date(2026, 4, 30) : riba.Importo = importo : riba.TipoCodice = 4
            riba.RiferimentoDebito = "Fattura 9102 Del 10/03/2026"
            righe.AddRange({riba.Record14(), riba.Record20(), riba.Record30(), riba.Record40(), riba.Record50(), riba.Record51(), riba.Record70()})
        Next
        righe.Add(riba.RecordEF())
        Assert.All(righe, Sub(x) Assert.Equal(120, x.Length))
        Assert.Equal(" 14", righe(1).Substring(0, 3))
        Assert.Equal("0000002", righe(8).Substring(3, 7))
        Dim ef = righe.Last()
        Assert.Equal(" EF", ef.Substring(0, 3))
        Assert.Equal("0000002", ef.Substring(45, 7))                 ' dispositions
        Assert.Equal("000000000015000", ef.Substring(52, 15))       ' total in cents
        Assert.Equal("0000016", ef.Substring(82, 7))                 ' records, EF included
    End Sub

    ' Job: the e-invoice XML of an invoice, as GenFattSelezionate's generation does it
    ' (DatiFattura, TabElencoFatturePA, WriteXML): a FatturaPA file with seller, buyer, lines and VAT summary.
    <Fact>
    Public Sub FatturaElettronicaXML()
        Using r As New RispostaModali
            ' The seller: the archive's own company, with its data as saved in the settings.
            cl._sql_comando("UPDATE AZIENDA SET Denominazione = 'TDOC Azienda', PartitaIVA = '01234567890', CodiceFiscale = '01234567890', Indirizzo = 'Via Po 2', " &
                            "Città = 'Torino', Cap = '10100', Provincia = 'TO', Nazione = 'Italia', CodStato = 'IT', CodRegimeFiscale = 'RF01' WHERE IDAzienda = " & intIDAziendaCorrente)
            ' The buyer's kind of subject; its nation, Italia, is one of the archive's own (script\CodAT).
            cl._sql_comando("INSERT INTO Tab_TipologiaSoggetto (Descrizione, Note) VALUES ('Società', 'TDOC')")
            Dim idTipologia = cl._sqlScalar_int("SELECT MAX(IDTipologia) FROM Tab_TipologiaSoggetto WHERE Note = 'TDOC'", Nothing)
            cl._sql_comando("INSERT INTO ANAGRAFICA (DescrizioneNominativo, Piva, CodiceFiscale, Indirizzo, Città, Provincia, Cap, Nazione, CodUfficioPA, IDTipologia) " &
                            "VALUES ('TDOC Cliente XML', '09876543217', '09876543217', 'Via Roma 1', 'Milano', 'MI', '20100', 'Italia', 'ABC1234', " & idTipologia & ")")
            Dim idAnag = cl._sqlScalar_int("SELECT MAX(IDAnagrafica) FROM ANAGRAFICA WHERE DescrizioneNominativo = 'TDOC Cliente XML'", Nothing)
            ' Cash payment, with its FatturaPA code, as set in the payment tables.
            cl._sql_comando("INSERT INTO TabCodificaFattPA (Codifica, Descrizione, TipoCodifica) VALUES ('MP01', 'Contanti', 'MP')")
            cl._sql_comando("INSERT INTO TabModalitaPagamento (IDModPagamento, TipoPagamento, descrizione) VALUES (9901, 'Contanti', 'TDOC Contanti')")
            Dim id = RegistraTestata(2, "FIMM", idAnag, "TDOC Cliente XML", 9103, 150D, 27D, 9901)
            RegistraRiga(id, 2, "TDOC-X", 22D, 1, 1, 100D)
            RegistraRiga(id, 2, "TDOC-Y", 10D, 2, 1, 50D)
            ' The e-invoice row Form_Documenti.RegistraInTabElencoFatturePA writes for a new invoice.
            Dim oggi = Date.Today
            Dim gen As New GenFattSelezionate
            gen.clFatt.RegistrafatturaPA(id, "Fattura Immediata", New Date(2026, 3, 10), "9103", False, False, oggi, oggi, 0, "", "", "", "",
                                         "TP02", "", "I", "", "", "", "", "", "FPR12", "EUR", "", 0D, "", 0D, 0D, 0D, 0D, "", "", "", "", "TD01")
            Dim progressivo = cl._sqlScalar_int("SELECT NumProgressivo FROM TabElencoFatturePA WHERE IDDocumento = " & id, Nothing)

            gen.CollectionDocSelect.Add(CStr(id))
            ' The Save button's checks (ControllaDatiXML) stand behind the licence; past it they make the XML folder.
            IO.Directory.CreateDirectory(Trim(_pathFileFattPA()))
            ' The generation as the worker runs it (the form's Save button starts it).
            Dim lavoro = GetType(GenFattSelezionate).GetMethod("BackGroundWorkerFatt_DoWork", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            lavoro.Invoke(gen, {gen.BackGroundWorkerFatt, New System.ComponentModel.DoWorkEventArgs(Nothing)})

            Dim file = Trim(_pathFileFattPA()) & "\" & "IT01234567890_" & progressivo.ToString("00000") & ".xml"
            Dim log = IO.Path.Combine(pathCartellaConfig(), "FileLog", "ErrFatturaElettr.log")
            Assert.True(IO.File.Exists(file), String.Join(" | ", r.Testi) & If(IO.File.Exists(log), IO.File.ReadAllText(log), ""))
            Dim x As New Xml.XmlDocument
            x.Load(file)
            Dim ns As New Xml.XmlNamespaceManager(x.NameTable)
            ns.AddNamespace("p", "http://ivaservizi.agenziaentrate.gov.it/docs/xsd/fatture/v1.2")
            Dim radice = x.DocumentElement
            Assert.Equal("p:FatturaElettronica", radice.Name)
            Assert.Equal("FPR12", radice.GetAttribute("versione"))
            Assert.Equal("01234567890", radice.SelectSingleNode("FatturaElettronicaHeader/CedentePrestatore/DatiAnagrafici/IdFiscaleIVA/IdCodice").InnerText)
            Assert.Equal("ABC1234", radice.SelectSingleNode("FatturaElettronicaHeader/DatiTrasmissione/CodiceDestinatario").InnerText)
            Assert.Equal("09876543217", radice.SelectSingleNode("FatturaElettronicaHeader/CessionarioCommittente/DatiAnagrafici/IdFiscaleIVA/IdCodice").InnerText)
            Assert.Equal("IT", radice.SelectSingleNode("FatturaElettronicaHeader/CessionarioCommittente/DatiAnagrafici/IdFiscaleIVA/IdPaese").InnerText)
            Assert.Equal("TDOC Cliente XML", radice.SelectSingleNode("FatturaElettronicaHeader/CessionarioCommittente/DatiAnagrafici/Anagrafica/Denominazione").InnerText)
            Assert.Equal("TD01", radice.SelectSingleNode("FatturaElettronicaBody/DatiGenerali/DatiGeneraliDocumento/TipoDocumento").InnerText)
            Assert.Equal(2, radice.SelectNodes("FatturaElettronicaBody/DatiBeniServizi/DettaglioLinee").Count)
            Dim riep = radice.SelectNodes("FatturaElettronicaBody/DatiBeniServizi/DatiRiepilogo")
            Assert.Equal(2, riep.Count)
            Dim imponibili = riep.Cast(Of Xml.XmlNode)().Sum(Function(n) Decimal.Parse(n.SelectSingleNode("ImponibileImporto").InnerText, Globalization.CultureInfo.InvariantCulture))
            Dim imposte = riep.Cast(Of Xml.XmlNode)().Sum(Function(n) Decimal.Parse(n.SelectSingleNode("Imposta").InnerText, Globalization.CultureInfo.InvariantCulture))
            Assert.Equal(150D, imponibili)
            Assert.Equal(27D, imposte)
            Assert.True(cl.sqlScalar_bit("SELECT XMLGenerato FROM TabElencoFatturePA WHERE IDDocumento = " & id))
        End Using
    End Sub

    ' Job: the optimized e-invoice XML of an invoice whose rows carry no withholding (CalcRitAcconto False) and
    ' a descriptive row before the last real row and one after it: no line is marked Ritenuta, and each text is kept.
    <Fact>
    Public Sub FatturaElettronicaXMLOttimizzataRigheDescrittive()
        Using r As New RispostaModali
            cl._sql_comando("UPDATE AZIENDA SET Denominazione = 'TDOC Azienda', PartitaIVA = '01234567890', CodiceFiscale = '01234567890', Indirizzo = 'Via Po 2', " &
                            "Città = 'Torino', Cap = '10100', Provincia = 'TO', Nazione = 'Italia', CodStato = 'IT', CodRegimeFiscale = 'RF01' WHERE IDAzienda = " & intIDAziendaCorrente)
            cl._sql_comando("INSERT INTO Tab_TipologiaSoggetto (Descrizione, Note) VALUES ('Società', 'TDOC2')")
            Dim idTipologia = cl._sqlScalar_int("SELECT MAX(IDTipologia) FROM Tab_TipologiaSoggetto WHERE Note = 'TDOC2'", Nothing)
            cl._sql_comando("INSERT INTO ANAGRAFICA (DescrizioneNominativo, Piva, CodiceFiscale, Indirizzo, Città, Provincia, Cap, Nazione, CodUfficioPA, IDTipologia) " &
                            "VALUES ('TDOC Cliente XML2', '09876543217', '09876543217', 'Via Roma 1', 'Milano', 'MI', '20100', 'Italia', 'ABC1234', " & idTipologia & ")")
            Dim idAnag = cl._sqlScalar_int("SELECT MAX(IDAnagrafica) FROM ANAGRAFICA WHERE DescrizioneNominativo = 'TDOC Cliente XML2'", Nothing)
            If cl._sqlScalar_int("SELECT COUNT(*) FROM TabCodificaFattPA WHERE Codifica = 'MP01'", Nothing) = 0 Then cl._sql_comando("INSERT INTO TabCodificaFattPA (Codifica, Descrizione, TipoCodifica) VALUES ('MP01', 'Contanti', 'MP')")
            cl._sql_comando("INSERT INTO TabModalitaPagamento (IDModPagamento, TipoPagamento, descrizione) VALUES (9902, 'Contanti', 'TDOC Contanti 2')")
            Dim id = RegistraTestata(2, "FIMM", idAnag, "TDOC Cliente XML2", 9104, 150D, 33D, 9902)
            RegistraRiga(id, 2, "TDOC-R1", 22D, 1, 1, 100D)
            RegistraRiga(id, 2, "TDOC-N1", 22D, 1, 1, 0D)
            RegistraRiga(id, 2, "TDOC-R2", 22D, 1, 1, 50D)
            RegistraRiga(id, 2, "TDOC-N2", 22D, 1, 1, 0D)
            Dim codici = {"TDOC-R1", "TDOC-N1", "TDOC-R2", "TDOC-N2"}
            For i = 0 To 3
                cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET CalcRitAcconto = 'False', nPos = " & (i + 1) & If(i Mod 2 = 1, ", IDTipologiaArticolo = 99", "") &
                                " WHERE IDDocumento = " & id & " AND CodiceArticolo = '" & codici(i) & "'")
            Next
            Dim oggi = Date.Today
            Dim gen As New GenFattSelezionate
            gen.clFatt.RegistrafatturaPA(id, "Fattura Immediata", New Date(2026, 3, 10), "9104", False, False, oggi, oggi, 0, "", "", "", "",
                                         "TP02", "", "I", "", "", "", "", "", "FPR12", "EUR", "", 0D, "", 0D, 0D, 0D, 0D, "", "", "", "", "TD01")
            ' The optimized file asks for the document's causal.
            cl._sql_comando("UPDATE TabElencoFatturePA SET CausaleFatturaPA = 'Vendita' WHERE IDDocumento = " & id)
            Dim progressivo = cl._sqlScalar_int("SELECT NumProgressivo FROM TabElencoFatturePA WHERE IDDocumento = " & id, Nothing)
            gen.CollectionDocSelect.Add(CStr(id))
            gen.chkFIleOttimizzato.Checked = True
            IO.Directory.CreateDirectory(Trim(_pathFileFattPA()))
            Dim file = Trim(_pathFileFattPA()) & "\" & "IT01234567890_" & progressivo.ToString("00000") & ".xml"
            If IO.File.Exists(file) Then IO.File.Delete(file)
            Dim lavoro = GetType(GenFattSelezionate).GetMethod("BackGroundWorkerFatt_DoWork", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            lavoro.Invoke(gen, {gen.BackGroundWorkerFatt, New System.ComponentModel.DoWorkEventArgs(Nothing)})

            Dim log = IO.Path.Combine(pathCartellaConfig(), "FileLog", "ErrFatturaElettr.log")
            Assert.True(IO.File.Exists(file), String.Join(" | ", r.Testi) & If(IO.File.Exists(log), IO.File.ReadAllText(log), ""))
            Dim x As New Xml.XmlDocument
            x.Load(file)
            Dim linee = x.DocumentElement.SelectNodes("FatturaElettronicaBody/DatiBeniServizi/DettaglioLinee")
            Assert.Equal(2, linee.Count)
            Assert.Empty(x.DocumentElement.SelectNodes("FatturaElettronicaBody/DatiBeniServizi/DettaglioLinee/Ritenuta").Cast(Of Xml.XmlNode)())
            Dim ultima = linee(1).SelectSingleNode("Descrizione").InnerText
            Assert.Contains("Articolo TDOC-N1", ultima)
            Assert.Contains("Articolo TDOC-R2", ultima)
            Assert.Contains("Articolo TDOC-N2", ultima)
        End Using
    End Sub

    ' Rule beneath the e-invoice data (ClDatiDocumento.AggiungiZeriIniziali): a whole number gets the zeros asked for
    ' before its digits, as a number with decimals does, and its minus sign is not counted as a digit.
    <Fact>
    Public Sub ZeriInizialiDiUnNumeroIntero()
        Dim c As New ClDatiDocumento
        Assert.Equal("000150", c.AggiungiZeriIniziali(150D, 3))
        Assert.Equal("-000150", c.AggiungiZeriIniziali(-150D, 3))
    End Sub

    ' Job: the chart of accounts' "Nuovo" with a base account as the current row (DlgTipoConto as the panel's menu opens it):
    ' RegistraConto opens with the row's section and type, and the account typed there is saved.
    <Fact>
    Public Sub NuovoContoDaUnContoBase()
        If verificaEsistTabellaInDB("PianoConti_B") = 0 Then Call New ClScrittureContabili().Update_Contabilità()
        Dim utentePrima = TabelleBaseTests.UtenteConTuttiIPrivilegi()
        Dim d As New DlgTipoConto With {.FormChiamante = New Form}
        d.VisualizzaDati(Nothing)
        d.Show()
        d.dgGrid.CurrentCell = d.dgGrid.Rows.Cast(Of DataGridViewRow)().First(Function(x) CStr(x.Cells("Descrizione").Value) = "Cassa").Cells("Descrizione")
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   Dim f = Application.OpenForms.OfType(Of RegistraConto)().FirstOrDefault(Function(x) x.Visible)
                                   If f Is Nothing Then Exit Sub
                                   t.Stop()
                                   f.txtCodConto1.Text = "TDC" : f.txtCodConto2.Text = "1" : f.txtDescrizione.Text = "TDOC Cassa negozio"
                                   f.BeginInvoke(New MethodInvoker(Sub() f.btnSalva.PerformClick()))
                               End Sub
            t.Start()
            Using r As New RispostaModali With {.Salta = GetType(RegistraConto)}
                d.Nuovo()
                Assert.Empty(r.Testi)
            End Using
        End Using
        d.Close()
        intIDUtenteConnesso = utentePrima
        Dim conto = cl._DataSet("SELECT * FROM Tab_TipoConto WHERE CodConto = 'TDC1'", "Tab_TipoConto").Tables(0).Rows.Cast(Of DataRow)().Single()
        Assert.Equal("TDOC Cassa negozio", conto("Descrizione"))
        Assert.Equal("PA", conto("A"))
        Assert.Equal("Patrimoniale", conto("SezioneBilancio"))
    End Sub

    ' Job: the VAT journal (PrimaNotaIVA, all periods) lists the sales invoices with their VAT due and the supplier
    ' invoice with its VAT to recover.
    <Fact>
    Public Sub PrimaNotaIvaConFattureEFatturaFornitore()
        RegistraTestata(2, "FIMM", 0, "TDOC Iva Uno", 9201, 100D, 22D)
        RegistraTestata(2, "FIMM", 0, "TDOC Iva Due", 9202, 250D, 25D)
        RegistraTestata(3, "", 0, "TDOC Iva Fornitore", 9203, 80D, 17.6D)
        Using r As New RispostaModali
            Dim f As New PrimaNotaIVA
            f.Show()
            f.opzTutti.Checked = True
            f.FiltraRecord()
            Dim righe = f.dgPrimaNota.Rows.Cast(Of DataGridViewRow)().Where(Function(x) CStr(x.Cells("Operazione").Value).Contains("TDOC Iva")).ToList()
            Assert.Equal({22D, 25D, 0D}, righe.Select(Function(x) CDec(x.Cells("col_IvaADebito").Value)))
            Assert.Equal({0D, 0D, 17.6D}, righe.Select(Function(x) CDec(x.Cells("col_IvaACredito").Value)))
            f.Close()
            Assert.Empty(r.Testi)
        End Using
    End Sub

    ' Rules of document numbering: the default series of each type (ModSQL_NumSecondariaDoc) and the next
    ' number, which continues the series of its type and year; invoices and credit notes share it when set.
    <Fact>
    Public Sub NumerazioneDocumenti()
        Using r As New RispostaModali
            Try
                cl._sql_comando("INSERT INTO TabNumerazioneSec (IDNumSec, Descrizione) VALUES (9801, 'TDNA')")
                cl._sql_comando("INSERT INTO TabNumerazioneSec (IDNumSec, Descrizione) VALUES (9802, 'TDNC')")
                cl._sql_comando("UPDATE TAB_PARAMETRI SET IDNumPredefDDTV = 9801, IDNumPredefNC = 9802, NumerazUgualFatt_NotaCredito = 'False'")
                Assert.Equal("TDNA", SQL_NumerazionePredef(1))
                Assert.Equal("TDNC", SQL_NumerazionePredef(12))

                RegistraTestata(1, "", 0, "TDOC Numerazione", 41, 0D, 0D, serie:="TDNA")
                Assert.Equal(42, SQL_NuovoNumeroDoc(2026, "TDNA", 1))
                Assert.Equal(1, SQL_NuovoNumeroDoc(2026, "TDNB", 1))
                Assert.Equal(1, SQL_NuovoNumeroDoc(2027, "TDNA", 1))
                Assert.Equal(1, SQL_NuovoNumeroDoc(2026, "TDNA", 12))

                RegistraTestata(2, "FIMM", 0, "TDOC Numerazione", 17, 0D, 0D, serie:="TDNA")
                cl._sql_comando("UPDATE TAB_PARAMETRI SET NumerazUgualFatt_NotaCredito = 'True'")
                Assert.Equal(18, SQL_NuovoNumeroDoc(2026, "TDNA", 12))
                RegistraTestata(12, "", 0, "TDOC Numerazione", 18, 0D, 0D, serie:="TDNA")
                Assert.Equal(19, SQL_NuovoNumeroDoc(2026, "TDNA", 2))
                Assert.Empty(r.Testi)
            Finally
                cl._sql_comando("UPDATE TAB_PARAMETRI SET IDNumPredefDDTV = NULL, IDNumPredefNC = NULL, NumerazUgualFatt_NotaCredito = NULL")
            End Try
        End Using
    End Sub

    ' Job: an invoice saved with the issued box ticked is stored as issued (DocEmesso), as FatturaEmessa runs after a save.
    <Fact>
    Public Sub FatturaEmessaSpuntataRegistrataComeEmessa()
        Using r As New RispostaModali, d As New Form_Documenti With {.Owner = New Form}
            Dim id = RegistraTestata(2, "FIMM", 0, "TDOC Cliente Emessa", 9103, 100D, 22D)
            d.SelezionaTipoDoc(2, "FIMM") : d.NuovoDocumento() : d.Show()
            d.txtIDDoc.Text = CStr(id)
            d.chkFattEmessa.Checked = True
            d.FatturaEmessa()
            Assert.True(cl.sqlScalar_bit("SELECT DocEmesso FROM TabDocumenti WHERE IDDocumento = " & id))
            Assert.Empty(r.Testi)
        End Using
    End Sub

    ' Job: taking an included document off one invoice removes that invoice's reference only; another
    ' invoice's saved reference to the same document stays.
    <Fact>
    Public Sub DocInclusoToltoDaUnaFatturaRestaNellAltra()
        Try
            For Each idFatt In {990201, 990202}
                cl._ExecuteNonQueryParam("INSERT INTO TabDocInclusiFatturePA (IDDocumento, IDDocIncluso, IDTipoDoc, DescrizioneDoc, NumDoc, DataDoc) VALUES (@f, 990299, 1, 'Doc. di trasporto', '1/TDOC', @d)",
                                         New Dictionary(Of String, Object) From {{"@f", idFatt}, {"@d", New Date(2026, 3, 10)}})
            Next
            Dim idRif = cl._sqlScalar_int("SELECT ID FROM TabDocInclusiFatturePA WHERE IDDocumento = 990201", Nothing)
            Using r As New RispostaModali, d As New Form_Documenti With {.Owner = New Form}
                d.SelezionaTipoDoc(2, "FIMM") : d.NuovoDocumento() : d.Show()
                Dim privato = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                GetType(Form_Documenti).GetMethod("InsIn_dgDocInclusiFattPA", privato).Invoke(d, {idRif, 990299, 1, "Doc. di trasporto", "1/TDOC", "10/03/2026", "", "", "", ""})
                GetType(Form_Documenti).GetMethod("EliminaInRiga_dgDocInclusiFattPA", privato).Invoke(d, {990299})
                Assert.Equal(0, d.dgDocInclusiFattPA.RowCount)
                Assert.Equal(0, cl._sqlScalar_int("SELECT COUNT(*) FROM TabDocInclusiFatturePA WHERE IDDocumento = 990201", Nothing))
                Assert.Equal(1, cl._sqlScalar_int("SELECT COUNT(*) FROM TabDocInclusiFatturePA WHERE IDDocumento = 990202 AND IDDocIncluso = 990299", Nothing))
                Assert.Empty(r.Testi)
            End Using
        Finally
            cl._sql_comando("DELETE FROM TabDocInclusiFatturePA WHERE IDDocIncluso = 990299", "")
        End Try
    End Sub

    ' Job: the invoices' default price list chosen in the settings (Form_Impostazioni) is kept
    ' when the invoice settings file was just made with its defaults.
    <Fact>
    Public Sub ListinoPredefinitoFattureSalvatoSuFileNuovo()
        IO.File.Delete(pathCartellaConfig() & "\configFattureV.xml")
        Mod_CreaFileCfgFatture.VerificaEsistenzaFileConfigFatture()
        Try
            Mod_CreaFileCfgFatture._Agg_IDListinoPredefInFatt(3)
            Assert.Equal(3, Mod_CreaFileCfgFatture._IDListinoPredefInFatt())
        Finally
            Mod_CreaFileCfgFatture._Agg_IDListinoPredefInFatt(1)
        End Try
    End Sub

    ' Job: an invoice whose header has no expense price, expense VAT rate or transport data (null
    ' columns) is still printed (the report parameters of Parametri_StampaFattura and of the
    ' invoice with transport sheet).
    <Fact>
    Public Sub FatturaSenzaSpesaETrasportoStampata()
        Using r As New RispostaModali
            ' The company named, as its registration leaves it.
            cl._sql_comando("UPDATE AZIENDA SET Denominazione = 'TDOC Azienda' WHERE Denominazione IS NULL", "")
            Dim id = RegistraTestata(2, "", 0, "TDOC Cliente senza spesa", 9131, 100D, 22D)
            RegistraRiga(id, 2, "TDOC-S", 22D, 1, 1, 100D)
            cl._sql_comando("UPDATE TabDocumenti SET PrezzoSpesa = NULL, AliqIVASpesa = NULL, CausaleTrasporto = NULL, SpedizioneMezzo = NULL, " &
                            "Vettore = NULL, Porto = NULL, ColliAspetto = NULL, Peso = NULL, ColliNum = NULL WHERE IDDocumento = " & id, "")
            Assert.NotNull(Parametri_StampaFattura(id, "FACC", False, 0, Nothing, False))
            Assert.NotNull(Parametri_StampaFACC_SkTrasporto(id, "FACC", False, 0))
        End Using
    End Sub

    ' Job: the rest of a partly paid installment settled in frmImpostaPagato (as Form_RiepilogoSaldo opens it for one row)
    ' on an invoice whose second installment is still open: the invoice counts the settled installment only and stays unpaid.
    <Fact>
    Public Sub SaldoRataConAccontoLasciaApertaLaFattura()
        Using r As New RispostaModali
            cl._sql_comando("INSERT INTO ANAGRAFICA (DescrizioneNominativo, TipoContatto) VALUES ('TDOC Due Rate', 1)")
            Dim idAnag = cl._sqlScalar_int("SELECT MAX(IDAnagrafica) FROM ANAGRAFICA", Nothing)
            Dim idDoc = RegistraTestata(2, "FIMM", idAnag, "TDOC Due Rate", 9432, 1000D, 0D)
            Dim idPag = SQL_RegistraPagamenti(0, "Contanti", New Date(2026, 4, 10), 600D, False, True, False, 2, "Fattura", idDoc, "TDOC",
                                              New Date(2026, 3, 10), 1000D, idAnag, "TDOC Due Rate", "Cassa", Nothing, 200D, 400D, 390, False,
                                              0, 0, "", "", 1, False, "", "Contanti", Nothing, False, False)
            SQL_RegistraPagamenti(0, "Contanti", New Date(2026, 5, 10), 400D, False, True, False, 2, "Fattura", idDoc, "TDOC",
                                  New Date(2026, 3, 10), 1000D, idAnag, "TDOC Due Rate", "Cassa", Nothing, 400D, 0D, 390, False,
                                  0, 0, "", "", 1, False, "", "Contanti", Nothing, False, False)
            Ins_TabPagamentiDettagliPerSaldo(idPag, New Date(2026, 4, 1), "Acconto / Contanti", 400D, idDoc)
            Dim selezione As New Collection
            selezione.Add(idPag)
            Dim f As New frmImpostaPagato
            f.PopolaTipoPagamentoFattPA()
            f.cmbTipoPagamento.Text = Nothing
            f._intIDpag = idPag
            f.CollectionPagSelect = selezione
            f.ImpostaPerSingoloPagamento()
            f.Show()
            f.opzRataSaldata.Checked = True
            f.cmbAccreditoIn.Text = "Cassa"
            If f.cmbTipoPagamento.Text = "" Then f.cmbTipoPagamento.SelectedIndex = 0
            f.btnConfermaPagato.PerformClick()
            Assert.Empty(r.Testi)
            Dim doc = cl._DataSet("SELECT * FROM TabDocumenti WHERE IDDocumento = " & idDoc, "TabDocumenti").Tables(0).Rows(0)
            Assert.Equal(600D, CDec(doc("TotaleSaldato")))
            Assert.Equal(400D, CDec(doc("TotaleSaldoResiduo")))
            Assert.False(CBool(doc("Pagato")))
        End Using
    End Sub

    ' Job: a commission saved as paid with no payment date opens in the payment dialog (frmLiquida) as paid.
    <Fact>
    Public Sub ProvvigioneLiquidataSenzaDataSiApre()
        SQL_Ins_Provvigioni(0, 0, 0, "TDOC Agente", "TDOC Cliente", 2, "TDOC 9105", New Date(2026, 3, 10), 12.2D, 2.2D, 10D, 1D, True, Nothing, "", 0D, "")
        Using f As New frmLiquida
            f.LiquidaProvv(cl._sqlScalar_int("SELECT MAX(IDElencoProvv) FROM ElencoProvvigioni", Nothing))
            Assert.True(f.opzLiquidata.Checked)
        End Using
    End Sub

    ' Job: a DDT in Form_Documenti as the panel opens it, with an agent (CaricaDatiAgente) paid by a commission category
    ' holding two fixed-amount rules, goods of category A and then a row discount of at least 10: "Applica" adds 2 x 3
    ' for the category A article and 5 x 2 for the other one, whose row has a discount of 10, so 16.
    <Fact>
    Public Sub ProvvigioneFissaDaDueRegoleDellaCategoria()
        ArticoliMagazzinoTests.ParametriAzienda()
        For Each nome In {"TDOC Categoria A", "TDOC Categoria B"}
            cl._sql_comando("INSERT INTO CATEGORIE (IDAzienda, categoria) VALUES (" & intIDAziendaCorrente & ", '" & nome & "')")
        Next
        Dim catA = cl._sqlScalar_int("SELECT MAX(IDcategorie) FROM CATEGORIE WHERE categoria = 'TDOC Categoria A'", Nothing)
        Dim catB = cl._sqlScalar_int("SELECT MAX(IDcategorie) FROM CATEGORIE WHERE categoria = 'TDOC Categoria B'", Nothing)
        Dim artA = ArticoliMagazzinoTests.RegistraArticolo("TDOC-PA", "TDOC Provvigione A", "", 1, 0, catA)
        Dim artB = ArticoliMagazzinoTests.RegistraArticolo("TDOC-PB", "TDOC Provvigione B", "", 1, 0, catB)
        cl._sql_comando("UPDATE ARTICOLI SET ImportoProvvigione = 2 WHERE IDArticolo = " & artA)
        cl._sql_comando("UPDATE ARTICOLI SET ImportoProvvigione = 5 WHERE IDArticolo = " & artB)
        cl._sql_comando("INSERT INTO TabCategoriaProvvigione (CodCategProvv, DescrizioneCategProvv) VALUES ('TDOC-P', 'TDOC Fisse')")
        Dim regola = "INSERT INTO TabCategoriaDettProvvigione (CodCateg, CalcoloProvvSu, TipoCalcolo, CondizioneProvvig, ValTotImportoCondiz, ValScontoRigaCondiz, PercProvvigDaApplicare, IDCategoriaArt, Abilitato) " &
                     "VALUES ('TDOC-P', 'Riga Documento', 'Importo Fisso', '{0}', 0, {1}, 0, {2}, 1)"
        cl._sql_comando(String.Format(regola, "Se Categoria Merce è uguale a", 0, catA))
        cl._sql_comando(String.Format(regola, "Se Sconto Riga Documento è Maggiore / Uguale a", 10, 0))
        cl._sql_comando("INSERT INTO ANAGRAFICA (DescrizioneNominativo, RagSociale, TipoContatto, IDAzienda, IDTipologia, bitDisabilita, TipoCalcoloProvv, CodCategProvv) " &
                        "VALUES ('TDOC Agente Fisse', 'TDOC Agente Fisse', 3, " & intIDAziendaCorrente & ", 1, 0, 'CategorieProvv', 'TDOC-P')")
        Dim agente = cl._sqlScalar_int("SELECT MAX(IDAnagrafica) FROM ANAGRAFICA WHERE DescrizioneNominativo = 'TDOC Agente Fisse'", Nothing)
        Try
            Using r As New RispostaModali, d As New Form_Documenti With {.Owner = New Form}
                d.SelezionaTipoDoc(1, Nothing) : d.NuovoDocumento() : d.Show()
                d.CaricaDatiAgente(agente)
                d.InserisciArticoloInRiga(3, 1, artA, "", Nothing, 0, 0, "", "", 0, "", Nothing, 0)
                d.InserisciArticoloInRiga(2, 1, artB, "", Nothing, 0, 0, "", "", 0, "", Nothing, 0)
                d.dgDettagli.Item("Sconto1", 1).Value = 10
                PagamentiCassaTabelleTests.Esegui(d, "btnApplicaTipologia_Click", EventArgs.Empty)
                Assert.Equal(16D, CDec(d.txtCalcTotProvvPerCategorie.Text))
                Assert.Empty(r.Testi)
            End Using
        Finally
            cl._sql_comando("DELETE FROM ANAGRAFICA WHERE IDAnagrafica = " & agente)
            cl._sql_comando("DELETE FROM TabCategoriaDettProvvigione WHERE CodCateg = 'TDOC-P'")
            cl._sql_comando("DELETE FROM TabCategoriaProvvigione WHERE CodCategProvv = 'TDOC-P'")
            cl._sql_comando("DELETE FROM ARTICOLI WHERE IDArticolo IN (" & artA & ", " & artB & ")")
            cl._sql_comando("DELETE FROM CATEGORIE WHERE IDcategorie IN (" & catA & ", " & catB & ")")
        End Try
    End Sub

    ' Job: the measures window of a document line (insMisureArt): a comma typed first in a discount box leaves the
    ' discounted price at the list price.
    <Fact>
    Public Sub MisureArticoloVirgolaNelloSconto()
        Using f As New insMisureArt With {.valPrzListinoUnit = 10D}
            f.Show()
            f.txtSconto1.Text = ","
            Assert.Equal(FormatNumber(10D, SQL_intNumDecPrz), f.txtPrzUniScontato.Text)
        End Using
    End Sub
End Class
