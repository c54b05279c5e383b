Imports Microsoft.Reporting.WinForms

Partial Module ModuloFunzioniStampe
    ''' <summary>
    ''' Parameters of the sales DDT print: the same document data the transport-sheet print reads
    ''' for that DDT, plus the layout name, as the other Parametri_Stampa functions add it. Returns
    ''' the List(Of ReportParameter), to which the callers add their own parameters.
    ''' </summary>
    Public Function Parametri_StampaDDTVendita(intIDDocDDT As Integer, bitStampaPrzIvati As Boolean, intDataProdLottoUgualeDataDoc As Integer, strMOdelloReport As String) As Object
        Dim ParamV_Vendita As List(Of ReportParameter) = Parametri_StampaDDTVendita_SkTrasporto(intIDDocDDT, bitStampaPrzIvati, intDataProdLottoUgualeDataDoc)
        ParamV_Vendita.Add(New ReportParameter("par_ModelloStampa", Trim(_ModelloReport())))
        Return ParamV_Vendita
    End Function
End Module
