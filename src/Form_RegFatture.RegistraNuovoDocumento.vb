Imports System.Data.SqlClient
Imports System.Data.SqlDbType
Imports Microsoft.VisualBasic
Imports System.Math
Imports System.Text

Partial Public Class Form_RegFatture
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only in edit mode when the number clashes; a True result blocks the save. In
    ''' new-document mode it always returns False, and on a clash it first replaces txtNumDoc with a
    ''' freshly generated number.
    ''' </summary>
    Public Function VerificaEsistNumDoc() As Boolean

        Dim IDFatt As Integer

        ' An empty ID means the document has not been saved yet. Zero is then passed as the ID to
        ' leave out of the clash search.
        If VerificaLunghezzaNulla.Len2(txtIDFattura.Text) = 0 Then
            IDFatt = 0
        Else
            IDFatt = Convert.ToInt32(txtIDFattura.Text)
        End If

        Dim NrSerDoc2 As String

        If VerificaLunghezzaNulla.Len2(cmbNr2.Text) = 0 Then
            NrSerDoc2 = Nothing
        Else
            NrSerDoc2 = Trim(cmbNr2.Text)
        End If

        ' NrSerDoc3 is always Nothing, so the concatenation below adds nothing for it.
        Dim NrSerDoc3 As String = Nothing

        ' The number checked is the internal number followed by the series. For example, "15" with
        ' series "A" is checked as "15A"; with no series it is just "15".
        Dim NrDoc2 As String = Trim(txtNumDoc.Text) & NrSerDoc3 & Trim(NrSerDoc2)

        If Registra = True Then

            ' New-document mode passes 0 as the ID to exclude, so any existing match counts as a
            ' clash.
            If _VerificaNumerazioneEsistente(NrDoc2, 0, intTipoDocumento, True, intAnnoDocumento) > 0 Then
                ' On renumbering, the year is taken from the registration date chosen on the form.
                ' intAnnoDocumento keeps this value for the save that follows.
                DataDocumento = dteDataRegDoc.Value.Date
                intAnnoDocumento = Convert.ToInt32(DataDocumento.Year)
                ' The empty-series case uses "" here, not Nothing, when asking for a new number.
                If VerificaLunghezzaNulla.Len2(cmbNr2.Text) = 0 Then
                    NrSerDoc2 = ""
                Else
                    NrSerDoc2 = Trim(cmbNr2.Text)
                End If
                ' The new number goes straight into the text box. The caller later reads
                ' Convert.ToInt32(txtNumDoc.Text) again when saving, so the save uses this
                ' replacement.
                txtNumDoc.Text = SQL_NuovoNumeroDoc(intAnnoDocumento, NrSerDoc2, intTipoDocumento)
                VerificaEsistNumDoc = False
            End If

        Else

            ' Edit mode passes the form's own ID, presumably so the document being edited does not
            ' count as a clash with itself. On a clash the user is told, focus goes back to the
            ' number box, and True stops the caller.
            If _VerificaNumerazioneEsistente(NrDoc2, IDFatt, intTipoDocumento, False, intAnnoDocumento) > 0 Then
                MessageBox.Show("Il Numero Documento " & Trim(txtNumDoc.Text) & Trim(cmbNr2.Text) & " è già esistente!" & vbCrLf & _
                                vbCrLf & "E' necessario assegnare un altro numero" & vbCrLf, "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNumDoc.Focus()
                VerificaEsistNumDoc = True
                Exit Function
            Else
                VerificaEsistNumDoc = False
            End If

        End If

    End Function

    ''' <summary>
    ''' Filters keystrokes so that the box holds only digits and at most one decimal comma. The same
    ''' logic is repeated in the four handlers below, each for its own text box.
    ''' </summary>
    Private Sub txtTotImponibile_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotImponibile.KeyPress

        Dim tasto As Short = Asc(e.KeyChar)

        ' Characters below "0" are rejected unless they are backspace, the code 24, "." or ",".
        ' Everything above "9", letters included, is rejected by the ElseIf. Other control keys,
        ' such as the paste shortcut, are therefore dropped too.
        If tasto < Asc("0") And tasto <> 24 And tasto <> Asc(vbBack) And e.KeyChar <> "." And e.KeyChar <> "," Then
            ' questo impedisce ad altri caratteri diversi dai numeri di essere 
            ' accettati dalla casella di testo. Li sostituisce con il valore zero (ovvero con 'annulla')
            tasto = 0
        ElseIf tasto > Asc("9") Then '9 
            tasto = 0
        End If

        ' A typed dot is turned into a comma, so both keys give the same separator. For example,
        ' typing "." after "12" gives "12,".
        If e.KeyChar = "." Then
            tasto = Asc(",")
        End If

        ' A comma cannot be the first character; a number must come before it.
        If txtTotImponibile.TextLength = 0 And tasto = Asc(",") Then tasto = 0 ' non accetto la virgola se prima della stessa non e' stato inserito un numero.
        ' Once the text holds a comma, another one is dropped. For example, typing "." into "12,5"
        ' changes nothing because IndexOf(",") is 2.
        If tasto = Asc(",") And txtTotImponibile.Text.IndexOf(",") > 0 Then tasto = 0 'questa impedisce l'inserimento di piu' di una virgola 


        ' When a key is rejected, tasto is 0 and KeyChar becomes character 0, which the existing
        ' comments treat as cancelling the key.
        e.KeyChar = Chr(tasto) ' riconversione 
        ' da valore numerico  a carattere ASCII, 
        ' necessario per aggiornare e.KeyChar

    End Sub

    ''' <summary>
    ''' Same digit-and-single-comma filter as txtTotImponibile_KeyPress, applied to the VAT total
    ''' box.
    ''' </summary>
    Private Sub txtTotIVA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotIVA.KeyPress

        Dim tasto As Short = Asc(e.KeyChar)

        If tasto < Asc("0") And tasto <> 24 And tasto <> Asc(vbBack) And e.KeyChar <> "." And e.KeyChar <> "," Then
            ' questo impedisce ad altri caratteri diversi dai numeri di essere 
            ' accettati dalla casella di testo. Li sostituisce con il valore zero (ovvero con 'annulla')
            tasto = 0
        ElseIf tasto > Asc("9") Then '9 
            tasto = 0
        End If

        If e.KeyChar = "." Then
            tasto = Asc(",")
        End If

        If txtTotIVA.TextLength = 0 And tasto = Asc(",") Then tasto = 0 ' non accetto la virgola se prima della stessa non e' stato inserito un numero.
        If tasto = Asc(",") And txtTotIVA.Text.IndexOf(",") > 0 Then tasto = 0 'questa impedisce l'inserimento di piu' di una virgola 


        e.KeyChar = Chr(tasto) ' riconversione 
        ' da valore numerico  a carattere ASCII, 
        ' necessario per aggiornare e.KeyChar

    End Sub

    ''' <summary>
    ''' Same filter, applied to the VAT-inclusive total. RegistraNuovoDoc reads this box as the
    ''' gross amount.
    ''' </summary>
    Private Sub txtTotIvato_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotIvato.KeyPress

        Dim tasto As Short = Asc(e.KeyChar)

        If tasto < Asc("0") And tasto <> 24 And tasto <> Asc(vbBack) And e.KeyChar <> "." And e.KeyChar <> "," Then
            ' questo impedisce ad altri caratteri diversi dai numeri di essere 
            ' accettati dalla casella di testo. Li sostituisce con il valore zero (ovvero con 'annulla')
            tasto = 0
        ElseIf tasto > Asc("9") Then '9 
            tasto = 0
        End If

        If e.KeyChar = "." Then
            tasto = Asc(",")
        End If

        If txtTotIvato.TextLength = 0 And tasto = Asc(",") Then tasto = 0 ' non accetto la virgola se prima della stessa non e' stato inserito un numero.
        If tasto = Asc(",") And txtTotIvato.Text.IndexOf(",") > 0 Then tasto = 0 'questa impedisce l'inserimento di piu' di una virgola 

        e.KeyChar = Chr(tasto) ' riconversione 
        ' da valore numerico  a carattere ASCII, 
        ' necessario per aggiornare e.KeyChar

    End Sub

    ''' <summary>
    ''' Same filter, applied to the withholding amount. RegistraNuovoDoc subtracts this amount from
    ''' the gross total to get the net amount to pay.
    ''' </summary>
    Private Sub txtRitAccontoSuImp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRitAccontoSuImp.KeyPress

        Dim tasto As Short = Asc(e.KeyChar)

        If tasto < Asc("0") And tasto <> 24 And tasto <> Asc(vbBack) And e.KeyChar <> "." And e.KeyChar <> "," Then
            ' questo impedisce ad altri caratteri diversi dai numeri di essere 
            ' accettati dalla casella di testo. Li sostituisce con il valore zero (ovvero con 'annulla')
            tasto = 0
        ElseIf tasto > Asc("9") Then '9 
            tasto = 0
        End If

        If e.KeyChar = "." Then
            tasto = Asc(",")
        End If

        If txtRitAccontoSuImp.TextLength = 0 And tasto = Asc(",") Then tasto = 0 ' non accetto la virgola se prima della stessa non e' stato inserito un numero.
        If tasto = Asc(",") And txtRitAccontoSuImp.Text.IndexOf(",") > 0 Then tasto = 0 'questa impedisce l'inserimento di piu' di una virgola 

        e.KeyChar = Chr(tasto) ' riconversione 
        ' da valore numerico  a carattere ASCII, 
        ' necessario per aggiornare e.KeyChar

    End Sub

    ''' <summary>
    ''' Same filter, applied to the net-to-pay box. The value typed here is later replaced by the
    ''' computed gross-minus-withholding figure.
    ''' </summary>
    Private Sub txtNettoAPagare_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNettoAPagare.KeyPress

        Dim tasto As Short = Asc(e.KeyChar)

        If tasto < Asc("0") And tasto <> 24 And tasto <> Asc(vbBack) And e.KeyChar <> "." And e.KeyChar <> "," Then
            ' questo impedisce ad altri caratteri diversi dai numeri di essere 
            ' accettati dalla casella di testo. Li sostituisce con il valore zero (ovvero con 'annulla')
            tasto = 0
        ElseIf tasto > Asc("9") Then '9 
            tasto = 0
        End If

        If e.KeyChar = "." Then
            tasto = Asc(",")
        End If

        If txtNettoAPagare.TextLength = 0 And tasto = Asc(",") Then tasto = 0 ' non accetto la virgola se prima della stessa non e' stato inserito un numero.
        If tasto = Asc(",") And txtNettoAPagare.Text.IndexOf(",") > 0 Then tasto = 0 'questa impedisce l'inserimento di piu' di una virgola 

        e.KeyChar = Chr(tasto) ' riconversione 
        ' da valore numerico  a carattere ASCII, 
        ' necessario per aggiornare e.KeyChar

    End Sub

    ''' <summary>
    ''' Steps run in a fixed order: validate, read and convert the fields, settle the number, check
    ''' the due date and the entry limit, and ask for confirmation. It then saves the header,
    ''' fetches the new ID, writes the dependent rows and switches the form to edit mode. Any early
    ''' Exit Sub leaves nothing saved.
    ''' </summary>
    Public Sub RegistraNuovoDoc()

        ' A document needs at least one detail row; with none, nothing is saved.
        If dgDettagli.RowCount = 0 Then
            MessageBox.Show("Non sono presenti i dettagli del documento! Impossibile salvare!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        '***** lettura dei dati dalla form (quasi) ***************************************************************************************************
        Dim DataEmis As Date = dteDataRegDoc.Value.Date ' questa e' la variabile che accetta la data di registrazione da dteDataRegDoc
        Dim DataDoc As Date? = dteDataFattura.Value.Date

        ' If the year-change confirmation is refused, nothing is saved.
        If ConfermaCambioAnnoRegistrazione(DataEmis) = False Then
            Exit Sub
        End If

        ' The numbering year comes from the registration date, not from the supplier's invoice
        ' date.
        intAnnoDocumento = Convert.ToInt32(DataEmis.Year)

        ' Convert.ToInt32 throws if no supplier ID is in the box. Unlike the fields below, there
        ' is no empty-text default here.
        Dim IDFornitore As Integer = Convert.ToInt32(txtIDFornitore.Text)

        ImpostaRitAccTrue_False()

        Dim intPercRitAccontoOrd As Single
        Dim sngPercRitAccSuImp As Single

        If VerificaLunghezzaNulla.Len2(txtPercRitAcconto.Text) = 0 Then
            intPercRitAccontoOrd = 0
        Else
            intPercRitAccontoOrd = Convert.ToSingle(txtPercRitAcconto.Text)
        End If

        ' An empty percentage base defaults to 100, meaning withholding is applied to the full
        ' taxable amount. An empty ordinary withholding rate defaults to 0.
        If VerificaLunghezzaNulla.Len2(txtPercRitAccSuImp.Text) = 0 Then
            sngPercRitAccSuImp = 100
        Else
            sngPercRitAccSuImp = Convert.ToSingle(txtPercRitAccSuImp.Text)
        End If

        Dim dcmNettoAPagare As Decimal

        If VerificaLunghezzaNulla.Len2(txtNettoAPagare.Text) = 0 Then
            dcmNettoAPagare = 0
        Else
            dcmNettoAPagare = Convert.ToDecimal(txtNettoAPagare.Text)
        End If

        Dim decImponibileLordo As Decimal

        If VerificaLunghezzaNulla.Len2(txtTotIvato.Text) = 0 Then
            decImponibileLordo = 0
        Else
            decImponibileLordo = Convert.ToDecimal(txtTotIvato.Text)
        End If

        Dim decTotImponibile As Decimal

        If VerificaLunghezzaNulla.Len2(txtTotImponibile.Text) = 0 Then
            decTotImponibile = 0
        Else
            decTotImponibile = Convert.ToDecimal(txtTotImponibile.Text)
        End If

        Dim decTOTIVA As Decimal

        If VerificaLunghezzaNulla.Len2(txtTotIVA.Text) = 0 Then
            decTOTIVA = 0
        Else
            decTOTIVA = Convert.ToDecimal(txtTotIVA.Text)
        End If

        Dim decAcconto As Decimal

        If VerificaLunghezzaNulla.Len2(txtAcconto.Text) = 0 Then
            decAcconto = Convert.ToDecimal(0)
        Else
            decAcconto = Convert.ToDecimal(txtAcconto.Text)
        End If

        Dim IDTipSoggetto As Integer

        If VerificaLunghezzaNulla.Len2(txtIDTipologiaSoggetto.Text) = 0 Then
            IDTipSoggetto = 0
        Else
            IDTipSoggetto = Convert.ToInt32(txtIDTipologiaSoggetto.Text)
        End If

        Dim IDTipoContatto As Integer

        If VerificaLunghezzaNulla.Len2(txtTipoContatto.Text) = 0 Then
            IDTipoContatto = 0
        Else
            IDTipoContatto = Convert.ToInt32(txtTipoContatto.Text)
        End If

        Dim IDPagamento As Integer

        If VerificaLunghezzaNulla.Len2(cmbPagamento.Text) = 0 Then
            IDPagamento = 0
        Else
            ' The emptiness test uses the combo's Text, but the ID comes from SelectedValue.
            IDPagamento = Convert.ToInt32(cmbPagamento.SelectedValue)
        End If

        Dim NrSerDoc2 As String

        If VerificaLunghezzaNulla.Len2(cmbNr2.Text) = 0 Then
            NrSerDoc2 = Nothing
        Else
            NrSerDoc2 = Trim(cmbNr2.Text)
        End If

        Dim NumeroDocFornitore As String = Trim(txtNumFatt.Text)

        ' Converted without an empty check, so an empty box throws. A zero or negative balance
        ' marks the document as settled.
        Dim dcmTotDaSaldare As Decimal = Convert.ToDecimal(txtDaSaldare.Text)
        Dim SaldatoManualmente As Boolean

        ' For example, a balance of 0 sets SaldatoManualmente to True, and opzPagato is checked to
        ' match before saving.
        If dcmTotDaSaldare <= 0 Then
            SaldatoManualmente = True
        Else
            SaldatoManualmente = False
        End If
        opzPagato.Checked = SaldatoManualmente

        ' The description, built from the current control texts once the clash check below has
        ' run, is handed to ScriviNeiPagamenti as the text for the payment rows.
        Dim NomeDocumento As String = DSFiltraDescrDocumento(intTipoDocumento)
        Dim DescrDocumento As String

        ' Saving continues only when no blocking clash is reported. In new mode this is always the
        ' case, possibly after renumbering.
        If VerificaEsistNumDoc() = False Then

            ' Built after VerificaEsistNumDoc, so that a renumbering there is reflected.
            Dim NrDoc2 As String = Trim(txtNumDoc.Text) & Trim(NrSerDoc2)

            DescrDocumento = NomeDocumento & " N° " & Trim(txtNumFatt.Text) & " (" & Trim(txtNomInModifica.Text) & ")  del " & dteDataFattura.Text & " - Reg. Doc. N. " & txtNumDoc.Text & _
                             " effettuato il " & dteDataRegDoc.Text

            Dim DataFatt As String = ""
            Dim NrFattura As String = ""
            Dim NrOrdine As String = ""
            Dim IDVettore As Integer = 0
            Dim NrColli As Decimal = 0
            Dim PesoColli As Decimal = 0
            Dim Volume As Decimal = 0
            ' The sum of deposits comes from txtSaldato and is converted with no empty check.
            Dim SommaAcconti As Decimal = Convert.ToDecimal(txtSaldato.Text)
            Dim RitAccIva As Decimal = 0
            Dim CmrAccIva As Decimal = 0
            Dim RifOrdineCliente As String = ""
            Dim RifOrdineFornitore As String = ""
            Dim Nota As String = Trim(txtNotaDescrizione.Text)
            Dim Operatore As String = Trim(txtNomInModifica.Text)
            Dim DaDedurreFinEmisFatt As Decimal = 0
            Dim DaDedurreFinPagataTot As Decimal = 0
            Dim DaDedurreSpeseIncDoc2 As Decimal = 0
            Dim IDTipoAgenzia As Integer = 0

            ' Net to pay is always recalculated as the gross total minus the withholding, which
            ' overrides the box. For example, a gross of 1220 with 200 withheld gives 1020.
            dcmNettoAPagare = decImponibileLordo - If(VerificaLunghezzaNulla.Len2(txtRitAccontoSuImp.Text) = 0, 0D, Convert.ToDecimal(txtRitAccontoSuImp.Text))

            Dim dtmScadenzaDocumento As Date? = Nothing

            ' Saving goes ahead only when reading the due date succeeds. The variable handed in is
            ' later passed to SQL_AggiornaDataSaldoTotNeiDoc.
            If TryLeggiDataSaldoDocumento(dtmScadenzaDocumento) = True Then


                ' When the entry limit is reached, a message is shown and a web page is opened;
                ' any failure to open it is ignored. The method then exits before anything is
                ' written.
                If LimiteMaxInserimentoSuperato(intTipoDocumento) Then

                    MessageBox.Show("Hai superato il limite massimo di inserimento per la versione DEMO" & vbCrLf & _
                    "Per acquistare la versione completa contattare EvralixSoftware " & vbCrLf & "email: info@software-house.example sito web: http://www.software-house.example", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Try
                        Process.Start("http://www.software-house.example")
                    Catch Add As Exception

                    End Try

                    Exit Sub

                End If

                'RICHIESTA CONFERMA REGISTRAZIONE
                If MessageBox.Show("Confermi la registrazione della Fattura?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    ' Wait cursor and waiting window stay up until the dependent rows are written
                    ' and the owner list is refreshed.
                    Me.Cursor = Cursors.WaitCursor

                    Attendere.Show()

                    ' The channel identifier is stored with the document and used again to find
                    ' its new ID.
                    Dim IdCanale As String = Trim(_IdentificativoCASSA)

                    Dim idCategoriaCliente As Integer = SQL_RecuperaIDCategoriaCliente(IDFornitore)
                    Dim blnOpzione1 As Boolean = False
                    Dim blnOpzione2 As Boolean = False

                    Dim CentroDiCostoId As Integer

                    If VerificaLunghezzaNulla.Len2(cmbCentriDiCosto.Text) = 0 Then
                        CentroDiCostoId = 0
                    Else
                        CentroDiCostoId = Convert.ToInt32(cmbCentriDiCosto.SelectedValue)
                    End If

                    Dim idOrigineAttivita As Integer = 0

                    Dim decClienteCommissionePerc As Decimal = 0
                    Dim decClienteCommissioneValue As Decimal = 0

                    Dim strAltroCodice As String = Trim(txtLibero1.Text)
                    Dim strAltraDescrizione As String = Trim(txtLibero2.Text)
                    Dim strAltraValuta As String = Trim(txtLibero3.Text)
                    Dim intLibero1 As Integer = 0

                    Dim DataDummy As String = ""
                    ' Writes the document header. The many empty strings, zeros and Nothing values
                    ' fill fields this invoice type does not use. The integer number is read again
                    ' from txtNumDoc, so it reflects any renumbering.
                    SQL_RegistraNuovoDoc _
                        (intTipoDocumento, "", IDFornitore, IDTipoContatto, IDTipSoggetto, Operatore, _
                         strIndirizzo, strCitta, strProvincia, strCAP, strNazione, Trim(strPiva), Trim(strCF), _
                         strRagSoc2, strIndirizzo2, strCitta2, strProvincia2, strCAP2, strNazione2, IDTipoAgenzia, _
                         Convert.ToInt32(Trim(txtNumDoc.Text)), NrSerDoc2, NrDoc2, intAnnoDocumento, _
                         DataEmis, cmbPagamento.Text, "", "", "", "", "", DataFatt, _
                         CSng(DaDedurreFinEmisFatt), decTotImponibile, decTOTIVA, decImponibileLordo, dcmNettoAPagare, NrFattura, _
                         Nota, Nothing, NrOrdine, IDPagamento, intIDUtenteConnesso, IDVettore, RifOrdineCliente, _
                         DaDedurreFinPagataTot, DaDedurreSpeseIncDoc2, RifOrdineFornitore, NrColli, PesoColli, _
                         intPercRitAccontoOrd, sngPercRitAccSuImp, CSng(Volume), CSng(RitAccIva), CSng(CmrAccIva), _
                         SommaAcconti, dcmTotDaSaldare, decAcconto, SaldatoManualmente, NumeroDocFornitore, _
                         DataDoc, DataDummy, Nothing, IdCanale, "", False, idCategoriaCliente, blnOpzione1, blnOpzione2, _
                         CentroDiCostoId, "", 0, idOrigineAttivita, 0, decClienteCommissionePerc, decClienteCommissioneValue, _
                         opzInsPrzIvato.Checked, strAltroCodice, strAltraDescrizione, strAltraValuta, intLibero1, "")

                    ' The insert does not return the new ID. It is looked up afterwards as the
                    ' latest document of this type on this channel, so this call has to follow the
                    ' insert before any other registration.
                    intIDFattura = SQL_UltimoIDDocRegistrato(intTipoDocumento, IdCanale)

                    txtIDFattura.Text = intIDFattura

                    ' Lines, payments and attachments are all keyed on the ID just fetched, so
                    ' they must run after the lookup.
                    ScriviNeiDettagli(intIDFattura)
                    ScriviNeiPagamenti(intIDFattura, DescrDocumento)
                    LeggiFileAllegatiInDgERegistra()

                    ' Stores the recalculated net amount and the due date on the saved document.
                    Modulo_AggiornaSaldoTotali.SQL_AggiornaDataSaldoTotNeiDoc(intIDFattura, dcmNettoAPagare, dtmScadenzaDocumento)

                    'memorizzo per poter brevemente mostrare la nuova numerazione
                    'prima della chiusura
                    Dim NumRegistrato As String = Trim(txtNumDoc.Text)

                    Try
                        ' Refreshes the owner archive list when it is open. Any exception, such as
                        ' an owner of a different type, is swallowed so that it cannot block the
                        ' confirmation.
                        If VerificaFormAperto("ArchivioDocumenti") Then CType(Me.Owner, ArchivioDocumenti).FiltraRecord()

                    Catch ex As Exception

                    End Try

                    Me.Cursor = Cursors.Default

                    Attendere.Close()

                    MessageBox.Show("Il documento è stato registrato con il numero: " & NumRegistrato)

                    txtNomInModifica.Visible = True

                    ' From here on the form edits the saved document. VerificaEsistNumDoc will
                    ' exclude this ID and warn instead of renumbering.
                    Registra = False
                    btnRegistra.Text = "Modifica"

                    ' Keeps the dates as saved so that later changes to them can be compared
                    ' against these values.
                    _dataRegistrazioneOriginale = DataEmis
                    _dataDocumentoFornitoreOriginale = DataDoc

                End If

            End If

        End If

    End Sub

End Class
