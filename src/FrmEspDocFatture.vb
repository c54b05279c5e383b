' Collects the customer records tied to the current company's documents for export. A calling form
' passes its data, selected record count and extra filter through Inizializza, which must run
' before OK is pressed. Pressing OK queries the customer records referenced by the filtered
' documents, one row per customer, and then closes the form.
Imports System.Data.SqlClient

Public Class FrmEspDocFatture

    Dim FormAttivo As New Form
    Dim objDataSet As New DataSet
    Dim strCondizWhere As String
    Dim collectionArtDaExport As Collection

    Dim strTipoEsportazione As String

    Private NumRecDaEsportare As Integer


    Private Sub FrmEspDocFatture_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.Icon = IconaProgramma()

    End Sub
    ''' <summary>
    ''' Stores the caller's context. strCondizioneWhere is appended inside the WHERE parentheses, so
    ''' a non-empty fragment must begin with a connector such as AND. An empty one leaves only the
    ''' company filter.
    ''' </summary>
    Sub Inizializza(ByVal frm As Form, ByVal DSDatiDaEsportare As DataSet, ByVal intNumrecord As Integer, ByVal strCondizioneWhere As String)

        Me.NumRecDaEsportare = intNumrecord
        Me.FormAttivo = frm

        Me.lblNumArtSel.Text = "N° Record Selezionati :" & intNumrecord

        Me.objDataSet = DSDatiDaEsportare

        Me.strCondizWhere = strCondizioneWhere

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' The export runs before Close, so an exception from the query leaves the form open.
        EsportaAnagrafiche()
        Me.Close()
    End Sub
    Public Sub EsportaAnagrafiche()

        Dim objcn As SqlConnection
        Dim strSQL1 As String

        ' GROUP BY repeats every selected column, so a customer with three matching documents
        ' comes back as one row.
        strSQL1 = "SELECT TabDocumenti.IDAnagrafica, ANAGRAFICA.Codice, ANAGRAFICA.CodiceFiscale, ANAGRAFICA.IDTipologia, " _
                & "ANAGRAFICA.IDNaturaGiuridica, ANAGRAFICA.DescrizioneNominativo, ANAGRAFICA.Cognome, ANAGRAFICA.Nome, " _
                & "ANAGRAFICA.Piva, ANAGRAFICA.Indirizzo, ANAGRAFICA.Città, ANAGRAFICA.Provincia, ANAGRAFICA.Cap " _
                & "FROM  TabDocumenti INNER JOIN " _
                & " ANAGRAFICA ON TabDocumenti.IDAnagrafica = ANAGRAFICA.IDAnagrafica " _
                & " WHERE  (TabDocumenti.IDAzienda = @IDAzienda" & Me.strCondizWhere & ") " _
                & "GROUP BY TabDocumenti.IDAnagrafica, ANAGRAFICA.Codice, ANAGRAFICA.CodiceFiscale, ANAGRAFICA.IDTipologia, " _
                & "ANAGRAFICA.IDNaturaGiuridica, ANAGRAFICA.DescrizioneNominativo, ANAGRAFICA.Cognome, ANAGRAFICA.Nome, " _
                & "ANAGRAFICA.Piva, ANAGRAFICA.Indirizzo, ANAGRAFICA.Città, ANAGRAFICA.Provincia, ANAGRAFICA.Cap  "

        objcn = New SqlConnection(DB_connessione.GetConnectionString)
        Dim adpDbTable As New SqlDataAdapter(strSQL1, objcn)
        ' The company id is bound as a parameter and passed as text.
        adpDbTable.SelectCommand.Parameters.AddWithValue("@IDAzienda", CStr(intIDAziendaCorrente))

        Dim objDS As New DataSet()

        objcn.Open()

        ' Finally closes the connection even when Fill throws, and the exception still reaches the
        ' caller.
        Try
            adpDbTable.Fill(objDS, "TabDocumenti")
        Finally
            objcn.Close()
        End Try

        Dim intNumAnag As Integer

        Dim intPosizioneRec As Integer
        ' Reads IDAnagrafica from each result row and counts the rows. An empty result skips the
        ' loop, so the count stays at zero.
        For intPosizioneRec = 0 To objDS.Tables(0).Rows.Count - 1
            Dim lngIDAnag As Integer
            lngIDAnag = CInt(objDS.Tables(0).Rows(intPosizioneRec).Item("IDAnagrafica"))

            intNumAnag = intNumAnag + 1
        Next


    End Sub
    Public Sub EsportaDocumenti()

        If Me.opzExcel2007.Checked = True Then
        ElseIf Me.opzExcel97_2003.Checked = True Then
        End If

    End Sub
End Class
