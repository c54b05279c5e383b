Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

''' <summary>
''' Form that previews one document. StampaDocumento is the entry point and does all the work. The
''' viewer is not created in the designer: each call builds a new ReportViewer, docks it in
''' panReport, binds the document rows through DTRigheDocumentoBindingSource and loads an embedded
''' .rdlc layout. The call arguments are kept in fields so that the refresh button can rebuild the
''' same preview with the layout chosen in cmbLayoutPrint.
''' </summary>
Public Class StampaDoc

    ''' <summary>
    ''' Arguments of the last StampaDocumento call. They are copied on every call, before any report
    ''' is built, so that btnRefreshReport_Click can repeat that call with exactly the same values.
    ''' </summary>
    Dim intIDDoc As Integer
    Dim strCodTipoDoc As String
    Dim bitStampaPrzIvati As Boolean
    Dim intDataProdLottoUgualeDataDoc As Integer
    Dim intIDTipoDOc As Integer
    Dim strTipoDDT As String
    Dim EseguiFiltro As Integer

    ''' <summary>
    ''' These flags are set only while printing orders (type 5) and quotes (type 6), from the
    ''' hide-header and hide-totals settings, and are then passed to those parameter builders. For
    ''' other types they keep whatever value the previous call left.
    ''' </summary>
    Dim bitNascondiIntestazioneAzienda As Boolean
    Dim bitNascondiTotIvati As Boolean
    Dim bitStampaPagamentiAggiornati As Boolean

    ''' <summary>
    ''' Holds Nothing until the first StampaDocumento call. Each call assigns a new viewer here, and
    ''' a refresh disposes the previous one first.
    ''' </summary>
    Private WithEvents rptFattura As Global.Microsoft.Reporting.WinForms.ReportViewer

    Private Sub StampaDoc_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    ''' <summary>
    ''' Forces a full collection before the form is shown, then replaces the designer icon with the
    ''' one returned by IconaProgramma.
    ''' </summary>
    Private Sub StampaDoc_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call DisposeMe()
        Me.Icon = IconaProgramma()
    End Sub
    ''' <summary>
    ''' Forces a blocking collection. The first Collect queues unreachable objects that have
    ''' finalizers. WaitForPendingFinalizers runs them. The second Collect reclaims what those
    ''' finalizers released. SuppressFinalize only removes this form from the finalization queue;
    ''' the form itself is not disposed here.
    ''' </summary>
    Public Sub DisposeMe()
        GC.Collect()
        GC.WaitForPendingFinalizers()
        GC.SuppressFinalize(Me)
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Disposing the old viewer also removes it from panReport, so only the new viewer stays in the
    ''' panel. Passing refreshPrint = 1 makes StampaDocumento take the layout style from
    ''' cmbLayoutPrint instead of reloading the saved default.
    ''' </summary>
    Private Sub btnRefreshReport_Click(sender As Object, e As EventArgs) Handles btnRefreshReport.Click
        rptFattura.Dispose()
        Dim refreshPrint As Integer = 1
        Call StampaDocumento(intIDDoc, strCodTipoDoc, bitStampaPrzIvati, intDataProdLottoUgualeDataDoc, intIDTipoDOc, strTipoDDT, bitStampaPagamentiAggiornati, refreshPrint)
    End Sub

    ''' <summary>
    ''' The work runs in a fixed order: decide the layout style, store the arguments, bind the row
    ''' source, choose the .rdlc name by document type and settings, swap it for an alternative file
    ''' where a report type applies, build the viewer, add the common parameters, render, and
    ''' finally mark the document as printed. Each branch builds its own parameter list, so anything
    ''' specific to a layout is appended after the builder call.
    ''' </summary>
    Sub StampaDocumento(_intIDDoc As Integer, _strCodTipoDoc As String, _bitStampaPrzIvati As Boolean, _intDataProdLottoUgualeDataDoc As Integer, _intIDTipoDOc As Integer, _strTipoDDT As String, _bitStampaPagamentiAggiornati As Boolean, Optional refreshPrint As Integer = 0)

        Dim strLayoutPrintMode As String
        ' On a first call the saved LayoutPrintMode setting drives both the combo and
        ' par_LayoutMode. On a refresh the combo drives the value instead, so a choice the user
        ' makes is not overwritten by the default.
        If refreshPrint = 0 Then
            'Carichiamo il tipo di layout impostato come default

            strLayoutPrintMode = _VisStatoCampoTesto("LayoutPrintMode", "")

            ' Only the two known values move the combo. Any other saved text leaves the selection
            ' as it is, but that text is still sent unchanged to the report as par_LayoutMode.
            If strLayoutPrintMode = "WithImage" Then
                cmbLayoutPrint.SelectedIndex = 0
            ElseIf strLayoutPrintMode = "GridOnly" Then
                cmbLayoutPrint.SelectedIndex = 1
            End If
        Else
            ' Index 0 gives WithImage. Index 1, or -1 when nothing is selected, gives GridOnly.
            If cmbLayoutPrint.SelectedIndex = 0 Then
                strLayoutPrintMode = "WithImage"
            Else
                strLayoutPrintMode = "GridOnly"
            End If

        End If

        intIDDoc = _intIDDoc
        strCodTipoDoc = _strCodTipoDoc
        bitStampaPrzIvati = _bitStampaPrzIvati
        intDataProdLottoUgualeDataDoc = _intDataProdLottoUgualeDataDoc
        intIDTipoDOc = _intIDTipoDOc
        strTipoDDT = _strTipoDDT
        bitStampaPagamentiAggiornati = _bitStampaPagamentiAggiornati

        ' Most branches below replace this list with the one their builder returns. A parameter
        ' added before that replacement would be lost, which is why extras such as
        ' par_val_partite_aperte or par_TargaVeicoloVettore are always added after the builder
        ' call.
        Dim reportParameters As New List(Of ReportParameter)

        ' Types 13 and 3 read their rows from TabRegFatturaPagamenti_Dettaglio, ordered by IDRiga.
        ' All other types use the table TabDocumenti_Dettaglio from DSDettaglioDoc. DataMember
        ' must match the table name in the returned set. Both sources reach the report under the
        ' same dataset name, so the chosen layout must find its columns in whichever table is
        ' bound.
        If intIDTipoDOc = 13 Or intIDTipoDOc = 3 Then
            DTRigheDocumentoBindingSource.DataSource = cl._DataSet("SELECT * FROM  TabRegFatturaPagamenti_Dettaglio WHERE IDDocumento = '" & intIDDoc & "' ORDER BY IDRiga", "TabRegFatturaPagamenti_Dettaglio")
            DTRigheDocumentoBindingSource.DataMember = "TabRegFatturaPagamenti_Dettaglio"
        Else
            DTRigheDocumentoBindingSource.DataSource = DSDettaglioDoc(intIDDoc)
            DTRigheDocumentoBindingSource.DataMember = "TabDocumenti_Dettaglio"
        End If

        ' The settings return a model name that is compared with Modello1, Modello2, Modello4 and
        ' Modello5. Some branches overwrite it before calling their builder: types 7 and
        ' 10/11/15/16/21 set it to Nothing, and quotes with chkStampaPrevDC set it to Modello1.
        Dim ModelloPrint As String = _ModelloReport()
        Dim reportDataSource1 As New ReportDataSource

        '------------------------------------------------------------
        Dim reportToPrint As String

        ' Types 1 and 14 choose between two sets of layouts. If the transport-sheet print is
        ' enabled for the document, the SkTr files are used. Otherwise the base files are used,
        ' where the model can also pick the 4 or 5 variants. In both sets the exact strTipoDDT
        ' text decides which layout is printed.
        If intIDTipoDOc = 1 Or intIDTipoDOc = 14 Then
            'Documenti di vendita immediata

            If SQL_VerificaStampaSKTrasportoAbilitata(intIDDoc) Then
                'Reportistica di sktrasporto
                If strTipoDDT = "D.D.T. Partite Aperte" Then
                    'stampa unificata
                    reportToPrint = "FattAccompPA.rdlc"

                    ' The code passed is fixed to FACC whatever strCodTipoDoc holds, so the
                    ' open-items layout always gets the invoice parameter set.
                    reportParameters = Parametri_StampaFattura(intIDDoc, "FACC", bitStampaPrzIvati, intDataProdLottoUgualeDataDoc, ModelloPrint, _bitStampaPagamentiAggiornati)

                    Dim objCleRetVal As Integer
                    Dim intCliente As Integer

                    ' The customer is the document's IDAnagrafica. The integer goes through
                    ' ToString and comes back unchanged in intCliente. Its total of open residual
                    ' amounts is then appended as par_val_partite_aperte.
                    objCleRetVal = cl._sqlScalar_int("SELECT IDAnagrafica FROM TabDocumenti WHERE IDDocumento ='" & intIDDoc & "'", Nothing)

                    intCliente = (objCleRetVal.ToString)

                    reportParameters.Add(New ReportParameter("par_val_partite_aperte", SQL_SommaTotDocResiduoPerIDAnagrafica(intCliente)))
                    'stampa unificata
                Else
                    reportParameters = Parametri_StampaDDTVendita_SkTrasporto(intIDDoc, bitStampaPrzIvati, intDataProdLottoUgualeDataDoc)

                    ' When _MostraColInDDT("vis_NumColli") is true, the NCol variant is used. For
                    ' example, "DDT con Prezzi" with that flag on gives
                    ' DDT_ConPrezziSkTrNCol.rdlc, and with it off gives DDT_ConPrezziSkTr.rdlc.
                    If strTipoDDT = "DDT Classico senza Prezzi" Then
                        If _MostraColInDDT("vis_NumColli") Then
                            reportToPrint = "DDT_ClassicoSkTrNCol.rdlc"
                        Else
                            reportToPrint = "DDT_ClassicoSkTr.rdlc"
                        End If
                    ElseIf strTipoDDT = "DDT con Prezzi" Then
                        If _MostraColInDDT("vis_NumColli") Then
                            reportToPrint = "DDT_ConPrezziSkTrNCol.rdlc"
                        Else
                            reportToPrint = "DDT_ConPrezziSkTr.rdlc"
                        End If
                    ElseIf strTipoDDT = "D.D.T. tentata vendita" Then
                        reportToPrint = "DDT_TentVendita.rdlc"
                    ElseIf strTipoDDT = "D.D.T. tentata vendita2" Then
                        ' Only the second sale-attempt layout receives the vehicle plate, which is
                        ' read from Tab_SkTrasporto.TargaVettore for this document.
                        reportToPrint = "DDT_TentVendita2.rdlc"

                        Dim targaVeicolovettore As String
                        targaVeicolovettore = cl.sqlScalar_str("SELECT TargaVettore FROM Tab_SkTrasporto WHERE IDDocumento ='" & intIDDoc & "'").ToString()

                        reportParameters.Add(New ReportParameter("par_TargaVeicoloVettore", targaVeicolovettore))
                    End If
                End If


            Else
                'REPORT BASE FATTURE
                If strTipoDDT = "D.D.T. Partite Aperte" Then
                    reportToPrint = "FattAccompPA.rdlc"

                    reportParameters = Parametri_StampaFattura(intIDDoc, "FACC", bitStampaPrzIvati, intDataProdLottoUgualeDataDoc, ModelloPrint, _bitStampaPagamentiAggiornati)

                    Dim objCleRetVal As Integer
                    Dim intCliente As Integer

                    objCleRetVal = cl._sqlScalar_int("SELECT IDAnagrafica FROM TabDocumenti WHERE IDDocumento ='" & intIDDoc & "'", Nothing)

                    intCliente = (objCleRetVal.ToString)

                    reportParameters.Add(New ReportParameter("par_val_partite_aperte", SQL_SommaTotDocResiduoPerIDAnagrafica(intCliente)))
                Else
                    ' In the base set, Modello4 is used only when _StampaDDTMod4() also agrees.
                    ' Modello5 prints through the shared layout DDTFattImmAccUG, and the two flags
                    ' par_Doc_DDT = "True" and par_Doc_FATT = "False" (the text produced by CStr)
                    ' are added for it.
                    reportParameters = Parametri_StampaDDTVendita(intIDDoc, bitStampaPrzIvati, intDataProdLottoUgualeDataDoc, ModelloPrint)

                    If strTipoDDT = "DDT Classico senza Prezzi" Then
                        ' And evaluates both sides, so _StampaDDTMod4 is called even when the
                        ' model differs. Example: Modello4 with _StampaDDTMod4 false fails this
                        ' test and the Modello5 test, so the plain layout is chosen, either
                        ' DDT_ClassicoNCol or DDT_Classico.
                        If ModelloPrint = "Modello4" And _StampaDDTMod4() Then
                            If _MostraColInDDT("vis_NumColli") Then
                                reportToPrint = "DDT_Classico4NCol.rdlc"
                            Else
                                reportToPrint = "DDT_Classico4.rdlc"
                            End If
                        ElseIf ModelloPrint = "Modello5" Then
                            reportToPrint = "DDTFattImmAccUG.rdlc"
                            reportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_Doc_DDT", CStr(True)))
                            reportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_Doc_FATT", CStr(False)))
                        ElseIf _MostraColInDDT("vis_NumColli") Then
                            reportToPrint = "DDT_ClassicoNCol.rdlc"
                        Else
                            reportToPrint = "DDT_Classico.rdlc"
                        End If
                    ElseIf strTipoDDT = "DDT con Prezzi" Then
                        If ModelloPrint = "Modello4" And _StampaDDTMod4() Then
                            If _MostraColInDDT("vis_NumColli") Then
                                reportToPrint = "DDT_ConPrezzi4NCol.rdlc"
                            Else
                                reportToPrint = "DDT_ConPrezzi4.rdlc"
                            End If
                        ElseIf ModelloPrint = "Modello5" Then
                            reportToPrint = "DDTFattImmAccUG.rdlc"
                            reportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_Doc_DDT", CStr(True)))
                            reportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_Doc_FATT", CStr(False)))
                        ElseIf _MostraColInDDT("vis_NumColli") Then
                            reportToPrint = "DDT_ConPrezziNCol.rdlc"
                        Else
                            reportToPrint = "DDT_ConPrezzi.rdlc"
                        End If
                    ElseIf strTipoDDT = "D.D.T. tentata vendita" Then
                        reportToPrint = "DDT_TentVendita.rdlc"
                    ElseIf strTipoDDT = "D.D.T. tentata vendita2" Then
                        reportToPrint = "DDT_TentVendita2.rdlc"

                        Dim targaVeicolovettore As String
                        targaVeicolovettore = cl.sqlScalar_str("SELECT TargaVettore FROM Tab_SkTrasporto WHERE IDDocumento ='" & intIDDoc & "'").ToString()

                        reportParameters.Add(New ReportParameter("par_TargaVeicoloVettore", targaVeicolovettore))



                    End If
                End If
            End If
        ElseIf intIDTipoDOc = 4 Then

            ' For type 4 the no-prices setting wins over any model. The parameters come from the
            ' supplier-order builder and are built after the layout is chosen, so they are the
            ' same whichever file is used.
            If _VisStatoCheckBox("opzOrdiniNoPrz", "") Then
                reportToPrint = "OrdineNoPrez.rdlc"
            Else
                If ModelloPrint = "Modello4" And _StampaOrdiniMod4() Then
                    reportToPrint = "Ordine4.rdlc"
                Else
                    reportToPrint = "Ordine.rdlc"
                End If
            End If

            reportParameters = Parametri_StampaOrdineAlFornitore(intIDDoc, bitStampaPrzIvati, ModelloPrint)
        ElseIf intIDTipoDOc = 5 Then
            ' For type 5, Modello4 with _StampaOrdiniMod4 comes first. Otherwise the two hide
            ' settings choose among four files: header hidden only gives OrdineNoInt, totals
            ' hidden only gives OrdineNoTot, both give OrdineNoIntNoTot, and neither gives Ordine.
            ' Each setting function is called several times, so its result must not change during
            ' the call.
            If ModelloPrint = "Modello4" And _StampaOrdiniMod4() Then
                reportToPrint = "Ordine4.rdlc"
            Else
                If _NascondiIntestazioneAziendaInOrdiniV() = True And _NascondiTotIvatiInOrdiniV() = False Then
                    reportToPrint = "OrdineNoInt.rdlc"
                ElseIf _NascondiIntestazioneAziendaInOrdiniV() = False And _NascondiTotIvatiInOrdiniV() = True Then
                    reportToPrint = "OrdineNoTot.rdlc"
                ElseIf _NascondiIntestazioneAziendaInOrdiniV() = True And _NascondiTotIvatiInOrdiniV() = True Then
                    reportToPrint = "OrdineNoIntNoTot.rdlc"
                Else
                    reportToPrint = "Ordine.rdlc"
                End If
            End If

            ' The flags are set even when Ordine4 was chosen, so the Modello4 layout still
            ' receives the hide choices as parameters.
            If _NascondiIntestazioneAziendaInOrdiniV() = True Then
                bitNascondiIntestazioneAzienda = True
            Else
                bitNascondiIntestazioneAzienda = False
            End If

            If _NascondiTotIvatiInOrdiniV() = True Then
                bitNascondiTotIvati = True
            Else
                bitNascondiTotIvati = False
            End If

            reportParameters = Parametri_StampaOrdineCliente(intIDDoc, bitStampaPrzIvati, bitNascondiIntestazioneAzienda, bitNascondiTotIvati, ModelloPrint)
        ElseIf intIDTipoDOc = 6 Then
            ' Quotes follow the same scheme as customer orders, but they read the quote-specific
            ' hide settings and the _StampaPreventiviMod4 check.
            If ModelloPrint = "Modello4" And _StampaPreventiviMod4() Then
                reportToPrint = "Preventivo4.rdlc"
            Else
                If _NascondiIntestazioneAziendaInPrev() = True And _NascondiTotIvatiInStampaPrev() = False Then
                    reportToPrint = "PrevNoInt.rdlc"
                ElseIf _NascondiIntestazioneAziendaInPrev() = False And _NascondiTotIvatiInStampaPrev() = True Then
                    reportToPrint = "PrevNoTot.rdlc"
                ElseIf _NascondiIntestazioneAziendaInPrev() = True And _NascondiTotIvatiInStampaPrev() = True Then
                    reportToPrint = "PrevNoIntNoTot.rdlc"
                Else
                    reportToPrint = "Preventivo.rdlc"
                End If
            End If

            ' This setting overrides every earlier choice, including Preventivo4. It also forces
            ' ModelloPrint to Modello1 before the builder runs, so the parameters match the
            ' PreventivoDC layout.
            If _VisStatoCheckBox("chkStampaPrevDC", "") Then
                reportToPrint = "PreventivoDC.rdlc"
                ModelloPrint = "Modello1"
            End If

            If _NascondiIntestazioneAziendaInPrev() = True Then
                bitNascondiIntestazioneAzienda = True
            Else
                bitNascondiIntestazioneAzienda = False
            End If

            If _NascondiTotIvatiInStampaPrev() = True Then
                bitNascondiTotIvati = True
            Else
                bitNascondiTotIvati = False
            End If

            reportParameters = Parametri_StampaPreventivoVendita(intIDDoc, bitStampaPrzIvati, bitNascondiIntestazioneAzienda, bitNascondiTotIvati, ModelloPrint)
        ElseIf intIDTipoDOc = 7 Then

            ' The layout is fixed and the model is cleared before the builder call. The Select
            ' Case below can still swap this file for an alternative one.
            reportToPrint = "FattImmediata.rdlc"
            ModelloPrint = Nothing

            reportParameters = Parametri_StampaFattura(intIDDoc, strCodTipoDoc, bitStampaPrzIvati, intDataProdLottoUgualeDataDoc, ModelloPrint, _bitStampaPagamentiAggiornati)
        ElseIf intIDTipoDOc = 12 Then
            reportToPrint = "NotaDiCredito.rdlc"
            reportParameters = Parametri_StampaFattura(intIDDoc, strCodTipoDoc, bitStampaPrzIvati, intDataProdLottoUgualeDataDoc, ModelloPrint, _bitStampaPagamentiAggiornati)
        ElseIf intIDTipoDOc = 13 Or intIDTipoDOc = 3 Then
            ' Types 13 and 3 already have their rows bound from the payment-detail table. Here the
            ' supplier's own invoice date and number are added.
            reportToPrint = "rptRegNCreditoForn.rdlc"
            reportParameters = Parametri_StampaFattura(intIDDoc, strCodTipoDoc, bitStampaPrzIvati, intDataProdLottoUgualeDataDoc, ModelloPrint, _bitStampaPagamentiAggiornati)
            ' The stored text is parsed as a date and cut to midnight. When VB converts a Date
            ' whose time is zero to String, it gives only the date in the current culture's short
            ' format. For example, 3 May at 00:00 becomes just the date text.
            Dim datadocumento As Date = Convert.ToDateTime(cl.sqlScalar_str("SELECT DataFattFornitore FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'"))
            Dim datadocumento2 As String = datadocumento.Date
            Dim numdocumento As String = cl.sqlScalar_str("SELECT NumFattFornitore FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")
            reportParameters.Add(New ReportParameter("par_DataFattura", datadocumento2))
            reportParameters.Add(New ReportParameter("par_NumFattura", numdocumento))
        ElseIf intIDTipoDOc = 10 Or intIDTipoDOc = 11 Or intIDTipoDOc = 15 Or intIDTipoDOc = 16 Or intIDTipoDOc = 21 Then
            ' The five purchase and return types share one layout but take their date and number
            ' from different columns. Type 10 uses the supplier invoice fields. Type 11 uses the
            ' DDT fields. Types 15 and 21 use the supplier date with the internal number. Type 16
            ' uses the internal date and number. Here the date text is passed exactly as read, not
            ' reformatted.
            reportToPrint = "RP_AcquistoReso.rdlc"
            ModelloPrint = Nothing
            reportParameters = Parametri_StampaFattura(intIDDoc, strCodTipoDoc, bitStampaPrzIvati, intDataProdLottoUgualeDataDoc, ModelloPrint, _bitStampaPagamentiAggiornati)
            Dim datadocumento As String
            Dim numdocumento As String
            If intIDTipoDOc = 10 Then
                datadocumento = cl.sqlScalar_str("SELECT DataFattFornitore FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")
                numdocumento = cl.sqlScalar_str("SELECT NumFattFornitore FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")
            ElseIf intIDTipoDOc = 11 Then
                datadocumento = cl.sqlScalar_str("SELECT DataDDT FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")
                numdocumento = cl.sqlScalar_str("SELECT NumDDT FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")
            ElseIf intIDTipoDOc = 15 Or intIDTipoDOc = 21 Then
                datadocumento = cl.sqlScalar_str("SELECT DataFattFornitore FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")
                numdocumento = cl.sqlScalar_str("SELECT NumeroDocumento FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")
            ElseIf intIDTipoDOc = 16 Then
                datadocumento = cl.sqlScalar_str("SELECT DataDocumento FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")
                numdocumento = cl.sqlScalar_str("SELECT NumeroDocumento FROM TabDocumenti WHERE IDDocumento = '" & intIDDoc & "'")
            End If
            reportParameters.Add(New ReportParameter("par_DataFattura", datadocumento))
            reportParameters.Add(New ReportParameter("par_NumFattura", numdocumento))
        ElseIf SQL_VerificaStampaSKTrasportoAbilitata(intIDDoc) Then
            '-------FATTURA ALTERNATIVA SKTRASPORTO-------
            reportParameters = Parametri_StampaFACC_SkTrasporto(intIDDoc, strCodTipoDoc, bitStampaPrzIvati, intDataProdLottoUgualeDataDoc)
        Else
            '--------------REPORT BASE FATTURE--------------
            reportParameters = Parametri_StampaFattura(intIDDoc, strCodTipoDoc, bitStampaPrzIvati, intDataProdLottoUgualeDataDoc, ModelloPrint, _bitStampaPagamentiAggiornati)
        End If

        ' For type 2, the file is chosen here after its parameters were built above, either by the
        ' transport-sheet builder or by the invoice builder. FIMM and FNDA take the
        ' immediate-invoice files and FACC the accompanying-invoice files. Only Modello1, Modello2
        ' and Modello4 are handled.
        If intIDTipoDOc = 2 Then
            If ModelloPrint = "Modello1" Or ModelloPrint = "Modello2" Then
                If strCodTipoDoc = "FIMM" Or strCodTipoDoc = "FNDA" Then
                    If _StampaFatturaConNoteEstese() Then
                        If _MostraColInFattureV("vis_NumColli") Then
                            reportToPrint = "FattImmediata5NC.rdlc"
                        Else
                            reportToPrint = "FattImmediata5.rdlc"
                        End If
                    Else
                        If _MostraColInFattureV("vis_NumColli") Then
                            reportToPrint = "FattImmediataNC.rdlc"
                        Else
                            reportToPrint = "FattImmediata.rdlc"
                        End If
                    End If
                ElseIf strCodTipoDoc = "FACC" Then
                    ' The checks run in a fixed priority: open items first, then FattAccEN, then
                    ' the transport sheet, then extended notes and the NCol column. For example,
                    ' if FattAccEN and the transport sheet are both enabled, the result is
                    ' EN_FattAccompNC.rdlc, because FattAccEN is tested first.
                    If _VisStatoCheckBox("opzReportFattAccPA", "") Then
                        reportToPrint = "FattAccompPA.rdlc"

                        Dim objCleRetVal As Integer
                        Dim intCliente As Integer

                        objCleRetVal = cl._sqlScalar_int("SELECT IDAnagrafica FROM TabDocumenti WHERE IDDocumento ='" & intIDDoc & "'", Nothing)

                        intCliente = (objCleRetVal.ToString)

                        ' Appended to the list the earlier builder returned, so it is kept
                        ' alongside the invoice parameters.
                        reportParameters.Add(New ReportParameter("par_val_partite_aperte", SQL_SommaTotDocResiduoPerIDAnagrafica(intCliente)))
                    Else
                        If _VisStatoCheckBox("FattAccEN", "") Then
                            reportToPrint = "EN_FattAccompNC.rdlc"
                        Else
                            If SQL_VerificaStampaSKTrasportoAbilitata(intIDDoc) Then
                                reportToPrint = "FattAccomp_SKTrasp.rdlc"
                            Else
                                If _StampaFatturaConNoteEstese() Then
                                    If _MostraColInFattureV("vis_NumColli") Then
                                        reportToPrint = "FattAccomp5NC.rdlc"
                                    Else
                                        reportToPrint = "FattAccomp5.rdlc"
                                    End If
                                Else
                                    If _MostraColInFattureV("vis_NumColli") Then
                                        reportToPrint = "FattAccompNC.rdlc"
                                    Else
                                        reportToPrint = "FattAccomp.rdlc"
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            ElseIf ModelloPrint = "Modello4" Then
                ' Modello4 has no extended-notes variant. Only the NCol column choice applies to
                ' its immediate invoices.
                If strCodTipoDoc = "FIMM" Or strCodTipoDoc = "FNDA" Then
                    If _MostraColInFattureV("vis_NumColli") Then
                        reportToPrint = "FattImmediata4NC.rdlc"
                    Else
                        reportToPrint = "FattImmediata4.rdlc"
                    End If
                ElseIf strCodTipoDoc = "FACC" Then
                    If _VisStatoCheckBox("opzReportFattAccPA", "") Then 'Partite Aperte
                        reportToPrint = "FattAccompPA.rdlc"

                        Dim objCleRetVal As Integer
                        Dim intCliente As Integer

                        objCleRetVal = cl._sqlScalar_int("SELECT IDAnagrafica FROM TabDocumenti WHERE IDDocumento ='" & intIDDoc & "'", Nothing)

                        intCliente = (objCleRetVal.ToString)

                        reportParameters.Add(New ReportParameter("par_val_partite_aperte", SQL_SommaTotDocResiduoPerIDAnagrafica(intCliente)))
                    ElseIf _VisStatoCheckBox("FattAccEN", "") Then
                        reportToPrint = "EN_FattAccompNC.rdlc"
                    Else
                        If SQL_VerificaStampaSKTrasportoAbilitata(intIDDoc) Then
                            reportToPrint = "FattAccomp_SKTrasp.rdlc"
                        Else
                            If _MostraColInFattureV("vis_NumColli") Then
                                reportToPrint = "FattAccomp4NC.rdlc"
                            Else
                                reportToPrint = "FattAccomp4.rdlc"
                            End If
                        End If
                    End If
                End If

            End If
        End If
        '-------------------------------------------------------------------------
        Select Case reportToPrint
            ' A second pass on the chosen name: when _StampaTipoReport confirms the tested report
            ' type, a base file is swapped for its counterpart, mostly the dp-prefixed file. Names
            ' without a Case are kept as chosen.
            Case "DDT_Classico4.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpDDT_Classico4.rdlc"
                End If
            Case "DDT_Classico4NCol.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpDDT_Classico4NCol.rdlc"
                End If
            Case "DDT_ConPrezzi4.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpDDT_ConPrezzi4.rdlc"
                End If
            Case "DDT_ConPrezzi4NCol.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpDDT_ConPrezzi4NCol.rdlc"
                End If
            Case "DDT_Classico.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpDDT_Classico.rdlc"
                End If
            Case "DDT_ClassicoNCol.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpDDT_ClassicoNCol.rdlc"
                End If
            Case "DDT_ClassicoSkTr.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpDDT_ClassicoSkTr.rdlc"
                End If
            Case "DDT_ConPrezzi.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpDDT_ConPrezzi.rdlc"
                End If
            Case "DDT_ConPrezziNCol.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpDDT_ConPrezziNCol.rdlc"
                End If
            Case "DDT_ConPrezziSkTr.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpDDT_ConPrezziSkTr.rdlc"
                End If
            Case "FattAccomp.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpFattAccomp.rdlc"
                End If
            Case "FattAccompNC.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpFattAccompNC.rdlc"
                End If
            ' The report types are tested in order and the first match wins. With the second type,
            ' a trimmed footer logo path is also added as par_PathLogoPiePagina.
            Case "FattImmediata.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpFattImmediata.rdlc"
                ElseIf _StampaTipoReport("DRANETRA") Then
                    reportToPrint = "FattDRANETRA.rdlc"
                    Dim pahlogo As String = Trim(_pathFileLogoPiePagina())
                    reportParameters.Add(New ReportParameter("par_PathLogoPiePagina", pahlogo))
                End If
            Case "FattImmediataNC.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpFattImmediataNC.rdlc"
                ElseIf _StampaTipoReport("DRANETRA") Then
                    reportToPrint = "FattDRANETRA.rdlc"
                    Dim pahlogo As String = Trim(_pathFileLogoPiePagina())
                    reportParameters.Add(New ReportParameter("par_PathLogoPiePagina", pahlogo))
                End If
            Case "FattAccomp4.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpFattAccomp4.rdlc"
                End If
            Case "FattAccomp4NC.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpFattAccomp4NC.rdlc"
                End If
            Case "FattImmediata4.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpFattImmediata4.rdlc"
                ElseIf _StampaTipoReport("DRANETRA") Then
                    reportToPrint = "FattDRANETRA.rdlc"
                End If
            Case "FattImmediata4NC.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpFattImmediata4NC.rdlc"
                ElseIf _StampaTipoReport("DRANETRA") Then
                    reportToPrint = "FattDRANETRA.rdlc"
                End If
            Case "FattAccomp5.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpFattAccomp5.rdlc"
                End If
            Case "FattAccomp5NC.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpFattAccomp5NC.rdlc"
                End If
            Case "FattImmediata5.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpFattImmediata5.rdlc"
                End If
            Case "FattImmediata5NC.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpFattImmediata5NC.rdlc"
                End If

            Case "FattAccomp_SKTrasp.rdlc"
                If _StampaTipoReport("BraraRen") Then
                    reportToPrint = "dpFattAccomp_SKTrasp.rdlc"
                End If

            Case "StampaVenditaBanco.rdlc"
                If _StampaTipoReport("Solvorio") Then
                    reportToPrint = "Solvorio_VenditaBanco.rdlc"
                End If
            Case "VbNoInt.rdlc"
                If _StampaTipoReport("Solvorio") Then
                    reportToPrint = "Solvorio_VenditaBanco.rdlc"
                End If
            Case "VbNoIntNoTot.rdlc"
                If _StampaTipoReport("Solvorio") Then
                    reportToPrint = "Solvorio_VenditaBanco.rdlc"
                End If
            Case "VbNoTot.rdlc"
                If _StampaTipoReport("Solvorio") Then
                    reportToPrint = "Solvorio_VenditaBanco.rdlc"
                End If
        End Select

        ' Added for every layout, so every .rdlc must declare par_LayoutMode. Its value is
        ' WithImage, GridOnly, or the raw saved setting when the setting matched neither.
        reportParameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("par_LayoutMode", strLayoutPrintMode))


        ' A fresh viewer is built on every call. Its only data source is the shared binding
        ' source, so a refresh sees the rows that were rebound above.
        rptFattura = New Global.Microsoft.Reporting.WinForms.ReportViewer

        ' 
        ' rptFattura
        ' 
        Me.rptFattura.Dock = System.Windows.Forms.DockStyle.Fill
        ' Every layout must name its dataset DSDettaglioDoc, because this is the only data source
        ' supplied.
        reportDataSource1.Name = "DSDettaglioDoc"
        reportDataSource1.Value = Me.DTRigheDocumentoBindingSource
        Me.rptFattura.LocalReport.DataSources.Add(reportDataSource1)
        Me.rptFattura.LocalReport.ReportEmbeddedResource = Nothing
        Me.rptFattura.Location = New System.Drawing.Point(0, 0)
        Me.rptFattura.Name = "rptFattura"
        Me.rptFattura.Size = New System.Drawing.Size(782, 533)
        Me.rptFattura.TabIndex = 2

        ' The resource name is the assembly name, a dot and the file name. For example, assembly A
        ' and DDT_Classico.rdlc give A.DDT_Classico.rdlc, so each layout must be embedded under a
        ' name of exactly that form.
        Me.rptFattura.LocalReport.ReportEmbeddedResource = My.Application.Info.AssemblyName & "." & reportToPrint
        ' Needed for layouts that show images from file paths, such as the footer logo passed in
        ' par_PathLogoPiePagina.
        Me.rptFattura.LocalReport.EnableExternalImages = True
        Me.rptFattura.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

        ' Dock Fill overrides the location and size set above. The viewer fills panReport, which
        ' is anchored on all four sides, so it resizes with the form.
        panReport.Controls.Add(rptFattura)

        ' Each format string is derived from a configured number of decimals. Prices and totals
        ' also take the currency type; quantities are formatted without one.
        reportParameters.Add(New ReportParameter("par_FormattaPrezzo", RicavaFormattazioneNumeri(SQL_intNumDecPrz(), _TipoValuta())))
        reportParameters.Add(New ReportParameter("par_FormattaTotali", RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta())))
        reportParameters.Add(New ReportParameter("par_FormattaQta", RicavaFormattazioneNumeri(SQL_intNumDecQta(), Nothing)))

        ' An empty setting means 0 decimals. Otherwise the setting is read a second time and
        ' converted with CInt, which throws InvalidCastException on text that is not numeric.
        Dim LeggiNumDecimaliColli As String = _VisStatoCampoTesto("cmbNumDecimaliColli", "")
        Dim Nd As Integer
        If LeggiNumDecimaliColli = "" Then Nd = 0 Else Nd = CInt(_VisStatoCampoTesto("cmbNumDecimaliColli", ""))

        reportParameters.Add(New ReportParameter("par_FormattaColli", RicavaFormattazioneNumeri(Nd, Nothing)))

        Dim LeggiNumDecimaliSconti As String = _VisStatoCampoTesto("cmbNumDecimaliSconti", "")
        Dim NdSconti As Integer
        If LeggiNumDecimaliSconti = "" Then NdSconti = 0 Else NdSconti = CInt(_VisStatoCampoTesto("cmbNumDecimaliSconti", ""))

        ' Unlike the other format parameters, this one receives the bare count of decimals,
        ' converted to text. For example, the setting "2" gives par_FormattaSconti = "2".
        reportParameters.Add(New ReportParameter("par_FormattaSconti", NdSconti))

        ' SetParameters throws if the chosen layout does not declare one of these names. Every
        ' layout must therefore declare the common parameters as well as the ones added by its own
        ' branch.
        rptFattura.LocalReport.SetParameters(reportParameters)
        ' The report is rendered first, and only then is the collection forced and the document
        ' flagged.
        rptFattura.RefreshReport()
        Call DisposeMe()

        ' The document is marked as printed as soon as the preview is built, whether or not the
        ' user actually prints it. Every refresh runs the update again. The Boolean is
        ' concatenated as the text True.
        Dim myBit As Boolean = True
        cl._sql_comando("UPDATE TabDocumenti SET [DocStampato] = '" & myBit & "' WHERE IDDocumento = '" & intIDDoc & "'", "")


    End Sub

End Class
