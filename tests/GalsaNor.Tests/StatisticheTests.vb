Imports System.Windows.Forms
Imports GalsaNor

' Article statistics (FrmStatisticheArticoli) as the main panel's Statistiche button opens it.
<Collection("Archivio")>
Public Class StatisticheTests

    ' The archive's main warehouse, "Magazzino Principale", as the base script makes it (TabMagazzini 1).
    Private Const IDMagTest As Integer = 1

    ' A form that loads its figures in an Async Sub or a background worker: pump messages until they are there.
    Friend Shared Sub Attendi(condizione As Func(Of Boolean), Optional secondi As Integer = 30)
        Dim limite = DateTime.Now.AddSeconds(secondi)
        Do Until condizione() OrElse DateTime.Now > limite
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ' Job: an article loaded today, then searched by its code in the statistics of the current
    ' day, shows its movement in the grid and in the incoming totals (its account's bucket too).
    <Fact>
    Public Sub StatisticheArticoloCaricatoOggi()
        ' The archive's config folder, set by the startup after sign-in (the form reads ConfigGenerale.xml).
        Mod_CreaFileConfig.strCartellaArchivio = "Configurazione"
        cl._ExecuteNonQueryParam("INSERT INTO Tab_TipoConto (CodConto, Descrizione, CodContropartita) VALUES (@c, @d, @cp)",
            New Dictionary(Of String, Object) From {{"@c", "ST-T1"}, {"@d", "Conto prove statistiche"}, {"@cp", "SOST"}}, "")
        Dim idConto = cl._sqlScalar_int("SELECT MAX(IDTipoConto) FROM Tab_TipoConto WHERE CodConto = 'ST-T1'", Nothing)
        Dim id = ModSQL_ARTICOLI.SQL_Registra_ARTICOLO(1, "ART-ST1", "", "F-ART-ST1", 0, "Staffa statistiche", "PZ", 0, 0, 10D, 12.2D, "",
            "", 0, False, "", "", "", 0, 0, 0, "", "", 0D, 0, 0, 0, 0, "", 22D, 1.5D, "KG", 0,
            "", 0D, 0D, False, False, 0, False, 0, False, 0, "Marca", 0, "", "", 0, 0, 0, 0, 0D, 0D, 0D, 0D, False, False)

        Using r As New RispostaModali
            Dim car As New Carico
            car.PopolaComboBox() : car.PulisciCampi() : car.VIsualizzaArticolo(id, 0, 1)
            car.Show()
            car.cmbMagazzino.SelectedValue = IDMagTest
            car.cmbTipoConto.SelectedValue = idConto
            car.txtQtà.Text = "5"
            car.btnCarica.PerformClick()
            car.Close()

            Dim frm As New FrmStatisticheArticoli
            frm.Show()
            Attendi(Function() frm.dgStatistiche.DataSource IsNot Nothing)
            Dim primi = frm.dgStatistiche.DataSource
            frm.txtCOdArt.Text = "ART-ST1"
            Attendi(Function() frm.dgStatistiche.DataSource IsNot primi)

            Assert.Equal(1, frm.dgStatistiche.Rows.Count)
            Dim riga = frm.dgStatistiche.Rows(0)
            Assert.Equal("ART-ST1", Trim(riga.Cells("CodiceArticolo").Value))
            Assert.Equal(5D, CDec(riga.Cells("Caricato").Value))
            Assert.Equal(0D, CDec(riga.Cells("Scaricato").Value))
            Assert.Equal("CARICO", riga.Cells("TipoMovimento").Value)
            Assert.Equal(FormatNumber(5, SQL_intNumDecQta), frm.lblTotQtaMerceEntrata.Text)
            Assert.Equal(FormatNumber(0, SQL_intNumDecQta), frm.lblTotQtaMerceUscita.Text)
            ' 5 pieces at the supplier price of 10.
            Assert.Equal(Format(50D, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta)), frm.lblTotImportoMerceEntrata.Text)
            Assert.Equal(FormatNumber(5, SQL_intNumDecQta), frm.lblQtaEntrataConto1.Text)
            frm.Close()
        End Using
    End Sub

    ' Job: an article count that is not a whole number ("12," as the box's key filter lets through) is
    ' reported in a message box and the statistics stay loaded, instead of an unhandled error.
    <Fact>
    Public Sub NumeroArticoliNonValidoSegnalato()
        Mod_CreaFileConfig.strCartellaArchivio = "Configurazione"
        Using r As New RispostaModali
            Dim frm As New FrmStatisticheArticoli
            frm.Show()
            Attendi(Function() frm.dgStatistiche.DataSource IsNot Nothing)
            frm.txtNumArt.Text = "12,"
            Attendi(Function() r.Testi.Count > 0, 5)
            frm.Close()
            ' The warning box (its text is drawn, not a control's, so only caption and button show here).
            Assert.Equal("Statistiche articoli: OK", r.Testi.Single())
        End Using
    End Sub

    ' Job: with the accounting tables and default accounts the panel's start makes (Update_Contabilità),
    ' a DDT of two article rows saved in Form_Documenti as the panel opens it shows both unloads in the statistics.
    <Fact>
    Public Sub DDTDiDueRigheNelleStatistiche()
        Mod_CreaFileConfig.strCartellaArchivio = "Configurazione"
        ArticoliMagazzinoTests.ParametriAzienda()
        Dim clsS As New ClScrittureContabili : clsS.Update_Contabilità()
        Dim scheda = AnagraficheTests.RegistraNominativo(1, "ST-C1", "ST Cliente DDT", "01234567897")
        Dim idAnag = CInt(scheda.txtIDAnagrafica.Text)
        scheda.Close()
        Using r As New RispostaModali, d As New Form_Documenti With {.Owner = New Form}
            d.SelezionaTipoDoc(1, Nothing) : d.NuovoDocumento() : d.Show()
            d.FiltraDatiCliente(idAnag)
            d.InserisciArticoloInRiga(2, IDMagTest, ArticoliMagazzinoTests.RegistraArticolo("STD-1", "Dado DDT", "", 1, 0), "", Nothing, 0, 0, "", "", 0, "", Nothing, 0)
            d.InserisciArticoloInRiga(3, IDMagTest, ArticoliMagazzinoTests.RegistraArticolo("STD-2", "Rondella DDT", "", 1, 0), "", Nothing, 0, 0, "", "", 0, "", Nothing, 0)
            ' The archive's cash payment (TabModalitaPagamento 11).
            d.cmbPagamento.SelectedValue = 11
            GetType(Form_Documenti).GetMethod("btnRegistra_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, {d.btnRegistra, EventArgs.Empty})
            Assert.True(Val(d.txtIDDoc.Text) > 0, String.Join(" | ", r.Testi))

            Dim frm As New FrmStatisticheArticoli
            frm.Show()
            Attendi(Function() frm.dgStatistiche.DataSource IsNot Nothing)
            frm.opzCheiniziaPerCodArt.Checked = True
            frm.txtCOdArt.Text = "STD-"
            Attendi(Function() frm.dgStatistiche.Rows.Count = 2, 10)
            Dim scarichi = frm.dgStatistiche.Rows.Cast(Of DataGridViewRow)().Select(Function(x) Trim(x.Cells("CodiceArticolo").Value) & "=" & CDec(x.Cells("Scaricato").Value)).ToArray()
            frm.Close()
            Assert.Equal({"STD-1=2", "STD-2=3"}, scarichi.OrderBy(Function(x) x).ToArray())
        End Using
    End Sub

End Class
