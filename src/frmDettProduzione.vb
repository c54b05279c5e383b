Public Class frmDettProduzione
    ''' <summary>
    ''' Callers must set these three fields before showing the form, because Load copies them into
    ''' the header labels and filters the grid by intCodProduzione.
    ''' </summary>
    Public intCodProduzione As Integer
    Public strDataOperazione As String
    Public strLottoProduzione As String

    Private Sub frmDettProduzione_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        lblCodProd.Text = intCodProduzione
        lblDataOperazione.Text = strDataOperazione
        lblLottoProd.Text = strLottoProduzione
        Call FiltraRecord()
    End Sub

    Sub FiltraRecord()
        Try
            Dim ds As DataSet
            Dim strSQL As String = "SELECT * FROM MovimentazioneArticoli WHERE CodProduzione =  '" & intCodProduzione & "'"
            ds = cl._DataSet(strSQL, "MovimentazioneArticoli")

            ' Turning off auto-generation keeps only the designer columns, which bind by
            ' DataPropertyName to columns of the MovimentazioneArticoli table that DataMember
            ' selects from the DataSet.
            dgMovimenti.AutoGenerateColumns = False
            dgMovimenti.DataSource = ds
            dgMovimenti.DataMember = "MovimentazioneArticoli"

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
End Class
