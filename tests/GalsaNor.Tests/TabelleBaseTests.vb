Imports System.Windows.Forms
Imports GalsaNor

' The base tables of a new archive (script\ScriptArchivioBaseAzienda.sql): the lists whose keys the
' archive gives (categories, warehouses, transport reasons, goods appearance, memo notes, SMTP servers)
' and the rows the code reads back (VAT quarters, the accounts of the giro transfer and of the defaults).
<Collection("Archivio")>
Public Class TabelleBaseTests

    ' Types each name in the list form's description box and presses its save button, as the user
    ' does; returns the keys the table gave the saved rows.
    Private Shared Function SalvaInElenco(f As Form, tabella As String, colNome As String, colID As String, ParamArray nomi As String()) As List(Of Integer)
        Dim campo = CType(f.Controls.Find("txtDescrizione", True)(0), TextBox)
        Dim salva = CType(f.Controls.Find("btnInsert", True)(0), Button)
        Dim ids As New List(Of Integer)
        For Each nome In nomi
            CType(f.Controls.Find("btnNuovo", True)(0), Button).PerformClick()
            campo.Text = nome
            salva.PerformClick()
            ids.Add(cl._ScalarIntParam("SELECT " & colID & " FROM " & tabella & " WHERE " & colNome & " = @n", New Dictionary(Of String, Object) From {{"@n", nome}}))
        Next
        Return ids
    End Function

    Private Shared Function RigheGriglia(f As Form, nome As String) As Integer
        Return CType(f.Controls.Find(nome, True)(0), DataGridView).Rows.Count
    End Function

    ' Jobs: categories (an empty name refused) and subcategories under a category.
    <Fact>
    Public Sub CategorieESottocategorie()
        Using r As New RispostaModali
            Dim c As New DlgCategoriaArticoli : c.Show()
            Dim categorie = cl._sqlScalar_int("SELECT COUNT(*) FROM CATEGORIE", Nothing)
            c.btnNuovo.PerformClick() : c.txtDescrizione.Text = "" : c.btnInsert.PerformClick()
            Application.DoEvents()
            Assert.Single(r.Testi)
            Assert.Equal(categorie, cl._sqlScalar_int("SELECT COUNT(*) FROM CATEGORIE", Nothing))
            Dim ids = SalvaInElenco(c, "CATEGORIE", "categoria", "IDcategorie", "Cat. prova Bevande", "Cat. prova Snack")
            Assert.True(ids(0) > 0 AndAlso ids(1) > ids(0))
            c.Close()
            Dim s As New DlgSottocategorie : s.Show()
            s.cmbCategoria.SelectedValue = ids(1)
            Dim sott = SalvaInElenco(s, "SOTTOCATEGORIE", "SottoCategoria", "IDcategorie", "Sott. prova Patatine", "Sott. prova Noccioline")
            Assert.Equal({ids(1), ids(1)}, sott.ToArray())
            Assert.True(RigheGriglia(s, "dgGrid") >= 2)
            s.Close()
        End Using
    End Sub

    ' Jobs: warehouses, transport reasons and goods appearance, two each, listed with their own keys.
    <Fact>
    Public Sub MagazziniCausaliEAspettoBeni()
        ' A user with every privilege signed in, as the warehouse list checks privilege 36.
        Dim utentePrima = UtenteConTuttiIPrivilegi()
        Using r As New RispostaModali
            For Each caso In {(CType(New ElencoMagazzini, Form), "TabMagazzini", "Magazzino", "IDMagazzino"),
                              (CType(New DlgCausaleTrasporto, Form), "TabCausaleTrasporto", "CausaleTrasporto", "IDCausale"),
                              (CType(New DlgAspettoBeni, Form), "TabAspettoBeni", "AspettoBeni", "IDAspettoBeni")}
                caso.Item1.Show()
                Dim ids = SalvaInElenco(caso.Item1, caso.Item2, caso.Item3, caso.Item4, caso.Item2 & " uno", caso.Item2 & " due")
                Assert.True(ids(0) > 0 AndAlso ids(1) > ids(0), caso.Item2 & " | " & String.Join(" | ", r.Testi))
                Assert.True(RigheGriglia(caso.Item1, "dgGrid") >= 2, caso.Item2)
                caso.Item1.Close()
            Next
            Assert.Empty(r.Testi)
        End Using
        intIDUtenteConnesso = utentePrima
    End Sub

    ' Job: a memo note saved by NuovaNota as Memo's New button opens it, then listed by Memo.
    <Fact>
    Public Sub NotaPromemoria()
        Dim m As New Memo : m.Show()
        m.opzTutti.PerformClick()
        Dim prima = m.DgMemo.Rows.Count
        For Each testo In {"Chiamare il fornitore", "Ordinare il caffè"}
            NuovaMemo = True : ModificaMemo = False
            Dim n As New NuovaNota : n.Show()
            n.txtMemo.Text = testo
            n.OK_Button.PerformClick()
        Next
        m.opzTutti.PerformClick()
        Assert.Equal(prima + 2, m.DgMemo.Rows.Count)
        Assert.True(cl._sqlScalar_int("SELECT COUNT(*) FROM TabMemo WHERE IDMemo > 0 AND Memo = 'Ordinare il caffè'", Nothing) = 1)
        m.Close()
    End Sub

    ' Job: the SMTP server list shows the servers saved in it.
    <Fact>
    Public Sub ElencoServerSMTP()
        Using r As New RispostaModali
            Dim f As New Elenco_ServerSMTP : f.Show()
            For Each s In {"smtp.prova-uno.it", "smtp.prova-due.it"}
                f.txtDescrizione.Text = s : f.btnInsert.PerformClick()
            Next
            Assert.True(f.dgGrid.Rows.Count >= 2)
            Assert.Empty(r.Testi)
            f.Close()
        End Using
    End Sub

    ' Job: document notes. A note saved in DlgNoteDocumenti is changed from its row, then deleted.
    <Fact>
    Public Sub NotaDocumentoModificataEdEliminata()
        Using r As New RispostaModali
            ' Answers Yes to the confirmation of the change and to that of the delete.
            r.Risposta = AddressOf RispostaModali.PremiSi
            Dim d As New DlgNoteDocumenti : d.Show()
            Dim ids = SalvaInElenco(d, "TabNoteDocumento", "NoteDoc", "IDNoteDoc", "Nota doc uno", "Nota doc due")
            d.dgGrid.CurrentCell = d.dgGrid.Rows.Cast(Of DataGridViewRow)().First(Function(x) CInt(x.Cells(0).Value) = ids(0)).Cells(1)
            d.txtDescrizione.Text = "Nota doc corretta"
            d.btnInsert.PerformClick()
            Assert.Equal("Nota doc corretta", cl.sqlScalar_str("SELECT NoteDoc FROM TabNoteDocumento WHERE IDNoteDoc = " & ids(0)))
            d.btnDel.PerformClick()
            Assert.Equal(0, cl._sqlScalar_int("SELECT COUNT(*) FROM TabNoteDocumento WHERE IDNoteDoc = " & ids(0), Nothing))
            Assert.Empty(r.Testi)
            d.Close()
        End Using
    End Sub

    ' Job: VAT due dates listed by quarter and one quarter set through DlgImpostaScadenzeIVA.
    <Fact>
    Public Sub ScadenzeIVA()
        Dim f As New ScadenzarioIVA : f.Show()
        Assert.Equal(4, f.dgScadenze.Rows.Count)
        Assert.Equal(New Date(Today.Year, 4, 1).ToShortDateString, f.dgScadenze.Rows(1).Cells(2).Value)
        Dim d As New DlgImpostaScadenzeIVA : d.lblID.Text = "3" : d.Show()
        d.dtedataInizio.Value = New Date(Today.Year, 7, 1) : d.dteDataFIne.Value = New Date(Today.Year, 10, 16)
        d.btnConferma.PerformClick()
        f.LeggiScadenzeImpostate()
        Assert.Equal(New Date(Today.Year, 10, 16).ToShortDateString, f.dgScadenze.Rows(2).Cells(3).Value)
        f.Close()
    End Sub

    ' Jobs: the default accounts point at accounts that exist; a giro transfer from cash to the
    ' company's default bank takes them and is saved as two journal entries.
    <Fact>
    Public Sub ContiPredefinitiEGiroconto()
        Using r As New RispostaModali
            Dim cont As New ClScrittureContabili
            cont.Update_Contabilità()
            Assert.Equal(0, cl._sqlScalar_int("SELECT COUNT(*) FROM TabContiPredefiniti WHERE IDConto NOT IN (SELECT IDTipoConto FROM Tab_TipoConto)", Nothing))
            InserisciinTabBanche(True, "Banca giroconto", "IT60X0542811101000000123456", "X", "05428", "11101", "123456", "", 0, 0, "", "", "")
            Dim prima = cl._sqlScalar_int("SELECT COUNT(*) FROM TabPrimaNotaContabile", Nothing)
            Dim g As New Giroconto
            g.popolaComboBox() : g.NuovoMovimento(New Form) : g.Show()
            Assert.Equal(cont.idContoCassaPredefinito().ToString, g.txtIDConto.Text)
            Assert.Equal("Cassa", g.txtDescrizione.Text)
            g.txtImporto.Text = "150,00"
            g.cmbPagamento.SelectedValue = 11
            g.btnConferma.PerformClick()
            Assert.Equal(prima + 2, cl._sqlScalar_int("SELECT COUNT(*) FROM TabPrimaNotaContabile", Nothing))
        End Using
    End Sub
    ' Job: a giro transfer whose amount is a plain zero is refused and writes nothing; one dated in the previous
    ' year is saved with that year.
    <Fact>
    Public Sub GirocontoImportoZeroEAnnoDellaData()
        Using r As New RispostaModali
            Dim cont As New ClScrittureContabili
            cont.Update_Contabilità()
            InserisciinTabBanche(True, "Banca giroconto anno", "IT60X0542811101000000123457", "X", "05428", "11101", "123457", "", 0, 0, "", "", "")
            Dim prima = cl._sqlScalar_int("SELECT COUNT(*) FROM TabPrimaNotaContabile", Nothing)
            Dim g As New Giroconto
            g.popolaComboBox() : g.NuovoMovimento(New Form) : g.Show()
            g.cmbPagamento.SelectedValue = 11
            g.txtImporto.Text = "0"
            g.btnConferma.PerformClick()
            Assert.Equal(prima, cl._sqlScalar_int("SELECT COUNT(*) FROM TabPrimaNotaContabile", Nothing))
            Dim anno = Today.Year - 1
            g.dteDataOperazione.Value = New Date(anno, 6, 15)
            g.txtImporto.Text = "80,00"
            g.btnConferma.PerformClick()
            Assert.Equal(prima + 2, cl._sqlScalar_int("SELECT COUNT(*) FROM TabPrimaNotaContabile", Nothing))
            Assert.Equal(2, cl._sqlScalar_int("SELECT COUNT(*) FROM TabPrimaNotaContabile WHERE Anno = " & anno & " AND IDPrimaNotaContabile > " & (cl._sqlScalar_int("SELECT MAX(IDPrimaNotaContabile) FROM TabPrimaNotaContabile", Nothing) - 2), Nothing))
        End Using
    End Sub
    ' Job: an article with two components is saved, listed again by the article form and its bill
    ' of materials read.
    <Fact>
    Public Sub ArticoloConDueComponenti()
        Dim kit = ArticoliMagazzinoTests.RegistraArticolo("KIT-T15", "Kit aperitivo", "", 1, 0)
        Dim a = ArticoliMagazzinoTests.RegistraArticolo("CMP-T15A", "Bicchiere", "", 1, 0)
        Dim b = ArticoliMagazzinoTests.RegistraArticolo("CMP-T15B", "Tovagliolo", "", 1, 0)
        ModSQL_TabArticoli_Prod.SQL_RegistraInTabARTICOLI_PROD(kit, a, "CMP-T15A", "Bicchiere", 2D, 1D, 0, 0D, 0, 0, 0, 1)
        ModSQL_TabArticoli_Prod.SQL_RegistraInTabARTICOLI_PROD(kit, b, "CMP-T15B", "Tovagliolo", 4D, 0.1D, 0, 0D, 0, 0, 0, 1)
        Dim righe = ModSQL_TabArticoli_Prod.SQL_DSTabARTICOLI_PROD(" WHERE ARTICOLI_PROD.IDArticolo = " & kit, Nothing).Tables(0)
        Assert.Equal(2, righe.Rows.Cast(Of DataRow)().Select(Function(x) CInt(x("ID"))).Distinct().Count())
        ' The configuration folder the main panel sets after the company choice.
        strCartellaArchivio = "Configurazione"
        Using f As New Form_Articoli
            f.Show()
            f.FiltraArtAssemblXIDArticolo(kit)
        End Using
        Assert.Equal(2, ModSQL_TabArticoli_Prod.SQL_DistintaProduzione(" WHERE ARTICOLI_PROD.IDArticolo = " & kit, Nothing, 3).Tables(0).Rows.Count)
    End Sub

    ' The archive's administrator (user 1, every privilege) signed in, as the lists check privileges before saving.
    Friend Shared Function UtenteConTuttiIPrivilegi() As Integer
        Dim prima = intIDUtenteConnesso
        intIDUtenteConnesso = 1
        Return prima
    End Function

    ' Job: the payment method the list shows when it opens, its description changed and saved with
    ' the Modifica button and the edit confirmed, is updated in place, not saved again as a new method.
    <Fact>
    Public Sub ModalitaDiPagamentoModificataAllApertura()
        Dim utentePrima = UtenteConTuttiIPrivilegi()
        Using r As New RispostaModali
            r.Risposta = Function(f)
                             If f.Text <> "conferma Modifica" Then Return False
                             f.DialogResult = DialogResult.Yes
                             Return True
                         End Function
            Dim elenco As New Elenco_ModPagamento : elenco.Show()
            Dim prima = cl._sqlScalar_int("SELECT COUNT(*) FROM TabModalitaPagamento", Nothing)
            Dim id = CInt(elenco.txtID.Text)
            Dim riga = cl._DataSet("SELECT descrizione, TipoPagamento FROM TabModalitaPagamento WHERE IDModPagamento = " & id, "M").Tables(0).Rows(0)
            Dim nome = CStr(riga("descrizione"))
            Assert.Equal(nome, elenco.txtDescrizione.Text)
            Assert.Equal("Modifica", elenco.btnInsert.Text)
            elenco.txtDescrizione.Text = nome & " T42"
            elenco.btnInsert.PerformClick()
            Dim dopo = cl._DataSet("SELECT descrizione, TipoPagamento FROM TabModalitaPagamento WHERE IDModPagamento = " & id, "M").Tables(0).Rows(0)
            Dim conteggio = cl._sqlScalar_int("SELECT COUNT(*) FROM TabModalitaPagamento", Nothing)
            cl._ExecuteNonQueryParam("UPDATE TabModalitaPagamento SET descrizione = @d WHERE IDModPagamento = @id",
                                     New Dictionary(Of String, Object) From {{"@d", nome}, {"@id", id}})
            cl._ExecuteNonQueryParam("DELETE FROM TabModalitaPagamento WHERE descrizione = @d",
                                     New Dictionary(Of String, Object) From {{"@d", nome & " T42"}})
            elenco.Close()
            Assert.Equal(prima, conteggio)
            Assert.Equal(nome & " T42", CStr(dopo("descrizione")))
            Assert.Equal(CStr(riga("TipoPagamento")), CStr(dopo("TipoPagamento")))
            Assert.Empty(r.Testi)
        End Using
        intIDUtenteConnesso = utentePrima
    End Sub

    ' Jobs: two colours under the archive's colour category, saved through the new-colour dialog
    ' that the colour list opens; two payment methods through DlgInsModPag and the list.
    <Fact>
    Public Sub ColoriEModalitaDiPagamento()
        Dim utentePrima = UtenteConTuttiIPrivilegi()
        Using r As New RispostaModali
            Dim colori As New DlgColori : colori.Show()
            Dim categoria = CInt(colori.cmbCategoriaColori.SelectedValue)
            Assert.True(categoria > 0)
            For Each nome In {"Rosso T15", "Blu T15"}
                Dim d As New dlgNuovoColore With {.Owner = colori, .Registra = True, .intIDCategColore = categoria}
                d.Show()
                d.txtDescrizioneColore.Text = nome
                d.btnSalva.PerformClick()
                d.Close()
            Next
            Assert.Equal(2, cl._sqlScalar_int("SELECT COUNT(*) FROM TabColori WHERE DescrizioneColore LIKE '% T15' AND IDCategColore = " & categoria, Nothing))
            colori.Close()

            Dim elenco As New Elenco_ModPagamento : elenco.Show()
            Dim righe = elenco.dgGrid.Rows.Count
            Assert.True(righe > 0 AndAlso elenco.btnInsert.Enabled)
            For Each nome In {"Ri.Ba. 30 gg T15", "Assegno T15"}
                Dim d As New DlgInsModPag With {.Owner = elenco}
                d.Show()
                d.txtDescrizione.Text = nome
                d.cmbTipoPagamento.Text = "RIBA"
                d.btnInsert.PerformClick()
            Next
            Assert.Equal(righe + 2, elenco.dgGrid.Rows.Count)
            Assert.Equal("MP12", cl.sqlScalar_str("SELECT C.Codifica FROM TabModalitaPagamento M INNER JOIN TabCodificaFattPA C ON C.Descrizione = M.TipoPagamento AND C.TipoCodifica = 'MP' WHERE M.descrizione = 'Assegno T15'"))
            elenco.Close()
            Assert.Empty(r.Testi)
        End Using
        intIDUtenteConnesso = utentePrima
    End Sub

    ' Jobs: articles moved from one category to another by FormAggCategorie; an agent saved with
    ' its subject type and read back.
    <Fact>
    Public Sub CategorieSpostateEAgenteConTipologia()
        Dim c As New DlgCategoriaArticoli : c.Show()
        Dim ids = SalvaInElenco(c, "CATEGORIE", "categoria", "IDcategorie", "Cat. T15 vecchia", "Cat. T15 nuova")
        c.Close()
        Dim art = ArticoliMagazzinoTests.RegistraArticolo("CAT-T15", "Articolo da spostare", "", 1, 0)
        cl._sql_comando("UPDATE ARTICOLI SET IDcategorie = " & ids(0) & " WHERE IDArticolo = " & art, "")
        Dim f As New FormAggCategorie : f.Show()
        f.cmbCategoriePrecedente.Text = "Cat. T15 vecchia"
        f.cmbNuovaCategoria.SelectedValue = ids(1)
        Using r As New RispostaModali
            f.aggiornaCategorie()
        End Using
        Assert.Equal(ids(1), cl._sqlScalar_int("SELECT IDcategorie FROM ARTICOLI WHERE IDArticolo = " & art, Nothing))
        f.Close()

        Using r As New RispostaModali
            Dim a As New Form_Agenti
            a.PopolaComboBox() : a.NuovoNominativo() : a.Show()
            a.txtRagSocialeF.Text = "Agenzia T15"
            a.cmbTipologiaSoggetto.SelectedValue = 2
            a.btnRegistraF.PerformClick()
            a.Close()
        End Using
        Assert.Equal(2, cl._sqlScalar_int("SELECT IDTipologia FROM ANAGRAFICA WHERE RagSociale = 'Agenzia T15'", Nothing))
    End Sub

    ' Job: company settings, Form_Impostazioni as the panel opens it (visAzienda) on the archive's own company: an
    ' empty and a two-letter company name are refused by its check, a proper one is saved with its VAT number.
    <Fact>
    Public Sub RagioneSocialeVuotaOCortaRifiutata()
        Dim aziendaPrima = intIDAziendaCorrente
        intIDAziendaCorrente = ModSQL_TabAZIENDA.SQL_UltimoIDAziendaRegistrato()
        Dim f As New Form_Impostazioni
        Try
            Using r As New RispostaModali
                f.CaricaDatiSchedaCorrente() : f.Show()
                f.txtPIVA.Text = "01234567897"
                For Each nome In {"", "AB", "Impostazioni Nuove Srl"}
                    f.txtRagSociale.Text = nome
                    f.btnSalva.PerformClick()
                    Application.DoEvents()
                Next
                Assert.Equal(2, r.Testi.Where(Function(t) t.StartsWith(" Campi non corretti ")).Count())
            End Using
            Assert.Equal("Impostazioni Nuove Srl", ModSQL_TabAZIENDA.SQL_NOmeAziendaCorrente(intIDAziendaCorrente))
            Assert.Equal("01234567897", cl.sqlScalar_str("SELECT PartitaIVA FROM AZIENDA WHERE IDAzienda = " & intIDAziendaCorrente))
        Finally
            f.Close()
            intIDAziendaCorrente = aziendaPrima
        End Try
    End Sub

    ' Job: a price list's VAT association in company settings (Form_Impostazioni, price-list tab): a click on the
    ' cell of an enabled list turns it on and off again; once the list is disabled, a click leaves it as it is.
    <Fact>
    Public Sub AssociazioneIvaSoloSuListinoAbilitato()
        Dim f As New Form_Impostazioni
        Try
            Using r As New RispostaModali
                f.Show() : f.DatiScheda3()
                Dim g = f.dgListiniPrezzi
                Dim colIva = g.Columns("nCol_associaAliqIva").Index
                Dim clic = Sub(col As Integer)
                               g.CurrentCell = g(col, 0)
                               PagamentiCassaTabelleTests.Esegui(f, "dgListiniPrezzi_CellClick", New DataGridViewCellEventArgs(col, 0))
                           End Sub
                If Not CBool(g(6, 0).Value) Then clic(6)
                Dim prima = CBool(If(g(colIva, 0).Value, False))
                clic(colIva)
                Assert.Equal(Not prima, CBool(g(colIva, 0).Value))
                clic(colIva)
                Assert.Equal(prima, CBool(g(colIva, 0).Value))
                clic(6)
                Assert.False(CBool(g(6, 0).Value))
                clic(colIva)
                Assert.Equal(prima, CBool(g(colIva, 0).Value))
            End Using
        Finally
            f.Close()
        End Try
    End Sub

    ' Job: a commission category saved in its list (DlgCategProvvigioni) with the code the list proposes: past
    ' CP9 the next code is CP10, then CP11, and no code is given twice.
    <Fact>
    Public Sub CategoriaProvvigioneDopoCP9()
        For n = 4 To 10
            If cl._sqlScalar_int("SELECT COUNT(*) FROM TabCategoriaProvvigione WHERE CodCategProvv = 'CP" & n & "'", Nothing) = 0 Then
                cl._ExecuteNonQueryParam("INSERT INTO TabCategoriaProvvigione (CodCategProvv, DescrizioneCategProvv) VALUES (@c, @d)",
                    New Dictionary(Of String, Object) From {{"@c", "CP" & n}, {"@d", "Provvigione T15 " & n}}, "")
            End If
        Next
        Using r As New RispostaModali, c As New DlgCategProvvigioni
            c.Show()
            c.btnNuovo.PerformClick()
            c.txtDescrizione.Text = "Provvigione T15 nuova" : c.btnInsert.PerformClick()
            Assert.Equal(1, cl._sqlScalar_int("SELECT COUNT(*) FROM TabCategoriaProvvigione WHERE CodCategProvv = 'CP10'", Nothing))
            Assert.Equal("CP11", cl.sqlScalar_str("SELECT CodCategProvv FROM TabCategoriaProvvigione WHERE DescrizioneCategProvv = 'Provvigione T15 nuova'"))
            Assert.Empty(r.Testi)
        End Using
    End Sub

    ' Job: the default reason in the document reasons list (DlgCausaliDoc, as the document form opens it): a
    ' click in its default column makes that reason the default and leaves the default of another coding type.
    <Fact>
    Public Sub CausalePredefinitaLasciaGliAltriTipi()
        For Each riga In {("TCD Pagamento predefinito", "MP", 1), ("TCD Reso merce", "CAUSALEDOC", 0)}
            cl._ExecuteNonQueryParam("INSERT INTO TabCodificaFattPA (Codifica, Descrizione, TipoCodifica, predefinito) VALUES ('TCD', @d, @t, @p)",
                New Dictionary(Of String, Object) From {{"@d", riga.Item1}, {"@t", riga.Item2}, {"@p", riga.Item3 = 1}}, "")
        Next
        Try
            Using r As New RispostaModali, d As New DlgCausaliDoc With {._TipoCodifica = "CAUSALEDOC"}
                d.Show()
                Dim reso = d.dgGrid.Rows.Cast(Of DataGridViewRow)().First(Function(x) Trim(x.Cells("Descrizione").Value) = "TCD Reso merce")
                d.dgGrid.CurrentCell = reso.Cells("predef")
                PagamentiCassaTabelleTests.Esegui(d, "dgGrid_CellClick", New DataGridViewCellEventArgs(reso.Cells("predef").ColumnIndex, reso.Index))
                Assert.Equal(1, cl._sqlScalar_int("SELECT COUNT(*) FROM TabCodificaFattPA WHERE Descrizione = 'TCD Reso merce' AND predefinito = 1", Nothing))
                Assert.Equal(1, cl._sqlScalar_int("SELECT COUNT(*) FROM TabCodificaFattPA WHERE Descrizione = 'TCD Pagamento predefinito' AND predefinito = 1", Nothing))
                Assert.Empty(r.Testi)
            End Using
        Finally
            cl._sql_comando("DELETE FROM TabCodificaFattPA WHERE Codifica = 'TCD'", "")
        End Try
    End Sub

    ' Job: the enabled condition of a commission category (FrmDettCondizioni, as the agent form opens it): a
    ' click in its Abilita column enables that condition alone in its category and leaves another category's.
    <Fact>
    Public Sub CondizioneAbilitataLasciaLeAltreCategorie()
        For Each riga In {("CT46A", False), ("CT46B", True)}
            cl._ExecuteNonQueryParam("INSERT INTO TabCategoriaDettProvvigione (CodCateg, CalcoloProvvSu, PercProvvigDaApplicare, IDCategoriaArt, Abilitato) VALUES (@c, 'Documento', 5, 0, @a)",
                New Dictionary(Of String, Object) From {{"@c", riga.Item1}, {"@a", riga.Item2}}, "")
        Next
        Try
            Using r As New RispostaModali, f As New FrmDettCondizioni With {.strCategProvv = "CT46A", .strDescrizioneCateg = "Prova T46"}
                f.Show()
                Dim cella = f.dgGrid.Rows(0).Cells("col_Abilita")
                f.dgGrid.CurrentCell = cella
                PagamentiCassaTabelleTests.Esegui(f, "dgGrid_CellClick", New DataGridViewCellEventArgs(cella.ColumnIndex, 0))
                Assert.Equal(1, cl._sqlScalar_int("SELECT COUNT(*) FROM TabCategoriaDettProvvigione WHERE CodCateg = 'CT46A' AND Abilitato = 1", Nothing))
                Assert.Equal(1, cl._sqlScalar_int("SELECT COUNT(*) FROM TabCategoriaDettProvvigione WHERE CodCateg = 'CT46B' AND Abilitato = 1", Nothing))
                Assert.Empty(r.Testi)
            End Using
        Finally
            cl._sql_comando("DELETE FROM TabCategoriaDettProvvigione WHERE CodCateg IN ('CT46A', 'CT46B')", "")
        End Try
    End Sub

    ' Job: calculated costs (Form_SpeseCalcolate, as a document's "Spese" opens it): Elimina on the row the list
    ' highlights when it opens, confirmed with Yes, deletes that row's cost.
    <Fact>
    Public Sub SpesaCalcolataEliminataAllApertura()
        For Each nome In {"TSC Spesa uno", "TSC Spesa due"}
            cl._ExecuteNonQueryParam("INSERT INTO SpeseCalcolate (Descrizione, percSuTotale, AliquotaIVA, IDCodiceIva, CalcolaSuImponibile, CalcolaSuTotale, Importo, RitAcconto, IDTipoConto) " &
                                     "VALUES (@d, 0, 22, 0, 'False', 'False', 5, 0, 0)", New Dictionary(Of String, Object) From {{"@d", nome}}, "")
        Next
        Try
            Using r As New RispostaModali
                r.Risposta = AddressOf RispostaModali.PremiSi
                Dim sc As New Form_SpeseCalcolate : sc.Show()
                Application.DoEvents()
                Dim evidenziata = CInt(sc.dgSpese.CurrentRow.Cells(0).Value)
                sc.btnDel.PerformClick()
                Application.DoEvents()
                Assert.Equal(0, cl._sqlScalar_int("SELECT COUNT(*) FROM SpeseCalcolate WHERE IDSpesaC = " & evidenziata, Nothing))
                Assert.Empty(r.Testi)
                sc.Close()
            End Using
        Finally
            cl._sql_comando("DELETE FROM SpeseCalcolate WHERE Descrizione LIKE 'TSC %'", "")
        End Try
    End Sub

    ' Job: a trip saved in frmNuovaSpedizione from the itinerary (frmItinerarioSpedizioni) with no arrival date yet, then
    ' changed and saved again: the itinerary's row shows the change.
    <Fact>
    Public Sub ViaggioSenzaArrivoModificato()
        strCartellaArchivio = "Configurazione"
        Using r As New RispostaModali, itin As New frmItinerarioSpedizioni With {.Owner = New Form}, f As New frmNuovaSpedizione With {.Owner = itin, .Registra = True}
            itin.Show() : f.Show()
            f.txtNumViaggio.Text = "901" : f.txtLuogoPartenza.Text = "TSP Milano" : f.txtDataPartenza.Text = Date.Today.ToString("dd/MM/yyyy")
            f.btnSalva.PerformClick()
            Dim id = CInt(f.txtId.Text)
            Assert.Equal("TSP Milano", cl.sqlScalar_str("SELECT LuogoPartenza FROM TabViaggiSpedizioni WHERE Id = " & id))
            f._numRiga = itin.dgViaggiSpedizioni.Rows.Cast(Of DataGridViewRow)().First(Function(x) CInt(x.Cells("col_Id").Value) = id).Index
            f.txtDestinazione.Text = "TSP Roma"
            f.btnSalva.PerformClick()
            Assert.Equal("TSP Roma", CStr(itin.dgViaggiSpedizioni("col_Destinazione", f._numRiga).Value))
        End Using
    End Sub

    ' Job: VAT codes (DlgCodiciIva, as the panel opens it): a row clicked for editing, its boxes changed, then a
    ' keyboard move to another row and Save answered Yes: that row keeps its own code, rate and description.
    <Fact>
    Public Sub CodiceIvaSpostatoConTastieraTieneIPropriValori()
        Dim utentePrima = UtenteConTuttiIPrivilegi()
        For Each riga In {("TCI4", 4D, "TCI quattro"), ("TCI5", 5D, "TCI cinque")}
            cl._ExecuteNonQueryParam("INSERT INTO TabellaCodiciIva (CodiceIva, AliquotaIva, Descrizione, predefinita, Natura, AswCodIVA) VALUES (@c, @a, @d, 0, '', '')",
                New Dictionary(Of String, Object) From {{"@c", riga.Item1}, {"@a", riga.Item2}, {"@d", riga.Item3}}, "")
        Next
        Try
            Using r As New RispostaModali, f As New DlgCodiciIva With {.Owner = New Form}
                r.Risposta = AddressOf RispostaModali.PremiSi
                f.Show()
                Dim righe = f.dgGrid.Rows.Cast(Of DataGridViewRow)()
                Dim a = righe.First(Function(x) Trim(x.Cells(1).Value) = "TCI4"), b = righe.First(Function(x) Trim(x.Cells(1).Value) = "TCI5")
                f.dgGrid.CurrentCell = a.Cells(1)
                PagamentiCassaTabelleTests.Esegui(f, "DBGridCodiciIVA_Click")
                f.txtCodice.Text = "TCIX" : f.txtDescrizione.Text = "TCI cambiata"
                f.dgGrid.CurrentCell = b.Cells(1)
                f.btnInsert.PerformClick()
                Application.DoEvents()
                Dim dopo = cl._DataSet("SELECT CodiceIva, AliquotaIva, Descrizione FROM TabellaCodiciIva WHERE Descrizione LIKE 'TCI %' ORDER BY IDCodiceIva", "I").Tables(0)
                Assert.Equal({"TCI4 4 TCI quattro", "TCI5 5 TCI cinque"}, dopo.Rows.Cast(Of DataRow)().Select(Function(x) $"{x(0)} {CDec(x(1)):0.##} {x(2)}").ToArray())
                Assert.Empty(r.Testi)
            End Using
        Finally
            cl._sql_comando("DELETE FROM TabellaCodiciIva WHERE CodiceIva IN ('TCI4', 'TCI5', 'TCIX')", "")
            intIDUtenteConnesso = utentePrima
        End Try
    End Sub
End Class
