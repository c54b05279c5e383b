''' <summary>
''' Maps a document type ID to the ID of its default secondary numbering, read from the parameter
''' table directly or through the SQL_intNumerazPredef* helpers. It then returns that numbering's
''' trimmed Descrizione from the DataSet that DS_TabNum gives for the ID. FatturaImmediata and
''' FatturaDifferita share value 2, so both names reach the same Case branch. A type matching no
''' Case leaves the ID at 0, and DS_TabNum(0) is read. The loop keeps only the last row's
''' description, and with no rows the result is Nothing.
''' </summary>
Module ModSQL_NumSecondariaDoc

    'ID tipo documento come in Form_Documenti (8 = vendita al banco, numerazione VB)
    Private Enum TipoDocumenti As Integer
        DDT = 1
        FatturaImmediata = 2
        FatturaDifferita = 2
        OrdineFornitore = 4
        OrdineCliente = 5
        PreventivoCliente = 6
        BollaVera = 8
        NotaCredito = 12
    End Enum


    Public Function SQL_NumerazionePredef(ByVal intTipoDoc As Integer) As String
        Dim strNumPredef As String = Nothing
        Dim intIDNumSecPredef As Integer
        Select Case intTipoDoc
            Case TipoDocumenti.DDT
                intIDNumSecPredef = Convert.ToInt32(SQL_intNumerazPredefDDT())
            Case TipoDocumenti.FatturaImmediata, TipoDocumenti.FatturaDifferita
                intIDNumSecPredef = Convert.ToInt32(SQL_intNumerazPredefFV())
            Case TipoDocumenti.OrdineFornitore
                intIDNumSecPredef = Convert.ToInt32(cl._sqlScalar_int("SELECT IDNumPredefOrdAcq FROM TAB_PARAMETRI", Nothing))
            Case TipoDocumenti.OrdineCliente
                intIDNumSecPredef = Convert.ToInt32(cl._sqlScalar_int("SELECT IDNumPredefOrdV FROM TAB_PARAMETRI", Nothing))
            Case TipoDocumenti.PreventivoCliente
                intIDNumSecPredef = Convert.ToInt32(SQL_intNumerazPredefPREV())
            Case TipoDocumenti.NotaCredito
                intIDNumSecPredef = Convert.ToInt32(SQL_intNumerazPredefNC())
            Case TipoDocumenti.BollaVera
                intIDNumSecPredef = Convert.ToInt32(SQL_intNumerazPredefVB())
        End Select

        For k As Integer = 0 To DS_TabNum(intIDNumSecPredef).Tables(0).Rows.Count - 1
            strNumPredef = Trim(DS_TabNum(intIDNumSecPredef).Tables(0).Rows(k).Item("Descrizione"))
        Next
        Return strNumPredef


    End Function



End Module
