Imports GalsaNor.Centro_Messaggi
Imports GalsaNor.ModErrore
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports Newtonsoft.Json

Partial Public Class PannelloPrincipale
    Inherits System.Windows.Forms.Form


#Region "Variabili"

#End Region


#Region "Funzioni"

    ''' <summary>
    ''' Expects the sender to be a Button, because the action is chosen only from that button's Name
    ''' and not from which field raised the event.
    ''' </summary>
    Public Sub AssociaAperturaPulsanti(ByVal sender As Object)

        ' Returns before the cursor changes, so there is no wait cursor to reset on this path.
        If isDragging Then Exit Sub

        ' DirectCast raises InvalidCastException if the sender is not a Button.
        Dim pulsante As Button = DirectCast(sender, Button)

        Dim nomePulsante As String = pulsante.Name

        ' Stays on for as long as a modal form is open, because ShowDialog blocks until that form
        ' closes and uscita runs only afterwards.
        Me.Cursor = Cursors.WaitCursor

        ' Each Case string must match a control Name exactly. A name with no Case skips the whole
        ' block and only resets the cursor.
        Select Case nomePulsante

            Case "btnClienti"

                ' btnClienti and btnFornitori share this routine and differ only in the 1 or 2
                ' passed as the second argument.
                NuovoInAnagrafica(Me, 1)

            Case "btnFornitori"

                NuovoInAnagrafica(Me, 2)

            Case "MnuAnagraficaAgenti"

                NuovoAgenteInAnagrafica(Me)

            Case "MnuELencoClienti"

                visElencoNominativi(Me, 0, 0)

            Case "btnArticoli"

                NuovoArticoloInAnagrafica(Me)

            Case "btnAutisti"

                ApriSkAutisti(Me)

            Case "btnVettori"

                ApriVettore(Me, Nothing)

            Case "btnSchedaVeicolo"

                ApriElencoVeicoli(Me, 0)

            Case "btnElencoMovimenti"

                ' The form is built before the privilege check, so when verificaPrivilegi returns
                ' False this instance is dropped without being shown.
                Dim F As New Form_Movimenti

                If Not Mod_SQL_UTENTI.verificaPrivilegi(17, intIDUtenteConnesso) Then GoTo Uscita

                F.Text = My.Application.Info.Title & " - Movimenti Magazzino"

                ' If the form is already open, Exit Select skips Show and falls through to uscita,
                ' so a second Form_Movimenti window never opens.
                If VerificaFormAperto("Form_Movimenti") Then Exit Select

                F.Show()

            Case "MnuArtInEsaurimento"

                Dim frmSit As New Form_SituazioniScorte

                frmSit.Text = My.Application.Info.Title & " - Articoli in esaurimento"

                frmSit.ShowDialog()
                frmSit.Dispose()

            Case "btnInventario"

                ' Here the privilege check comes before the form is built, so nothing is created
                ' for a user without privilege 18.
                If Not Mod_SQL_UTENTI.verificaPrivilegi(18, intIDUtenteConnesso) Then GoTo Uscita

                Dim F As New Frm_Inventario

                F.Text = My.Application.Info.Title & " - Inventario"


                F.Show()

            Case "Mnu_Statistiche"

                Dim F As New FrmStatisticheArticoli

                F.ShowDialog()
                F.Dispose()

            Case "MnuElencoArticoli"

                visElencoArticoli(Me)

            Case "MnuStampaEtichette"
                ' Setting Owner in the initializer ties the dialog to the dashboard before
                ' ShowDialog runs.
                Dim F As New StampaEtichettePOS With {.Owner = Me}
                F.ShowDialog()
                F.Dispose()

            Case "btnFattImmediata"

                ' Many buttons share NuovoDocumentoDiVendita: the number selects the document code
                ' and the string, when given, tells apart buttons with the same number. For
                ' example FIMM, FACC and FNDA all pass 2, while the quote, DDT and customer order
                ' buttons pass Nothing.
                NuovoDocumentoDiVendita(Me, 2, "FIMM")

            Case "btnFatturaElettronica"

                _FatturaElettronica()

            Case "btnPrenventivoVendita"

                NuovoDocumentoDiVendita(Me, 6, Nothing)

            Case "btnFattAcc"

                NuovoDocumentoDiVendita(Me, 2, "FACC")

            Case "btnVBancoDoc"

                NuovaVenditaBanco(Me, "ModalitàDoc")

            Case "MnuVBancoModTouch"

                NuovaVenditaBanco(Me, "ModalitàTouch")

            Case "btnGestioneBuoni"

                visGestioneBuoni()


            Case "btnDDT"

                NuovoDocumentoDiVendita(Me, 1, Nothing)

            Case "btnOrdiniCliente"

                NuovoDocumentoDiVendita(Me, 5, Nothing)

            Case "MnuDocResoDalCliente"

                NuovoResoDaCliente(Me, 16)


            Case "btnFattProforma"

                NuovoDocumentoDiVendita(Me, 7, "FPRO")

            Case "btnFattNotaDiAccredito"

                NuovoDocumentoDiVendita(Me, 12, Nothing)

            Case "btnNotaAddebito"

                NuovoDocumentoDiVendita(Me, 2, "FNDA")


            Case "MnuGeneraFattDaPrev"

                ' The last argument is 6, 5 or 1, which are the same codes the
                ' btnPrenventivoVendita, btnOrdiniCliente and btnDDT buttons pass to
                ' NuovoDocumentoDiVendita.
                GeneraFatturaDaDoc(Me, 0, 2, 6)

            Case "MnuGeneraFattDaOrdine"

                GeneraFatturaDaDoc(Me, 0, 2, 5)

            Case "MnuGeneraFattDaDDT"

                GeneraFatturaDaDoc(Me, 0, 2, 1)

            Case "btnRegFattCaricoMag"

                NuovoRegFattCarico(Me, 10)


            Case "btnDDTAcqDaFornitore"

                NuovoDDTDaFornitore(Me)


            Case "btnOrdiniAcqAlFornitore"

                ' Supplier-side buttons also go through NuovoDocumentoDiVendita, using codes 4
                ' here and 14 for the return to a supplier.
                NuovoDocumentoDiVendita(Me, 4, Nothing)

            Case "MnuRegFattPagAlFornitore"

                NuovaFatturaFornitore(Me)

            Case "MnuDocResoAFornitore"

                NuovoDocumentoDiVendita(Me, 14, Nothing)

            Case "MnuNotaAccreditoDaFornitore"

                NuovaRegNotaAccFornitore(Me)

            Case "MnuImportaFattXML"
                Dim F As New ImportaXML With {.Owner = Me}
                F.ShowDialog()
                F.Dispose()

            Case "btnScadPagamenti"

                visScadPagamenti()

            Case "btnGestioneDocIncassiUscite"

                visRiepilogoDocEntrateUscite()

            Case "btnElencoPagamentoAssegni"

                ' btnElencoPagamentoAssegni and btnEmissioneRIBA both require privilege 30.
                If Not Mod_SQL_UTENTI.verificaPrivilegi(30, intIDUtenteConnesso) Then GoTo Uscita

                Dim f As New FrmSituazioneAssegni

                f.Owner = Me
                f.Text = My.Application.Info.Title & " - Gestione pagamenti con assegni"

                f.ShowDialog()
                f.Dispose()

            Case "btnEmissioneRIBA"

                If Not Mod_SQL_UTENTI.verificaPrivilegi(30, intIDUtenteConnesso) Then GoTo Uscita

                Dim F As New FrmEsportaRIBA

                F.Owner = Me

                F.ShowDialog()
                F.Dispose()

            Case "btnPrimaNotaContabile"

                visPrimaNotaContabile()

            Case "btnPrimaNotaIva"

                visPrimaNotaIva()

            Case "MnuRegPrimaNotaCorrispettivi"

                visCorrispettivi(Me)

            Case "MnuGiroconto"

                visGiroconto(Me, 0, True)


            Case "MnuGestPartite"

                Dim f As New FrmGestPartite

                f.Owner = Me

                ' Show does not block, so the cursor is reset as soon as this form appears.
                f.Show()

            Case "btnScadenzarioIva"

                visScadenzarioIVA()

            Case "btnSituazionePatrimoniale"

                Dim F As New frmSituazionePatrimonio

                F.Owner = Me

                F.ShowDialog()
                F.Dispose()

            Case "btnTotaliPerCentriCosto"

                ApriTotaliCentriDICosto(Me)

            Case "MnuPromemoria"

                visPromemoriaConti(Me, 0, 0)

            Case "btnElencoScadenzeVeicolo"

                ApriElencoScadenzeVeicoli(Me)

            Case "btnPlanning"

                Dim F As New frmPlanning

                F.Owner = Me

                ' The window is maximized before ShowDialog, so it opens at full size.
                F.WindowState = FormWindowState.Maximized

                F.ShowDialog()
                F.Dispose()

            Case "btnViaggiSpedizioni"

                ApriItinerarioSpedizioni(Me)

            Case "btnGestioneUtenti"

                visUtenti()

            Case "MnuElencoProvvigioni"

                VisElencoProvvigioni()

            Case "btnMemo"

                visMemo()

            Case "MnuInvioEmail"

                visInviaEmail(Me)

            Case "GuidaToolStripMenuItem"

                ManualeWeb(Me, "Guida Evralix Azienda")

            Case "btnSincronizzaTraSedi"

                ' This is the only branch that leaves with Exit Sub after setting the wait cursor,
                ' so it resets the cursor itself before leaving.
                If Not ConnessioneInternet() Then
                    MessageBox.Show("Connessione a Internet assente." & vbNewLine, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' myServiceWeb is declared without a type, so Timeout and SqlScalar_int are
                ' resolved at run time on whatever object it holds.
                myServiceWeb.Timeout = 7000

                Dim cAttvLicenza As String = _LeggiCodAttivazLicenza()
                Dim sSQL As String

                ' Verifica se l'azienda ha acquistato il servizio per la sincronizz tra sedi
                sSQL = "SELECT ServizioSincrTraSedi FROM TabLicenzeAttivate WHERE CodAttivazLicenza = '" & Replace(cAttvLicenza, "'", "''") & "'"

                ' The scalar is stored in a String, so n = 0 compares numerically after
                ' conversion: a result of "0" counts as not purchased.
                Dim n As String = myServiceWeb.SqlScalar_int(sSQL)

                If n = 0 Then

                    MessageBox.Show("Per informazioni sull'acquisto del modulo per la gestione dei dati tra sedi distaccate, contattare il supporto tecnico." & vbNewLine & _
                              "Per ulteriori informazioni: " & vbNewLine & _
                              "info@supporto.example", "", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ' On the not-purchased path the message is shown and control jumps to uscita,
                    ' so the cursor is reset.
                    GoTo uscita

                End If


            Case "btnOrdiniWeb"

                Dim F As New OrdiniWeb With {.Owner = Me}
                ' OrdiniWeb opens modeless with the dashboard as owner, so control returns at
                ' once.
                F.Show()

            Case "btnInvioSuPrestashop"

                ApriServizioPrestashop()


        End Select

' Every path except the drag check and the no-internet exit ends here: GoTo Uscita (VB labels
' ignore case), Exit Select and a normal Case finish. That is why the wait cursor always goes back
' to default on those paths.
uscita:
        Me.Cursor = Cursors.Default

    End Sub

#End Region

End Class
