Imports System.Windows.Forms
Imports GalsaNor

' Articles and warehouse: the article record, manual load/unload, price lists and barcode labels,
' through the program's own modules and forms as the Articoli/Magazzino buttons call them.
<Collection("Archivio")>
Public Class ArticoliMagazzinoTests

    ' The archive's main warehouse, "Magazzino Principale", as the base script makes it (TabMagazzini 1).
    Private Const IDMagTest As Integer = 1

    ' An article saved as Form_Articoli's Save button does (ModSQL_ARTICOLI.SQL_Registra_ARTICOLO).
    Friend Shared Function RegistraArticolo(codice As String, descrizione As String, barcode As String, tipologia As Integer, qtaMinima As Single, Optional categoria As Integer = 0, Optional fornitore As Integer = 0) As Integer
        Return ModSQL_ARTICOLI.SQL_Registra_ARTICOLO(tipologia, codice, "", "F-" & codice, categoria, descrizione, "PZ", 0, fornitore, 10D, 12.2D, barcode,
            "nota " & codice, qtaMinima, False, "", "", "", 0, 0, 0, "", "", 0D, 0, 0, 0, 0, "", 22D, 1.5D, "KG", 0,
            "", 0D, 0D, False, False, 0, False, 0, False, 0, "Marca", 0, "", "", 0, 0, 0, 0, 0D, 0D, 0D, 0D, False, False)
    End Function

    Private Shared Function Giacenza(intIDArt As Integer) As Decimal
        Return cl._sqlScalar_dec("SELECT QtàDisponibile FROM ARTICOLI WHERE IDArticolo = " & intIDArt)
    End Function

    ' Job: article record saved and read back.
    <Fact>
    Public Sub ArticoloSalvatoERiletto()
        Dim id = RegistraArticolo("ART-T01", "Vite inox 4x20", "4006381333931", 1, 3)
        Assert.True(id > 0)
        Dim riga = ModSQL_ARTICOLI.SQL_DSArticoli("AND IDArticolo = " & id & " ", id).Tables(0).Rows(0)
        Assert.Equal("ART-T01", Trim(riga("CodiceArticolo")))
        Assert.Equal("Vite inox 4x20", Trim(riga("Descrizione")))
        Assert.Equal("4006381333931", Trim(riga("Barcode")))
        Assert.Equal(10D, CDec(riga("PrezzoFornitore")))
        Assert.Equal(10D, CDec(riga("CostoMedio")))
        Assert.Equal(3.0!, CSng(riga("QtàMinima")))
        Assert.Equal(1, ModSQL_ARTICOLI.ContaNumRecord_Articoli("AND CodiceArticolo = 'ART-T01'"))
    End Sub

    ' Carico / Scarica as visCarico / visSCarica open them (combos, empty fields, the article
    ' shown), then the user picks the warehouse, (for a size-and-colour article) the size and the
    ' colour, types the quantity and presses the button.
    Private Shared Function Carica(intIDArt As Integer, qta As String, Optional lotto As String = "", Optional taglia As String = Nothing, Optional colore As String = "") As List(Of String)
        Dim frm As New Carico
        Using r As New RispostaModali With {.Salta = GetType(DlgColori)}
            frm.PopolaComboBox() : frm.PulisciCampi() : frm.VIsualizzaArticolo(intIDArt, 0, 1)
            frm.Show()
            frm.cmbMagazzino.SelectedValue = IDMagTest
            frm.txtLottoSeriale.Text = lotto
            If taglia IsNot Nothing Then frm.cmbTaglie.Text = taglia
            If colore <> "" Then Assert.Equal(SchemaTaglie(intIDArt), ScegliColore(frm.btnColori, colore))
            frm.txtQtà.Text = qta
            frm.btnCarica.PerformClick()
            frm.Close()
            Return r.Testi
        End Using
    End Function

    Private Shared Function Scarica(intIDArt As Integer, qta As String, Optional taglia As String = Nothing, Optional colore As String = "") As List(Of String)
        Dim frm As New Scarica
        Using r As New RispostaModali With {.Salta = GetType(DlgColori)}
            frm.PopolaComboBox() : frm.PulisciCampi() : frm.VIsualizzaArticolo(intIDArt, 0, 1)
            frm.Show()
            frm.cmbMagazzino.SelectedValue = IDMagTest
            If taglia IsNot Nothing Then frm.cmbTaglie.Text = taglia
            If colore <> "" Then Assert.Equal(SchemaTaglie(intIDArt), ScegliColore(frm.btnColori, colore))
            frm.txtQtà.Text = qta
            frm.btnScarica.PerformClick()
            frm.Close()
            Return r.Testi
        End Using
    End Function

    ' The size scheme of an article (ARTICOLI.IDTaglia), whose sizes its forms list.
    Private Shared Function SchemaTaglie(intIDArt As Integer) As Integer
        Return cl._sqlScalar_int("SELECT IDTaglia FROM ARTICOLI WHERE IDArticolo = " & intIDArt, Nothing)
    End Function

    ' A colour picked with OK in the colour list (DlgColori) that the form's colour button opens; gives the size
    ' scheme the list was opened on.
    Private Shared Function ScegliColore(pulsante As Button, colore As String) As Integer
        Dim schema = -1
        Dim scelta As New Timer With {.Interval = 100}
        AddHandler scelta.Tick, Sub()
                                    Dim d = Application.OpenForms.OfType(Of DlgColori)().FirstOrDefault(Function(x) x.Visible)
                                    If d Is Nothing Then Exit Sub
                                    scelta.Stop()
                                    schema = d._intIDTaglia
                                    Dim riga = d.dgGrid.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(x) Trim(x.Cells(d.DescrColore.Index).Value) = colore)
                                    If riga Is Nothing Then d.Close() : Exit Sub
                                    d.dgGrid.CurrentCell = riga.Cells(d.DescrColore.Index)
                                    d.btnOK.PerformClick()
                                End Sub
        scelta.Start()
        pulsante.PerformClick()
        scelta.Dispose()
        Return schema
    End Function

    ' Job: manual load then unload; rule: stock is loads minus unloads.
    <Fact>
    Public Sub CaricoEScaricoManualeAggiornanoGiacenza()
        Dim id = RegistraArticolo("ART-T02", "Bullone M8", "", 1, 0)
        Carica(id, "5")
        Assert.Equal(5D, Giacenza(id))
        Scarica(id, "2")
        Assert.Equal(3D, Giacenza(id))
        Assert.Equal(2, cl._sqlScalar_int("SELECT COUNT(*) FROM MovimentazioneArticoli WHERE IDArticolo = " & id, Nothing))
    End Sub

    ' Job: the movement list (Form_Movimenti as the panel's Movimenti button opens it) filtered by an article's code
    ' and ordered by document number, ascending and then descending, with and without paging: two loads of
    ' documents 2 and 1 are both listed, the load of document 1 first when ascending.
    <Fact>
    Public Sub MovimentiOrdinatiPerNumeroDocumento()
        Dim id = RegistraArticolo("ART-T40", "Movimenti per documento", "", 1, 0)
        Carica(id, "1")
        Carica(id, "2")
        Dim movimenti = cl._DataSet("SELECT IDMovArticoli FROM MovimentazioneArticoli WHERE IDArticolo = " & id & " ORDER BY IDMovArticoli", "M").Tables(0).Rows.Cast(Of DataRow)().Select(Function(x) CInt(x("IDMovArticoli"))).ToArray()
        Dim documenti As New List(Of Integer)
        For Each numero In {2, 1}
            cl._sql_comando("INSERT INTO TabDocumenti (NumeroDocumento, NoteGeneriche) VALUES (" & numero & ", 'TMOV-ORD')")
            documenti.Add(cl._sqlScalar_int("SELECT MAX(IDDocumento) FROM TabDocumenti WHERE NoteGeneriche = 'TMOV-ORD'", Nothing))
            cl._sql_comando("UPDATE MovimentazioneArticoli SET IDDocumento = " & documenti.Last() & " WHERE IDMovArticoli = " & movimenti(documenti.Count - 1))
        Next
        strCartellaArchivio = "Configurazione" ' as the main panel's start leaves it
        Dim f As New Form_Movimenti
        Try
            Using r As New RispostaModali
                f.Show()
                f.opzUgualeACodArt.Checked = True
                f.txtCodArticolo.Text = "ART-T40"
                For Each paginazione In {False, True}
                    If f.chkAttivaPaginazione.Checked <> paginazione Then
                        f.chkAttivaPaginazione.Checked = paginazione
                        PagamentiCassaTabelleTests.Esegui(f, "chkAttivaPaginazione_Click", EventArgs.Empty)
                    End If
                    For Each ordine In {2, 3}
                        f.cmbOrdinaPer.SelectedIndex = ordine
                        For i = 1 To 10 : Application.DoEvents() : Threading.Thread.Sleep(20) : Next
                        Dim elencati = f.dgMovimenti.Rows.Cast(Of DataGridViewRow)().Select(Function(x) CInt(CType(x.DataBoundItem, DataRowView)("IDMovArticoli"))).ToArray()
                        Assert.Equal(If(ordine = 2, {movimenti(1), movimenti(0)}, {movimenti(0), movimenti(1)}), elencati)
                    Next
                Next
                If f.chkAttivaPaginazione.Checked Then
                    f.chkAttivaPaginazione.Checked = False
                    PagamentiCassaTabelleTests.Esegui(f, "chkAttivaPaginazione_Click", EventArgs.Empty)
                End If
            End Using
        Finally
            f.Close()
            cl._sql_comando("DELETE FROM TabDocumenti WHERE NoteGeneriche = 'TMOV-ORD'")
        End Try
    End Sub

    ' An article in sizes S/M/L/XL (DlgTaglie's scheme, named descrizioneSchema) with the given colours ticked for it in
    ' the colour list: its scheme's ID, its own ID and each colour's ID.
    Private Shared Function ArticoloConTaglieEColori(codice As String, descrizione As String, descrizioneSchema As String, nomiColori As String()) As (schema As Integer, id As Integer, colori As Dictionary(Of String, Integer))
        cl._sql_comando("INSERT INTO TabTaglie (DescrizioneTaglia, Taglia1, Taglia2, Taglia3, Taglia4, Visibile) VALUES ('" & descrizioneSchema & "', 'S', 'M', 'L', 'XL', 1)")
        Dim schema = cl._sqlScalar_int("SELECT MAX(IDTaglia) FROM TabTaglie WHERE DescrizioneTaglia = '" & descrizioneSchema & "'", Nothing)
        Dim id = RegistraArticolo(codice, descrizione, "", 4, 0)
        cl._sql_comando("UPDATE ARTICOLI SET IDTaglia = " & schema & " WHERE IDArticolo = " & id)
        Dim categoria = cl._sqlScalar_int("SELECT MIN(ID) FROM TabCategoriaColori", Nothing)
        Dim colori As New Dictionary(Of String, Integer)
        For Each nome In nomiColori
            cl._ExecuteNonQueryParam("INSERT INTO TabColori (DescrizioneColore, Abilitato, IDCategColore, HexColor) VALUES (@d, 1, @c, '#000000')",
                New Dictionary(Of String, Object) From {{"@d", nome}, {"@c", categoria}}, "")
            colori(nome) = cl._sqlScalar_int("SELECT MAX(IDColore) FROM TabColori WHERE DescrizioneColore = '" & nome & "'", Nothing)
            cl._sql_comando("INSERT INTO TabColoriAbilitatiXTaglie (IDColore, IDTaglia, IDArticolo, Abilitato, IDCategoriaColore) VALUES (" &
                            colori(nome) & ", " & schema & ", " & id & ", 1, " & categoria & ")")
        Next
        Return (schema, id, colori)
    End Function

    ' Job: a size-and-colour article (type 4) loaded with Carico and unloaded with Scarica after loads from its
    ' variant grid's quick movement (frmMovRapidoArtConVarianti): every movement carries the article's size
    ' scheme (ARTICOLI.IDTaglia), on which the variant grid and the load's and unload's colour lists and colour
    ' dialogs read the stock; rule: a load with a size and no colour is refused.
    <Fact>
    Public Sub CaricoEScaricoDiTaglieEColoriNellaGrigliaVarianti()
        ParametriAzienda()
        ' A T-shirt in sizes S/M/L/XL, two colours ticked for it in the colour list.
        Dim variante = ArticoloConTaglieEColori("ART-T20", "T-shirt varianti", "ART S-M-L-XL", {"ART Nero", "ART Blu"})
        Dim schema = variante.schema, id = variante.id, colori = variante.colori
        ' The company's default warehouse, on which the variant grid, its quick movement, Carico and Scarica open.
        Dim predef = cl._sqlScalar_int("SELECT ISNULL(IDMagazzinoPredef, 0) FROM TAB_PARAMETRI", Nothing)
        cl._sql_comando("UPDATE TAB_PARAMETRI SET IDMagazzinoPredef = " & IDMagTest)
        Try
            ' No stock yet, so the load's colour list is empty: a size and no colour is refused.
            Assert.Equal({"Attenzione: OK"}, Carica(id, "2", taglia:="M"))
            Assert.Equal(0, cl._sqlScalar_int("SELECT COUNT(*) FROM MovimentazioneArticoli WHERE IDArticolo = " & id, Nothing))
            ' Nero M 6 as the new stock typed in the quick movement; Blu L 4 as a load from a supplier (its "Carico"
            ' lists suppliers, its "Scarico" customers).
            Dim nominativi = {("ART Fornitore T20", "bitFornitore"), ("ART Cliente T20", "bitCliente")}.Select(
                Function(n)
                    cl._sql_comando("INSERT INTO ANAGRAFICA (DescrizioneNominativo, RagSociale, TipoContatto, IDTipologia, IDAzienda, " & n.Item2 & ", bitDisabilita) VALUES ('" &
                                    n.Item1 & "', '" & n.Item1 & "', 2, 1, " & VariabiliGlobali.intIDAziendaCorrente & ", 1, 0)")
                    Return cl._sqlScalar_int("SELECT MAX(IDAnagrafica) FROM ANAGRAFICA", Nothing)
                End Function).ToArray()
            For Each v In {("ART Nero", "M", "6"), ("ART Blu", "L", "4")}
                Using r As New RispostaModali, proprietario As New Form
                    Dim rapido As New frmMovRapidoArtConVarianti With {.Owner = proprietario}
                    rapido.Inizializza(proprietario, "T-shirt varianti", schema, id, colori(v.Item1), v.Item1, v.Item2, 0, 0, 0, 0, 0D)
                    rapido.Show()
                    Dim elenco = Function() rapido.cmbRagSociale.Items.Cast(Of DataRowView)().Select(Function(x) CInt(x("IDAnagrafica"))).ToArray()
                    If v.Item1 = "ART Blu" Then
                        rapido.opzCarico.PerformClick()
                        Assert.Contains(nominativi(0), elenco()) : Assert.DoesNotContain(nominativi(1), elenco())
                        rapido.cmbRagSociale.SelectedValue = nominativi(0)
                    End If
                    rapido.txtNuovaQta.Text = v.Item3
                    rapido.btnConferma.PerformClick()
                    If v.Item1 = "ART Blu" Then
                        rapido.opzScarico.PerformClick()
                        Assert.Contains(nominativi(1), elenco()) : Assert.DoesNotContain(nominativi(0), elenco())
                    End If
                End Using
            Next
            Assert.Equal(nominativi(0), cl._sqlScalar_int("SELECT IDAnagrafica FROM MovimentazioneArticoli WHERE Caricato = 4 AND IDArticolo = " & id, Nothing))
            ' The demo version's contact limit counts every row: the two are not left for other tests.
            cl._sql_comando("DELETE FROM ANAGRAFICA WHERE IDAnagrafica IN (" & String.Join(", ", nominativi) & ")")
            Carica(id, "2", taglia:="M", colore:="ART Nero")
            Carica(id, "3", taglia:="L", colore:="ART Blu")
            Scarica(id, "1", taglia:="M", colore:="ART Nero")
            Assert.Equal(5, cl._sqlScalar_int("SELECT COUNT(*) FROM MovimentazioneArticoli WHERE IDTaglia = " & schema & " AND IDArticolo = " & id, Nothing))
            ' The article's unload with variants (Form_Articoli's Scarico): each colour's stock by size and in all.
            Using proprietario As New Form, griglia As New FrmCaricoEScaricoConVarianti With {.Owner = proprietario}
                griglia.InizializzaForm(proprietario, "T-shirt varianti", schema, id, 0, "Scarico", 0, 0, 0, 0D)
                griglia.Show()
                Assert.Equal({"ART Blu: L 7, totale 7", "ART Nero: M 7, totale 7"}, griglia.dgTaglieEColori.Rows.Cast(Of DataGridViewRow)().Select(
                    Function(x) x.Cells(0).Value & ":" & String.Concat({"S", "M", "L", "XL"}.Where(Function(t) x.Cells(t).Value IsNot Nothing).Select(Function(t) " " & t & " " & CStr(x.Cells(t).Value))) &
                                ", totale " & CStr(x.Cells("Giacenza").Value)).ToArray())
            End Using
            ' The colour lists of Carico and Scarica opened on the article.
            Using r As New RispostaModali, car As New Carico, sca As New Scarica
                car.PopolaComboBox() : car.PulisciCampi() : car.VIsualizzaArticolo(id, 0, 1) : car.Show()
                sca.PopolaComboBox() : sca.PulisciCampi() : sca.VIsualizzaArticolo(id, 0, 1) : sca.Show()
                For Each lista In {car.cmbColori, sca.cmbColori}
                    Assert.Equal({"ART Blu 7", "ART Nero 7"}, lista.Items.Cast(Of DataRowView)().Select(Function(x) Trim(x("Colore")) & " " & CDec(x("Giacenza"))).ToArray())
                Next
            End Using
        Finally
            cl._sql_comando("UPDATE TAB_PARAMETRI SET IDMagazzinoPredef = " & If(predef = 0, "NULL", CStr(predef)))
        End Try
    End Sub

    ' Job: the variant grid's quick movement (frmMovRapidoArtConVarianti) left open after a load of 5 from a
    ' supplier, then switched to adjustment with 3 as the new stock: the variant's stock is 3.
    <Fact>
    Public Sub MovimentoRapidoRettificaDopoUnCaricoNellaStessaFinestra()
        ParametriAzienda()
        Dim variante = ArticoloConTaglieEColori("ART-T58", "Felpa varianti", "ART58 S-M-L-XL", {"ART58 Verde"})
        Dim schema = variante.schema, id = variante.id, colore = variante.colori("ART58 Verde")
        cl._sql_comando("INSERT INTO ANAGRAFICA (DescrizioneNominativo, RagSociale, TipoContatto, IDTipologia, IDAzienda, bitFornitore, bitDisabilita) VALUES ('ART Fornitore T58', 'ART Fornitore T58', 2, 1, " &
                        VariabiliGlobali.intIDAziendaCorrente & ", 1, 0)")
        Dim fornitore = cl._sqlScalar_int("SELECT MAX(IDAnagrafica) FROM ANAGRAFICA", Nothing)
        Dim predef = cl._sqlScalar_int("SELECT ISNULL(IDMagazzinoPredef, 0) FROM TAB_PARAMETRI", Nothing)
        cl._sql_comando("UPDATE TAB_PARAMETRI SET IDMagazzinoPredef = " & IDMagTest)
        Try
            Using r As New RispostaModali, proprietario As New Form
                Dim rapido As New frmMovRapidoArtConVarianti With {.Owner = proprietario}
                rapido.Inizializza(proprietario, "Felpa varianti", schema, id, colore, "ART58 Verde", "M", 0, 0, 0, 0, 0D)
                rapido.Show()
                rapido.opzCarico.PerformClick()
                rapido.cmbRagSociale.SelectedValue = fornitore
                rapido.txtNuovaQta.Text = "5"
                rapido.btnConferma.PerformClick()
                rapido.opzRettifica.PerformClick()
                rapido.txtNuovaQta.Text = "3"
                rapido.btnConferma.PerformClick()
            End Using
            Assert.Equal(3, cl._sqlScalar_int("SELECT SUM(Caricato - Scaricato) FROM MovimentazioneArticoli WHERE Taglia = 'M' AND Colore = 'ART58 Verde' AND IDArticolo = " & id, Nothing))
        Finally
            cl._sql_comando("DELETE FROM ANAGRAFICA WHERE IDAnagrafica = " & fornitore)
            cl._sql_comando("UPDATE TAB_PARAMETRI SET IDMagazzinoPredef = " & If(predef = 0, "NULL", CStr(predef)))
        End Try
    End Sub

    ' Rules of a load: a quantity of zero, a serial article with more than one unit or with a
    ' serial already loaded, a lot article with no expiry date and a service article are refused
    ' and write nothing; one unit with a new serial is loaded.
    <Fact>
    Public Sub CaricoRegoleQtaLottiSerialiEServizi()
        Dim seriale = RegistraArticolo("ART-T03", "Trapano matricolato", "", 3, 0)
        ' (The recorded texts are the message boxes' titles and buttons.)
        Assert.Equal({"Attenzione: OK"}, Carica(seriale, "0", "SN-T03-1"))
        Assert.Equal({"Errore di inserimento: OK"}, Carica(seriale, "2", "SN-T03-1"))
        Assert.Equal(0, cl._sqlScalar_int("SELECT COUNT(*) FROM MovimentazioneArticoli WHERE IDArticolo = " & seriale, Nothing))
        Carica(seriale, "1", "SN-T03-1")
        Assert.Equal(1, cl._sqlScalar_int("SELECT COUNT(*) FROM MovimentazioneArticoli WHERE SerialeLotto = 'SN-T03-1' AND IDArticolo = " & seriale, Nothing))
        Assert.Equal({"Errore di inserimento: OK"}, Carica(seriale, "1", "SN-T03-1"))
        Assert.Equal(1D, Giacenza(seriale))

        Dim lotto = RegistraArticolo("ART-T08", "Vernice a lotti", "", 2, 0)
        Assert.Equal({"Errore di inserimento: OK"}, Carica(lotto, "4", "L-T08"))
        Dim servizio = RegistraArticolo("ART-T09", "Manodopera", "", 5, 0)
        Assert.Equal({"Operazione di carico Magazzino: OK"}, Carica(servizio, "1"))
        Assert.Equal(0, cl._sqlScalar_int("SELECT COUNT(*) FROM MovimentazioneArticoli WHERE IDArticolo IN (" & lotto & ", " & servizio & ")", Nothing))
    End Sub

    ' Job: a manual load whose VAT-inclusive price is set in its box, then the box is left: a
    ' price pasted with a dot (12.2) is 12,2, and one grouped in thousands as the form writes it
    ' (1.220,00) stays 1220; the movement's unit cost is the net of that price.
    <Fact>
    Public Sub CaricoPrezzoIvatoConPuntoOMigliaia()
        Dim id = RegistraArticolo("ART-T30", "Pannello prezzo ivato", "", 1, 0)
        Dim attesi As New List(Of Decimal)
        For Each prezzo In {"12.2", "1.220,00"}
            Dim frm As New Carico
            Using r As New RispostaModali With {.Salta = GetType(DlgColori)}
                frm.PopolaComboBox() : frm.PulisciCampi() : frm.VIsualizzaArticolo(id, 0, 1)
                frm.Show()
                frm.cmbMagazzino.SelectedValue = IDMagTest
                frm.txtPrezzoUIvato.Text = prezzo
                PagamentiCassaTabelleTests.Esegui(frm, "txtPrezzoUIvato_LostFocus", EventArgs.Empty)
                attesi.Add(Math.Round(scorporoIVA(If(prezzo = "12.2", 12.2D, 1220D), CInt(frm.cmbCodiceIVA.SelectedValue)), 4))
                frm.txtQtà.Text = "1"
                frm.btnCarica.PerformClick()
                frm.Close()
            End Using
        Next
        Dim costi = cl._DataSet("SELECT PrezzoUnitario FROM MovimentazioneArticoli WHERE IDArticolo = " & id & " ORDER BY IDMovArticoli", "M").Tables(0).Rows.Cast(Of DataRow)().Select(Function(x) Math.Round(CDec(x("PrezzoUnitario")), 4)).ToArray()
        Assert.Equal(attesi.ToArray(), costi)
    End Sub

    ' Job: a manual load of a price in the hundred thousands with cents (123.456,78 with VAT): the
    ' movement's total is its unit cost times the quantity, cents kept.
    <Fact>
    Public Sub CaricoTotaleMovimentoConCentesimi()
        Dim id = RegistraArticolo("ART-T31", "Macchinario", "", 1, 0)
        Dim frm As New Carico
        Using r As New RispostaModali With {.Salta = GetType(DlgColori)}
            frm.PopolaComboBox() : frm.PulisciCampi() : frm.VIsualizzaArticolo(id, 0, 1)
            frm.Show()
            frm.cmbMagazzino.SelectedValue = IDMagTest
            frm.txtPrezzoUIvato.Text = "123.456,78"
            PagamentiCassaTabelleTests.Esegui(frm, "txtPrezzoUIvato_LostFocus", EventArgs.Empty)
            frm.txtQtà.Text = "3"
            frm.btnCarica.PerformClick()
            frm.Close()
        End Using
        Dim riga = cl._DataSet("SELECT PrezzoUnitario, ImportoTotale FROM MovimentazioneArticoli WHERE IDArticolo = " & id, "M").Tables(0).Rows(0)
        Assert.Equal(Math.Round(CDec(riga("PrezzoUnitario")) * 3D, 4), Math.Round(CDec(riga("ImportoTotale")), 4))
    End Sub

    ' Job: the article's effective cost and fixed commission (Form_Articoli), on leaving the field: a value pasted with a
    ' dot (12.2) is 12,2, and one grouped in thousands as the form writes it (1.220,00) stays 1220.
    <Fact>
    Public Sub CostoEffettivoEProvvigioneConPuntoOMigliaia()
        ' Set by PannelloPrincipale_Load at start (single company): where the program's settings file lives.
        strCartellaArchivio = "Configurazione"
        ParametriAzienda()
        Using f As New Form_Articoli
            For Each campo In {(f.txtCostoEffettivo, "txtCostoEffettivo_LostFocus"), (f.txtImportoFissoProvvigione, "txtImportoFissoProvvigione_LostFocus")}
                For Each prezzo In {"12.2", "1.220,00"}
                    campo.Item1.Text = prezzo
                    GetType(Form_Articoli).GetMethod(campo.Item2, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {campo.Item1, EventArgs.Empty})
                    Assert.Equal(If(prezzo = "12.2", 12.2D, 1220D), CDec(campo.Item1.Text))
                Next
            Next
        End Using
    End Sub

    ' Job: price list price of an article, recomputed from the base price as the load's
    ' "update price" option and the article form do (Modulo_AggiornaListini).
    ' Company settings as Form_Impostazioni leaves them: prices, quantities and totals with 2 decimals.
    Friend Shared Sub ParametriAzienda()
        cl._sql_comando("UPDATE TAB_PARAMETRI SET NumDecPrezzo = 2, NumDecQta = 2, NumDecTotaliDoc = 2")
    End Sub

    <Fact>
    Public Sub PrezzoDiListinoDalPrezzoBase()
        Dim id = RegistraArticolo("ART-T04", "Pannello listino", "", 1, 0)
        ParametriAzienda()
        cl._ExecuteNonQueryParam("INSERT INTO TabellaCodiciIva (CodiceIva, AliquotaIva, Descrizione) VALUES (@c, @a, @d)",
            New Dictionary(Of String, Object) From {{"@c", "T22"}, {"@a", 22D}, {"@d", "Iva 22 prove listini"}}, "")
        Dim idIva = cl._sqlScalar_int("SELECT MAX(IDCodiceIva) FROM TabellaCodiciIva WHERE CodiceIva = 'T22'", Nothing)
        cl._ExecuteNonQueryParam("INSERT INTO TabListiniPrezzi (IDListino, IDArticolo, Prezzo, PrezzoIvato, percRicarico, sconto1, ImportoFisso, IDCodiceIva, IDPrzBase, AggAutomDaPrzBase) " &
                                 "VALUES (1, @id, 0, 0, 50, 10, 2, @iva, 0, 1)",
            New Dictionary(Of String, Object) From {{"@id", id}, {"@iva", idIva}}, "")
        Modulo_AggiornaListini.AggiornaListiniDaModificaPrzBase(id, 10D)
        ' 10 + 50% = 15, + 2 = 17, - 10% = 15.30; with VAT 22% 18.67.
        Assert.Equal(15.3D, Modulo_AggiornaListini.RecuperaPrezzoBaseDaIndiceInTabella(1, id))
        Assert.Equal(18.67D, cl._sqlScalar_dec("SELECT PrezzoIvato FROM TabListiniPrezzi WHERE IDListino = 1 AND IDArticolo = " & id))
    End Sub

    ' The import's lists of a new article (InserisciListini) and its rounding pass (AggiornaEArrotondaPrezziListini),
    ' with list 1 set to its own VAT code (10%) and the article on 22%.
    <Fact>
    Public Sub ImportaArticoliArrotondaIlListinoConLaSuaIva()
        ParametriAzienda()
        Dim id = RegistraArticolo("ART-IMP2", "Articolo listino Iva 10", "", 1, 0)
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabellaCodiciIva WHERE AliquotaIva = 10", Nothing) = 0 Then
            cl._sql_comando("INSERT INTO TabellaCodiciIva (CodiceIva, AliquotaIva, Descrizione) VALUES ('i10', 10, 'Aliquota 10%')", "")
        End If
        Dim iva10 = cl._sqlScalar_int("SELECT MIN(IDCodiceIva) FROM TabellaCodiciIva WHERE AliquotaIva = 10", Nothing)
        Dim iva22 = cl._sqlScalar_int("SELECT MIN(IDCodiceIva) FROM TabellaCodiciIva WHERE AliquotaIva = 22", Nothing)
        cl._sql_comando("UPDATE TabListiniDescrizione SET IDCodIvaAssociata = " & iva10 & " WHERE IDListino = 1")
        Try
            Using f As New ImportaArticoli
                f.InserisciListini(id, iva22, 10D, 0D, 0D, 0D, 0D, 0D, 0D, 0D, 0D, 0D, 0D)
                f.AggiornaEArrotondaPrezziListini(id, iva22)
            End Using
        Finally
            cl._sql_comando("UPDATE TabListiniDescrizione SET IDCodIvaAssociata = 0 WHERE IDListino = 1")
        End Try
        ' After rounding each list's net price is its rounded gross price less that list's own VAT: list 1 at 10%
        ' (10 net, 11.0 with VAT), list 2 at the article's 22%.
        Assert.Equal(11D, cl._sqlScalar_dec("SELECT PrezzoIvato FROM TabListiniPrezzi WHERE IDListino = 1 AND IDArticolo = " & id))
        For Each l In {(1, 1.1D), (2, 1.22D)}
            Dim ivato = cl._sqlScalar_dec("SELECT PrezzoIvato FROM TabListiniPrezzi WHERE IDListino = " & l.Item1 & " AND IDArticolo = " & id)
            Assert.Equal(ivato, Math.Round(cl._sqlScalar_dec("SELECT Prezzo FROM TabListiniPrezzi WHERE IDListino = " & l.Item1 & " AND IDArticolo = " & id) * l.Item2, 2))
        Next
    End Sub

    ' The e-invoice import's lists of a new article (frmRegistraArt.InserisciListini) and of a known one
    ' (AggiornaListini), with rounding on and list 1 on its own VAT code (10%), the article on 22%: the net
    ' price is the rounded gross price less that list's VAT.
    <Fact>
    Public Sub RegistraFatturaArrotondaIlListinoConLaSuaIva()
        ParametriAzienda()
        Dim id = RegistraArticolo("ART-REG52", "Articolo fattura Iva 10", "", 1, 0)
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabellaCodiciIva WHERE AliquotaIva = 10", Nothing) = 0 Then
            cl._sql_comando("INSERT INTO TabellaCodiciIva (CodiceIva, AliquotaIva, Descrizione) VALUES ('i10', 10, 'Aliquota 10%')", "")
        End If
        Dim iva10 = cl._sqlScalar_int("SELECT MIN(IDCodiceIva) FROM TabellaCodiciIva WHERE AliquotaIva = 10", Nothing)
        Dim iva22 = cl._sqlScalar_int("SELECT MIN(IDCodiceIva) FROM TabellaCodiciIva WHERE AliquotaIva = 22", Nothing)
        cl._sql_comando("UPDATE ARTICOLI SET IDCodiceIva = " & iva22 & " WHERE IDArticolo = " & id)
        Dim arrotonda = cl.sqlScalar_bit("SELECT bitArrotondaListiniVendita FROM TAB_PARAMETRI")
        cl._sql_comando("UPDATE TabListiniDescrizione SET IDCodIvaAssociata = " & iva10 & " WHERE IDListino = 1")
        cl._sql_comando("UPDATE TAB_PARAMETRI SET bitArrotondaListiniVendita = 1")
        Dim netto = Function() cl._sqlScalar_dec("SELECT Prezzo FROM TabListiniPrezzi WHERE IDListino = 1 AND IDArticolo = " & id)
        Try
            Using f As New frmRegistraArt
                f.InserisciListini(id, iva22, 10D, 0D, 0D, 0D, 0D, 0D, 0D, 0D, 0D, 0D, 0D)
                Assert.Equal(10D, netto())
                f.AggiornaListini(id, iva22, 20D, 0D, 0D, 0D, 0D, 0D, 0D, 0D, 0D, 0D, 0D)
                Assert.Equal(20D, netto())
            End Using
        Finally
            cl._sql_comando("UPDATE TabListiniDescrizione SET IDCodIvaAssociata = 0 WHERE IDListino = 1")
            cl._sql_comando("UPDATE TAB_PARAMETRI SET bitArrotondaListiniVendita = " & If(arrotonda, 1, 0))
        End Try
    End Sub

    ' The code a label image holds, read back by a barcode reader.
    Private Shared Function LeggiBarcode(file As String) As String
        Using bmp As New Drawing.Bitmap(file)
            Return New ZXing.BarcodeReader().Decode(bmp)?.Text
        End Using
    End Function

    ' Job: barcode label print ("Stampa Etichette" opens StampaEtichettePOS): the form queues each
    ' article, draws its barcode image (EAN 13 by the program's own EAN13 class, QR through
    ' Zen.Barcode) and previews one label per copy asked; rule: an EAN 13 whose check digit is
    ' wrong is refused and no image is made.
    <Fact>
    Public Sub EtichetteBarcodeEAN13EQRECheckDigitErrato()
        For Each tipo In {"EAN 13", "QR CODE"}
            If cl._sqlScalar_int("SELECT COUNT(*) FROM TabTipiBarcode WHERE Tipo = '" & tipo & "'", Nothing) = 0 Then
                cl._ExecuteNonQueryParam("INSERT INTO TabTipiBarcode (Tipo, Abilitato, predefinito) VALUES (@t, 1, 0)", New Dictionary(Of String, Object) From {{"@t", tipo}}, "")
            End If
        Next
        Assert.Equal(1, New EAN13().ChecksumEAN13("400638133393"))
        Dim buono = RegistraArticolo("ART-T05", "Etichetta buona", "4006381333931", 1, 0)
        Dim errato = RegistraArticolo("ART-T06", "Etichetta errata", "4006381333932", 1, 0)
        Dim qr = RegistraArticolo("ART-T10", "Etichetta QR", "QR-T10-LAB", 1, 0)
        Dim cartella = IO.Path.Combine(Application.StartupPath, "ArchivioBarcode")
        For Each f In {"4006381333931.jpg", "4006381333932.jpg", "QR-T10-LAB.jpg"}
            IO.File.Delete(IO.Path.Combine(cartella, f))
        Next
        ' The archive folder the start sets (PannelloPrincipale_Load) for a single company.
        Mod_CreaFileConfig.strCartellaArchivio = "Configurazione"
        Dim frm As New StampaEtichettePOS
        Using r As New RispostaModali
            frm.Show()
            frm.cmbTipoCodifica.Text = "EAN 13"
            frm.AggiungiEtichetta(buono, "", 2, "", "", "", "", "1")
            frm.AggiungiEtichetta(errato, "", 1, "", "", "", "", "1")
            frm.cmbTipoCodifica.Text = "QR CODE"
            frm.AggiungiEtichetta(qr, "", 1, "", "", "", "", "1")
            Assert.Equal("4006381333931", frm.dgArtPerEtichetta.Item("col_barcode", 0).Value)
            Assert.Equal(3, frm.dgArtPerEtichetta.RowCount)
            ' The label model picked (its SelectionChangeCommitted runs the preview).
            frm.cmbModelloEtichette.Text = "Etichette 63 x 40 mm"
            frm.opzBarcode.Checked = True
            frm.AnteprimaStampa()
            Dim etichette = DirectCast(frm.rptEtichtte.LocalReport.DataSources.Last().Value, BindingSource)
            Assert.Equal(4, etichette.Count)
            Assert.EndsWith(".rptEtich63x4barcode.rdlc", frm.rptEtichtte.LocalReport.ReportEmbeddedResource)
            frm.Close()
            Assert.Equal({"Attenzione: OK"}, r.Testi)
        End Using
        Assert.Equal("4006381333931", LeggiBarcode(IO.Path.Combine(cartella, "4006381333931.jpg")))
        Assert.False(IO.File.Exists(IO.Path.Combine(cartella, "4006381333932.jpg")))
        Assert.Equal("QR-T10-LAB", LeggiBarcode(IO.Path.Combine(cartella, "QR-T10-LAB.jpg")))
    End Sub
    ' Job: stock adjustment (RettificaGiacenza as visRettificaQta opens it): the new quantity
    ' typed becomes the stock, by a load when it is higher and by an unload when it is lower.
    <Fact>
    Public Sub RettificaGiacenzaPortaLaGiacenzaAllaNuovaQta()
        Dim id = RegistraArticolo("ART-T07", "Rondella rettifica", "", 1, 0)
        Carica(id, "3")
        For Each nuova In {"10", "4"}
            Dim frm As New RettificaGiacenza
            Using r As New RispostaModali
                frm.PopolaCmbMagazzino()
                frm.FiltraArticolo(frm, id)
                frm.Show()
                frm.cmbMagazzino.SelectedValue = IDMagTest
                frm.txtNuovaQta.Text = nuova
                frm.btnConferma.PerformClick()
                frm.Close()
            End Using
            Assert.Equal(CDec(nuova), Giacenza(id))
        Next
        Assert.Equal(7D, cl._sqlScalar_dec("SELECT SUM(Caricato) FROM MovimentazioneArticoli WHERE TipoMovimento = 'CARICO' AND TipologiaConto = 'Rettifica quantità' AND IDArticolo = " & id))
        Assert.Equal(6D, cl._sqlScalar_dec("SELECT SUM(Scaricato) FROM MovimentazioneArticoli WHERE TipoMovimento = 'SCARICO' AND IDArticolo = " & id))
    End Sub

    ' Rule: a stock movement for the USB backup archive (CL_USB_BACKUP.SQL_InserisciMovimentiInMagazzino, as the
    ' load, unload and adjustment jobs call it when the backup service is on) that can't be written, here as the
    ' backup server does not answer, is shown in the program's box, as a failed local movement is.
    <Fact>
    Public Sub MovimentoNelBackupUSBNonScrittoMostraLErrore()
        cl._sql_comando_BelbeRel("INSERT INTO TabUSB_Backup (connStringBackup, ServBackupAttivo, USB_INSERT_OK) VALUES ('Data Source=127.1,1;Initial Catalog=BackupUSB;User ID=sa;Password=sa;Connect Timeout=2', 1, 1)")
        Try
            Using r As New RispostaModali
                clUSB.SQL_InserisciMovimentiInMagazzino(Date.Today, 0, "", 1, "USB-T01", "Movimento backup", 0, "", 2, 0, 1D, "Rettifica", Date.Today.Year, 0, 0, 0, 0, 0, IDMagTest, 1, 0, 22D, 0, "CARICO",
                    Nothing, Nothing, 1, 0, 0, 0, 0D, Nothing, Nothing, 0, "", 0, "", 0, 0, 0, "", "", 0, "", Nothing, False, "", 0)
                Assert.Single(r.Testi)
            End Using
        Finally
            cl._sql_comando_BelbeRel("DELETE FROM TabUSB_Backup WHERE connStringBackup LIKE '%BackupUSB%'")
        End Try
    End Sub

    ' Rule: Form_SituazioniScorte "- Sotto scorta" lists an article whose stock is at or below its
    ' minimum quantity, and not one above it.
    <Fact>
    Public Sub SottoscortaElencaSoloGliArticoliSottoLaMinima()
        Dim sotto = RegistraArticolo("SS-T01", "Sotto la minima", "", 1, 5)
        Dim sopra = RegistraArticolo("SS-T02", "Sopra la minima", "", 1, 5)
        Carica(sotto, "2")
        Carica(sopra, "8")
        Dim frm As New Form_SituazioniScorte
        Using r As New RispostaModali
            frm.Show()
            frm.PopolaSceltaMagazzini()
            frm.cmbMagazzino.SelectedIndex = 0
            frm.cmbStatoScorte.SelectedIndex = 0
            frm.txtCodArticolo.Text = "SS-T"
            frm.FiltraSituazioneScorte()
            Dim righe = DirectCast(frm.dgSituazioneScorte.DataSource, DataSet).Tables("ARTICOLI").Rows
            frm.Close()
            Assert.Equal(1, righe.Count)
            Assert.Equal(sotto, CInt(righe(0)("IDArticolo")))
            Assert.Equal(2D, CDec(righe(0)("QtàDisponibile")))
        End Using
    End Sub

    ' Rule: with no warehouse chosen (as Form_Articoli passes 0), the average purchase price and the committed
    ' quantity count every warehouse: loads of 10 for 20 and 10 for 40 give 60 / 20 = 3; orders of 2 and 3 give 5.
    <Fact>
    Public Sub PrezzoMedioEQtaImpegnataSuTuttiIMagazzini()
        Dim idArt = 990771
        For Each m In {(1, 20, 2), (2, 40, 3)}
            cl._sql_comando("INSERT INTO MovimentazioneArticoli (IDAzienda, IDArticolo, IDMagazzino, TipoMovimento, Caricato, Scaricato, ImportoTotale) " &
                            "VALUES (" & intIDAziendaCorrente & ", " & idArt & ", " & m.Item1 & ", 'CARICO', 10, 0, " & m.Item2 & ")")
            cl._sql_comando("INSERT INTO TabDocumenti_Dettaglio (IDArticolo, IDTipoDocumento, IDMagazzino, QtaDaConsegnare) " &
                            "VALUES (" & idArt & ", 5, " & m.Item1 & ", " & m.Item3 & ")")
        Next
        Try
            Assert.Equal(3D, SQL_RicavaPrzMedioAcquisto(idArt.ToString(), "0"))
            Assert.Equal(5D, SQL_RicavaQtàimpegnata_ordinata(idArt.ToString(), "0", 5))
        Finally
            ' The rows, of no document, would be listed by other jobs' detail grids.
            cl._sql_comando("DELETE FROM TabDocumenti_Dettaglio WHERE IDArticolo = " & idArt)
            cl._sql_comando("DELETE FROM MovimentazioneArticoli WHERE IDArticolo = " & idArt)
        End Try
    End Sub

    ' Rule: Form_SituazioniScorte "Andamento scorte" over a date range (opzDate, btnCercaPerDate) shows one row per
    ' article and supplier, with the loads and unloads of the period summed, whatever the days they fall on.
    <Fact>
    Public Sub AndamentoScortePerDateSommaICarichiDelPeriodo()
        cl._sql_comando("INSERT INTO ANAGRAFICA (DescrizioneNominativo, RagSociale, TipoContatto, IDTipologia, IDAzienda, bitFornitore, bitDisabilita) VALUES ('AND-T01 Fornitore', 'AND-T01 Fornitore', 2, 1, " & VariabiliGlobali.intIDAziendaCorrente & ", 1, 0)")
        Dim forn = cl._sqlScalar_int("SELECT MAX(IDAnagrafica) FROM ANAGRAFICA", Nothing)
        Dim id = RegistraArticolo("AND-T01", "Andamento AND-T01", "", 1, 0, fornitore:=forn)
        Carica(id, "2")
        Carica(id, "3")
        ' The two loads fall on two days of the period, both bought from the supplier.
        Dim movimenti = cl._DataTable("SELECT IDMovArticoli FROM MovimentazioneArticoli WHERE IDArticolo = " & id & " ORDER BY IDMovArticoli", DB_connessione.GetConnectionString())
        For i = 0 To 1
            cl._sql_comando("UPDATE MovimentazioneArticoli SET IdFornitoreRiferimento = " & forn & ", DataOperazione = '" & FormattaDataISO(Date.Today.AddDays(i - 5)) & "' WHERE IDMovArticoli = " & CInt(movimenti.Rows(i)("IDMovArticoli")))
        Next
        Dim frm As New Form_SituazioniScorte
        Using r As New RispostaModali
            frm.Show()
            frm.TabControl1.SelectedTab = frm.TabAndamento
            frm.opzDate.PerformClick()
            frm.dteDataInizio.Value = Date.Today.AddDays(-10)
            frm.dteDataFine.Value = Date.Today.AddDays(-1)
            frm.SelezionaRicercaDate()
            Dim righe = DirectCast(frm.dgAndamentoScorte.DataSource, DataSet).Tables("ARTICOLI").Select("IDArticolo = " & id)
            frm.Close()
            Assert.Equal(1, righe.Length)
            Assert.Equal(5D, CDec(righe(0)("Caricato")))
        End Using
    End Sub

    ' Job: the article picker (selezionaArt as visArtInSelArt opens it from a DDT row, after the
    ' DDT's SelezionaTipoDoc) lists the articles found by code and by description, none for a code
    ' that matches nothing.
    <Fact>
    Public Sub SelezioneArticoliPerCodiceEDescrizione()
        For Each id In {RegistraArticolo("SEL-T11", "Bullone selezione", "", 1, 0), RegistraArticolo("SEL-T12", "Vite selezione", "", 1, 0)}
            cl._sql_comando("INSERT INTO TabListiniPrezzi (IDListino, IDArticolo, Prezzo, PrezzoIvato) VALUES (1, " & id & ", 2, 2.44)")
        Next
        Using ddt As New Form_Documenti, r As New RispostaModali
            ddt.SelezionaTipoDoc(1, Nothing)
            Dim sel As New selezionaArt With {.Owner = ddt}
            Dim codici = Function() DirectCast(sel.dgArticolo.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(x) Trim(x("CodiceArticolo"))).ToArray()
            sel.DocAttivo(1, False, 1, "SEL-T1", Nothing)
            Assert.Equal({"SEL-T11", "SEL-T12"}, codici())
            sel.DocAttivo(1, False, 1, Nothing, "Vite sel")
            Assert.Equal({"SEL-T12"}, codici())
            sel.DocAttivo(1, False, 1, "SEL-NESSUNO", Nothing)
            Assert.Empty(codici())
            Assert.Empty(r.Testi)
            sel.Dispose()
        End Using
    End Sub

    ' Job: two articles inserted one after the other from one picker left open (as visArtInSelArt opens
    ' it from a DDT): the DDT gets two rows, each article once with its own quantity.
    <Fact>
    Public Sub DueArticoliInseritiUnoDopoLAltroDaUnElenco()
        Dim iva = cl._sqlScalar_int("SELECT MIN(IDCodiceIva) FROM TabellaCodiciIva", Nothing)
        For Each id In {RegistraArticolo("INS-T21", "Bullone inserito", "", 1, 0), RegistraArticolo("INS-T22", "Vite inserita", "", 1, 0)}
            cl._sql_comando("INSERT INTO TabListiniPrezzi (IDListino, IDArticolo, Prezzo, PrezzoIvato, IDCodiceIva) VALUES (1, " & id & ", 2, 2.44, " & iva & ")")
        Next
        Dim scheda = AnagraficheTests.RegistraNominativo(1, "INS-C21", "Cliente inserimenti", "01234567897")
        scheda.Close()
        Using ddt As New Form_Documenti With {.Owner = New Form}, r As New RispostaModali
            ddt.SelezionaTipoDoc(1, Nothing) : ddt.NuovoDocumento() : ddt.Show()
            ddt.FiltraDatiCliente(CInt(scheda.txtIDAnagrafica.Text)) : ddt.cmbListino.SelectedValue = 1
            CollectionArtInDoc.Clear()
            Using sel As New selezionaArt With {.Owner = ddt}
                sel.DocAttivo(1, False, 1, Nothing, Nothing) : sel.Show()
                sel.cmbMagazzino.SelectedValue = IDMagTest
                For Each art In {("INS-T21", "3"), ("INS-T22", "5")}
                    sel.txtCodArticolo.Text = art.Item1 : sel.txtQtaDaCar.Text = art.Item2
                    sel.OK_Button.PerformClick()
                Next
            End Using
            Assert.Equal({"INS-T21 3", "INS-T22 5"}, ddt.dgDettagli.Rows.Cast(Of DataGridViewRow)().Select(Function(x) Trim(x.Cells("CodArticolo").Value) & " " & CSng(x.Cells("Quantità").Value)).ToArray())
            Assert.Empty(r.Testi)
        End Using
    End Sub

    ' Rule: a quantity that is not a number, typed in the picker (as visArtInSelArt opens it from a DDT) and
    ' confirmed with OK, is refused with a message and leaves no article marked for the document.
    <Fact>
    Public Sub SelezioneArticoliQuantitaNonNumericaRifiutata()
        strCartellaArchivio = "Configurazione"
        Dim id = RegistraArticolo("QNN-T25", "Vite quantità", "", 1, 0)
        cl._sql_comando("INSERT INTO TabListiniPrezzi (IDListino, IDArticolo, Prezzo, PrezzoIvato) VALUES (1, " & id & ", 2, 2.44)")
        Using ddt As New Form_Documenti With {.Owner = New Form}, r As New RispostaModali, sel As New selezionaArt With {.Owner = ddt}
            ddt.SelezionaTipoDoc(1, Nothing) : ddt.NuovoDocumento() : ddt.Show()
            CollectionArtInDoc.Clear()
            sel.DocAttivo(1, False, 1, "QNN-T25", Nothing) : sel.Show()
            sel.cmbMagazzino.SelectedValue = IDMagTest
            sel.txtQtaDaCar.Text = "due"
            sel.OK_Button.PerformClick()
            Assert.Equal({"Attenzione: OK"}, r.Testi)
            Assert.Equal(0, CollectionArtInDoc.Count)
        End Using
    End Sub

    ' Rule: the picker lists by a category and by a supplier chosen by name (filled where DocAttivo
    ' starts it), and nothing for a category with no articles.
    <Fact>
    Public Sub SelezioneArticoliPerCategoriaEFornitore()
        For Each nome In {"Viteria T23", "Chiodi T23"}
            cl._ExecuteNonQueryParam("INSERT INTO CATEGORIE (categoria, IDAzienda) VALUES (@c, @a)", New Dictionary(Of String, Object) From {{"@c", nome}, {"@a", VariabiliGlobali.intIDAziendaCorrente}}, "")
        Next
        Dim viteria = cl._sqlScalar_int("SELECT MAX(IDcategorie) FROM CATEGORIE WHERE categoria = 'Viteria T23'", Nothing)
        Dim scheda = AnagraficheTests.RegistraNominativo(2, "CAT-F23", "Fornitore T23", "")
        scheda.Close()
        For Each id In {RegistraArticolo("CAT-T23", "Vite categoria", "", 1, 0, viteria), RegistraArticolo("CAT-T24", "Bullone fornitore", "", 1, 0, 0, CInt(scheda.txtIDAnagrafica.Text))}
            cl._sql_comando("INSERT INTO TabListiniPrezzi (IDListino, IDArticolo, Prezzo, PrezzoIvato) VALUES (1, " & id & ", 2, 2.44)")
        Next
        Using ddt As New Form_Documenti, r As New RispostaModali, sel As New selezionaArt With {.Owner = ddt}
            ddt.SelezionaTipoDoc(1, Nothing)
            Dim codici = Function() DirectCast(sel.dgArticolo.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(x) Trim(x("CodiceArticolo"))).ToArray()
            sel.DocAttivo(1, False, 1, "CAT-T2", Nothing) : sel.Show()
            Assert.Equal({"CAT-T24", "CAT-T23"}, codici())
            sel.cmbCategoria.Text = "Viteria T23"
            Assert.Equal({"CAT-T23"}, codici())
            sel.cmbCategoria.Text = "Chiodi T23"
            Assert.Empty(codici())
            sel.cmbCategoria.Text = ""
            sel.cmbFornitore.Text = "Fornitore T23"
            Assert.Equal({"CAT-T24"}, codici())
            Assert.Empty(r.Testi)
        End Using
    End Sub

    ' Job: the article list (Elenco_Articoli) filtered by a code typed in its box, then by a
    ' description once the code box is left empty; a code that matches nothing lists nothing.
    <Fact>
    Public Sub ElencoArticoliFiltraPerCodiceEDescrizione()
        RegistraArticolo("ELE-T13", "Chiodo elenco", "", 1, 0)
        RegistraArticolo("ELE-T14", "Rivetto elenco", "", 1, 0)
        Using f As New Elenco_Articoli With {.Owner = New Form}, r As New RispostaModali
            Try
                f.Show() : f.Activate()
                ' The list is loaded by an Async LoadData: the rows are read once the new table is bound.
                Dim filtra = Function(casella As TextBox, testo As String)
                                 casella.Focus() : casella.Text = testo
                                 Dim prima = f.dgArticolo.DataSource
                                 f.FiltraRecord()
                                 StatisticheTests.Attendi(Function() f.dgArticolo.DataSource IsNot prima, 10)
                                 Return f.dgArticolo.Rows.Cast(Of DataGridViewRow)().Select(Function(x) Trim(x.Cells("col_CodiceArticolo").Value)).ToArray()
                             End Function
                Assert.Equal({"ELE-T13", "ELE-T14"}, filtra(f.txtCodArticolo, "ELE-T1"))
                f.txtCodArticolo.Text = ""
                Assert.Equal({"ELE-T14"}, filtra(f.txtDescrizione, "Rivetto el"))
                f.txtDescrizione.Text = ""
                Assert.Empty(filtra(f.txtCodArticolo, "ELE-NESSUNO"))
            Finally
                f.Close()
            End Try
        End Using
    End Sub

    ' Job: two new articles in a row on the article record (as NuovoArticoloInAnagrafica opens it on the archive's own
    ' warehouse and price lists, then "Nuovo"): the first saved with purchase price 2 (2,44 with VAT 22%) and 5 typed in
    ' list 1, then loaded in the main warehouse; the second with none typed keeps 0.
    <Fact>
    Public Sub DueNuoviArticoliConIlProprioPrezzoDiAcquisto()
        ' Set by PannelloPrincipale_Load at start (single company): where the program's settings file lives.
        strCartellaArchivio = "Configurazione"
        ParametriAzienda()
        Using f As New Form_Articoli With {.Owner = New Form}, r As New RispostaModali
            f.AttivaFiltroInCmb = 0 : f.PopolaComboBox() : f.PulisciCampi() : f.ImpostazioniInizialiMagazzino(0) : f.NuovoArticolo() : f.AttivaFiltroInCmb = 1
            f.Show()
            For Each art In {("ACQ-T15", "2,44", "5"), ("ACQ-T16", "", "")}
                f.txtCodArticolo.Text = art.Item1 : f.txtDescrizione.Text = "Articolo " & art.Item1
                f.cmbCodiceIVA.SelectedValue = cl._sqlScalar_int("SELECT IDCodiceIva FROM TabellaCodiciIva WHERE CodiceIva = 'i22'", Nothing)
                If art.Item2 <> "" Then f.txtPrzAcquistoIvato.Text = art.Item2 : f._ScorporaPrzIvato()
                If art.Item3 <> "" Then
                    Dim g = f.dgListiniPrezzi
                    g.CurrentCell = g("dgList_Prezzo", g.Rows.Cast(Of DataGridViewRow)().Single(Function(x) CInt(x.Cells("dgList_IDListino").Value) = 1).Index)
                    g.BeginEdit(True) : g.EditingControl.Text = art.Item3 : g.EndEdit()
                End If
                f.btnRegArt.PerformClick()
                f.btnNuovoArt.PerformClick()
            Next
        End Using
        Dim id = cl._sqlScalar_int("SELECT IDArticolo FROM ARTICOLI WHERE CodiceArticolo = 'ACQ-T15'", Nothing)
        Carica(id, "7")
        Assert.Equal(2D, cl._sqlScalar_dec("SELECT PrezzoFornitore FROM ARTICOLI WHERE CodiceArticolo = 'ACQ-T15'"))
        Assert.Equal(5D, cl._sqlScalar_dec("SELECT Prezzo FROM TabListiniPrezzi WHERE IDListino = 1 AND IDArticolo = " & id))
        Assert.Equal(7D, cl._sqlScalar_dec("SELECT SUM(Caricato) FROM MovimentazioneArticoli WHERE IDMagazzino = 1 AND IDArticolo = " & id))
        Assert.Equal(0D, cl._sqlScalar_dec("SELECT PrezzoFornitore FROM ARTICOLI WHERE CodiceArticolo = 'ACQ-T16'"))
    End Sub

    ' Job: the order to the supplier from two under-stock articles ticked in Form_SituazioniScorte
    ' (frmArtSottoscortaPerOrdine as "Crea ordine al fornitore" opens it): both rows listed, the
    ' supplier picked for them, one order with both saved.
    <Fact>
    Public Sub OrdineAlFornitoreDaDueArticoliSottoscorta()
        cl._sql_comando("INSERT INTO ANAGRAFICA (DescrizioneNominativo, RagSociale, TipoContatto, IDTipologia, IDAzienda, bitFornitore, bitDisabilita) VALUES ('ORD-T17 Fornitore', 'ORD-T17 Fornitore', 2, 1, " & VariabiliGlobali.intIDAziendaCorrente & ", 1, 0)")
        Dim forn = cl._sqlScalar_int("SELECT MAX(IDAnagrafica) FROM ANAGRAFICA", Nothing)
        Dim ids = {RegistraArticolo("ORD-T17", "Sottoscorta ORD-T17", "", 1, 5), RegistraArticolo("ORD-T18", "Sottoscorta ORD-T18", "", 1, 5)}
        For Each id In ids
            Carica(id, "2")
        Next
        Dim conto As Integer
        Using sit As New Form_SituazioniScorte, r As New RispostaModali
            sit.Show()
            ' The two rows ticked (dgElenco_CellContentClick adds each article to CollectionArtInDoc).
            CollectionArtInDoc.Clear()
            For Each id In ids
                CollectionArtInDoc.Add(id, CStr(id))
            Next
            Dim f As New frmArtSottoscortaPerOrdine With {.Owner = sit, .intAnnoDocumento = Now.Year, .intIDTipoDoc_Fattura_Vbanco = 4, .FormPadre = sit.Name, .collectionArtInSottoscorta = CollectionArtInDoc}
            f.Show()
            Assert.Equal({"ORD-T17", "ORD-T18"}, f.dgDettagli.Rows.Cast(Of DataGridViewRow)().Select(Function(x) CStr(x.Cells("CodArticolo").Value)).ToArray())
            For riga = 0 To 1
                f.ModificaFornitoreRifInDg(forn, "ORD-T17 Fornitore", riga)
            Next
            ' The first row's account type changed in the service dialog (frmModServizi, seeded from the row as the grid's
            ' supplier cell seeds it on a service row): the link shows the account's name, its ID goes to IDTipoConto.
            Dim g = f.dgDettagli
            conto = cl._sqlScalar_int("SELECT MIN(IDTipoConto) FROM Tab_TipoConto WHERE IDTipoConto <> " & CInt(g("IDTipoConto", 0).Value), Nothing)
            Using s As New frmModServizi With {.Owner = f, ._numRIga = 0, .strDescrizione = CStr(g("Descrizione", 0).Value), .strUM = CStr(g("UnitàM", 0).Value),
                                                .intIDFornitoreServizio = forn, .strFornitoreServizio = "ORD-T17 Fornitore", .intIDTipoCOnto = CInt(g("IDTipoConto", 0).Value),
                                                .intIDCOdIva = CInt(g("IDCodIva", 0).Value), .valImporto = CDec(g("PrzUnit4dec", 0).Value)}
                s.Show()
                s.cmbTipoConto.SelectedValue = conto
                s.btnUpdate.PerformClick()
            End Using
            Assert.Equal(cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = " & conto).Trim() & "  (Apri...)", CStr(g("colTipoConto", 0).Value))
            f.btnConferma.PerformClick()
            Assert.DoesNotContain(r.Testi, Function(t) t.StartsWith("Errore"))
        End Using
        CollectionArtInDoc.Clear()
        Assert.Equal(2, cl._sqlScalar_int("SELECT COUNT(*) FROM TabDocumenti_Dettaglio D JOIN TabDocumenti T ON T.IDDocumento = D.IDDocumento " &
                                          "WHERE T.TipoDocumento = 4 AND T.IDAnagrafica = " & forn & " AND D.CodiceArticolo LIKE 'ORD-T1%'", Nothing))
        Assert.Equal(conto, cl._sqlScalar_int("SELECT IDTipoConto FROM TabDocumenti_Dettaglio WHERE CodiceArticolo = 'ORD-T17'", Nothing))
    End Sub

    ' Job: a list price generated by hand (FrmGeneraPrzListino as ApriFormImpostaListino opens it on a row of the article
    ' record, base source off): the base it shows is the row's own price, 5 typed in list 1.
    <Fact>
    Public Sub GeneraPrezzoListinoManualeParteDalPrezzoDellaRiga()
        strCartellaArchivio = "Configurazione"
        ParametriAzienda()
        Using f As New Form_Articoli With {.Owner = New Form}, r As New RispostaModali
            f.AttivaFiltroInCmb = 0 : f.PopolaComboBox() : f.PulisciCampi() : f.ImpostazioniInizialiMagazzino(0) : f.NuovoArticolo() : f.AttivaFiltroInCmb = 1
            f.Show()
            Dim idIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM TabellaCodiciIva WHERE CodiceIva = 'i22'", Nothing)
            f.cmbCodiceIVA.SelectedValue = idIva
            Dim g = f.dgListiniPrezzi
            Dim riga = g.Rows.Cast(Of DataGridViewRow)().Single(Function(x) CInt(x.Cells("dgList_IDListino").Value) = 1).Index
            g.CurrentCell = g("dgList_Prezzo", riga)
            g.BeginEdit(True) : g.EditingControl.Text = "5" : g.EndEdit()
            Dim d As New FrmGeneraPrzListino With {.Owner = f}
            d.txtIDListino.Text = "1" : d.txtNumRiga.Text = CStr(riga)
            d.FiltraListino(1, False, 0, False, 0, idIva, 0D, 0D, False, 0)
            d.Show()
            Application.DoEvents()
            Assert.Equal(5D, CDec(d.txtPrzBase4Dec.Text))
            d.Close()
        End Using
    End Sub

    ' Job: an article on 22% VAT bought at 10, opened in the article record and duplicated (Duplica): the new
    ' article's price lists start from the purchase price, each VAT-inclusive price with its list's VAT code added.
    <Fact>
    Public Sub DuplicaArticoloListiniConIlPrezzoIvato()
        strCartellaArchivio = "Configurazione"
        ParametriAzienda()
        Dim idIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM TabellaCodiciIva WHERE CodiceIva = 'i22'", Nothing)
        Dim id = ModSQL_ARTICOLI.SQL_Registra_ARTICOLO(1, "ART-DUP58", "", "", 0, "Articolo da duplicare", "PZ", idIva, 0, 10D, 12.2D, "", "", 0, False, "", "", "",
            0, 0, 0, "", "", 0D, 0, 0, 0, 0, "", 22D, 0D, "", 0, "", 0D, 0D, False, False, 0, False, 0, False, 0, "", 0, "", "", 0, 0, 0, 0, 0D, 0D, 0D, 0D, False, False)
        Using f As New Form_Articoli With {.Owner = New Form}, r As New RispostaModali
            f.AttivaFiltroInCmb = 0 : f.PopolaComboBox() : f.AttivaFiltroInCmb = 1
            f.ImpostazioniInizialiMagazzino(id) : f.FIltraArticolo(id)
            f.Show()
            Application.DoEvents()
            f.MnuInseriscieDuplica.PerformClick()
            Application.DoEvents()
            Dim righe = f.dgListiniPrezzi.Rows.Cast(Of DataGridViewRow)().ToList()
            Assert.NotEmpty(righe)
            Assert.Equal(12.2D, CDec(righe.Single(Function(x) CInt(x.Cells("dgList_IDListino").Value) = 1).Cells("dgList_PrezzoIvato").Value))
            Assert.All(righe, Sub(x) Assert.Equal(Modulo_IvaPredefinita.CalcoloIVA(10D, CInt(x.Cells("IDCodIvaListino").Value)), CDec(x.Cells("dgList_PrezzoIvato").Value)))
        End Using
    End Sub

    ' Job: an article opened in the article record whose list 1 and 3 rows have an empty price and list 2 row, which
    ' follows the base price, an empty fixed amount and second and third discount (NULL in TabListiniPrezzi): a markup
    ' of 10 typed on list 1 prices it from zero, 9 typed as the price of list 2, then Save writes all three.
    <Fact>
    Public Sub ListiniConCelleVuoteRicaricoESalvataggio()
        strCartellaArchivio = "Configurazione"
        ParametriAzienda()
        Dim idIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM TabellaCodiciIva WHERE CodiceIva = 'i22'", Nothing)
        Dim id = ModSQL_ARTICOLI.SQL_Registra_ARTICOLO(1, "ART-LST60", "", "", 0, "Articolo listini vuoti", "PZ", idIva, 0, 10D, 12.2D, "", "", 0, False, "", "", "",
            0, 0, 0, "", "", 0D, 0, 0, 0, 0, "", 22D, 0D, "", 0, "", 0D, 0D, False, False, 0, False, 0, False, 0, "", 0, "", "", 0, 0, 0, 0, 0D, 0D, 0D, 0D, False, False)
        cl._sql_comando("INSERT INTO TabListiniPrezzi (IDListino, IDArticolo, Prezzo, PrezzoIvato, percRicarico, sconto1, sconto2, sconto3, ImportoFisso, IDCodiceIva, IDPrzBase, AggAutomDaPrzBase, PrzBaseSelezionato) " &
                        "VALUES (1, " & id & ", NULL, NULL, 0, 0, 0, 0, 0, " & idIva & ", 0, 0, 0), (2, " & id & ", 8, 9.76, 0, 0, NULL, NULL, NULL, " & idIva & ", 0, 0, 1), " &
                        "(3, " & id & ", NULL, NULL, 0, 0, 0, 0, 0, " & idIva & ", 0, 0, 0)")
        Try
            Using f As New Form_Articoli With {.Owner = New Form}, r As New RispostaModali
                f.AttivaFiltroInCmb = 0 : f.PopolaComboBox() : f.AttivaFiltroInCmb = 1
                f.ImpostazioniInizialiMagazzino(id) : f.FIltraArticolo(id)
                f.Show()
                Application.DoEvents()
                Dim g = f.dgListiniPrezzi
                Dim riga = Function(listino As Integer) g.Rows.Cast(Of DataGridViewRow)().Single(Function(x) CInt(x.Cells("dgList_IDListino").Value) = listino).Index
                g.CurrentCell = g("dgList_percRic", riga(1))
                g.BeginEdit(True) : g.EditingControl.Text = "10" : g.EndEdit()
                Assert.Equal(0D, CDec(g("dgList_Prezzo", riga(1)).Value))
                Assert.Equal("Prezzo", g.Columns("dgList_Prz4Dec").DataPropertyName)
                g.CurrentCell = g("dgList_Prezzo", riga(2))
                g.BeginEdit(True) : g.EditingControl.Text = "9" : g.EndEdit()
                f.btnRegArt.PerformClick()
            End Using
            Assert.Equal(0, cl._sqlScalar_int("SELECT COUNT(*) FROM TabListiniPrezzi WHERE Prezzo IS NULL AND IDArticolo = " & id, Nothing))
            Assert.Equal(9D, cl._sqlScalar_dec("SELECT Prezzo FROM TabListiniPrezzi WHERE IDListino = 2 AND IDArticolo = " & id))
        Finally
            cl._sql_comando("DELETE FROM ARTICOLI_POS_VB WHERE IDArticolo = " & id)
            cl._sql_comando("DELETE FROM TabListiniPrezzi WHERE IDArticolo = " & id)
            cl._sql_comando("DELETE FROM ARTICOLI WHERE IDArticolo = " & id)
        End Try
    End Sub

    ' Job: "Aggiorna listini" (FrmAggiornaListini as the articles list's link opens it) on two ticked articles, list 1
    ' priced from list 2 ("copia prezzo da") with a markup of 10%: the article priced 10 in list 2 gets 11 in list 1,
    ' the one without a list 2 row keeps its list 1 price of 7 and its VAT price.
    <Fact>
    Public Sub AggiornaListiniCopiaDaUnListinoCheLArticoloNonHa()
        ParametriAzienda()
        Dim idIva = cl._sqlScalar_int("SELECT IDCodiceIva FROM TabellaCodiciIva WHERE CodiceIva = 'i22'", Nothing)
        Dim ids = {RegistraArticolo("ART-AGL59A", "Articolo in due listini", "", 1, 0), RegistraArticolo("ART-AGL59B", "Articolo nel solo listino 1", "", 1, 0)}
        cl._sql_comando("INSERT INTO TabListiniPrezzi (IDListino, IDArticolo, Prezzo, PrezzoIvato, percRicarico, sconto1, sconto2, sconto3, ImportoFisso, IDCodiceIva, IDPrzBase, AggAutomDaPrzBase, PrzBaseSelezionato) " &
                        "VALUES (1, " & ids(0) & ", 5, 6.1, 0, 0, 0, 0, 0, " & idIva & ", 0, 0, 0), (2, " & ids(0) & ", 10, 12.2, 0, 0, 0, 0, 0, " & idIva & ", 0, 0, 0), " &
                        "(1, " & ids(1) & ", 7, 8.54, 0, 0, 0, 0, 0, " & idIva & ", 0, 0, 0)")
        Dim arrotonda = cl.sqlScalar_bit("SELECT bitArrotondaListiniVendita FROM TAB_PARAMETRI")
        cl._sql_comando("UPDATE TAB_PARAMETRI SET bitArrotondaListiniVendita = 0")
        Dim listino1 = Function(art As Integer, campo As String) cl._sqlScalar_dec("SELECT " & campo & " FROM TabListiniPrezzi WHERE IDListino = 1 AND IDArticolo = " & art)
        CollectionArtInDoc.Clear()
        For Each id In ids
            CollectionArtInDoc.Add(id, CStr(id))
        Next
        Try
            Using r As New RispostaModali, f As New FrmAggiornaListini With {.Owner = New Form}
                f.InizializzaForm(CollectionArtInDoc, 0)
                f.Show()
                f.cmbListinoDaAggiornare.SelectedValue = 1
                f.cmbCopiaPrezziDa.SelectedIndex = f.cmbCopiaPrezziDa.Items.IndexOf("Listino 2")
                f.txtPercRicarico.Text = "10,00%"
                f.btnOK.PerformClick()
                StatisticheTests.Attendi(Function() f.lblCompletatoVB.Visible OrElse r.Testi.Count > 0, 60)
                Assert.True(f.lblCompletatoVB.Visible)
            End Using
            Assert.Equal(11D, listino1(ids(0), "Prezzo"))
            Assert.Equal(7D, listino1(ids(1), "Prezzo"))
            Assert.Equal(8.54D, listino1(ids(1), "PrezzoIvato"))
        Finally
            CollectionArtInDoc.Clear()
            cl._sql_comando("UPDATE TAB_PARAMETRI SET bitArrotondaListiniVendita = " & If(arrotonda, 1, 0))
            For Each id In ids
                cl._sql_comando("DELETE FROM ARTICOLI_POS_VB WHERE IDArticolo = " & id)
                cl._sql_comando("DELETE FROM TabListiniPrezzi WHERE IDArticolo = " & id)
                cl._sql_comando("DELETE FROM ARTICOLI WHERE IDArticolo = " & id)
            Next
        End Try
    End Sub

    ' Job: the articles' CSV file as FrmEsportaArticoli writes it (ExpCsv): a value holding the separator stays one
    ' field, and a row whose last cell is empty keeps all its fields under the header.
    <Fact>
    Public Sub EsportaArticoliCsvCampoConSeparatoreEUltimoVuoto()
        Dim dt As New DataTable("ARTICOLI")
        For Each c In {"Codice", "Descrizione", "Note"}
            dt.Columns.Add(c)
        Next
        dt.Rows.Add("TCSV1", "Vite; M6", DBNull.Value)
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "articoli-" & Guid.NewGuid().ToString("N") & ".csv")
        Using f As New FrmEsportaArticoli
            Assert.True(f.ExpCsv(dt, file, True))
        End Using
        Assert.Equal({"Codice;Descrizione;Note", "TCSV1;""Vite; M6"";"}, IO.File.ReadAllLines(file))
        IO.File.Delete(file)
    End Sub

    ' Job: articles imported from a sheet (ImportaArticoli, the panel's import button): a row whose code is already
    ' on file updates that article (SQL_UpdateARTICOLI), here with only the VAT-included purchase price in the sheet.
    <Fact>
    Public Sub ImportaArticoloEsistenteConSoloPrezzoAcquistoIvato()
        Dim id = RegistraArticolo("ART-IMP1", "Articolo da importare", "", 1, 0)
        Using f As New ImportaArticoli
            f.SQL_UpdateARTICOLI("ART-IMP1", "", "", "Articolo reimportato", "", 0D, "", 0, 0D, 0D, 0D, 0D, 24.4D, "", 0)
        End Using
        Dim riga = ModSQL_ARTICOLI.SQL_DSArticoli("AND IDArticolo = " & id & " ", id).Tables(0).Rows(0)
        Assert.Equal("Articolo reimportato", Trim(riga("Descrizione")))
        Assert.Equal(24.4D, CDec(riga("PrezzoFornitoreIvato")))
    End Sub

    ' Job: a sheet imported with the import button (code, description and barcode mapped) whose first row is an
    ' article already on file with its own barcode and whose second row is a new article with that same barcode:
    ' the barcode stays the first article's alone.
    <Fact>
    Public Sub ImportaArticoloEsistenteColSuoBarcodeENuovoConLoStesso()
        Const barcode As String = "8001234500581"
        Dim id = RegistraArticolo("ART-IMP58", "Articolo con barcode", barcode, 1, 0)
        Mod_GestBarcodeEVarianti.Sql_InserisciInTabBARCODE_VARIANTI_Articoli(id, barcode)
        Dim foglio As New DataTable
        For Each c In {"Codice", "Descrizione", "Barcode"}
            foglio.Columns.Add(c)
        Next
        foglio.Rows.Add("ART-IMP58", "Articolo reimportato", barcode)
        foglio.Rows.Add("ART-IMP58B", "Articolo nuovo stesso barcode", barcode)
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "articoli-" & Guid.NewGuid().ToString("N") & ".xlsx")
        IO.File.WriteAllText(file, "")
        Using r As New RispostaModali, f As New ImportaArticoli
            f.Show()
            f.opzVisualizzaFileExcel.Checked = False
            f.txtPercorsoFile.Text = file
            f.DataGridView1.DataSource = foglio
            f.poopolaNOmiDiCoonna()
            f.cmbCodArticolo.Text = "Codice" : f.cmbDescrizione.Text = "Descrizione" : f.cmbBarcode.Text = "Barcode"
            f.btnImportaDati.PerformClick()
            ' The run ends with its completion box (its title empty), answered here; no error box before it.
            Dim fine = DateTime.Now.AddSeconds(60)
            Do Until (f.lblCompletato.Visible AndAlso r.Testi.Count > 0) OrElse DateTime.Now > fine
                Application.DoEvents() : Threading.Thread.Sleep(50)
            Loop
            Assert.Equal({": OK"}, r.Testi)
        End Using
        IO.File.Delete(file)
        Assert.Equal("Articolo reimportato", cl.sqlScalar_str("SELECT Descrizione FROM ARTICOLI WHERE IDArticolo = " & id).Trim())
        Assert.Equal(1, cl._sqlScalar_int("SELECT COUNT(*) FROM ARTICOLI WHERE CodiceArticolo = 'ART-IMP58B'", Nothing))
        Assert.Equal(1, cl._sqlScalar_int("SELECT COUNT(*) FROM ARTICOLI WHERE Barcode = '" & barcode & "'", Nothing))
        Assert.Equal(id, cl._sqlScalar_int("SELECT IDArticolo FROM ARTICOLI WHERE Barcode = '" & barcode & "'", Nothing))
    End Sub

    ' Job: an article's new barcode from the barcode counter (AutoGeneraBarcode), CODE128 B, once the counter has
    ' nine digits: the year and the counter, the counter not padded.
    <Fact>
    Public Sub BarcodeCode128DaContatoreDiNoveCifre()
        Dim t = Task.Run(Function() Mod_GestBarcodeEVarianti.GeneraBarcode_PerArticoli(123456789, "CODE128 B"))
        Assert.True(t.Wait(10000))
        Assert.Equal(VariabiliGlobali.DataNow.Year & "123456789", t.Result)
    End Sub

    ' Job: the article import finds the VAT code of a rate with decimals, read from the sheet, under
    ' the Italian culture the program runs in (Mod_TabCodiciIva as ImportaArticoli calls it).
    <Fact>
    Public Sub ImportazioneTrovaAliquotaConDecimali()
        cl._ExecuteNonQueryParam("INSERT INTO TabellaCodiciIva (CodiceIva, AliquotaIva, Descrizione) VALUES (@c, @a, @d)",
            New Dictionary(Of String, Object) From {{"@c", "T55"}, {"@a", 5.5D}, {"@d", "Iva 5,5 prove importazione"}}, "")
        Dim idIva = cl._sqlScalar_int("SELECT MAX(IDCodiceIva) FROM TabellaCodiciIva WHERE CodiceIva = 'T55'", Nothing)
        Assert.Equal(idIva, Mod_TabCodiciIva.SQL_RicavaIDDaAliqIva_InImportArticoli(5.5D))
    End Sub

    ' Rule: the multi-article adjustment (RettificaMultipla as Frm_Inventario opens it) refuses a
    ' selection holding a service (type 5, no warehouse) on its first confirmation: no movement is written.
    <Fact>
    Public Sub RettificaMultiplaNonMuoveIServizi()
        Dim art = RegistraArticolo("RM-T01", "Rettifica multipla articolo", "", 1, 0)
        Dim srv = RegistraArticolo("RM-T02", "Rettifica multipla servizio", "", 5, 0)
        Dim sel As New Collection
        sel.Add(art) : sel.Add(srv)
        Dim frm As New RettificaMultipla
        Using r As New RispostaModali
            frm.PopolaCmbMagazzino()
            frm.CollectionArtSelect = sel
            frm.cmbMagazzino.SelectedValue = IDMagTest
            frm.Show()
            frm.txtNuovaQta.Text = "5"
            frm.btnConferma.PerformClick()
            frm.Close()
        End Using
        Assert.Equal(0, cl._sqlScalar_int("SELECT COUNT(*) FROM MovimentazioneArticoli WHERE IDArticolo IN (" & art & ", " & srv & ")", Nothing))
    End Sub

    ' Job: the compact article picker (as visElencoArticoli_Small opens it on a category) narrows the
    ' category's articles by a code typed, and by a supplier chosen with the category.
    <Fact>
    Public Sub SelezioneArticoliSmallCategoriaConCodiceOFornitore()
        Using r As New RispostaModali, c As New DlgCategoriaArticoli
            c.Show() : c.btnNuovo.PerformClick() : c.txtDescrizione.Text = "Minuteria T51" : c.btnInsert.PerformClick()
        End Using
        Dim categoria = cl._sqlScalar_int("SELECT MAX(IDcategorie) FROM CATEGORIE WHERE categoria = 'Minuteria T51'", Nothing)
        Dim scheda = AnagraficheTests.RegistraNominativo(2, "SMA-F51", "Fornitore T51", "")
        scheda.Close()
        RegistraArticolo("SMA-T51", "Vite small", "", 1, 0, categoria, CInt(scheda.txtIDAnagrafica.Text))
        RegistraArticolo("SMA-T52", "Dado small", "", 1, 0, categoria)
        RegistraArticolo("SMA-T53", "Rondella small", "", 1, 0)
        Using r As New RispostaModali, sel As New SelArticoliSmall With {.Owner = New Form}
            Dim codici = Function() DirectCast(sel.dgArticolo.DataSource, DataSet).Tables("ARTICOLI").Rows.Cast(Of DataRow)().Select(Function(x) Trim(x("CodiceArticolo"))).ToArray()
            sel.DocAttivo(1, Nothing, Nothing, categoria) : sel.Show()
            Assert.Equal({"SMA-T52", "SMA-T51"}, codici())
            sel.txtCodArticolo.Text = "SMA-T51"
            Assert.Equal({"SMA-T51"}, codici())
            sel.txtCodArticolo.Text = ""
            sel.cmbFornitore.Text = "Fornitore T51"
            Assert.Equal({"SMA-T51"}, codici())
            Assert.Empty(r.Testi)
        End Using
    End Sub

    ' Rule: the under-stock order's rounding (frmArtSottoscortaPerOrdine.arrotondamento) takes a whole price,
    ' whose text has no decimal comma, and gives it back unchanged.
    <Fact>
    Public Sub ArrotondamentoDiUnPrezzoIntero()
        Using frm As New frmArtSottoscortaPerOrdine
            Dim prezzo As Decimal = 12D
            Assert.Equal(12D, frm.arrotondamento(prezzo))
        End Using
    End Sub

    ' Job: barcode labels (frmBarcode as visCreaBarcodeArticoli opens it from the article form) for an article whose variant
    ' barcode holds an apostrophe, a Code 128 character: the label preview and the barcode chosen in the combo filter the
    ' label rows on that barcode.
    <Fact>
    Public Sub EtichettaConApostrofoNelBarcode()
        Dim id = RegistraArticolo("ART-T11", "Etichetta apostrofo", "", 1, 0)
        Sql_InserisciInTabBARCODE_VARIANTI_StockArticoli(id, "L'ART-T11", 1)
        Using f As New frmBarcode, r As New RispostaModali
            f.InizializzaParametriStampa()
            f.InizializzaBarcode(New Form, id, "Etichetta apostrofo", "L'ART-T11")
            f.Show()
            Assert.Equal("L'ART-T11", f.cmbBarcode.Text)
            ' The barcode chosen in the combo (its SelectionChangeCommitted).
            GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.cmbBarcode, {EventArgs.Empty})
            Assert.Equal(CStr(id), f.txtIDArticolo.Text)
            Assert.True(f.chkStampa.Checked)
            f.Close()
        End Using
    End Sub

    ' Rule: a quantity confirmed in a DDT's size-and-colour grid (frmMovimArtConVarianti) before a size cell
    ' is chosen is refused with a message and adds no row without size and colour.
    <Fact>
    Public Sub VariantiQuantitaSenzaTagliaEColoreRifiutata()
        strCartellaArchivio = "Configurazione"
        cl._sql_comando("INSERT INTO TabTaglie (DescrizioneTaglia, Taglia1, Taglia2, Visibile) VALUES ('ART S-M T26', 'S', 'M', 1)")
        Dim schema = cl._sqlScalar_int("SELECT MAX(IDTaglia) FROM TabTaglie WHERE DescrizioneTaglia = 'ART S-M T26'", Nothing)
        Dim id = RegistraArticolo("ART-T26", "Felpa varianti", "", 4, 0)
        cl._sql_comando("UPDATE ARTICOLI SET IDTaglia = " & schema & " WHERE IDArticolo = " & id)
        Using ddt As New Form_Documenti With {.Owner = New Form}, r As New RispostaModali, frm As New frmMovimArtConVarianti With {.Owner = ddt}
            ddt.SelezionaTipoDoc(1, Nothing) : ddt.NuovoDocumento() : ddt.Show()
            frm.InizializzaForm(ddt, "Felpa varianti", schema, id, IDMagTest, 0, "Scarico", 1) : frm.Show()
            frm.txtQta.Text = "2"
            frm.AggiungiAlDoc()
            Assert.Equal({"Selezione mancante: OK"}, r.Testi)
        End Using
    End Sub

    ' Rule: Enter in the picker's list when the search finds nothing does nothing.
    <Fact>
    Public Sub SelezioneArticoliInvioSuElencoVuoto()
        strCartellaArchivio = "Configurazione"
        Using ddt As New Form_Documenti, r As New RispostaModali, sel As New selezionaArt With {.Owner = ddt}
            ddt.SelezionaTipoDoc(1, Nothing)
            sel.DocAttivo(1, False, 1, "SEL-NESSUNO", Nothing) : sel.Show()
            PagamentiCassaTabelleTests.Esegui(sel, "dgArticolo_KeyDown", New KeyEventArgs(Keys.Enter))
            Assert.Empty(r.Testi)
        End Using
    End Sub

    ' Job: a movement's net unit price retyped in its edit dialog (frmModMag, as FrmModifLottoSeriale opens it)
    ' with a 22% VAT code is the unit price saved, not one worked back from the rounded gross.
    <Fact>
    Public Sub ModificaMovimentoSalvaIlPrezzoDigitato()
        ParametriAzienda()
        Dim id = RegistraArticolo("ART-T60", "Movimento modificato", "", 1, 0)
        Carica(id, "2")
        Dim idMov = cl._sqlScalar_int("SELECT MAX(IDMovArticoli) FROM MovimentazioneArticoli WHERE IDArticolo = " & id, Nothing)
        Using r As New RispostaModali, f As New frmModMag With {.Owner = New Form, .intIDMovArticoli = idMov}
            f.Show()
            f.cmbCodiceIVA.SelectedValue = cl._sqlScalar_int("SELECT MIN(IDCodiceIva) FROM TabellaCodiciIva WHERE AliquotaIva = 22", Nothing)
            PagamentiCassaTabelleTests.Esegui(f, "txtImporto_KeyPress", New KeyPressEventArgs("1"c))
            f.txtImporto.Text = "1,01"
            PagamentiCassaTabelleTests.Esegui(f, "txtImporto_LostFocus", EventArgs.Empty)
            f.btnUpdate.PerformClick()
        End Using
        Assert.Equal(1.01D, Math.Round(cl._sqlScalar_dec("SELECT PrezzoUnitario FROM MovimentazioneArticoli WHERE IDMovArticoli = " & idMov), 4))
    End Sub
End Class
