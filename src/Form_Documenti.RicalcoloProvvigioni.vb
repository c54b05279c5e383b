Imports System.Data.SqlClient
Imports ClosedXML

Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

#Region " METODI "
#Region "AGENTI"

    '******************************************************************************
    ' PASSAGGIO 1
    ' Cambio l'Agente nel documento e Aggiorno il relativo tipo di calcolo provvigione
    '******************************************************************************
    Sub Cambia_e_AggiornaTipoCalcolo()
        Dim IDAgente As Integer
        Dim TipoCalcolo As String
        ' Exits before any field is cleared, so with no agent or no method the old commission
        ' values stay on screen.
        If Len2(txtIDAgente.Text) = 0 Then Exit Sub
        IDAgente = Convert.ToInt32(txtIDAgente.Text)
        If Len2(txtTipoCalcoloProvv.Text) = 0 Then Exit Sub
        TipoCalcolo = Trim(txtTipoCalcoloProvv.Text)

        'PULISCO I CAMPI
        txtCodCategProvv.Text = Nothing
        txtDescrCategProvv.Text = Nothing
        ' Rather than left blank, the rate is reset to zero, shown with SQL_intNumDecTotDoc
        ' decimal places.
        txtProvviggione.Text = FormatNumber(0, SQL_intNumDecTotDoc)

        ' Only the field of the chosen method gets a value again; "ProvvPerArticolo" and unknown
        ' values leave every field cleared.
        Select Case TipoCalcolo
            Case "CategorieProvv"

                Dim SQLSelect As String = "SELECT * FROM ANAGRAFICA WHERE IDAnagrafica = " & IDAgente & " ORDER BY DescrizioneNominativo"
                Dim DS As DataSet = cl._DataSet(SQLSelect, "ANAGRAFICA")
                ' If no row matches, the category fields stay empty; if several match, the last
                ' row's values remain.
                For i As Integer = 0 To DS.Tables(0).Rows.Count - 1
                    If DS.Tables(0).Rows(i)("CodCategProvv") Is DBNull.Value Then
                        txtCodCategProvv.Text = Nothing
                    Else
                        txtCodCategProvv.Text = DS.Tables(0).Rows(i)("CodCategProvv")
                    End If
                    ' Quotes in the code are doubled so that a code containing an apostrophe stays
                    ' inside the SQL string literal.
                    txtDescrCategProvv.Text = cl.sqlScalar_str("SELECT DescrizioneCategProvv FROM TabCategoriaProvvigione WHERE CodCategProvv = '" & Replace(Trim(txtCodCategProvv.Text), "'", "''") & "'")
                Next
            Case "ProvvFissaAgente"
                Dim REC As Decimal
                ' The agent's fixed rate is read as a single value and then shown with the same
                ' number of decimals as the document totals.
                REC = cl._sqlScalar_dbl("SELECT Provvigione FROM ANAGRAFICA WHERE IDAnagrafica = " & IDAgente & "")
                txtProvviggione.Text = FormatNumber(REC, SQL_intNumDecTotDoc)
            Case "ProvvPerArticolo"
        End Select


        ' With rows present the user is asked first; if they answer No, the header fields are
        ' already cleared but the rows keep their old commissions.
        If dgDettagli.RowCount <> 0 Then
            If MessageBox.Show("E' stato cambiato il Tipo di Calcolo delle provvigioni per l'Agente selezionato " & vbNewLine &
                               "Verranno ricalcolate le provvigioni in riga" & vbNewLine &
                               "Ricalcolare le provvigioni? " _
                        , My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                AzzeraProvvigInDatagrid()
                _PROVV_IMPOST_IN_TABELLA = True
                CalcolaProvvigioni()
            End If
        Else
            ' An empty grid has nothing to lose, so the reset and recalculation run without
            ' asking.
            AzzeraProvvigInDatagrid()
            _PROVV_IMPOST_IN_TABELLA = True
            CalcolaProvvigioni()
        End If

    End Sub

#End Region 'FINE AGENTI

#End Region

#Region " EVENTI ON-CLICK "

#Region "AGENTI"



    ''' <summary>
    ''' Recalculates the commissions on request, but only after checking that an agent and a
    ''' calculation method are both set.
    ''' </summary>
    Private Sub btnCalcolaProvv_Click(sender As Object, e As EventArgs) Handles btnCalcolaProvv.Click
        If Len2(txtIDAgente.Text) = 0 Then
            MessageBoxAutoClose.Show("Nessun Agente selezionato", "Attenzione")
            Exit Sub
        End If
        If Len2(txtTipoCalcoloProvv.Text) = 0 Then
            MessageBoxAutoClose.Show("Nessuna Tipologia di Calcolo Provvigione selezionata", "Attenzione")
            Exit Sub
        End If
        _PROVV_IMPOST_IN_TABELLA = False
        CalcolaProvvigioni()

    End Sub

#End Region 'FINE AGENTI


#End Region
End Class
