Imports System.Windows.Forms

''' <summary>
''' Every handler follows the same pattern. It reads Me.Owner.Name to choose which window the new
''' editor opens against, calls an AperturaForm method with that window and a document code, then
''' closes the chooser. The form must be shown with an owner, because Me.Owner.Name is read
''' unguarded. If the owner's name is neither "ArchivioDocumenti" nor "Form_RiepilogoSaldo", no
''' editor opens, but the chooser still closes.
''' </summary>
Public Class frmTipoDoc

    ''' <summary>
    ''' Read once when the form is built, from the running assembly's name. Only
    ''' btnResoDaCliente_Click uses it, to choose between two return-document codes.
    ''' </summary>
    Dim nomeApp As String = My.Application.Info.AssemblyName   ' per distinguere l'app tra GalsaNor e EvraLixAutofficina 


    Private Sub frmTipoDoc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Replaces the icon loaded from resources in InitializeComponent with the one returned by
        ' IconaProgramma.
        Me.Icon = IconaProgramma()
    End Sub

    ''' <summary>
    ''' Closes the chooser in the same way as the Chiudi button, without opening any editor.
    ''' </summary>
    Sub Chiudi()
        Me.Close()
    End Sub


    Private Sub btnDDT_Click(sender As Object, e As EventArgs) Handles btnDDT.Click
        Me.Cursor = Cursors.WaitCursor
        ' ArchivioDocumenti and Form_RiepilogoSaldo are used here as VB default instances of those
        ' form classes. The editor therefore attaches to the shared instance, not necessarily to
        ' the window object that is the Owner.
        If Me.Owner.Name = "ArchivioDocumenti" Then
            AperturaForm.NuovoDocumentoDiVendita(ArchivioDocumenti, 1, Nothing)
        ElseIf Me.Owner.Name = "Form_RiepilogoSaldo" Then
            AperturaForm.NuovoDocumentoDiVendita(Form_RiepilogoSaldo, 1, Nothing)
        End If
        ' The wait cursor is reset before Close. It is set before the call and reset after it, so
        ' it stays up for as long as the AperturaForm call runs.
        Me.Cursor = Cursors.Default

        Me.Close()
    End Sub

    Private Sub btnFattImm_Click(sender As Object, e As EventArgs) Handles btnFattImm.Click
        Me.Cursor = Cursors.WaitCursor
        ' This handler alone builds a fresh ArchivioDocumenti and passes it instead of the default
        ' instance. The object is constructed even when the owner turns out to be
        ' Form_RiepilogoSaldo and it goes unused.
        Dim ArcDoc As New ArchivioDocumenti
        If Me.Owner.Name = "ArchivioDocumenti" Then
            ' FIMM, FACC and FNDA all pass code 2 and differ only in the four-letter string, so
            ' that string is what separates these three buttons.
            AperturaForm.NuovoDocumentoDiVendita(ArcDoc, 2, "FIMM")
        ElseIf Me.Owner.Name = "Form_RiepilogoSaldo" Then
            AperturaForm.NuovoDocumentoDiVendita(Form_RiepilogoSaldo, 2, "FIMM")
        End If
        Me.Cursor = Cursors.Default

        Me.Close()
    End Sub

    Private Sub btnFattAcc_Click(sender As Object, e As EventArgs) Handles btnFattAcc.Click
        Me.Cursor = Cursors.WaitCursor
        If Me.Owner.Name = "ArchivioDocumenti" Then
            AperturaForm.NuovoDocumentoDiVendita(ArchivioDocumenti, 2, "FACC")
        ElseIf Me.Owner.Name = "Form_RiepilogoSaldo" Then
            AperturaForm.NuovoDocumentoDiVendita(Form_RiepilogoSaldo, 2, "FACC")
        End If
        Me.Cursor = Cursors.Default

        Me.Close()
    End Sub


    Private Sub btnNotaAddebito_Click(sender As Object, e As EventArgs) Handles btnNotaAddebito.Click
        Me.Cursor = Cursors.WaitCursor
        If Me.Owner.Name = "ArchivioDocumenti" Then
            AperturaForm.NuovoDocumentoDiVendita(ArchivioDocumenti, 2, "FNDA")
        ElseIf Me.Owner.Name = "Form_RiepilogoSaldo" Then
            AperturaForm.NuovoDocumentoDiVendita(Form_RiepilogoSaldo, 2, "FNDA")
        End If
        Me.Cursor = Cursors.Default

        Me.Close()
    End Sub

    Private Sub btnFattProforma_Click(sender As Object, e As EventArgs) Handles btnFattProforma.Click
        Me.Cursor = Cursors.WaitCursor
        If Me.Owner.Name = "ArchivioDocumenti" Then
            ' The proforma shares the two-argument-plus-string form of the call, but pairs its
            ' string with code 7 rather than 2.
            AperturaForm.NuovoDocumentoDiVendita(ArchivioDocumenti, 7, "FPRO")
        ElseIf Me.Owner.Name = "Form_RiepilogoSaldo" Then
            AperturaForm.NuovoDocumentoDiVendita(Form_RiepilogoSaldo, 7, "FPRO")
        End If
        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub

    Private Sub btnPreventivo_Click(sender As Object, e As EventArgs) Handles btnPreventivo.Click
        Me.Cursor = Cursors.WaitCursor
        If Me.Owner.Name = "ArchivioDocumenti" Then
            AperturaForm.NuovoDocumentoDiVendita(ArchivioDocumenti, 6, Nothing)
        ElseIf Me.Owner.Name = "Form_RiepilogoSaldo" Then
            AperturaForm.NuovoDocumentoDiVendita(Form_RiepilogoSaldo, 6, Nothing)
        End If
        Me.Cursor = Cursors.Default

        Me.Close()
    End Sub

    Private Sub btnVBanco_Click(sender As Object, e As EventArgs) Handles btnVBanco.Click

        ' The licence activation code is read and trimmed before _GenCod runs and before
        ' privileges are checked. This order holds on every click, even when the privilege check
        ' then fails.
        Dim CodAttivazLicenza = Trim(_LeggiCodAttivazLicenza())

        _GenCod()
        ' If the privilege check for code 8 fails, nothing else runs. No editor opens and the
        ' chooser stays open, unlike every other handler.
        If VerificaPrivilegiAperturaDocVendita(8) = True Then

            Dim ok As Boolean

            ' The four listed licence variants switch touch mode off. Any other activation code,
            ' including one matching none of them, leaves ok True. For example, a code equal to
            ' VersioneSmartConModuloSV gives ok = False, so counter sales always open in document
            ' mode.
            If CodAttivazLicenza = VersioneFullSenzaModuli Then
                ok = False
            ElseIf CodAttivazLicenza = VersioneFullConModuloSV Then
                ok = False
            ElseIf CodAttivazLicenza = VersioneSmartSenzaModuli Then
                ok = False
            ElseIf CodAttivazLicenza = VersioneSmartConModuloSV Then
                ok = False
            Else
                ok = True
            End If


            ' Touch mode needs both the stored checkbox setting and a licence that allows it.
            ' Because And does not short-circuit, _VisStatoCheckBox is called even when ok is
            ' False.
            If _VisStatoCheckBox("chkModalitàTouch", "") = True And ok = True Then

                Me.Cursor = Cursors.WaitCursor
                If Me.Owner.Name = "ArchivioDocumenti" Then
                    AperturaForm.NuovaVenditaBanco(ArchivioDocumenti, "ModalitàTouch")
                ElseIf Me.Owner.Name = "Form_RiepilogoSaldo" Then
                    AperturaForm.NuovaVenditaBanco(Form_RiepilogoSaldo, "ModalitàTouch")
                End If
                Me.Cursor = Cursors.Default

                Me.Close()

                ' Exit Sub is what stops execution falling through to the document-mode block
                ' below. Without it, a second counter-sale editor would open after the touch one.
                Exit Sub

            End If

            ' This is reached when touch mode is off in settings or blocked by the licence. The
            ' same NuovaVenditaBanco entry is used, with "ModalitàDoc" in place of
            ' "ModalitàTouch".
            Me.Cursor = Cursors.WaitCursor
            If Me.Owner.Name = "ArchivioDocumenti" Then
                AperturaForm.NuovaVenditaBanco(ArchivioDocumenti, "ModalitàDoc")
            ElseIf Me.Owner.Name = "Form_RiepilogoSaldo" Then
                AperturaForm.NuovaVenditaBanco(Form_RiepilogoSaldo, "ModalitàDoc")
            End If
            Me.Cursor = Cursors.Default
            Me.Close()

        End If

    End Sub


    Private Sub btnRicFiscale_Click(sender As Object, e As EventArgs)
        Me.Cursor = Cursors.WaitCursor
        If Me.Owner.Name = "ArchivioDocumenti" Then
            AperturaForm.NuovoDocumentoDiVendita(ArchivioDocumenti, 9, Nothing)
        ElseIf Me.Owner.Name = "Form_RiepilogoSaldo" Then
            AperturaForm.NuovoDocumentoDiVendita(Form_RiepilogoSaldo, 9, Nothing)
        End If
        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub


    Private Sub btnOrdineVendita_Click(sender As Object, e As EventArgs) Handles btnOrdineVendita.Click
        Me.Cursor = Cursors.WaitCursor
        If Me.Owner.Name = "ArchivioDocumenti" Then
            AperturaForm.NuovoDocumentoDiVendita(ArchivioDocumenti, 5, Nothing)
        ElseIf Me.Owner.Name = "Form_RiepilogoSaldo" Then
            AperturaForm.NuovoDocumentoDiVendita(Form_RiepilogoSaldo, 5, Nothing)
        End If
        Me.Cursor = Cursors.Default

        Me.Close()
    End Sub

    ''' <summary>
    ''' Return to supplier sits in the outgoing panel. It goes through NuovoDocumentoDiVendita, with
    ''' code 14.
    ''' </summary>
    Private Sub btnResoAlFornitore_Click(sender As Object, e As EventArgs) Handles btnResoAlFornitore.Click
        Me.Cursor = Cursors.WaitCursor
        If Me.Owner.Name = "ArchivioDocumenti" Then
            AperturaForm.NuovoDocumentoDiVendita(ArchivioDocumenti, 14, Nothing)
        ElseIf Me.Owner.Name = "Form_RiepilogoSaldo" Then
            AperturaForm.NuovoDocumentoDiVendita(Form_RiepilogoSaldo, 14, Nothing)
        End If
        Me.Cursor = Cursors.Default

        Me.Close()
    End Sub

    ''' <summary>
    ''' Although it sits in the incoming panel, the purchase order also opens through
    ''' NuovoDocumentoDiVendita, with code 4, rather than through a purchase-specific entry point.
    ''' </summary>
    Private Sub btnOrdineAcquisto_Click(sender As Object, e As EventArgs) Handles btnOrdineAcquisto.Click
        Me.Cursor = Cursors.WaitCursor
        If Me.Owner.Name = "ArchivioDocumenti" Then
            AperturaForm.NuovoDocumentoDiVendita(ArchivioDocumenti, 4, Nothing)
        ElseIf Me.Owner.Name = "Form_RiepilogoSaldo" Then
            AperturaForm.NuovoDocumentoDiVendita(Form_RiepilogoSaldo, 4, Nothing)
        End If
        Me.Cursor = Cursors.Default

        Me.Close()
    End Sub



    Private Sub btnNotadiCredito_Click(sender As Object, e As EventArgs) Handles btnNotadiCredito.Click
        Me.Cursor = Cursors.WaitCursor
        If Me.Owner.Name = "ArchivioDocumenti" Then
            AperturaForm.NuovoDocumentoDiVendita(ArchivioDocumenti, 12, Nothing)
        ElseIf Me.Owner.Name = "Form_RiepilogoSaldo" Then
            AperturaForm.NuovoDocumentoDiVendita(Form_RiepilogoSaldo, 12, Nothing)
        End If
        Me.Cursor = Cursors.Default

        Me.Close()
    End Sub


    ''' <summary>
    ''' Supplier invoice, supplier transport note and supplier credit note each use their own
    ''' AperturaForm method and take only the target window, with no code.
    ''' </summary>
    Private Sub btnRegFattFornitore_Click(sender As Object, e As EventArgs) Handles btnRegFattFornitore.Click
        Me.Cursor = Cursors.WaitCursor
        If Me.Owner.Name = "ArchivioDocumenti" Then
            AperturaForm.NuovaFatturaFornitore(ArchivioDocumenti)
        ElseIf Me.Owner.Name = "Form_RiepilogoSaldo" Then
            AperturaForm.NuovaFatturaFornitore(Form_RiepilogoSaldo)
        End If
        Me.Cursor = Cursors.Default

        Me.Close()
    End Sub

    ''' <summary>
    ''' Invoices that load stock go through NuovoRegFattCarico with code 10, separate from plain
    ''' supplier invoice registration.
    ''' </summary>
    Private Sub btnRegFattCaricoMag_Click(sender As Object, e As EventArgs) Handles btnRegFattCaricoMag.Click

        Me.Cursor = Cursors.WaitCursor
        If Me.Owner.Name = "ArchivioDocumenti" Then
            AperturaForm.NuovoRegFattCarico(ArchivioDocumenti, 10)
        ElseIf Me.Owner.Name = "Form_RiepilogoSaldo" Then
            AperturaForm.NuovoRegFattCarico(Form_RiepilogoSaldo, 10)
        End If
        Me.Cursor = Cursors.Default

        Me.Close()

    End Sub


    Private Sub btnRegDDTAcq_Click(sender As Object, e As EventArgs) Handles btnRegDDTAcq.Click
        Me.Cursor = Cursors.WaitCursor
        If Me.Owner.Name = "ArchivioDocumenti" Then
            AperturaForm.NuovoDDTDaFornitore(ArchivioDocumenti)
        ElseIf Me.Owner.Name = "Form_RiepilogoSaldo" Then
            AperturaForm.NuovoDDTDaFornitore(Form_RiepilogoSaldo)
        End If
        Me.Cursor = Cursors.Default

        Me.Close()
    End Sub

    Private Sub btnNotaAccreditoFornitore_Click(sender As Object, e As EventArgs) Handles btnNotaAccreditoFornitore.Click
        Me.Cursor = Cursors.WaitCursor
        If Me.Owner.Name = "ArchivioDocumenti" Then
            AperturaForm.NuovaRegNotaAccFornitore(ArchivioDocumenti)
        ElseIf Me.Owner.Name = "Form_RiepilogoSaldo" Then
            AperturaForm.NuovaRegNotaAccFornitore(Form_RiepilogoSaldo)
        End If
        Me.Cursor = Cursors.Default

        Me.Close()
    End Sub


    ''' <summary>
    ''' Non-fiscal loading and non-fiscal unloading use separate entry points with codes 15 and 21.
    ''' The two buttons sit in different panels.
    ''' </summary>
    Private Sub btnDocCaricoNonFiscale_Click(sender As Object, e As EventArgs) Handles btnDocCaricoNonFiscale.Click

        Me.Cursor = Cursors.WaitCursor
        If Me.Owner.Name = "ArchivioDocumenti" Then
            AperturaForm.NuovoMovCaricoNonFiscale(ArchivioDocumenti, 15)
        ElseIf Me.Owner.Name = "Form_RiepilogoSaldo" Then
            AperturaForm.NuovoMovCaricoNonFiscale(Form_RiepilogoSaldo, 15)
        End If
        Me.Cursor = Cursors.Default

        Me.Close()

    End Sub


    Private Sub btnDocScaricoNonFiscale_Click(sender As Object, e As EventArgs) Handles btnDocScaricoNonFiscale.Click
        Me.Cursor = Cursors.WaitCursor
        If Me.Owner.Name = "ArchivioDocumenti" Then
            AperturaForm.NuovoDocScarico_NonFiscale(ArchivioDocumenti, 21)
        ElseIf Me.Owner.Name = "Form_RiepilogoSaldo" Then
            AperturaForm.NuovoDocScarico_NonFiscale(Form_RiepilogoSaldo, 21)
        End If
        Me.Cursor = Cursors.Default

        Me.Close()
    End Sub

    Private Sub btnResoDaCliente_Click(sender As Object, e As EventArgs) Handles btnResoDaCliente.Click
        Me.Cursor = Cursors.WaitCursor
        ' The return code depends on the assembly name. Any name other than the exact literal
        ' "EvralixAutofficina" uses code 17, and that name uses 16. The comparison follows the
        ' project's Option Compare setting, which is case-sensitive by default.
        If nomeApp <> "EvralixAutofficina" Then
            If Me.Owner.Name = "ArchivioDocumenti" Then
                AperturaForm.NuovoResoDaCliente(ArchivioDocumenti, 17)
            ElseIf Me.Owner.Name = "Form_RiepilogoSaldo" Then
                AperturaForm.NuovoResoDaCliente(Form_RiepilogoSaldo, 17)
            End If
        Else
            If Me.Owner.Name = "ArchivioDocumenti" Then
                AperturaForm.NuovoResoDaCliente(ArchivioDocumenti, 16)
            ElseIf Me.Owner.Name = "Form_RiepilogoSaldo" Then
                AperturaForm.NuovoResoDaCliente(Form_RiepilogoSaldo, 16)
            End If
        End If
        Me.Cursor = Cursors.Default

        Me.Close()
    End Sub


    ''' <summary>
    ''' The Chiudi button only closes the chooser. No owner lookup or editor call happens, so it
    ''' works even without an owner.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Me.Close()
    End Sub

End Class
