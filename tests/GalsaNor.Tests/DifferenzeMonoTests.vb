Imports System.Windows.Forms
Imports GalsaNor

' Jobs that meet a call Mono's Windows Forms takes otherwise than Windows, through the forms that make it. Codes start with "TMD".
<Collection("Archivio")>
Public Class DifferenzeMonoTests

    Public Sub New()
        ' Set by PannelloPrincipale_Load at start (single company): where the program's settings file lives.
        strCartellaArchivio = "Configurazione"
    End Sub

    ' Job: a price typed into an article's price list (Form_Articoli as ApriArticoloInAnagarafica opens it) is saved. The grid's
    ' CellValueChanged handler writes its own row, and Mono raises the event again even for a value that doesn't change.
    ' A markup typed on list 3, priced from list 2 (30), works on list 2's price: 33.
    <Fact>
    Public Sub PrezzoDigitatoNelListinoSalvato()
        Using r As New RispostaModali
            cl._sql_comando("INSERT INTO TabellaCodiciIva (CodiceIva, AliquotaIva, Descrizione) VALUES ('TMD22', 22, 'TMD Iva 22%')")
            Dim idIva = cl._sqlScalar_int("SELECT MAX(IDCodiceIva) FROM TabellaCodiciIva WHERE CodiceIva = 'TMD22'", Nothing)
            Dim id = ModSQL_ARTICOLI.SQL_Registra_ARTICOLO(1, "TMD-1", "", "", 0, "TMD Lampada", "PZ", idIva, 0, 20D, 24.4D, "", "", 0, False, "", "", "",
                0, 0, 0, "", "", 0D, 0, 0, 0, 0, "", 22D, 0D, "", 0, "", 0D, 0D, False, False, 0, False, 0, False, 0, "", 0, "", "", 0, 0, 0, 0, 0D, 0D, 0D, 0D, False, False)
            cl._sql_comando("INSERT INTO TabListiniPrezzi (IDListino, IDArticolo, Prezzo, PrezzoIvato, percRicarico, sconto1, sconto2, sconto3, ImportoFisso, IDCodiceIva, IDPrzBase, AggAutomDaPrzBase, PrzBaseSelezionato) " &
                            "VALUES (1, " & id & ", 0, 0, 0, 0, 0, 0, 0, " & idIva & ", 0, 0, 0), (2, " & id & ", 30, 36.6, 0, 0, 0, 0, 0, " & idIva & ", 0, 0, 0), " &
                            "(3, " & id & ", 0, 0, 0, 0, 0, 0, 0, " & idIva & ", 2, 0, 1)")
            Dim f As New Form_Articoli With {.Owner = New Form}
            Try
                f.AttivaFiltroInCmb = 0 : f.PopolaComboBox() : f.AttivaFiltroInCmb = 1
                f.ImpostazioniInizialiMagazzino(id) : f.FIltraArticolo(id)
                f.Show()
                Application.DoEvents()
                Dim g = f.dgListiniPrezzi
                Dim riga = g.Rows.Cast(Of DataGridViewRow)().Single(Function(x) CInt(x.Cells("dgList_IDListino").Value) = 1).Index
                g.CurrentCell = g("dgList_Prezzo", riga)
                g.BeginEdit(True)
                g.EditingControl.Text = "25"
                g.EndEdit()
                Application.DoEvents()
                Dim ivato = CDec(Modulo_IvaPredefinita.CalcoloIVA(25D, idIva))
                Assert.Equal({25D, ivato}, {CDec(g("dgList_Prezzo", riga).Value), CDec(g("dgList_PrezzoIvato", riga).Value)})
                Dim riga3 = g.Rows.Cast(Of DataGridViewRow)().Single(Function(x) CInt(x.Cells("dgList_IDListino").Value) = 3).Index
                g.CurrentCell = g("dgList_percRic", riga3)
                g.BeginEdit(True) : g.EditingControl.Text = "10" : g.EndEdit()
                Application.DoEvents()
                Assert.Equal(33D, CDec(g("dgList_Prezzo", riga3).Value))
                f.btnRegArt.PerformClick()
                Assert.Equal(25D, cl._sqlScalar_dec("SELECT Prezzo FROM TabListiniPrezzi WHERE IDListino = 1 AND IDArticolo = " & id))
                Assert.Equal(33D, cl._sqlScalar_dec("SELECT Prezzo FROM TabListiniPrezzi WHERE IDListino = 3 AND IDArticolo = " & id))
                Assert.Equal(ivato, cl._sqlScalar_dec("SELECT PrezzoIvato FROM TabListiniPrezzi WHERE IDListino = 1 AND IDArticolo = " & id))
            Finally
                f.Dispose()
            End Try
        End Using
    End Sub

    ' Job: a manual due date (Frm_InsScadPagManuale, from the due-dates overview's "Aggiungi pagamento"): the dialog gets an empty
    ' balance date and today for its date pickers, the account typed by its code, the description and amount; confirmed, it is
    ' written to TabPagamenti. Once confirmed with no account: refused, and the same dialog stays open for the entry.
    <Fact>
    Public Sub ScadenzaManualeRegistrata()
        Dim prima = cl._sqlScalar_int("SELECT COUNT(*) FROM TabPagamenti", Nothing)
        Dim voci = {("", ""), ("TMD Affitto", "850")}
        Dim n = 0
        Using mano As New Timer With {.Interval = 100}
            AddHandler mano.Tick,
                Sub()
                    For Each finestra In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                        Dim d = TryCast(finestra, Frm_InsScadPagManuale)
                        If d IsNot Nothing AndAlso d.Tag Is Nothing Then
                            ' Acted on after this tick, so the message box the dialog may open is answered by the next one.
                            d.Tag = n
                            n += 1
                            d.BeginInvoke(New MethodInvoker(
                                Sub()
                                    If CInt(d.Tag) > 0 Then
                                        d.txtConto.Text = "274103"
                                        GetType(Frm_InsScadPagManuale).GetMethod("txtConto_KeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, {d.txtConto, New KeyEventArgs(Keys.Enter)})
                                        d.txtDescrizionePag.Text = voci(CInt(d.Tag)).Item1
                                        d.txtImportoScadenza.Text = voci(CInt(d.Tag)).Item2
                                    End If
                                    d.btnConfermaPagato.PerformClick()
                                    d.Tag = Nothing
                                End Sub))
                        ElseIf d Is Nothing Then
                            finestra.Close()
                        End If
                    Next
                End Sub
            mano.Start()
            Dim s As New SituazionePagamenti
            Try
                s.Show()
                s.btnAggiungiPagamento.PerformClick()
            Finally
                s.Dispose()
            End Try
        End Using
        Assert.Equal(2, n)
        Assert.Equal(prima + 1, cl._sqlScalar_int("SELECT COUNT(*) FROM TabPagamenti", Nothing))
        Dim riga = cl._DataSet("SELECT * FROM TabPagamenti WHERE DescrizioneDoc = 'TMD Affitto'", "TabPagamenti").Tables(0).Rows(0)
        Assert.Equal(850D, CDec(riga("ImportoRata")))
        Assert.Equal(Date.Today, CDate(riga("DataScadenzaRata")).Date)
    End Sub

    ' Job: a note saved in NuovaNota, opened again from the memo list, edited and marked done; opened once more, it reads
    ' the done flag back.
    <Fact>
    Public Sub NotaModificataEMarcataEseguita()
        NuovaMemo = True : ModificaMemo = False
        Dim n As New NuovaNota : n.Show()
        n.txtMemo.Text = "TMN Pagare la bolletta" : n.OK_Button.PerformClick()
        intElementoSel = cl._sqlScalar_int("SELECT MAX(IDMemo) FROM TabMemo WHERE Memo = 'TMN Pagare la bolletta'", Nothing)
        NuovaMemo = False : ModificaMemo = True
        For Each fatto In {False, True}
            Dim m As New NuovaNota : m.Show()
            Assert.Equal(fatto, m.opzEseguito.Checked)
            m.opzEseguito.Checked = True : m.txtMemo.Text = "TMN Pagare la bolletta entro il 20"
            m.OK_Button.PerformClick()
        Next
        Assert.True(cl.sqlScalar_bit("SELECT NotaEseguita FROM TabMemo WHERE IDMemo = " & intElementoSel))
    End Sub

    ' Job: the memo print (Memo's Stampa → StampaMemo): the preview is drawn, then Stampa with the print dialog's OK sends the
    ' pages to this machine's default printer, the CUPS PDF queue .ci/run sets up, and a PDF lands in ~/PDF.
    <Fact>
    Public Sub PromemoriaStampatoInPDF()
        Dim cartella = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Dim prima = If(IO.Directory.Exists(cartella), IO.Directory.GetFiles(cartella).Length, 0)
        For Each testo In {"TMD Chiamare il corriere", "TMD Rinnovare il contratto"}
            cl._sql_comando("INSERT INTO TabMemo (Memo, Data, NotaEseguita, IDAzienda) VALUES ('" & testo & "', '" & Date.Today.ToString("yyyyMMdd") & "', 0, " & intIDAziendaCorrente & ")")
        Next
        Using ok As New Timer With {.Interval = 100}
            ' The print dialog's OK, pressed after the tick that found it.
            AddHandler ok.Tick,
                Sub()
                    For Each d In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Text = "Print").ToList()
                        Dim b = d.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.Cast(Of Control)().Concat({c})).OfType(Of Button)().First(Function(x) x.Text = "OK")
                        d.BeginInvoke(New MethodInvoker(Sub() b.PerformClick()))
                    Next
                End Sub
            ok.Start()
            Dim f As New StampaMemo
            Try
                f.Stampa_Memo(SQL_DSTabMemo(" AND Memo LIKE 'TMD%'"))
                f.Show()
                Application.DoEvents()
                f.ppcMemo.Refresh()
                f.btnStampa.PerformClick()
            Finally
                f.Dispose()
            End Try
        End Using
        Dim attesa = Stopwatch.StartNew()
        While attesa.ElapsedMilliseconds < 15000 AndAlso If(IO.Directory.Exists(cartella), IO.Directory.GetFiles(cartella).Length, 0) = prima
            Threading.Thread.Sleep(200)
        End While
        Assert.Equal(prima + 1, IO.Directory.GetFiles(cartella).Length)
    End Sub

    ' Job: the bill-of-materials print (Form_Articoli's Stampa distinta → Form_StampaDistinta). Its typed table adapter reads
    ' My.Settings.BelbeRelConnectionString, which Mono's settings gave as the designer's LocalDB default, not the program's connection.
    <Fact>
    Public Sub DistintaStampataConLaConnessioneCorrente()
        Dim kit = ArticoliMagazzinoTests.RegistraArticolo("TMD-KIT", "TMD Kit", "", 1, 0)
        For Each c In {"TMD-CMPA", "TMD-CMPB"}
            ModSQL_TabArticoli_Prod.SQL_RegistraInTabARTICOLI_PROD(kit, ArticoliMagazzinoTests.RegistraArticolo(c, c, "", 1, 0), c, c, 2D, 1D, 0, 0D, 0, 0, 0, 1)
        Next
        Using f As New Form_StampaDistinta
            f.StampaDistintaProduzione(SQL_DistintaProduzione(" WHERE ARTICOLI_PROD.IDArticolo = " & kit, Nothing, 3), kit, "TMD Kit", 3, 0D, 2D, 2D, 0, 0, 4)
            Assert.Equal(2, f.DataSet1.Tables("DTDistintaProduzione").Select("IDArticolo = " & kit).Length)
        End Using
    End Sub

    ' Job: the planning list (frmPlanning's Elenco → FrmElencoInPlan) paints each appointment's resource in its colour. It asked for
    ' its grid column as col_IDRisorsa, named col_IDRIsorsa, and Mono matches column names with case.
    <Fact>
    Public Sub ElencoPlanningConIColoriDelleRisorse()
        Dim colori = {Drawing.Color.Orange.ToArgb(), Drawing.Color.LightGreen.ToArgb()}
        For Each c In colori
            RisorsaPlanning("TMD " & c, c.ToString)
            cl._sql_comando("INSERT INTO TabPlanning (Data, OraInizio, IDRisorsa, IDAttivitàEvento, NomeRisorsa) VALUES ('" & Date.Today.ToString("yyyyMMdd") & "', '09:00', " &
                            cl._sqlScalar_int("SELECT MAX(ID) FROM TabRisorsePlanning", Nothing) & ", 0, 'TMD " & c & "')")
        Next
        Using r As New RispostaModali, f As New FrmElencoInPlan
            f.Show()
            Application.DoEvents()
            Dim righe = f.dgElenco.Rows.Cast(Of DataGridViewRow)().Where(Function(x) CStr(x.Cells("col_NomeRIsorsa").Value).StartsWith("TMD "))
            Assert.Equal(colori.OrderBy(Function(x) x), righe.Select(Function(x) x.Cells("col_NomeRIsorsa").Style.BackColor.ToArgb()).OrderBy(Function(x) x))
            Assert.Empty(r.Testi)
        End Using
    End Sub

    ' Job: the planning's resource list (frmPlanning's Risorse → frmTabRisorsaPlanning) opens with the resources there and adds one.
    ' Bound before the dialog was shown, Mono's grid threw ArgumentOutOfRangeException once a resource existed.
    <Fact>
    Public Sub RisorsePlanningElencateEAggiunte()
        RisorsaPlanning("TMD Mario", "")
        Dim conta = "SELECT COUNT(*) FROM TabRisorsePlanning WHERE Tipologia = 'Risorse Impiegate / Nominativi'"
        Dim prima = cl._sqlScalar_int(conta, Nothing)
        Dim righe = -1
        Using r As New RispostaModali With {.Salta = GetType(frmTabRisorsaPlanning)}, mano As New Timer With {.Interval = 100}
            AddHandler mano.Tick,
                Sub()
                    For Each d In Application.OpenForms.OfType(Of frmTabRisorsaPlanning)().Where(Function(x) x.Visible AndAlso x.Tag Is Nothing).ToList()
                        d.Tag = True
                        d.BeginInvoke(New MethodInvoker(
                            Sub()
                                righe = d.dgGrid.RowCount
                                d.txtRisorsa_Attività.Text = "TMD Anna"
                                d.btnInsert.PerformClick()
                                d.Close()
                            End Sub))
                    Next
                End Sub
            mano.Start()
            Using p As New frmPlanning
                p.Show()
                p.btnRisorse.PerformClick()
            End Using
            Assert.Empty(r.Testi)
        End Using
        Assert.Equal(prima, righe)
        Assert.Equal(prima + 1, cl._sqlScalar_int(conta, Nothing))
    End Sub

    ' Job: a resource renamed in its list (frmTabRisorsaPlanning) so that it sorts elsewhere: its own planning rows take the
    ' new name, the resource now at its old place keeps its own.
    <Fact>
    Public Sub RisorsaRinominataSoloNelSuoPlanning()
        Dim ids = {"TMR Anna", "TMR Bruno"}.Select(
            Function(n)
                RisorsaPlanning(n, "")
                Dim id = cl._sqlScalar_int("SELECT MAX(ID) FROM TabRisorsePlanning", Nothing)
                cl._sql_comando("INSERT INTO TabPlanning (Data, OraInizio, IDRisorsa, IDAttivitàEvento, NomeRisorsa) VALUES ('" & Date.Today.ToString("yyyyMMdd") & "', '10:00', " & id & ", 0, '" & n & "')")
                Return id
            End Function).ToArray()
        Using r As New RispostaModali, f As New frmTabRisorsaPlanning With {.strTipologia = "Risorse Impiegate / Nominativi"}
            f.Show()
            Application.DoEvents()
            f.dgGrid.CurrentCell = f.dgGrid("colNominativoRisorsa", f.dgGrid.Rows.Cast(Of DataGridViewRow)().First(Function(x) CInt(x.Cells("ID").Value) = ids(0)).Index)
            f.txtRisorsa_Attività.Text = "TMR Zeta"
            f.MOdificaRisorsa()
            Assert.Empty(r.Testi)
        End Using
        Assert.Equal({"TMR Zeta", "TMR Bruno"}, ids.Select(Function(id) cl.sqlScalar_str("SELECT NomeRisorsa FROM TabPlanning WHERE IDRisorsa = " & id)))
    End Sub

    ' A resource row as the resource list's Salva writes it (every text field filled, blank when not typed).
    Private Shared Sub RisorsaPlanning(nome As String, colore As String)
        cl._sql_comando("INSERT INTO TabRisorsePlanning (Tipologia, AttivitàLuogo, NominativoRisorsa, Indirizzo, Città, Cap, Provincia, Telefono, Email, Note, ColoreAssociatoRisorsa) " &
                        "VALUES ('Risorse Impiegate / Nominativi', '', '" & nome & "', '', '', '', '', '', '', '', '" & colore & "')")
    End Sub

    ' Job: barcode labels (frmBarcode as visCreaBarcodeArticoli opens it from the article form): with no label printer set, the form
    ' opens on the system's default one (the CUPS PDF queue) and the article's label prints there. The empty printer box made the
    ' paper-size list throw InvalidPrinterException before the form was shown.
    <Fact>
    Public Sub EtichettaStampataSullaStampantePredefinita()
        Dim id = ArticoliMagazzinoTests.RegistraArticolo("TMD-ETI", "TMD Lampada", "", 1, 0)
        Sql_InserisciInTabBARCODE_VARIANTI_StockArticoli(id, "8009900000226", 1)
        Dim cartella = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Dim prima = If(IO.Directory.Exists(cartella), IO.Directory.GetFiles(cartella).Length, 0)
        Dim stampante As String = Nothing
        Using r As New RispostaModali With {.Salta = GetType(frmBarcode)}, mano As New Timer With {.Interval = 100}
            AddHandler mano.Tick,
                Sub()
                    For Each f In Application.OpenForms.OfType(Of frmBarcode)().Where(Function(x) x.Visible AndAlso x.Tag Is Nothing).ToList()
                        f.Tag = True
                        f.BeginInvoke(New MethodInvoker(
                            Sub()
                                stampante = f.txtStampanteImostata.Text
                                f.StampaBarcodeSelezionati()
                                f.Close()
                            End Sub))
                    Next
                End Sub
            mano.Start()
            visCreaBarcodeArticoli(New Form, id, "TMD Lampada", "8009900000226")
        End Using
        Assert.Equal(New Drawing.Printing.PrinterSettings().PrinterName, stampante)
        Dim attesa = Stopwatch.StartNew()
        While attesa.ElapsedMilliseconds < 15000 AndAlso If(IO.Directory.Exists(cartella), IO.Directory.GetFiles(cartella).Length, 0) = prima
            Threading.Thread.Sleep(200)
        End While
        Assert.True(IO.Directory.GetFiles(cartella).Length > prima)
    End Sub

    ' Job: an under-stock row's supplier chosen in frmModFornRif (frmArtSottoscortaPerOrdine's double-click on the supplier cell), then
    ' the order confirmed. With no purchase of the article the dialog lists all suppliers, and Mono kept the old DataMember on the new
    ' DataSource ("Cannot create a child list for field MovimentazioneArticoli").
    <Fact>
    Public Sub FornitoreDelSottoscortaSceltoNelDialogo()
        cl._sql_comando("INSERT INTO ANAGRAFICA (DescrizioneNominativo, RagSociale, TipoContatto, IDTipologia, IDAzienda, bitFornitore, bitDisabilita) VALUES ('TMD Fornitore', 'TMD Fornitore', 2, 1, " & intIDAziendaCorrente & ", 1, 0)")
        Dim forn = cl._sqlScalar_int("SELECT MAX(IDAnagrafica) FROM ANAGRAFICA", Nothing)
        Dim id = ArticoliMagazzinoTests.RegistraArticolo("TMD-SOTTO", "TMD Vite", "", 0, 5)
        Using sit As New Form_SituazioniScorte, r As New RispostaModali
            sit.Show()
            CollectionArtInDoc.Clear()
            CollectionArtInDoc.Add(id, CStr(id))
            Dim f As New frmArtSottoscortaPerOrdine With {.Owner = sit, .intAnnoDocumento = Now.Year, .intIDTipoDoc_Fattura_Vbanco = 4, .FormPadre = sit.Name, .collectionArtInSottoscorta = CollectionArtInDoc}
            f.Show()
            Dim d As New frmModFornRif With {.Owner = f}
            d.Inizializza(f, id, 0)
            d.Show()
            d.txtCercaXRagSociale.Text = "TMD Forn"
            d.dgFornitori.CurrentCell = d.dgFornitori.Rows(0).Cells("colNomeFornitoreRiferimento")
            d.AggiornaInDatagrid()
            f.btnConferma.PerformClick()
            Assert.DoesNotContain(r.Testi, Function(x) x.Contains("Selezionare"))
        End Using
        CollectionArtInDoc.Clear()
        Assert.Equal(1, cl._sqlScalar_int("SELECT COUNT(*) FROM TabDocumenti_Dettaglio D JOIN TabDocumenti T ON T.IDDocumento = D.IDDocumento " &
                                          "WHERE T.TipoDocumento = 4 AND T.IDAnagrafica = " & forn & " AND D.CodiceArticolo = 'TMD-SOTTO'", Nothing))
    End Sub

    ' Job: barcode labels (frmBarcode): the paper chosen in the paper list is the page the labels are laid out on, as the
    ' sheet size boxes show it. Mono's (and Windows') printer paper sizes are not custom, so naming one threw and the choice
    ' was never applied.
    <Fact>
    Public Sub EtichetteSulFormatoCartaScelto()
        Using f As New frmBarcode, r As New RispostaModali
            f.InizializzaParametriStampa()
            f.ElencoFormatoCartaSupportato()
            Dim larghezza = f.txtWidth.Text
            Dim carta = New Drawing.Printing.PrinterSettings().PaperSizes.Cast(Of Drawing.Printing.PaperSize)().
                First(Function(p) CStr(CSng(p.Width) * 0.254) <> larghezza AndAlso p.Width > 0)
            f.comboPaperSize.Text = carta.PaperName
            f.ImpostaPagina()
            f.VIsDimensioneFoglioEMArgini_InTextBox()
            Assert.Equal(CStr(CSng(carta.Width) * 0.254), f.txtWidth.Text)
            Assert.Equal(CStr(CSng(carta.Height) * 0.254), f.txtHeight.Text)
        End Using
    End Sub

End Class
