Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports GalsaNor.Form_Main
Imports Microsoft.Reporting.WinForms

Partial Public Class Form_Documenti
    Inherits Form

    'Variabile che indica il tipo di documento visualizzato

    ''' <summary>
    ''' Loads a sales document's payment instalments into a grid and wires up the form's input
    ''' behaviour. FiltraPagamentiCliente rebuilds dgRatePagamenti on every call from a query
    ''' filtered by document id and type, copying one query row into one grid row. Pairs of focus
    ''' handlers pass each control to YellowColor on entry and to WhiteColor on exit. Leaving the
    ''' quantity box rewrites its text as a number. The customer button resets the shared
    ''' intElementoSel and opens the picker; if a customer is chosen, it loads that customer's
    ''' details, then the default payments, then enables the customer-related controls.
    ''' </summary>
    Sub FiltraPagamentiCliente(ByVal intIDDoc As Integer, ByVal intTipoDoc As Integer)
        ' Clearing first makes each call replace the grid rather than append to it, so loading the
        ' same document twice does not duplicate its instalments.
        dgRatePagamenti.Rows.Clear()
        Dim rwNew As Integer
        Dim strData As String
        Dim strDataPagamento As String
        Dim strDescrDoc As String
        Dim strNumDoc As String
        Dim decImportoDoc As Decimal
        Dim strRagSociale As String
        Dim strAccreditoIn As String
        Dim decImportoSaldato As Decimal
        Dim decImportoResiduo As Decimal
        Dim blnSaldato As Boolean
        Dim blnEntrata As Boolean
        Dim blnUscita As Boolean
        Dim intTipoConto As Integer
        Dim blnBloccato As Boolean
        Dim intIDAnagrafica, intIDFornitore, intBancaNominativo, intBancaAzienda As Integer
        Dim blnAcconto As Boolean
        Dim strDataFattura, strNote, strTipoPagamento As String
        Dim strDescrBancaAzienda, strDescrBancaNominativo As String
        Dim blnAssegnoIncassaot As Boolean
        Dim strDataVersAssegno As String
        Dim blnRibaEmessa As Boolean
        ' The filter fragment starts with AND and embeds both ids as plain integers, so intIDDoc
        ' 12 and intTipoDoc 3 give " AND IDDocumento = 12 AND TipoDocumento = 3"; the rows of the
        ' first table are copied in the order the DataSet returns them.
        Dim dtsRatePag As DataSet = SQL_DSTabPagamenti(" AND IDDocumento = " & intIDDoc & " AND TipoDocumento = " & intTipoDoc, Nothing)

        ' An empty result leaves the grid empty after the Clear above; otherwise every row
        ' produces exactly one grid row.
        For intCont = 0 To dtsRatePag.Tables(0).Rows.Count - 1
            ' The columns read with no DBNull check, from IDPagamento through ImportoResiduo, must
            ' hold values: a DBNull in one of them makes the implicit conversion raise
            ' InvalidCastException at that row, leaving the rows already added in place.
            Dim intIDPay As Integer = dtsRatePag.Tables(0).Rows(intCont)("IDPagamento")
            Dim intIDModPag As Integer = dtsRatePag.Tables(0).Rows(intCont)("IDModPagamento")
            strData = dtsRatePag.Tables(0).Rows(intCont)("DataScadenzaRata")
            Dim decImportoR As Decimal = dtsRatePag.Tables(0).Rows(intCont)("ImportoRata")
            Dim strDescrPagamento As String = dtsRatePag.Tables(0).Rows(intCont)("DescrizionePagamento")
            blnSaldato = dtsRatePag.Tables(0).Rows(intCont)("Saldato")
            blnEntrata = dtsRatePag.Tables(0).Rows(intCont)("Entrata")
            blnUscita = dtsRatePag.Tables(0).Rows(intCont)("Uscita")
            ' A null Acconto shows as an unticked box instead of failing the Boolean conversion.
            If dtsRatePag.Tables(0).Rows(intCont)("Acconto") Is System.DBNull.Value Then
                blnAcconto = False
            Else
                blnAcconto = dtsRatePag.Tables(0).Rows(intCont)("Acconto")
            End If
            strDescrDoc = dtsRatePag.Tables(0).Rows(intCont)("DescrizioneDoc")
            strNumDoc = dtsRatePag.Tables(0).Rows(intCont)("NumeroDocumento")
            decImportoDoc = dtsRatePag.Tables(0).Rows(intCont)("ImportoDocumento")
            intIDAnagrafica = dtsRatePag.Tables(0).Rows(intCont)("IDAnagrafica")
            strRagSociale = dtsRatePag.Tables(0).Rows(intCont)("RagSociale_Nominativo")
            strDataFattura = dtsRatePag.Tables(0).Rows(intCont)("DataFattura")
            intTipoConto = dtsRatePag.Tables(0).Rows(intCont)("IDTipoConto")
            blnBloccato = dtsRatePag.Tables(0).Rows(intCont)("Bloccato")
            decImportoSaldato = dtsRatePag.Tables(0).Rows(intCont)("ImportoSaldato")
            decImportoResiduo = dtsRatePag.Tables(0).Rows(intCont)("ImportoResiduo")

            ' From here on each optional column maps DBNull to a neutral default (an empty string
            ' for text, 0 for a bank id, False for a flag), so every grid cell gets a value; a row
            ' with no company bank gets IDBancaAzienda 0 and an empty DescrBancaAzienda.
            If dtsRatePag.Tables(0).Rows(intCont)("AccreditoIn") Is DBNull.Value Then
                strAccreditoIn = ""
            Else
                strAccreditoIn = dtsRatePag.Tables(0).Rows(intCont)("AccreditoIn")
            End If

            If dtsRatePag.Tables(0).Rows(intCont)("DataPagamento") Is DBNull.Value Then
                strDataPagamento = ""
            Else
                strDataPagamento = dtsRatePag.Tables(0).Rows(intCont)("DataPagamento")
            End If

            If dtsRatePag.Tables(0).Rows(intCont)("IDBancaNominativo") Is DBNull.Value Then
                intBancaNominativo = 0
            Else
                intBancaNominativo = dtsRatePag.Tables(0).Rows(intCont)("IDBancaNominativo")
            End If

            If dtsRatePag.Tables(0).Rows(intCont)("IDBancaAzienda") Is DBNull.Value Then
                intBancaAzienda = 0
            Else
                intBancaAzienda = dtsRatePag.Tables(0).Rows(intCont)("IDBancaAzienda")
            End If

            If dtsRatePag.Tables(0).Rows(intCont)("DescrBancaAzienda") Is DBNull.Value Then
                strDescrBancaAzienda = ""
            Else
                strDescrBancaAzienda = dtsRatePag.Tables(0).Rows(intCont)("DescrBancaAzienda")
            End If

            ' The spelling DescrbancaNominativo is used for both the result column and the grid
            ' column, and both must keep it.
            If dtsRatePag.Tables(0).Rows(intCont)("DescrbancaNominativo") Is DBNull.Value Then
                strDescrBancaNominativo = ""
            Else
                strDescrBancaNominativo = dtsRatePag.Tables(0).Rows(intCont)("DescrbancaNominativo")
            End If

            If dtsRatePag.Tables(0).Rows(intCont)("Note") Is DBNull.Value Then
                strNote = ""
            Else
                strNote = dtsRatePag.Tables(0).Rows(intCont)("Note")
            End If


            If dtsRatePag.Tables(0).Rows(intCont)("TipoPagamento") Is DBNull.Value Then
                strTipoPagamento = ""
            Else
                strTipoPagamento = dtsRatePag.Tables(0).Rows(intCont)("TipoPagamento")
            End If


            ' A null AssegnoIncassato is treated as not cashed, so the check box column always
            ' receives a Boolean.
            If dtsRatePag.Tables(0).Rows(intCont)("AssegnoIncassato") Is DBNull.Value Then
                blnAssegnoIncassaot = False
            Else
                blnAssegnoIncassaot = dtsRatePag.Tables(0).Rows(intCont)("AssegnoIncassato")
            End If

            If dtsRatePag.Tables(0).Rows(intCont)("DataVersamentoAssegno") Is DBNull.Value Then
                strDataVersAssegno = ""
            Else
                strDataVersAssegno = dtsRatePag.Tables(0).Rows(intCont)("DataVersamentoAssegno")
            End If


            ' A null RibaEmessa shows as an unticked box, the same as an explicit False.
            If dtsRatePag.Tables(0).Rows(intCont)("RibaEmessa") Is DBNull.Value Then
                blnRibaEmessa = False
            Else
                blnRibaEmessa = dtsRatePag.Tables(0).Rows(intCont)("RibaEmessa")
            End If

            rwNew = 0
            ' rwNew is the row count just before the Add, which is the index the new row takes as
            ' long as the grid shows no new-row placeholder; with three rows already present, the
            ' new row is index 3.
            rwNew = dgRatePagamenti.RowCount
            dgRatePagamenti.Rows.Add()
            ' Cells are addressed by column Name, so each string must match a column declared at
            ' the end of the class, including the mixed prefixes ColAssegnoIncassato,
            ' ColDataVersAssegni and colRibaEmessa.
            dgRatePagamenti("dgIDPagamento", rwNew).Value = intIDPay
            ' The document id comes from the argument rather than from the query row, so every row
            ' carries the id that was filtered on.
            dgRatePagamenti("dgIDDocumento", rwNew).Value = intIDDoc
            dgRatePagamenti("dgIDModPagamento", rwNew).Value = intIDModPag
            dgRatePagamenti("dgDataRata", rwNew).Value = strData
            dgRatePagamenti("dgImportoRata", rwNew).Value = decImportoR
            dgRatePagamenti("dgDescrizionePagamento", rwNew).Value = strDescrPagamento
            dgRatePagamenti("dgSaldato", rwNew).Value = blnSaldato
            dgRatePagamenti("dgEntrata", rwNew).Value = blnEntrata
            dgRatePagamenti("dgUscita", rwNew).Value = blnUscita
            dgRatePagamenti("dgAcconto", rwNew).Value = blnAcconto
            ' The document type comes from the form's intTipoDocumento field, not from the
            ' intTipoDoc argument used in the query.
            dgRatePagamenti("dgTipoDocumento", rwNew).Value = intTipoDocumento
            dgRatePagamenti("dgDescrizioneDoc", rwNew).Value = strDescrDoc
            dgRatePagamenti("dgNumeroDocumento", rwNew).Value = strNumDoc
            dgRatePagamenti("dgImportoDocumento", rwNew).Value = decImportoDoc
            dgRatePagamenti("dgIDAnagrafica", rwNew).Value = intIDAnagrafica
            dgRatePagamenti("dgIDFornitore", rwNew).Value = intIDFornitore
            dgRatePagamenti("dgRagSociale", rwNew).Value = strRagSociale
            dgRatePagamenti("dgDataFattura", rwNew).Value = strDataFattura
            dgRatePagamenti("dgAccreditoInConto", rwNew).Value = strAccreditoIn
            dgRatePagamenti("dgDataPagamento", rwNew).Value = strDataPagamento
            dgRatePagamenti("dgTipoConto", rwNew).Value = intTipoConto
            dgRatePagamenti("dgBloccato", rwNew).Value = blnBloccato
            dgRatePagamenti("dgImportoSaldato", rwNew).Value = decImportoSaldato
            dgRatePagamenti("dgImportoResiduo", rwNew).Value = decImportoResiduo
            dgRatePagamenti("dgIDBancaNominativo", rwNew).Value = intBancaNominativo
            dgRatePagamenti("dgIDBancaAzienda", rwNew).Value = intBancaAzienda
            dgRatePagamenti("dgDescrBancaAzienda", rwNew).Value = strDescrBancaAzienda
            dgRatePagamenti("dgDescrbancaNominativo", rwNew).Value = strDescrBancaNominativo
            dgRatePagamenti("dgNote", rwNew).Value = strNote
            dgRatePagamenti("dgTipoPagamento", rwNew).Value = strTipoPagamento
            dgRatePagamenti("ColAssegnoIncassato", rwNew).Value = blnAssegnoIncassaot
            dgRatePagamenti("ColDataVersAssegni", rwNew).Value = strDataVersAssegno
            dgRatePagamenti("colRibaEmessa", rwNew).Value = blnRibaEmessa
            rwNew = rwNew + 1
        Next intCont
    End Sub

    ''' <summary>
    ''' Each GotFocus handler passes its own control to YellowColor, and the matching LostFocus
    ''' passes the same control to WhiteColor, so a field keeps the focus colour only while it is
    ''' active.
    ''' </summary>
    Private Sub cmbListino_GotFocus(sender As Object, e As EventArgs) Handles cmbListino.GotFocus
        YellowColor(cmbListino)
    End Sub

    Private Sub cmbListino_LostFocus(sender As Object, e As EventArgs) Handles cmbListino.LostFocus
        WhiteColor(cmbListino)
    End Sub

    Private Sub txtNumDoc_GotFocus(sender As Object, e As EventArgs) Handles txtNumDoc.GotFocus
        YellowColor(txtNumDoc)
    End Sub

    ''' <summary>
    ''' The document number is reset by setting GhostWhite directly instead of going through
    ''' WhiteColor.
    ''' </summary>
    Private Sub txtNumDoc_LostFocus(sender As Object, e As EventArgs) Handles txtNumDoc.LostFocus
        txtNumDoc.BackColor = Color.GhostWhite
    End Sub

    Private Sub txtCodArticolo_GotFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.GotFocus
        YellowColor(txtCodArticolo)
    End Sub

    Private Sub txtCodArticolo_LostFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.LostFocus
        WhiteColor(txtCodArticolo)
    End Sub

    Private Sub txtBarcode_GotFocus(sender As Object, e As EventArgs) Handles txtBarcode.GotFocus
        YellowColor(txtBarcode)
    End Sub

    Private Sub txtBarcode_LostFocus(sender As Object, e As EventArgs) Handles txtBarcode.LostFocus
        WhiteColor(txtBarcode)
        ' The barcode message is hidden only when the field is left empty; leaving with text still
        ' in it leaves the message as it was.
        If Len2(txtBarcode.Text) = 0 Then lblMsgBarcode.Visible = False
    End Sub

    Private Sub txtQta_GotFocus(sender As Object, e As EventArgs) Handles txtQta.GotFocus
        YellowColor(txtQta)
    End Sub

    Private Sub txtQta_LostFocus(sender As Object, e As EventArgs) Handles txtQta.LostFocus
        WhiteColor(txtQta)
        ' dblValore is a Single, so about seven significant digits survive: typing "1234567,89"
        ' comes back as "1234568".
        Dim dblValore As Single
        ' Points become commas before conversion when the text has no comma, so "2.5" becomes
        ' "2,5"; the number this gives depends on the current culture's decimal separator, and
        ' with a comma separator it is 2.5. In "1.234,50" the period groups the thousands and is
        ' left alone.
        If txtQta.Text.IndexOf(",") < 0 Then txtQta.Text = txtQta.Text.Replace(".", ",")
        ' Empty text, a lone comma and a lone minus sign are partial entries that would not
        ' convert, so each becomes 0.
        If Len2(txtQta.Text) = 0 Then
            dblValore = 0
        Else
            If txtQta.Text = "," Then
                dblValore = 0
            Else
                If txtQta.Text = "-" Then
                    dblValore = 0
                Else
                    ' Any other text goes through Visual Basic's implicit String-to-Single
                    ' conversion; non-numeric text such as "abc" becomes 0.
                    Try
                        dblValore = txtQta.Text
                    Catch ex As InvalidCastException
                        dblValore = 0
                    End Try
                End If

            End If
        End If
        ' Writing the Single back replaces what was typed with its formatted form, so "007"
        ' becomes "7" and an emptied field shows "0".
        txtQta.Text = dblValore
    End Sub

    Private Sub txtPercRitAcconto_GotFocus(sender As Object, e As EventArgs) Handles txtPercRitAcconto.GotFocus
        YellowColor(txtPercRitAcconto)
    End Sub

    Private Sub txtPercRitAcconto_LostFocus(sender As Object, e As EventArgs) Handles txtPercRitAcconto.LostFocus
        WhiteColor(txtPercRitAcconto)
    End Sub

    Private Sub txtPercRitAccSuImp_GotFocus(sender As Object, e As EventArgs) Handles txtPercRitAccSuImp.GotFocus
        YellowColor(txtPercRitAccSuImp)
    End Sub

    Private Sub txtIndirizzo_D_GotFocus(sender As Object, e As EventArgs) Handles txtIndirizzo_D.GotFocus
        YellowColor(txtIndirizzo_D)
    End Sub

    Private Sub txtIndirizzo_D_LostFocus(sender As Object, e As EventArgs) Handles txtIndirizzo_D.LostFocus
        WhiteColor(txtIndirizzo_D)
    End Sub

    Private Sub txtCittà_D_GotFocus(sender As Object, e As EventArgs) Handles txtCittà_D.GotFocus
        YellowColor(txtCittà_D)
    End Sub

    Private Sub txtCittà_D_LostFocus(sender As Object, e As EventArgs) Handles txtCittà_D.LostFocus
        WhiteColor(txtCittà_D)
    End Sub

    Private Sub txtProvincia_D_GotFocus(sender As Object, e As EventArgs) Handles txtProvincia_D.GotFocus
        YellowColor(txtProvincia_D)
    End Sub

    Private Sub txtProvincia_D_LostFocus(sender As Object, e As EventArgs) Handles txtProvincia_D.LostFocus
        WhiteColor(txtProvincia_D)
    End Sub

    Private Sub txtCap_D_GotFocus(sender As Object, e As EventArgs) Handles txtCap_D.GotFocus
        YellowColor(txtCap_D)
    End Sub

    Private Sub txtCap_D_LostFocus(sender As Object, e As EventArgs) Handles txtCap_D.LostFocus
        WhiteColor(txtCap_D)
    End Sub

    Private Sub txtPIVA_D_GotFocus(sender As Object, e As EventArgs) Handles txtPIVA_D.GotFocus
        YellowColor(txtPIVA_D)
    End Sub

    Private Sub txtPIVA_D_LostFocus(sender As Object, e As EventArgs) Handles txtPIVA_D.LostFocus
        WhiteColor(txtPIVA_D)
    End Sub

    Private Sub txtCF_D_GotFocus(sender As Object, e As EventArgs) Handles txtCF_D.GotFocus
        YellowColor(txtCF_D)
    End Sub

    Private Sub txtCF_D_LostFocus(sender As Object, e As EventArgs) Handles txtCF_D.LostFocus
        WhiteColor(txtCF_D)
    End Sub

    Private Sub txtRagSociale_D2_GotFocus(sender As Object, e As EventArgs) Handles txtRagSociale_D2.GotFocus
        YellowColor(txtRagSociale_D2)
    End Sub

    Private Sub txtRagSociale_D2_LostFocus(sender As Object, e As EventArgs) Handles txtRagSociale_D2.LostFocus
        WhiteColor(txtRagSociale_D2)
    End Sub

    Private Sub txtIndirizzo_D2_GotFocus(sender As Object, e As EventArgs) Handles txtIndirizzo_D2.GotFocus
        YellowColor(txtIndirizzo_D2)
    End Sub

    Private Sub txtIndirizzo_D2_LostFocus(sender As Object, e As EventArgs) Handles txtIndirizzo_D2.LostFocus
        WhiteColor(txtIndirizzo_D2)
    End Sub

    Private Sub txtCittà_D2_GotFocus(sender As Object, e As EventArgs) Handles txtCittà_D2.GotFocus
        YellowColor(txtCittà_D2)
    End Sub

    Private Sub txtCittà_D2_LostFocus(sender As Object, e As EventArgs) Handles txtCittà_D2.LostFocus
        WhiteColor(txtCittà_D2)
    End Sub

    Private Sub txtProvincia_D2_GotFocus(sender As Object, e As EventArgs) Handles txtProvincia_D2.GotFocus
        YellowColor(txtProvincia_D2)
    End Sub

    Private Sub txtProvincia_D2_LostFocus(sender As Object, e As EventArgs) Handles txtProvincia_D2.LostFocus
        WhiteColor(txtProvincia_D2)
    End Sub

    Private Sub txtCap_D2_GotFocus(sender As Object, e As EventArgs) Handles txtCap_D2.GotFocus
        YellowColor(txtCap_D2)
    End Sub

    Private Sub txtCap_D2_LostFocus(sender As Object, e As EventArgs) Handles txtCap_D2.LostFocus
        WhiteColor(txtCap_D2)
    End Sub

    Private Sub cmbAMezzo_GotFocus(sender As Object, e As EventArgs) Handles cmbAMezzo.GotFocus
        YellowColor(cmbAMezzo)
    End Sub


    Private Sub cmbCausale_GotFocus(sender As Object, e As EventArgs) Handles cmbCausale.GotFocus
        YellowColor(cmbCausale)
    End Sub

    Private Sub txtOraTrasporto_GotFocus(sender As Object, e As EventArgs) Handles txtOraTrasporto.GotFocus
        YellowColor(txtOraTrasporto)
    End Sub

    Private Sub txtOraTrasporto_LostFocus(sender As Object, e As EventArgs) Handles txtOraTrasporto.LostFocus
        WhiteColor(txtOraTrasporto)
    End Sub

    Private Sub cmbPorto_GotFocus(sender As Object, e As EventArgs) Handles cmbPorto.GotFocus
        YellowColor(cmbPorto)
    End Sub

    Private Sub cmbAspetto_GotFocus(sender As Object, e As EventArgs) Handles cmbAspetto.GotFocus
        YellowColor(cmbAspetto)
    End Sub

    Private Sub txtNumColli_GotFocus(sender As Object, e As EventArgs) Handles txtNumColli.GotFocus
        YellowColor(txtNumColli)
    End Sub

    Private Sub txtNumColli_LostFocus(sender As Object, e As EventArgs) Handles txtNumColli.LostFocus
        WhiteColor(txtNumColli)
    End Sub

    Private Sub txtPeso_GotFocus(sender As Object, e As EventArgs) Handles txtPeso.GotFocus
        YellowColor(txtPeso)
    End Sub

    Private Sub txtPeso_LostFocus(sender As Object, e As EventArgs) Handles txtPeso.LostFocus
        WhiteColor(txtPeso)
    End Sub

    Private Sub txtNoteGeneriche_GotFocus(sender As Object, e As EventArgs) Handles txtNoteGeneriche.GotFocus
        YellowColor(txtNoteGeneriche)
    End Sub

    Private Sub txtNoteGeneriche_LostFocus(sender As Object, e As EventArgs) Handles txtNoteGeneriche.LostFocus
        WhiteColor(txtNoteGeneriche)
    End Sub


    Private Sub cmbNotePieDiPagina_GotFocus(sender As Object, e As EventArgs) Handles cmbNotePieDiPagina.GotFocus
        YellowColor(cmbNotePieDiPagina)
    End Sub

    Private Sub cmbNotePieDiPagina_LostFocus(sender As Object, e As EventArgs) Handles cmbNotePieDiPagina.LostFocus
        WhiteColor(cmbNotePieDiPagina)
    End Sub

    Private Sub cmbPagamento_GotFocus(sender As Object, e As EventArgs) Handles cmbPagamento.GotFocus
        YellowColor(cmbPagamento)
    End Sub

    Private Sub cmbPagamento_LostFocus(sender As Object, e As EventArgs) Handles cmbPagamento.LostFocus
        WhiteColor(cmbPagamento)

    End Sub

    ''' <summary>
    ''' Lets the user choose a customer for the document and, on a selection, fills the form from
    ''' that customer.
    ''' </summary>
    Private Sub btnClienti_Click(sender As Object, e As EventArgs) Handles btnClienti.Click
        ' An exception from any step ends the handler at that point; the Catch block shows the
        ' error message and leaves the form as the earlier steps left it.
        Try
            ' intElementoSel is shared with the picker: resetting it before the call means a zero
            ' afterwards signals that no customer was chosen, not a value left from an earlier
            ' pick.
            intElementoSel = 0
            ' The picker receives the form and the current document type.
            Call visElencoNominativiPerDoc(Me, intTipoDocumento, 0)
            ' The name text is read after the picker returns, so it reflects whatever the picker
            ' left in the box.
            Dim strTesto As String = Trim(txtNomInModifica.Text)
            ' With no selection the box keeps only its trimmed text: "  abc " becomes "abc", and
            ' empty or whitespace-only text is cleared to an empty box.
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(strTesto) = 0 Then
                    txtNomInModifica.Text = Nothing
                Else
                    txtNomInModifica.Text = strTesto
                End If

            Else
                ' Riempie tutti i dati del nominativo
                FiltraDatiCliente(intElementoSel)
                ' Default payments are added only after the customer's details have been loaded
                ' from intElementoSel, and only when a customer was chosen.
                InserisciPagamentiPredefinitiAutom()
            End If

            ' The customer-articles button and the other-addresses link are turned on once a
            ' customer is chosen; a later call with no selection leaves them as they are.
            If intElementoSel <> 0 Then
                btnArticoliCLiente.Enabled = True
                LinkAltriIndirizzi.Visible = True


            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub

End Class
