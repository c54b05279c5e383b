Imports System.Data.SqlClient
''' <summary>
''' Lists the documents whose detail rows include a given document. Inizializza must run before the
''' form is shown, because it fills the grid and stores the caller form that the editors open from.
''' </summary>
Public Class RiepilogoDocInclusi
    Private ValIDDocIncluso As Integer
    Private ValIdDoc As Integer
    Private idTipoDocSelez As Integer

    Private DescDocSelezionata As String

    ''' <summary>
    ''' The caller form passed to Inizializza, which every AperturaForm call receives.
    ''' </summary>
    Private NomeFormAttivo As Form
    Private Sub frmModListini_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = VariabiliGlobali.IconaProgramma
    End Sub

    ''' <summary>
    ''' Reads the current row's cells by position: 0 is the visible description, and 1 and 2 are the
    ''' hidden document ID and type ID bound from the query. The form closes after any double-click,
    ''' whether or not an editor opened.
    ''' </summary>
    Private Sub dgListini_DoubleClick(sender As Object, e As EventArgs) Handles dgRiepilogoDoc.DoubleClick

        If dgRiepilogoDoc.CurrentRow Is Nothing Then Return
        Dim RigaCorrente As Integer = dgRiepilogoDoc.CurrentRow.Index
        DescDocSelezionata = dgRiepilogoDoc.Item(0, RigaCorrente).Value
        ValIdDoc = dgRiepilogoDoc.Item(1, RigaCorrente).Value
        idTipoDocSelez = dgRiepilogoDoc.Item(2, RigaCorrente).Value

        ' Comparing an Integer with Nothing compares it with 0, so a row whose ID is 0 opens
        ' nothing.
        If ValIdDoc <> Nothing Then

            Select Case idTipoDocSelez


                Case 12
                    AperturaForm.ApriDocumentoDiVendita(NomeFormAttivo, ValIdDoc, idTipoDocSelez, Nothing)


                Case 2
                    Dim TipoFatt As String
                    ' Sales invoices first look up their invoice kind by ID, and that kind is
                    ' passed to the editor.
                    TipoFatt = SQL_RicavaTipoFatt(ValIdDoc)
                    AperturaForm.ApriDocumentoDiVendita(NomeFormAttivo, ValIdDoc, idTipoDocSelez, TipoFatt)

                Case 8
                    ' Counter sales are opened by document type only, so the selected ID is not
                    ' passed.
                    AperturaForm.ApriVenditaBanco(NomeFormAttivo, idTipoDocSelez)

                Case 10
                    AperturaForm.ApriRegFattCarico(NomeFormAttivo, ValIdDoc, idTipoDocSelez)

                Case 11

                    AperturaForm.ApriDDTDaFornitore(NomeFormAttivo, ValIdDoc)


                Case 9
                    AperturaForm.ApriDocumentoDiVendita(NomeFormAttivo, ValIdDoc, idTipoDocSelez, Nothing)

                Case Else
                    AperturaForm.ApriDocumentoDiVendita(NomeFormAttivo, ValIdDoc, idTipoDocSelez, Nothing)

            End Select

        End If

        Me.Close()

    End Sub


    Public Sub Inizializza(ByVal frm As Form, ByVal IDDocIncluso As Integer, ByVal intiDTipoDoc As Integer)
        NomeFormAttivo = frm
        ValIdDoc = IDDocIncluso
        ValIDDocIncluso = intiDTipoDoc

        dgRiepilogoDoc.AutoGenerateColumns = False
        ' The DataSet holds one table named TabDocumenti_Dettaglio, so DataMember must match the
        ' name used in Fill.
        dgRiepilogoDoc.DataSource = SQL_DsRiepilogoDoc(IDDocIncluso, intiDTipoDoc)

        dgRiepilogoDoc.DataMember = "TabDocumenti_Dettaglio"

        ' The row heights are summed because the grid has no scrollbars, so the window must grow
        ' to show every row.
        Dim TotAltezzaRig As Integer
        For Each Riga As DataGridViewRow In dgRiepilogoDoc.Rows
            TotAltezzaRig += Riga.Height
        Next


        Dim TotLarghezzaColonne As Integer = Width
        Dim TotAltezzaRighgrid As Integer = Height

        TotAltezzaRighgrid = TotAltezzaRig


        ' The width stays the same, and the height becomes the summed row heights plus a fixed 80.
        ' For example, three rows of 22 pixels give 66 + 80 = 146.
        Size = New Size(TotLarghezzaColonne, TotAltezzaRighgrid + 80)
    End Sub

    ''' <summary>
    ''' The query runs with the two parameters and returns the filled DataSet. If anything throws,
    ''' the exception is caught and the function returns Nothing.
    ''' </summary>
    Public Function SQL_DsRiepilogoDoc(ByVal IDDocIncluso As Integer, ByVal intiDTipoDoc As Integer)
        Try
            Using ConnessioneAlSQL As New SqlConnection(DB_connessione.GetConnectionString)


            ' GROUP BY collapses repeated detail lines into one row per including document. HAVING
            ' keeps only the groups whose included document ID and type match the parameters.
            Dim SQLStringa As String = "SELECT  " _
                                       & "TabDocumenti_Dettaglio.IDDocumento, " _
                                           & "TabDocumenti_Dettaglio.IDTipoDocumento, " _
                                            & "TabDocumenti_Dettaglio.IDDocIncluso, " _
                                          & "TabDocumenti_Dettaglio.IDTipoDocIncluso, " _
                                           & " TabDocumenti.DescrizioneDoc " _
                                   & " FROM  TabDocumenti_Dettaglio INNER JOIN " _
                                  & " TabDocumenti ON TabDocumenti_Dettaglio.IDDocumento = TabDocumenti.IDDocumento " _
                  & " GROUP BY TabDocumenti_Dettaglio.IDDocumento, " _
                  & "TabDocumenti_Dettaglio.IDTipoDocumento, TabDocumenti_Dettaglio.IDDocIncluso, TabDocumenti_Dettaglio.IDTipoDocIncluso, " _
                  & "  TabDocumenti.DescrizioneDoc " _
                   & " HAVING  (TabDocumenti_Dettaglio.IDDocIncluso = @IDDocIncluso) AND (TabDocumenti_Dettaglio.IDTipoDocIncluso = @IDTipoDocIncluso)  "

            Dim Datada As New SqlDataAdapter(SQLStringa, ConnessioneAlSQL)
            Datada.SelectCommand.Parameters.AddWithValue("@IDDocIncluso", IDDocIncluso)
            Datada.SelectCommand.Parameters.AddWithValue("@IDTipoDocIncluso", intiDTipoDoc)
            Dim Dataset As New DataSet

            ConnessioneAlSQL.Open()
            Datada.Fill(Dataset, "TabDocumenti_Dettaglio")
            ConnessioneAlSQL.Close()


            Return Dataset
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Function


End Class
