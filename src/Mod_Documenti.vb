Module Mod_Documenti

    ''' <summary>
    ''' Svuota la casella del barcode e le ridà il fuoco per la lettura successiva
    ''' (come fanno Form_Documenti e Form_DDTFornitori dopo un inserimento).
    ''' </summary>
    Public Sub PuliziaBarcode(ByVal txt As TextBox)
        txt.Text = Nothing
        txt.Focus()
    End Sub

End Module
