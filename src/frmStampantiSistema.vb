Imports System.Drawing.Printing

''' <summary>
''' Fills the list with every installed printer name when the window loads. Double-clicking copies
''' the chosen name into the owning barcode form's printer box and closes the window.
''' </summary>
Public Class frmStampantiSistema
    Private Sub frmStampantiSistema_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()

        Dim sPrinterName As String
        For Each sPrinterName In Printing.PrinterSettings.InstalledPrinters
            ListBox1.Items.Add(sPrinterName)
        Next

    End Sub

    Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles ListBox1.DoubleClick
        Try

            ' With nothing selected, SelectedItems(0) throws, and the catch shows the "select a
            ' printer" warning instead of closing.
            Dim StampanteScelta As String = ListBox1.SelectedItems(0)
            If Len2(StampanteScelta) = 0 Then : Exit Sub : End If

            If Owner.Name = "frmBarcode" Then
                CType(Owner, frmBarcode).txtStampanteImostata.Text = StampanteScelta
            End If
            Close()


        Catch ex As Exception
            MessageBox.Show("Selezionare una stampante", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
End Class
