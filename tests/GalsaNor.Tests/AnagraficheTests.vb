Imports System.Windows.Forms

' Customer and supplier records: saved by FrmAnagrafiche's save button (ModSQL_ANAGRAFICA) and read
' back by the contact list Form_ElencoAnagrafica that the record form opens.
<Collection("Archivio")>
Public Class AnagraficheTests

    ' Opens the record form as AperturaForm.NuovoInAnagrafica does (without the modal show), fills it
    ' and presses its save button; returns the form with the saved record loaded.
    Friend Shared Function RegistraNominativo(tipoContatto As Integer, codice As String, ragSociale As String, piva As String) As FrmAnagrafiche
        Dim f As New FrmAnagrafiche(0) With {.intIDTipoContatto = tipoContatto}
        f.PopolaComboBox()
        f.NuovoNominativo()
        Using r As New RispostaModali
            f.Show()
            f.txtCodice.Text = codice
            f.txtRagSocialeCL.Text = ragSociale
            f.txtPIVACL.Text = piva
            f.txtCittà.Text = "Bologna"
            f.btnRegistraCL.PerformClick()
            Application.DoEvents()
        End Using
        Return f
    End Function

    Private Shared Function NominativiInElenco(elenco As Form_ElencoAnagrafica) As List(Of String)
        Return elenco.dgElencoNominativi.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("col_DescrizioneNominativo").Value)).ToList()
    End Function

    ' A customer and a supplier saved, and read back by the contact list, each under its own contact type.
    <Fact>
    Public Sub ClienteEFornitoreSalvatiEElencati()
        Dim cliente = RegistraNominativo(1, "TANAG-C1", "Anagtest Cliente Srl", "01234567897")
        Dim fornitore = RegistraNominativo(2, "TANAG-F1", "Anagtest Fornitore Spa", "")
        Try
            Assert.True(CInt(cliente.txtIDAnagrafica.Text) > 0)
            Assert.True(CInt(fornitore.txtIDAnagrafica.Text) > CInt(cliente.txtIDAnagrafica.Text))

            ' The configuration folder of the archive, as the main panel's start leaves it.
            strCartellaArchivio = "Configurazione"
            Using r As New RispostaModali
                fornitore.btnApriElencoAnagrafica.PerformClick()
                Application.DoEvents()
            End Using
            Dim elenco = Application.OpenForms.OfType(Of Form_ElencoAnagrafica)().Single()
            Try
                elenco.txtCercaXRagSociale.Text = "Anagtest"
                Assert.Equal({"Anagtest Fornitore Spa"}, NominativiInElenco(elenco))
                elenco.cmbTipoContatto.SelectedIndex = 1
                elenco.FiltraRecord()
                Assert.Equal({"Anagtest Cliente Srl"}, NominativiInElenco(elenco))
                elenco.cmbTipoContatto.SelectedIndex = 0
                elenco.FiltraRecord()
                Assert.Equal({"Anagtest Cliente Srl", "Anagtest Fornitore Spa"}, NominativiInElenco(elenco))
            Finally
                elenco.Close()
            End Try
        Finally
            cliente.Close()
            fornitore.Close()
        End Try
    End Sub

    ' Saving changes keeps the columns the form does not show, and a contact already saved as
    ' supplier stays one when it is saved again from the customer form.
    <Fact>
    Public Sub ModificaConservaGliAltriCampi()
        Dim f = RegistraNominativo(2, "TANAG-F2", "Modtest Modifica Snc", "")
        Try
            Dim id As Integer = CInt(f.txtIDAnagrafica.Text)
            cl._sql_comando("UPDATE ANAGRAFICA SET IBAN = 'IT60X0542811101000000123456', Sconto = 5 WHERE IDAnagrafica = " & id, "")
            f.intIDTipoContatto = 1
            f.FIltraDatiAnagrafica(id)
            f.txtTelefonoCL.Text = "051 123456"
            Using r As New RispostaModali
                f.btnRegistraCL.PerformClick()
                Application.DoEvents()
            End Using
            Dim riga = cl._DataSet("SELECT * FROM ANAGRAFICA WHERE IDAnagrafica = " & id, "ANAGRAFICA").Tables(0).Rows.Cast(Of DataRow)().Single()
            Assert.Equal("051 123456", riga("Telefono").ToString)
            Assert.Equal("IT60X0542811101000000123456", riga("IBAN").ToString)
            Assert.Equal(5.0, CDbl(riga("Sconto")))
            Assert.Equal("Bologna", riga("Città").ToString)
            Assert.True(CBool(riga("bitFornitore")))
            Assert.True(CBool(riga("bitCliente")))
        Finally
            f.Close()
        End Try
    End Sub

    ' A customer made in the record form gets list 1's prices in an invoice, one given list 2 in the
    ' contact list gets list 2's; one with no list (as the copy into another archive leaves it) saved again gets list 1.
    <Fact>
    Public Sub ListinoDelClienteNellaFattura()
        Dim art = ArticoliMagazzinoTests.RegistraArticolo("TLIS-A1", "Articolo listini", "", 1, 0)
        Dim iva = cl._sqlScalar_int("SELECT MIN(IDCodiceIva) FROM TabellaCodiciIva", Nothing)
        cl._sql_comando("INSERT INTO TabListiniPrezzi (IDListino, IDArticolo, Prezzo, PrezzoIvato, IDCodiceIva) VALUES (1, " & art & ", 0.3, 0, " & iva & ")")
        cl._sql_comando("INSERT INTO TabListiniPrezzi (IDListino, IDArticolo, Prezzo, PrezzoIvato, IDCodiceIva) VALUES (2, " & art & ", 0.25, 0, " & iva & ")")
        Dim primo = RegistraNominativo(1, "TLIS-C1", "Listtest Primo", "")
        Dim idPrimo = CInt(primo.txtIDAnagrafica.Text)
        Dim secondo = RegistraNominativo(1, "TLIS-C2", "Listtest Secondo", "")
        Dim idSecondo = CInt(secondo.txtIDAnagrafica.Text)
        secondo.Close()
        ' List 2 as the contact list's "Associa Listino" writes it.
        cl._sql_comando("UPDATE ANAGRAFICA SET Listino = 2 WHERE IDAnagrafica = " & idSecondo)
        strCartellaArchivio = "Configurazione" ' as the main panel's start leaves it
        Using r As New RispostaModali, d As New Form_Documenti With {.Owner = New Form}
            d.SelezionaTipoDoc(2, "FIMM") : d.NuovoDocumento() : d.Show()
            For Each id In {idPrimo, idSecondo}
                d.FiltraDatiCliente(id)
                d.InserisciArticoloInRiga(1, 0, art, "", Nothing, 0, 0, "", "", 0, "", Nothing, 0)
            Next
            Assert.Equal({0.3D, 0.25D}, d.dgDettagli.Rows.Cast(Of DataGridViewRow)().Select(Function(x) CDec(x.Cells("PrzIvaEscl").Value)))
        End Using
        cl._sql_comando("UPDATE ANAGRAFICA SET Listino = NULL WHERE IDAnagrafica = " & idPrimo)
        primo.FIltraDatiAnagrafica(idPrimo)
        Using r As New RispostaModali
            primo.btnRegistraCL.PerformClick()
        End Using
        primo.Close()
        Assert.Equal(1, cl._sqlScalar_int("SELECT Listino FROM ANAGRAFICA WHERE IDAnagrafica = " & idPrimo, Nothing))
    End Sub

    ' Job: the Garsavia amount given to the customers ticked in the contact list (Form_AggiornaGarsaviaClienti as
    ' its "Aggiorna Garsavia" link opens it), the box left then confirmed: an amount pasted with a dot (12.5) is
    ' 12,5, and one grouped in thousands as the box writes it (1.250,00) stays 1250.
    <Fact>
    Public Sub GarsaviaConPuntoOMigliaiaAiClientiSelezionati()
        Dim c = RegistraNominativo(1, "TGARS-C1", "Garstest Cliente", "")
        Dim id = CInt(c.txtIDAnagrafica.Text)
        c.Close()
        Try
            For Each importo In {"12.5", "1.250,00"}
                Dim f As New Form_AggiornaGarsaviaClienti
                f.CollElemSelezionati.Add(id)
                Using r As New RispostaModali
                    r.Risposta = AddressOf RispostaModali.PremiSi
                    f.Show()
                    f.txtGarsavia.Text = importo
                    GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.txtGarsavia, {EventArgs.Empty})
                    f.btnConferma.PerformClick()
                    Application.DoEvents()
                End Using
                Assert.Equal(If(importo = "12.5", 12.5D, 1250D), cl._sqlScalar_dec("SELECT Garsavia FROM ANAGRAFICA WHERE IDAnagrafica = " & id))
            Next
        Finally
            ' The demo version's contact limit counts every row: the customer is not left for other tests.
            cl._sql_comando("DELETE FROM ANAGRAFICA WHERE IDAnagrafica = " & id)
        End Try
    End Sub

    ' Fidelity points of a sale (FidelityManager.CalcolaPuntiEVendite, as the till calls it after a sale): a document
    ' worked out again keeps its one points row and the customer's points total: 40 stored plus 4 for 45 at 10 a point.
    <Fact>
    Public Sub PuntiDelloStessoDocumentoContatiUnaVolta()
        Dim prima = cl._DataSet("SELECT ImportoPerPunto, NumPuntiPerPremio, ImportoDaRiscattare FROM TAB_PARAMETRI", "TAB_PARAMETRI").Tables(0).Rows(0)
        Dim valore = Function(c As String) If(IsDBNull(prima(c)), "NULL", CStr(CInt(prima(c))))
        Dim f = RegistraNominativo(1, "TFID-C1", "Fidtest Cliente", "")
        Dim id = CInt(f.txtIDAnagrafica.Text)
        f.Close()
        Try
            cl._sql_comando("UPDATE TAB_PARAMETRI SET ImportoPerPunto = 10, NumPuntiPerPremio = 20, ImportoDaRiscattare = 5")
            cl._sql_comando("UPDATE ANAGRAFICA SET TotPunti = 40 WHERE IDAnagrafica = " & id)
            cl._sql_comando("INSERT INTO TabDocumenti (IDAnagrafica, TotaleIvato) VALUES (" & id & ", 45)")
            Dim doc = cl._sqlScalar_int("SELECT MAX(IDDocumento) FROM TabDocumenti WHERE IDAnagrafica = " & id, Nothing)
            Using r As New RispostaModali
                Dim fid As New FidelityManager
                fid.CalcolaPuntiEVendite(doc, id, "Vendita")
                fid.CalcolaPuntiEVendite(doc, id, "Vendita")
                Assert.Empty(r.Testi)
            End Using
            Assert.Equal(1, cl._sqlScalar_int("SELECT COUNT(*) FROM TabPuntiTessera WHERE IDDocumento = " & doc, Nothing))
            Assert.Equal(44, cl._sqlScalar_int("SELECT TotPunti FROM ANAGRAFICA WHERE IDAnagrafica = " & id, Nothing))
            Assert.Equal(10, cl._sqlScalar_int("SELECT TotCreditoRaggiunto FROM ANAGRAFICA WHERE IDAnagrafica = " & id, Nothing))
        Finally
            cl._sql_comando("UPDATE TAB_PARAMETRI SET ImportoPerPunto = " & valore("ImportoPerPunto") & ", NumPuntiPerPremio = " &
                            valore("NumPuntiPerPremio") & ", ImportoDaRiscattare = " & valore("ImportoDaRiscattare"))
        End Try
    End Sub

    ' The save refuses a code that another contact of the same type has, and one with no name.
    <Fact>
    Public Sub CodiceEsistenteENominativoVuotoRifiutati()
        RegistraNominativo(1, "TANAG-C3", "Codtest Primo", "").Close()
        Dim conta = Function() cl._sqlScalar_int("SELECT COUNT(*) FROM ANAGRAFICA WHERE Codice = 'TANAG-C3' OR Codice = 'TANAG-C4'", Nothing)
        Assert.Equal(1, conta())
        Dim f As New FrmAnagrafiche(0) With {.intIDTipoContatto = 1}
        f.PopolaComboBox()
        f.NuovoNominativo()
        f.Show()
        Try
            f.txtCodice.Text = "TANAG-C3"
            f.txtRagSocialeCL.Text = "Codtest Secondo"
            Using r As New RispostaModali
                Assert.False(f.InserisciModificaNominativo())
                Assert.Contains(r.Testi, Function(t) t.StartsWith("ATTENZIONE:")) ' "Codice esistente!"
            End Using
            f.txtCodice.Text = "TANAG-C4"
            f.txtRagSocialeCL.Text = ""
            Using r As New RispostaModali
                Assert.False(f.InserisciModificaNominativo())
                Assert.Contains(r.Testi, Function(t) t.StartsWith("Attenzione:")) ' "Inserire il nominativo"
            End Using
            Assert.Equal(1, conta())
        Finally
            f.Close()
        End Try
    End Sub

    ' The tax code frmCodFiscale computes from surname, name, birth date and sex (dati 0-3), the birthplace searched
    ' with dati(4) and chosen as dati(5) in its list dlgComuni.
    Friend Shared Function CodiceFiscale(f As frmCodFiscale, dati As String()) As String
        f.txtCognome.Text = dati(0) : f.txtNome.Text = dati(1) : f.txtDataDiNascita.Text = dati(2) : f.cmbSesso.Text = dati(3)
        f.btnApriDlgComuni.PerformClick()
        Dim dlg = Application.OpenForms.OfType(Of dlgComuni)().First(Function(x) x.Visible)
        dlg.txtCercaXComune.Text = dati(4)
        dlg.dgElenco.CurrentCell = dlg.dgElenco.Rows.Cast(Of DataGridViewRow)().First(Function(x) CStr(x.Cells("Luogo").Value) = dati(5)).Cells("Luogo")
        dlg.btnConferma.PerformClick()
        f.btnCalcola.PerformClick()
        Return f.txtCodiceFiscale.Text
    End Function

    ' An agent's town typed and confirmed with Enter: the postcode, province and nation Form_Agenti fills.
    Friend Shared Function DatiDelComune(comune As String) As String()
        Using a As New Form_Agenti
            a.PopolaComboBox() : a.NuovoNominativo()
            a.txtCittà.Text = comune
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(a.txtCittà, {New KeyEventArgs(Keys.Enter)})
            Return {a.txtCapF.Text, a.txtPrF.Text, a.txtNazione.Text}
        End Using
    End Function

    ' Job: the tax code from the birthplace list (frmCodFiscale and its list dlgComuni): a town and a foreign state give
    ' their cadastral codes, the archive's own (script\CodAT).
    <Fact>
    Public Sub CodiceFiscaleDalLuogoDiNascita()
        Dim f As New frmCodFiscale
        f.Show()
        Try
            For Each p In {New String() {"Rossi", "Mario", "15/03/1980", "M", "ROM", "ROMA", "RSSMRA80C15H501M"},
                           New String() {"Verdi", "Luca", "20/07/1990", "M", "FRAN", "FRANCIA", "VRDLCU90L20Z110V"}}
                Assert.Equal(p(6), CodiceFiscale(f, p))
            Next
        Finally
            f.Close()
        End Try
    End Sub

    ' Job: an agent's town confirmed with Enter fills its postcode and province from the towns of script\GComuni, loaded
    ' by the program's own call into gComuni as the update makes it on a new archive (FormAggiornamenti.ProceduraAggiornamento).
    <Fact>
    Public Sub ComuneDiUnContatto()
        Using r As New RispostaModali
            If verificaEsistTabellaInDB("gComuni") = 0 Then
                cl._sql_comando("CREATE TABLE [gComuni]([IDComune] [int] IDENTITY(1,1) NOT NULL, [Nome] [nvarchar](200) NOT NULL, [IDProvincia] [int] NOT NULL, " &
                                "[CAP] [nvarchar](5) NOT NULL, [NomeProvincia] [nvarchar](200) NULL, [Sigla] [nvarchar](2) NULL, [NomeRegione] [nvarchar](200) NULL )")
                Using agg As New FormAggiornamenti
                    agg.EsecuzioneProceduresuFIleSql("GComuni")
                End Using
            End If
            Assert.Equal({"47121", "FC", "Italia"}, DatiDelComune("Forlì"))
        End Using
    End Sub

    ' VAT number and fiscal code checks the contact list marks wrong entries with.
    <Fact>
    Public Sub PartitaIvaECodiceFiscale()
        Assert.True(VerificaPartitaIva.ControllaPartitaIva("01234567897"))
        Assert.False(VerificaPartitaIva.ControllaPartitaIva("01234567890"))
        Assert.False(VerificaPartitaIva.ControllaPartitaIva("0123456789"))
        Assert.False(VerificaPartitaIva.ControllaPartitaIva("0123456789A"))
        Assert.True(VerificaPartitaIva.Verifica_CodiceFiscale("rssmra85t10a562s"))
        Assert.False(VerificaPartitaIva.Verifica_CodiceFiscale("RSSMRA85T10A562T"))
        Assert.True(VerificaPartitaIva.Verifica_CodiceFiscale("01234567897"))
        Assert.False(VerificaPartitaIva.Verifica_CodiceFiscale("RSSMRA85T10A562"))
    End Sub

    ' Job: a contact's delivery addresses (Form_DestinazioneMerce as ApriDestinazioneMerce opens it), shown again as the
    ' refresh after a save does: the address the grid enters keeps its own company name in the Denominazione box.
    <Fact>
    Public Sub DestinazioneMerceTieneIlProprioNome()
        cl._sql_comando("INSERT INTO ANAGRAFICA (DescrizioneNominativo, RagSociale, TipoContatto, IDTipologia, IDAzienda, bitCliente, bitDisabilita) VALUES ('TDM Cliente', 'TDM Cliente', 1, 1, " & VariabiliGlobali.intIDAziendaCorrente & ", 1, 0)")
        Dim id = cl._sqlScalar_int("SELECT MAX(IDAnagrafica) FROM ANAGRAFICA WHERE DescrizioneNominativo = 'TDM Cliente'", Nothing)
        Using f As New Form_DestinazioneMerce
            f.lblIDCliente.Text = id : f.VisualizzaDati(id) : f.Show()
            cl._sql_comando("INSERT INTO DestinazioneMerce (IDAnagrafica, SocietàCL2, Indirizzo2, Città2, Provincia2, CAP2, Nazione2, CodNominativo) VALUES (" & id & ", 'TDM Magazzino Nord', 'Via Roma 1', 'Forlì', 'FC', '47121', 'ITALIA', '')")
            f.VisualizzaDati(id)
            Application.DoEvents()
            Assert.Equal("TDM Magazzino Nord", f.txtDenominazione.Text)
        End Using
    End Sub

    ' Job: contacts imported from a sheet (ImportaInAnagrafica, the panel's import button) once its rows are shown in
    ' the grid and its columns matched; the same sheet imported again updates the contact found by its code.
    <Fact>
    Public Sub ImportaAnagraficaComuneDiNascitaEScontoDelContatto()
        Dim foglio As New DataTable
        For Each c In {"Codice", "Nominativo", "Nato a"} : foglio.Columns.Add(c) : Next
        foglio.Rows.Add("TIMP-1", "Importato Rossi", "Bologna")
        Dim file = IO.Path.GetTempFileName()
        Using f As New ImportaInAnagrafica, r As New RispostaModali
            f.Show()
            f.DataGridView1.DataSource = foglio
            f.poopolaNOmiDiCoonna()
            f.txtPercorsoFile.Text = file
            f.cmbCodice.Text = "Codice" : f.cmbRagSocNominativo.Text = "Nominativo" : f.cmbComuneNascita.Text = "Nato a"
            f.cmbCondizUpdate.Text = "Codice"
            For giro = 1 To 2
                f.btnImportaDati.PerformClick()
                StatisticheTests.Attendi(Function() r.Testi.Count = giro)
                If giro = 1 Then cl._sql_comando("UPDATE ANAGRAFICA SET Sconto = 5 WHERE Codice = 'TIMP-1'")
            Next
            Assert.Equal(2, r.Testi.Count)
        End Using
        IO.File.Delete(file)
        Assert.Equal("Bologna", cl.sqlScalar_str("SELECT ComuneNascita FROM ANAGRAFICA WHERE Codice = 'TIMP-1'"))
        Assert.Equal(5D, cl._sqlScalar_dec("SELECT Sconto FROM ANAGRAFICA WHERE Codice = 'TIMP-1'"))
    End Sub

    ' Job: the tax code of short surnames and names (frmCodFiscale): consonants come first, then vowels, then X up to
    ' three letters, for a two-consonant surname, a one-consonant surname and a two-letter name.
    <Fact>
    Public Sub CodiceFiscaleDiCognomiENomiBrevi()
        Dim f As New frmCodFiscale
        f.Show()
        Try
            For Each p In {New String() {"Fo", "Ed", "15/03/1980", "M", "ROM", "ROMA", "FOXDEX80C15H501P"},
                           New String() {"Rea", "Mario", "15/03/1980", "M", "ROM", "ROMA", "REAMRA80C15H501N"},
                           New String() {"Ng", "Mario", "15/03/1980", "M", "ROM", "ROMA", "NGXMRA80C15H501Z"}}
                Assert.Equal(p(6), CodiceFiscale(f, p))
            Next
        Finally
            f.Close()
        End Try
    End Sub
End Class
