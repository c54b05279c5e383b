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
    <Fact>
    Public Sub PrezzoDigitatoNelListinoSalvato()
        Using r As New RispostaModali
            Dim azienda = VariabiliGlobali.intIDAziendaCorrente
            If cl._sqlScalar_int("SELECT COUNT(*) FROM TabListiniDescrizione WHERE IDAzienda = " & azienda, Nothing) = 0 Then
                cl._sql_comando("INSERT INTO TabListiniDescrizione (IDAzienda, IDListino, Descrizione, abilitato, AggAutomDaPrzBase, PrzBaseSelezionato, " &
                                "IDPrzBaseSelezioto, Ricarico, Sconto, AssociaAliquota, IDCodIvaAssociata) VALUES (" & azienda & ", 1, 'TMD Listino', 1, 0, 0, 0, 30, 0, 0, 0)")
            End If
            If cl._sqlScalar_int("SELECT COUNT(*) FROM TabMagazzini", Nothing) = 0 Then cl._sql_comando("INSERT INTO TabMagazzini (IDMagazzino, Magazzino) VALUES (9901, 'TMD Magazzino')")
            cl._sql_comando("INSERT INTO TabellaCodiciIva (CodiceIva, AliquotaIva, Descrizione) VALUES ('TMD22', 22, 'TMD Iva 22%')")
            Dim idIva = cl._sqlScalar_int("SELECT MAX(IDCodiceIva) FROM TabellaCodiciIva WHERE CodiceIva = 'TMD22'", Nothing)
            Dim id = ModSQL_ARTICOLI.SQL_Registra_ARTICOLO(1, "TMD-1", "", "", 0, "TMD Lampada", "PZ", idIva, 0, 20D, 24.4D, "", "", 0, False, "", "", "",
                0, 0, 0, "", "", 0D, 0, 0, 0, 0, "", 22D, 0D, "", 0, "", 0D, 0D, False, False, 0, False, 0, False, 0, "", 0, "", "", 0, 0, 0, 0, 0D, 0D, 0D, 0D, False, False)
            cl._sql_comando("INSERT INTO TabListiniPrezzi (IDListino, IDArticolo, Prezzo, PrezzoIvato, percRicarico, sconto1, ImportoFisso, IDCodiceIva, IDPrzBase, AggAutomDaPrzBase, PrzBaseSelezionato) " &
                            "VALUES (1, " & id & ", 0, 0, 0, 0, 0, " & idIva & ", 0, 0, 0)")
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
                f.btnRegArt.PerformClick()
                Assert.Equal(25D, cl._sqlScalar_dec("SELECT Prezzo FROM TabListiniPrezzi WHERE IDListino = 1 AND IDArticolo = " & id))
                Assert.Equal(ivato, cl._sqlScalar_dec("SELECT PrezzoIvato FROM TabListiniPrezzi WHERE IDListino = 1 AND IDArticolo = " & id))
            Finally
                f.Dispose()
            End Try
        End Using
    End Sub

    ' Job: a manual due date (Frm_InsScadPagManuale, from the due-dates overview's "Aggiungi pagamento"): the dialog gets an empty
    ' balance date and today for its date pickers, the account typed by its code, the description and amount; confirmed, it is
    ' written to TabPagamenti. Once confirmed with no account: refused.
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
                For i = 0 To 1
                    s.btnAggiungiPagamento.PerformClick()
                Next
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

End Class
