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
        Dim utentePrima = intIDUtenteConnesso
        Mod_SQL_UTENTI.SQL_INSERT_InUTENTI("Anna Neri", "aneri", "tabelle1", True, New String("1"c, 38), "", 0)
        intIDUtenteConnesso = cl._sqlScalar_int("SELECT MAX(IDUtente) FROM UTENTI", Nothing)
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
End Class
