Imports System.Data.SqlClient

Public Class FrmAggDataSaldoDoc

    ''' <summary>
    ''' Set by Inizializza; its Name picks which caller text box gets the new date, but each branch
    ''' casts Owner, so the form passed in must also be the Owner.
    ''' </summary>
    Private FormAttivo As New Form
    ''' <summary>
    ''' Key of the TabDocumenti row that the UPDATE changes.
    ''' </summary>
    Private intIDDocAttivo As Integer

    ''' <summary>
    ''' Date text written to DataSaldoDoc; Nothing writes NULL. It starts as the value from
    ''' Inizializza and is replaced on Conferma.
    ''' </summary>
    Private strAggData As String
    ''' <summary>
    ''' numRigaDg and intID are used only for a frmVeicoli owner and must be set before Conferma.
    ''' </summary>
    Public numRigaDg As Integer
    Public intID As Integer
    ''' <summary>
    ''' Reads Owner.Name, so the form must be shown with an owner; without one Owner is Nothing and
    ''' this throws.
    ''' </summary>
    Private Sub FrmAggDataSaldoDoc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '@PDC = Previsione di cassa
        If Owner.Name = "Form_Pagamento" Then
            lblData.Text = "Data saldo pagamento"
            Text = "Aggiorna data saldo pagamento"
        End If
    End Sub

    ''' <summary>
    ''' Closes without touching the database or the caller.
    ''' </summary>
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Must run before Conferma, because the UPDATE and the caller dispatch both depend on the
    ''' values stored here.
    ''' </summary>
    Public Sub Inizializza(ByVal frm As Form, ByVal intIDDoc As Integer, ByVal strDataSaldo As String)
        FormAttivo = frm
        intIDDocAttivo = intIDDoc
        strAggData = strDataSaldo
        dteDataSaldoDoc.Text = strDataSaldo

    End Sub

    ''' <summary>
    ''' Returns True when the UPDATE completed. Any exception is shown in a message box and gives
    ''' False, so Conferma does not update the caller when the UPDATE failed.
    ''' </summary>
    Public Function SQL_ModificaDataSaldoTotNelDoc() As Boolean
        Dim cmd As SqlCommand
        Dim strSQL As String

        strSQL = "UPDATE TabDocumenti SET [DataSaldoDoc] = @DataSaldoDoc " _
            & " WHERE IDDocumento = @IDDocumento"
        Using cn As New SqlConnection(DB_connessione.GetConnectionString())
            cmd = New SqlCommand(strSQL, cn)
            If strAggData Is Nothing Then
                cmd.Parameters.AddWithValue("@DataSaldoDoc", DBNull.Value)
            Else
                cmd.Parameters.AddWithValue("@DataSaldoDoc", strAggData)
            End If
            cmd.Parameters.AddWithValue("@IDDocumento", intIDDocAttivo)

            Try
                cn.Open()
                cmd.ExecuteNonQuery()
                cn.Close()
                Return True
            Catch ex As Exception
                MessageBox.Show(ex.Message())
                Return False
            End Try
        End Using

    End Function


    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click

        Dim dtaDoc As Date = dteDataSaldoDoc.Value
        ' This one dd/MM/yyyy string is saved and shown in the caller's box; frmVeicoli gets the
        ' picked date itself.
        Dim strDataSaldo As String = dtaDoc.ToString("dd/MM/yyyy")

        ' Replaces the Inizializza value, so from Conferma the column always gets the picked date,
        ' never NULL.
        strAggData = strDataSaldo

        If Not SQL_ModificaDataSaldoTotNelDoc() Then Exit Sub

        ' A Form_GestionePagamenti caller gets only the database update, with no text box
        ' refreshed.
        If FormAttivo.Name <> "Form_GestionePagamenti" Then
            If FormAttivo.Name = "Form_Documenti" Then
                Dim frmDoc As Form_Documenti
                frmDoc = Owner
                frmDoc.txtDataSaldoDoc.Text = strDataSaldo
            ElseIf FormAttivo.Name = "Form_FattCaricoMagazzino" Then
                Dim frmDoc As Form_FattCaricoMagazzino
                frmDoc = Owner
                frmDoc.txtDataSaldoDoc.Text = strDataSaldo
            ElseIf FormAttivo.Name = "Form_RegNCreditoForn" Then
                Dim frmDoc As Form_RegNCreditoForn
                frmDoc = Owner
                frmDoc.txtDataSaldoDoc.Text = strDataSaldo
            ElseIf FormAttivo.Name = "Form_RegFatture" Then
                Dim frmDoc As Form_RegFatture
                frmDoc = Owner
                frmDoc.txtDataSaldoDoc.Text = strDataSaldo

            ElseIf FormAttivo.Name = "frmDettRate" Then
                Dim frmDoc As frmDettRate
                frmDoc = Owner
                frmDoc.txtDataSaldoDoc.Text = strDataSaldo

            End If
        End If

        ' Tested by Owner name, independently of the FormAttivo branches above.
        If Owner.Name = "frmVeicoli" Then
            Dim info As frmVeicoli
            info = Owner
            info.AggiornaDataScadenza(Me.intID, dtaDoc.Date, Me.numRigaDg)
        End If

        '############################## modifica 13/04/2017 #############################
        If Owner.Name = "Form_Pagamento" Then

            Dim frmPag As Form_Pagamento
            frmPag = Owner
            frmPag.opzStatoSaldo.Checked = True
            frmPag.dteDataPagamento.Value = Me.dteDataSaldoDoc.Value
            ' Passes the picker's displayed Short-format text rather than strDataSaldo, then
            ' InsRIgaSaldo runs after _ObjRataSaldata.
            Dim strDataPag As String = Me.dteDataSaldoDoc.Text
            frmPag._ObjRataSaldata(strDataPag, False)

            '@PDC = FRM Pagamento (aggiornare data saldo)
            frmPag.InsRIgaSaldo()
        End If
        '################################################################################


        Me.Close()

    End Sub

End Class
