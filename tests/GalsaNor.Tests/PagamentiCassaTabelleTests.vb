Imports System.Reflection
Imports System.Windows.Forms
Imports GalsaNor

' Payments, till, web orders, sizes, reminders, company archives and daily takings, through the forms as
' the panel opens them. Codes/names start with "TPC" so they don't meet other tests' data.
<Collection("Archivio")>
Public Class PagamentiCassaTabelleTests

    Public Sub New()
        ' Set by PannelloPrincipale_Load at start (single company): where the program's settings file lives.
        strCartellaArchivio = "Configurazione"
    End Sub

    ' A private handler of a form (a link's LinkClicked, a grid's CellEndEdit), run as its event does.
    Friend Shared Sub Esegui(f As Object, metodo As String, Optional e As EventArgs = Nothing)
        f.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f, e})
        Application.DoEvents()
    End Sub

    Private Shared Function Cartella(nome As String) As String
        Dim d = IO.Path.Combine(IO.Path.GetTempPath(), nome & Environment.GetEnvironmentVariable("STANDIN_TEST_PORT"))
        If IO.Directory.Exists(d) Then IO.Directory.Delete(d, True)
        Return d
    End Function

    Private Shared Function NuovoCliente(codice As String, nome As String, Optional abi As String = Nothing, Optional cab As String = Nothing) As Integer
        cl._ExecuteNonQueryParam("INSERT INTO ANAGRAFICA (Codice, DescrizioneNominativo, TipoContatto, bitCliente, bitDisabilita, Piva, Indirizzo, Cap, Città, Provincia, ABI, CAB) " &
                                 "VALUES (@c, @n, 1, 1, 0, '01234567897', 'Via Roma 1', '40100', 'Bologna', 'BO', @abi, @cab)",
                                 New Dictionary(Of String, Object) From {{"@c", codice}, {"@n", nome}, {"@abi", If(CObj(abi), DBNull.Value)}, {"@cab", If(CObj(cab), DBNull.Value)}}, "")
        Return cl._sqlScalar_int("SELECT MAX(IDAnagrafica) FROM ANAGRAFICA WHERE Codice = '" & codice & "'", Nothing)
    End Function

    ' Job: RiBa export. A customer without bank codes is listed as missing ABI/CAB and nothing is written; the
    ' folder is set in FormAggPath (Aggiorna); the file for two due dates carries the customer's codes.
    <Fact>
    Public Sub RibaElencaClienteSenzaBancaEScriveIlFile()
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabBanche WHERE IDAnagrafica = 0 AND Predefinito = 1", Nothing) = 0 Then
            cl._sql_comando("INSERT INTO TabBanche (IDAnagrafica, NomeBanca, ABI, CAB, CodiceSIA, CCNum, Predefinito) VALUES (0, 'TPC Banca', '03069', '09606', 'A1B2C', '000000123456', 'True')")
        End If
        Dim conBanca = NuovoCliente("TPC-R1", "TPC Riba Con Banca", "01005", "01600")
        Dim senzaBanca = NuovoCliente("TPC-R2", "TPC Riba Senza Banca")
        For Each rata In {(conBanca, New Date(2026, 4, 30), 100.5D), (conBanca, New Date(2026, 5, 31), 49.5D), (senzaBanca, New Date(2026, 4, 30), 10D)}
            SQL_RegistraPagamenti(0, "RiBa 30/60", rata.Item2, rata.Item3, False, True, False, 2, "Fattura", 0, "77/TPC", New Date(2026, 3, 10), 150D,
                                  rata.Item1, "", "", Nothing, rata.Item3, 0D, 0, False, 1, 0, "", "", 1, False, "", "RIBA", Nothing, False, False)
        Next
        Dim dir = Cartella("tpc-riba")
        Dim percorso As New FormAggPath With {.NomeCartella = "CartellaRIBA"}
        Dim f As New FrmEsportaRIBA
        Using r As New RispostaModali
            percorso.Show()
            percorso.txtPercorsoFile.Text = dir
            Esegui(percorso, "lnkAggiorna_LinkClicked")
            f.Show()
            f.btnEmettiRiba.PerformClick()
            Application.DoEvents()
            Assert.Contains(r.Testi, Function(t) t.StartsWith("Elenco Noninativi"))
            Assert.False(IO.Directory.Exists(dir))
            f.txtIDAnagr.Text = conBanca.ToString()
            f.Filtra()
            Assert.Equal(2, f.dgRiba.RowCount)
            f.btnEmettiRiba.PerformClick()
            Application.DoEvents()
        End Using
        f.Close()
        Dim righe = IO.File.ReadAllLines(IO.Directory.GetFiles(dir).Single())
        Dim record14 = righe.Where(Function(x) x.StartsWith(" 14")).ToList()
        Assert.Equal(2, record14.Count)
        Assert.All(record14, Sub(x) Assert.Contains("0100501600", x))
        Assert.Equal(0, cl._sqlScalar_int("SELECT COUNT(*) FROM TabPagamenti WHERE IDAnagrafica = " & conBanca & " AND RibaEmessa = 0", Nothing))
    End Sub

    ' Job: till sale. The register's folder and code are set in SelPathFileERC (each Conferma shows once its box is
    ' filled); the subtotal's "Emetti scontrino" on a sale of two articles writes SR_START/SR_DATI and records it.
    <Fact>
    Public Sub VenditaPagataScriveIFileDelRegistratore()
        Dim dir = Cartella("tpc-ecr")
        IO.Directory.CreateDirectory(dir)
        Dim idIva = cl._sqlScalar_int("SELECT MIN(IDCodiceIva) FROM TabellaCodiciIva WHERE AliquotaIva = 22", Nothing)
        If cl._sqlScalar_int("SELECT COUNT(*) FROM ARTICOLI_REPARTI", Nothing) = 0 Then
            cl._sql_comando("INSERT INTO ARTICOLI_REPARTI (NumReparto, Descrizione, IDCodiceIva, Aliquota) VALUES ('1', 'TPC Reparto', " & idIva & ", 22)")
        End If
        Dim articoli As New List(Of Integer)
        For Each a In {("TPC-C1", 10D), ("TPC-C2", 5D)}
            cl._sql_comando("INSERT INTO ARTICOLI (CodiceArticolo, Descrizione, UM, IDCodiceIva, AliquotaIva, QtàDisponibile) VALUES ('" & a.Item1 & "', 'TPC Articolo " & a.Item1 & "', 'PZ', " & idIva & ", 22, 10)")
            articoli.Add(cl._sqlScalar_int("SELECT MAX(IDArticolo) FROM ARTICOLI WHERE CodiceArticolo = '" & a.Item1 & "'", Nothing))
            cl._sql_comando("INSERT INTO TabListiniPrezzi (IDListino, IDArticolo, Prezzo, PrezzoIvato, IDCodiceIva, AliquotaIva) VALUES (1, " & articoli.Last() & ", " & Str(a.Item2) & ", " & Str(a.Item2 * 1.22D) & ", " & idIva & ", 22)")
        Next
        Dim vendite = cl._sqlScalar_int("SELECT COUNT(*) FROM TabDocumenti WHERE TipoDocumento = 8", Nothing)
        Using r As New RispostaModali
            Dim ecr As New SelPathFileERC
            ecr.Show()
            ecr.txtPercorsoECR.Text = dir
            ecr.txtCodAttivazioneECR.Text = "TPC-ECR-1"
            ecr.btnModificaPathECR.PerformClick()
            ecr.btnOKCodAttivazione.PerformClick()
            ecr.Close()
            Dim t As New VBTouch_Screen
            Try
                t.ValorizzaNumCol() : t.Inizializza(8) : t.NuovoDocumento() : t.Show()
                t.cmbListino.SelectedValue = 1
                t.VerificaTipologiaArt(articoli(0), Convert.ToInt32(t.cmbMagazzino.SelectedValue), 2, False, 0D)
                t.VerificaTipologiaArt(articoli(1), Convert.ToInt32(t.cmbMagazzino.SelectedValue), 1, False, 0D)
                Dim s As New frmSubtotaleVB With {.Owner = t, .valTotale = 30.5D, .intIDPagamentoSelez = 11}
                s.Show()
                s.txtContante.Text = "50"
                s.btnConferma.PerformClick()
                Application.DoEvents()
            Finally
                t.Dispose()
            End Try
            Assert.Equal("TPC-ECR-1", IO.File.ReadAllText(IO.Path.Combine(dir, "SR_START.001")).Trim())
            Dim dati = IO.File.ReadAllLines(IO.Path.Combine(dir, "SR_DATI.001"))
            Assert.Equal(2, dati.Count(Function(x) x.StartsWith("PLUD")))
            Assert.Equal("CASH,V5000;", dati.Last())
            Assert.Equal(vendite + 1, cl._sqlScalar_int("SELECT COUNT(*) FROM TabDocumenti WHERE TipoDocumento = 8", Nothing))
        End Using
    End Sub

    ' Job: manual due dates from the payments overview (btnAggiungiPagamento). An unpaid income and an unpaid
    ' expense keep their amount as residue and are totalled in Avere and in Dare; a zero amount is refused and
    ' its form stays open, so the expense is typed into the same form.
    <Fact>
    Public Sub ScadenzeManualiConResiduoNeiTotali()
        Dim idCliente = NuovoCliente("TPC-S1", "TPC Scadenze Manuali")
        Dim voci As New Queue(Of (String, String, Boolean))({("TPC Incasso", "450", True), ("TPC Zero", "0", False), ("TPC Spesa", "120,5", False)})
        Dim s As New SituazionePagamenti
        Using r As New RispostaModali With {.Salta = GetType(Frm_InsScadPagManuale)}, mano As New Timer With {.Interval = 100}
            AddHandler mano.Tick, Sub()
                                      Dim m = Application.OpenForms.OfType(Of Frm_InsScadPagManuale)().FirstOrDefault(Function(x) x.Visible)
                                      If m Is Nothing Then Exit Sub
                                      mano.Stop()
                                      Dim v = voci.Dequeue()
                                      m.txtIDConto.Text = "390" : m.txtDescrizioneConto.Text = "Cassa"
                                      m.txtIDAnagr.Text = idCliente.ToString() : m.txtCercaXNominativo.Text = "TPC Scadenze Manuali"
                                      m.txtDescrizionePag.Text = v.Item1 : m.txtImportoScadenza.Text = v.Item2
                                      m.opzEntrata.Checked = v.Item3 : m.opzUscita.Checked = Not v.Item3
                                      m.btnConfermaPagato.PerformClick()
                                      mano.Start()
                                  End Sub
            mano.Start()
            s.Show()
            s.txtIDAnagr.Text = idCliente.ToString()
            For i = 1 To 2
                s.btnAggiungiPagamento.PerformClick()
            Next
            Assert.Equal("Attenzione: OK", r.Testi.Single())
        End Using
        Assert.Equal(2, cl._sqlScalar_int("SELECT COUNT(*) FROM TabPagamenti WHERE IDAnagrafica = " & idCliente, Nothing))
        Assert.Equal(450D, cl._sqlScalar_dec("SELECT ImportoResiduo FROM TabPagamenti WHERE IDAnagrafica = " & idCliente & " AND Entrata = 1"))
        Assert.Equal(120.5D, cl._sqlScalar_dec("SELECT ImportoResiduo FROM TabPagamenti WHERE IDAnagrafica = " & idCliente & " AND Uscita = 1"))
        Assert.Equal(FormatNumber(450D, SQL_intNumDecTotDoc), s.lblSaldoResiduoAvere.Text)
        Assert.Equal(FormatNumber(120.5D, SQL_intNumDecTotDoc), s.lblSaldoResiduoDare.Text)
        Assert.Equal(FormatNumber(329.5D, SQL_intNumDecTotDoc), s.lblTotaleSaldoResiduo.Text)
        s.Close()
    End Sub

    ' Job: a cheque due date opened in Frm_InsScadPagManuale (PopolaTipoPagamentoFattPA, then VisualizzaDati, as its
    ' caller does): the combo shows its payment type "Assegno", so the cashed flag and the deposit date are restored.
    <Fact>
    Public Sub ScadenzaConAssegnoApertaConStatoAssegno()
        Using r As New RispostaModali, m As New Frm_InsScadPagManuale
            m.PopolaTipoPagamentoFattPA()
            m.VisualizzaDati(0, 2, "TPC Assegno", "Fattura", New Date(2026, 3, 10), "5", New Date(2026, 4, 10), 100D, 0, 0, "", "Banca", False,
                             100D, "MODIFICA", 0D, 100D, 0D, True, False, "", 0, "", "Assegno", "15/04/2026", True)
            m.Show()
            Assert.Equal("Assegno", m.cmbTipoPagamento.Text)
            Assert.True(m.chkAssegnoIncassato.Checked)
            Assert.Equal("15/04/2026", m.txtDataVersAssegno.Text)
        End Using
    End Sub

    ' Rule beneath the cheques overview (FrmSituazioneAssegni, as the panel opens it): with customers and suppliers
    ' together, the totals worked out for a filter put a customer's cheque of 100 in Avere and a supplier's of 40 in
    ' Dare, instead of keeping the customer-only figures the form opened with.
    <Fact>
    Public Sub AssegniClientiEFornitoriNeiTotali()
        Dim filtro = " AND (TabPagamenti.RagSociale_Nominativo = 'TPC Assegni Misti')"
        For Each d In {(2, 100D), (3, 40D)}
            cl._sql_comando("INSERT INTO TabDocumenti (IDAnagrafica, TipoDocumento, TotaleIvato, TotaleSaldato, TotaleSaldoResiduo, Pagato) VALUES (0, " & d.Item1 & ", " & Str(d.Item2) & ", 0, " & Str(d.Item2) & ", 0)")
            Dim idDoc = cl._sqlScalar_int("SELECT MAX(IDDocumento) FROM TabDocumenti WHERE TipoDocumento = " & d.Item1, Nothing)
            cl._sql_comando("INSERT INTO TabPagamenti (IDAnagrafica, TipoDocumento, IDDocumento, NumeroDocumento, DataFattura, ImportoDocumento, ImportoRata, ImportoSaldato, ImportoResiduo, " &
                            "Saldato, Entrata, Uscita, Acconto, IDTipoConto, IDBancaAzienda, RagSociale_Nominativo, DescrizionePagamento, TipoPagamento, AssegnoIncassato, DataScadenzaRata) VALUES (0, " &
                            d.Item1 & ", " & idDoc & ", '1', '2024-01-10', " & Str(d.Item2) & ", " & Str(d.Item2) & ", 0, " & Str(d.Item2) & ", 0, 0, 0, 0, 0, 0, 'TPC Assegni Misti', 'Assegno', 'Assegno', 0, '2024-02-10')")
        Next
        Using r As New RispostaModali, f As New FrmSituazioneAssegni
            f.Show()
            f.opzClienti_Fornitori.Checked = True
            f.CalcTotaliPerFiltro(cl._DataSet("SELECT ImportoRata, AssegnoIncassato FROM TabPagamenti WHERE IDPagamento > 0" & filtro, "TabPagamenti"), filtro,
                                  "AND (TabPagamenti.TipoPagamento IN ('Assegno', 'Assegno circolare')) ")
            Assert.Equal(FormatNumber(100D, SQL_intNumDecTotDoc), f.lblTotImportoAssegniAvere.Text)
            Assert.Equal(FormatNumber(40D, SQL_intNumDecTotDoc), f.lblTotImportoAssegniDare.Text)
            Assert.Equal(FormatNumber(60D, SQL_intNumDecTotDoc), f.lblTotaleImporto.Text)
            Assert.Empty(r.Testi)
        End Using
        cl._sql_comando("DELETE FROM TabDocumenti WHERE IDDocumento IN (SELECT IDDocumento FROM TabPagamenti WHERE RagSociale_Nominativo = 'TPC Assegni Misti')")
        cl._sql_comando("DELETE FROM TabPagamenti WHERE RagSociale_Nominativo = 'TPC Assegni Misti'")
    End Sub

    ' Job: multiple settlement (FrmSaldoMultiploScadenze) of the first of two instalments (60 and 40) of a
    ' document, the first already partly paid (a detail row of 20): the document is paid 60, keeps a residue
    ' of 40 and stays unpaid.
    <Fact>
    Public Sub SaldoDiUnaRataSuDueLasciaIlResiduoDelDocumento()
        Dim idCliente = NuovoCliente("TPC-SM1", "TPC Saldo Multiplo")
        cl._sql_comando("INSERT INTO TabDocumenti (IDAnagrafica, TipoDocumento, TotaleIvato, TotaleSaldato, TotaleSaldoResiduo, Pagato) VALUES (" & idCliente & ", 2, 100, 20, 80, 0)")
        Dim idDoc = cl._sqlScalar_int("SELECT MAX(IDDocumento) FROM TabDocumenti WHERE IDAnagrafica = " & idCliente, Nothing)
        For Each rata In {"60, 20, 40", "40, 0, 40"}
            cl._sql_comando("INSERT INTO TabPagamenti (IDAnagrafica, TipoDocumento, IDDocumento, NumeroDocumento, DataFattura, ImportoDocumento, ImportoRata, ImportoSaldato, ImportoResiduo, " &
                            "Saldato, Entrata, Uscita, Acconto, IDTipoConto, IDBancaAzienda, RagSociale_Nominativo, DescrizionePagamento, DataScadenzaRata) VALUES (" &
                            idCliente & ", 2, " & idDoc & ", '1', '2024-01-10', 100, " & rata & ", 0, 1, 0, 0, 0, 0, 'TPC Saldo Multiplo', 'Rimessa diretta', '2024-02-10')")
        Next
        Dim idPag = cl._sqlScalar_int("SELECT MIN(IDPagamento) FROM TabPagamenti WHERE IDDocumento = " & idDoc, Nothing)
        cl._sql_comando("INSERT INTO TabPagamentiDettagli (IDPagamento, IDDocumento, DataPagamento, DescrizionePagamento, ImportoPagato) VALUES (" & idPag & ", " & idDoc & ", '2024-01-20', 'Acconto', 20)")
        Using r As New RispostaModali, f As New FrmSaldoMultiploScadenze
            f.Show()
            f.cmbTipoPagamento.Text = "Contanti"
            f.GetType().GetMethod("_ConfermaPagato", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {idPag, idDoc, True, 40D})
            Assert.Empty(r.Testi)
        End Using
        Assert.Equal(60D, cl._sqlScalar_dec("SELECT TotaleSaldato FROM TabDocumenti WHERE IDDocumento = " & idDoc))
        Assert.Equal(40D, cl._sqlScalar_dec("SELECT TotaleSaldoResiduo FROM TabDocumenti WHERE IDDocumento = " & idDoc))
        Assert.Equal(0, cl._sqlScalar_int("SELECT COUNT(*) FROM TabDocumenti WHERE IDDocumento = " & idDoc & " AND Pagato = 1", Nothing))
    End Sub

    ' Job: web orders open from the arriving-orders popup (as the panel shows it); Load clears this workstation's
    ' article selection column ("select_" and the disk serial, as the article list names it) and the cloud service's
    ' refusal is shown, with no SQL error; the popup closing at the end of its fade leaves the orders window open.
    <Fact>
    Public Sub OrdiniWebApronoEAzzeranoLaSelezione()
        Dim colonna = "select_" & ModuloFunzioniVarie2.GetHddID()
        If verificaEsistColonnaInDB("ARTICOLI", colonna) = 0 Then CreaColonnaInDB("ARTICOLI", colonna, "bit NULL")
        cl._sql_comando("INSERT INTO ARTICOLI (CodiceArticolo, Descrizione, [" & colonna & "]) VALUES ('TPC-W1', 'TPC Articolo web', 'True')")
        Using r As New RispostaModali, pannello As New Form
            pannello.Show()
            Dim popup As New Form_popup_OrdiniArrivo With {.StartPosition = FormStartPosition.Manual, .TopMost = True, .Owner = pannello}
            popup.Show()
            popup.btnImport.PerformClick()
            Dim f = Application.OpenForms.OfType(Of OrdiniWeb)().Single()
            Application.DoEvents()
            popup.Close()
            Application.DoEvents()
            ' Windows closes an owned window with its owner, Mono does not: the owner is checked too.
            Assert.True(Not f.IsDisposed AndAlso f.Visible AndAlso f.Owner Is pannello)
            f.Close()
            Assert.DoesNotContain(r.Testi, Function(t) t.Contains("SQL") OrElse t.Contains("syntax") OrElse t.Contains("column"))
        End Using
        Assert.Equal(0, cl._sqlScalar_int("SELECT COUNT(*) FROM ARTICOLI WHERE [" & colonna & "] = 1", Nothing))
    End Sub

    ' Job: web orders login. With a user and password, the services that can't be reached here end the login
    ' in the program's box (no exception); the login data are not kept and the service stays "NON ATTIVO".
    <Fact>
    Public Sub OrdiniWebAccessoSenzaServizioRifiutato()
        Using r As New RispostaModali
            Dim f As New OrdiniWeb
            f.Show()
            f.btnDatiAccesso.PerformClick()
            f.txtPivaLoginOrdiniWeb.Text = "tpcutente" : f.txtPasswordLoginOrdiniWeb.Text = "tpcpass1"
            Dim box = r.Testi.Count
            f.btnAccedi.PerformClick()
            Application.DoEvents()
            Assert.Equal("NON ATTIVO", f.lblStatoServizio.Text)
            f.Close()
            Assert.Equal(box + 1, r.Testi.Count)
        End Using
        Assert.Equal(0, cl._sqlScalar_int("SELECT COUNT(*) FROM TAB_PARAMETRI WHERE UserLoginOrdiniWeb = 'tpcutente'", Nothing))
    End Sub

    ' Job: web orders import (OrdiniWeb's "Importa Ordini"). With the cloud service out of reach, the import
    ' ends on its error: a box shows it, and the window does not say that the import is complete.
    <Fact>
    Public Sub OrdiniWebImportazioneSenzaServizioMostraLErrore()
        Using r As New RispostaModali
            Dim f As New OrdiniWeb
            f.Show()
            Dim box = r.Testi.Count
            f.btnImport.PerformClick()
            StatisticheTests.Attendi(Function() Not f.thread_import.IsBusy, 60)
            Assert.NotEqual("Importazione Completata!", f.lblCompletato.Text)
            Assert.Contains(r.Testi.Skip(box), Function(t) t.StartsWith("Attenzione"))
            f.Close()
        End Using
    End Sub

    ' Job: sizes. Two sizes added through dlgNuovaTaglia are listed by DlgTaglie, the last one current; an empty
    ' description is refused.
    <Fact>
    Public Sub DueTaglieSalvateEdElencate()
        Using r As New RispostaModali
            Dim d As New DlgTaglie
            d.Show()
            For Each nome In {"", "TPC S-M-L", "TPC 38-40"}
                Dim n As New dlgNuovaTaglia With {.Owner = d}
                n.Show()
                n.txtDescrizioneTaglia.Text = nome
                n.btnAggiungi.PerformClick()
                Application.DoEvents()
                If Not n.IsDisposed Then n.Close()
            Next
            Dim elenco = d.dgGrid.Rows.Cast(Of DataGridViewRow)().Select(Function(x) CStr(x.Cells("colDescrizioneTaglia").Value)).ToList()
            Assert.Contains("TPC S-M-L", elenco)
            Assert.Equal("TPC 38-40", elenco(d.dgGrid.CurrentCell.RowIndex))
            Assert.Single(r.Testi)
            d.Close()
        End Using
    End Sub

    ' Job: account reminders. A note saved in frmNuovaNota with the customer chosen from btnClienti's list is
    ' saved with that customer and listed by PromemoriaConti with its residue.
    <Fact>
    Public Sub PromemoriaConClienteElencato()
        Dim id = NuovoCliente("TPC-P1", "TPC Promemoria Srl")
        Dim scelta As New Timer With {.Interval = 100}
        AddHandler scelta.Tick, Sub()
                                    Dim elenco = Application.OpenForms.OfType(Of Form_RicercaNominativi)().FirstOrDefault(Function(x) x.Visible)
                                    If elenco Is Nothing Then Exit Sub
                                    scelta.Stop()
                                    elenco.txtCercaXRagSociale.Text = "TPC Promemoria"
                                    elenco.dgElencoNominativi.CurrentCell = elenco.dgElencoNominativi.Rows(0).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
                                    elenco.SelezionaVoce()
                                End Sub
        Dim p As New PromemoriaConti With {.intIDTipoContatto = 1}
        p.Show()
        Dim n As New frmNuovaNota With {.Owner = p}
        n.Show()
        scelta.Start()
        n.btnClienti.PerformClick()
        Using r As New RispostaModali
            n.txtDescrizione.Text = "TPC acconto"
            n.txtTotDaSaldare.Text = "190,40"
            n.btnRegistraNota.PerformClick()
            Application.DoEvents()
            n.Close()
        End Using
        scelta.Dispose()
        Assert.Equal(1, cl._sqlScalar_int("SELECT COUNT(*) FROM TabPromemoriaConti WHERE IDAnagrafica = " & id & " AND TipoContatto = 1", Nothing))
        Dim riga = p.dgConti.Rows.Cast(Of DataGridViewRow)().First(Function(x) CStr(x.Cells("col_Nominativo").Value) = "TPC Promemoria Srl")
        ' The residue to the cent (the amount is sent as a Decimal into a money column).
        Assert.Equal(190.4D, CDec(riga.Cells("colTotResiduo").Value))
        p.Close()
    End Sub

    ' Job: a reminder of over a million with cents, formatted as the amount box does on leaving it, is saved to the cent.
    <Fact>
    Public Sub PromemoriaMilioniAlCentesimo()
        Dim id = NuovoCliente("TPC-N2", "TPC Nota Milioni Srl")
        Dim p As New PromemoriaConti With {.intIDTipoContatto = 1}
        p.Show()
        Using r As New RispostaModali, n As New frmNuovaNota With {.Owner = p, .intIDANagrafica = id}
            n.Show()
            n.txtDescrizione.Text = "TPC milioni"
            n.txtTotDaSaldare.Text = "1234567,89"
            n.FormattaCampi()
            n.btnRegistraNota.PerformClick()
        End Using
        p.Close()
        Assert.Equal(1234567.89D, cl._sqlScalar_dec("SELECT TotAcquistato FROM TabPromemoriaConti WHERE IDAnagrafica = " & id))
    End Sub

    ' Job: a second company archive. InsnuovoArchivio.CreaNuovoDB makes it beside the current archive's data file,
    ' whose folder it reads from the physical name the server reports (a Windows path, as SQL Server gives it).
    <Fact>
    Public Sub NuovoArchivioAccantoAQuelloCorrente()
        Dim nome = "TPCArchivio" & Environment.GetEnvironmentVariable("STANDIN_TEST_PORT")
        cl._sql_comando("IF DB_ID('" & nome & "') IS NOT NULL DROP DATABASE [" & nome & "]")
        Dim corrente = cl.sqlScalar_str("SELECT physical_name FROM sys.database_files WHERE type = 0")
        Using f As New InsnuovoArchivio
            f.CreaNuovoDB(nome)
        End Using
        Try
            Dim nuovo = cl.sqlScalar_str("SELECT physical_name FROM sys.master_files WHERE name = '" & nome & "'")
            Assert.Equal(corrente.Substring(0, corrente.LastIndexOf("\"c)) & "\" & nome & ".mdf", nuovo)
        Finally
            cl._sql_comando("DROP DATABASE [" & nome & "]")
        End Try
    End Sub

    ' Job: daily takings. InsMovCorrisp opens with no error (its default account is checked through
    ' COLUMNPROPERTY); a day's takings typed in the month grid are saved by the detail form it opens.
    <Fact>
    Public Sub CorrispettiviDelGiornoRegistrati()
        If verificaEsistTabellaInDB("PianoConti_B") = 0 Then
            Dim contabilita As New ClScrittureContabili
            contabilita.Update_Contabilità()
        End If
        Using r As New RispostaModali
            Dim f As New InsMovCorrisp
            f.Show()
            Application.DoEvents()
            Assert.Empty(r.Testi)
            Dim conto = cl.idCorrispettiviVenditaPredef()
            cl._sql_comando("DELETE FROM TabPrimaNotaContabile WHERE IDTipoConto = " & conto)
            Dim col = f.dgCorrispettivi.Columns("Col_Importo_" & CStr(f.dgAliquote(1, 0).Value)).Index
            f.dgCorrispettivi(col, 0).Value = "122"
            Esegui(f, "dgCorrispettivi_CellEndEdit", New DataGridViewCellEventArgs(col, 0))
            Dim d = Application.OpenForms.OfType(Of frmDettCorrisp)().Single()
            d.btnAggiungiAlDoc.PerformClick()
            If Not d.IsDisposed Then d.Close()
            f.Close()
            Assert.Equal(100D, cl._sqlScalar_dec("SELECT SUM(ImportoImponibile) FROM TabPrimaNotaContabile WHERE IDTipoConto = " & conto))
        End Using
    End Sub

    ' Job: a colour picked with OK in the colour list (DlgColori, as the variant quick movement, the load and the
    ' unload open it): OK on a colour's name hands its id to the caller; OK on another column leaves the list open.
    <Fact>
    Public Sub ColoreSceltoConOK()
        Dim categoria = cl._sqlScalar_int("SELECT MIN(ID) FROM TabCategoriaColori", Nothing)
        For Each nome In {"TPC Rosso", "TPC Blu"}
            cl._ExecuteNonQueryParam("INSERT INTO TabColori (DescrizioneColore, Abilitato, IDCategColore, HexColor) VALUES (@d, 1, @c, '#0000FF')",
                New Dictionary(Of String, Object) From {{"@d", nome}, {"@c", categoria}}, "")
        Next
        Dim blu = cl._sqlScalar_int("SELECT MAX(IDColore) FROM TabColori WHERE DescrizioneColore = 'TPC Blu'", Nothing)
        Using r As New RispostaModali, dlg As New DlgColori
            dlg.btnOK.Visible = True
            dlg.Show()
            Dim riga = dlg.dgGrid.Rows.Cast(Of DataGridViewRow)().First(Function(x) Trim(x.Cells(dlg.DescrColore.Index).Value) = "TPC Blu")
            dlg.dgGrid.CurrentCell = riga.Cells(dlg.HexColor.Index)
            dlg.btnOK.PerformClick()
            Assert.True(dlg.Visible)
            dlg.dgGrid.CurrentCell = riga.Cells(dlg.DescrColore.Index)
            dlg.btnOK.PerformClick()
            Assert.False(dlg.Visible)
            Assert.Equal(blu, intElementoSel)
            Assert.Empty(r.Testi)
        End Using
    End Sub
End Class
