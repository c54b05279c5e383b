Imports Bukimedia.PrestaSharp
Imports Bukimedia.PrestaSharp.Entities
Imports Bukimedia.PrestaSharp.Factories
Imports System.Data.SqlClient
Imports ClosedXML.Excel
Imports GalsaNor.DB_connessione

Partial Public Class FrmStatisticheArticoli
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Totals a table of stock-movement rows in one pass and writes the results to the form's
    ''' labels. Each row adds its taxable revenue to a net total. Depending on whether the row is a
    ''' CARICO or SCARICO movement, it also adds its quantity and amounts to the incoming or
    ''' outgoing totals, and its quantity to one of five per-counterpart buckets. Document type 12
    ''' is negated in the revenue total and, for CARICO rows, in the incoming totals. The body has
    ''' no real awaits, so it runs to completion synchronously on the calling thread.
    ''' </summary>
    Async Sub SumTotali(ByVal DTSTatistiche As DataTable)
        Dim IDTipodoc As Integer
        Dim CodiceContropartita As String, TipoMovimento As String, Quantita As Decimal
        Dim ImponibiliRicavo As Decimal, TotImponibileRicavo As Decimal
        Dim NumQtaCaricoCosto As Decimal, NumQtaCaricoRicavo As Decimal, NumQtaCaricoRicavoIvato As Decimal
        Dim NumQtaScaricoCosto As Decimal, NumQtaScaricoRicavo As Decimal, NumQtaScaricoRicavoIvato As Decimal
        Dim ImportoMerceVenduta As Decimal
        Dim ImportoMerceVendutaIva As Decimal
        Dim RiepilogoVenduto As Decimal, RiepilogoComodato As Decimal, RiepilogoScarto As Decimal, RiepilogoUsoInterno As Decimal
        Dim RiepilogoAcquistato As Decimal
        Dim RiepilogoVenduto2 As Decimal, RiepilogoComodato2 As Decimal, RiepilogoScarto2 As Decimal, RiepilogoUsoInterno2 As Decimal
        Dim RiepilogoAcquistato2 As Decimal
        For Each DtRiga As DataRow In DTSTatistiche.Rows
            IDTipodoc = CInt(DtRiga("IDTipoDoc"))
            CodiceContropartita = DtRiga("CodContropartita").ToString
            TipoMovimento = DtRiga("TipoMovimento").ToString
            ' A DBNull taxable revenue counts as zero, so such rows still contribute their
            ' quantities and amounts.
            ImponibiliRicavo = If(IsDBNull(DtRiga("TotImponibileRicavo")) = True, 0, CDec(DtRiga("TotImponibileRicavo")))
            ' Revenue is summed for every row, whatever its movement type. Rows of 200 and a
            ' type-12 row of 50 give 150.
            TotImponibileRicavo += If(IDTipodoc = 12, -ImponibiliRicavo, ImponibiliRicavo)
            Quantita = 0
            ' The amounts are read before the movement type is checked because both branches add
            ' them.
            ImportoMerceVenduta = CDec(DtRiga("ImportoTotale"))
            ImportoMerceVendutaIva = CDec(DtRiga("ImportoTotIvato"))
            If TipoMovimento = "CARICO" Then
                Quantita = CDec(DtRiga("Caricato"))
                ' Only CARICO rows of document type 12 are negated. A row with Caricato 5 and
                ' ImportoTotale 100 lowers incoming quantity by 5 and incoming amount by 100.
                ' SCARICO rows of that type are added unchanged.
                If IDTipodoc = 12 Then
                    Quantita = -Quantita
                    ImportoMerceVenduta = -ImportoMerceVenduta
                    ImportoMerceVendutaIva = -ImportoMerceVendutaIva
                End If
                NumQtaCaricoCosto += Quantita : NumQtaCaricoRicavo += ImportoMerceVenduta : NumQtaCaricoRicavoIvato += ImportoMerceVendutaIva
                ' Codes outside these five still count in the incoming totals but in no bucket, so
                ' the five buckets need not add up to the total incoming quantity.
                Select Case CodiceContropartita
                    Case "SOST"
                        RiepilogoVenduto += Quantita
                    Case "RESIV"
                        RiepilogoComodato += Quantita
                    Case "COMG"
                        RiepilogoScarto += Quantita
                    Case "USOINT"
                        RiepilogoUsoInterno += Quantita
                    Case "InVisione"
                        RiepilogoAcquistato += Quantita
                End Select
            Else
                ' Rows of any other movement type reach only the revenue total.
                If TipoMovimento = "SCARICO" Then
                    Quantita = CDec(DtRiga("Scaricato"))
                    NumQtaScaricoCosto += Quantita : NumQtaScaricoRicavo += ImportoMerceVenduta : NumQtaScaricoRicavoIvato += ImportoMerceVendutaIva
                    ' This uses the same five codes as the incoming split and feeds the outgoing
                    ' buckets, the variables ending in 2.
                    Select Case CodiceContropartita
                        Case "SOST"
                            RiepilogoVenduto2 += Quantita
                        Case "RESIV"
                            RiepilogoComodato2 += Quantita
                        Case "COMG"
                            RiepilogoScarto2 += Quantita
                        Case "USOINT"
                            RiepilogoUsoInterno2 += Quantita
                        Case "InVisione"
                            RiepilogoAcquistato2 += Quantita
                    End Select
                End If
            End If
        Next
        ' Quantities use the quantity decimal setting, while the amounts below use the
        ' document-total precision and the currency format.
        lblTotQtaMerceEntrata.Text = FormatNumber(NumQtaCaricoCosto, SQL_intNumDecQta)
        lblTotQtaMerceUscita.Text = FormatNumber(NumQtaScaricoCosto, SQL_intNumDecQta)
        ' The option switches both amount labels between net and VAT-inclusive sums. The revenue
        ' label always shows the net taxable figure.
        If opzInsPrzIvato.Checked = False Then
            lblTotImportoMerceUscita.Text = Format(NumQtaScaricoRicavo, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
            lblTotImportoMerceEntrata.Text = Format(NumQtaCaricoRicavo, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        Else
            lblTotImportoMerceUscita.Text = Format(NumQtaScaricoRicavoIvato, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
            lblTotImportoMerceEntrata.Text = Format(NumQtaCaricoRicavoIvato, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        End If
        lblRicavo.Text = Format(TotImponibileRicavo, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        ' Label suffixes 1 to 5 follow the order SOST, RESIV, COMG, USOINT, InVisione.
        lblQtaEntrataConto1.Text = FormatNumber(RiepilogoVenduto, SQL_intNumDecQta)
        lblQtaEntrataConto2.Text = FormatNumber(RiepilogoComodato, SQL_intNumDecQta)
        lblQtaEntrataConto3.Text = FormatNumber(RiepilogoScarto, SQL_intNumDecQta)
        lblQtaEntrataConto4.Text = FormatNumber(RiepilogoUsoInterno, SQL_intNumDecQta)
        lblQtaEntrataConto5.Text = FormatNumber(RiepilogoAcquistato, SQL_intNumDecQta)
        lblQtaUscitaConto1.Text = FormatNumber(RiepilogoVenduto2, SQL_intNumDecQta)
        lblQtaUscitaConto2.Text = FormatNumber(RiepilogoComodato2, SQL_intNumDecQta)
        lblQtaUscitaConto3.Text = FormatNumber(RiepilogoScarto2, SQL_intNumDecQta)
        lblQtaUscitaConto4.Text = FormatNumber(RiepilogoUsoInterno2, SQL_intNumDecQta)
        lblQtaUscitaConto5.Text = FormatNumber(RiepilogoAcquistato2, SQL_intNumDecQta)
        ' This completes immediately and only gives the Async Sub something to await.
        Await Task.CompletedTask
    End Sub

End Class
