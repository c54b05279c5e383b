Imports System.Data.SqlClient

Partial Public Class FrmSituazioneAssegni
    Inherits System.Windows.Forms.Form

    Private fntNominativoSottolineato As Font

    ''' <summary>
    ''' nPosRiga enters as the grid index of the parent customer row and leaves as the index of the
    ''' last detail row inserted, so with the parent at 3 and three cheques returned, the rows go to
    ''' 4, 5 and 6 and the caller gets back 6.
    ''' </summary>
    Private Sub AddRowsChild(ByVal sql As String, ByRef nPosRiga As Integer, ByVal intIDAnag As Integer)

        ' CloseConnection makes disposing the reader at the end of the Using block also close the
        ' connection the command opened.
        Using command As SqlCommand = cl._command_for_SqlDataReader(sql, Nothing, Nothing, 0), reader As SqlDataReader = command.ExecuteReader(CommandBehavior.CloseConnection)

            Do While reader.Read

                Dim intIDModPagamento As Integer = Convert.ToInt32(reader("IDModPagamento"))
                Dim intIDPagamento As Integer = Convert.ToInt32(reader("IDPagamento"))
                Dim intIDAnagrafica As Integer = Convert.ToInt32(reader("IDAnagrafica"))
                Dim intTipoDocumento As Integer = Convert.ToInt32(reader("TipoDocumento"))
                Dim decImportoDocumento As Decimal = Convert.ToDecimal(reader("ImportoDocumento"))
                Dim decImportoSaldato As Decimal = Convert.ToDecimal(reader("ImportoSaldato"))
                Dim decImportoRata As Decimal = Convert.ToDecimal(reader("ImportoRata"))
                Dim strAccreditoIn As String = SafeText(reader("AccreditoIn"))
                Dim strTipoPagamento As String = SafeText(reader("TipoPagamento"))
                Dim booAssegnoIncassato As Boolean = Convert.ToBoolean(reader("AssegnoIncassato"))
                Dim intIDDocumento As Integer = Convert.ToInt32(reader("IDDocumento"))
                Dim strNumeroDocumento As String = SafeText(reader("NumeroDocumento"))
                Dim strDescrizioneDoc As String = SafeText(reader("DescrizioneDoc"))
                ' Absent dates stay Nothing here and become DBNull below, so the cells show empty.
                Dim datDataDocumento As Date? = ToNullableDate(reader("DataFattura"))
                Dim datDataVersamento As Date? = ToNullableDate(reader("DataVersamentoAssegno"))

                Dim datNewRow As DataRow = DSDettagliAssegni.Tables("TabPagamenti").NewRow

                datNewRow.Item("IDModPagamento") = intIDModPagamento
                datNewRow.Item("IDPagamento") = intIDPagamento
                datNewRow.Item("IDAnagrafica") = intIDAnagrafica
                datNewRow.Item("TipoDocumento") = intTipoDocumento
                datNewRow.Item("ImportoDocumento") = decImportoDocumento
                datNewRow.Item("AccreditoIn") = strAccreditoIn
                datNewRow.Item("ImportoSaldato") = decImportoSaldato
                datNewRow.Item("TipoPagamento") = strTipoPagamento
                datNewRow.Item("AssegnoIncassato") = booAssegnoIncassato
                datNewRow.Item("ImportoRata") = decImportoRata
                datNewRow.Item("IDDocumento") = intIDDocumento
                datNewRow.Item("NumeroDocumento") = strNumeroDocumento
                ' The document description goes into the name column, so child rows show it where
                ' parent rows show the customer.
                datNewRow.Item("RagSociale_Nominativo") = strDescrizioneDoc
                If datDataDocumento.HasValue Then
                    datNewRow.Item("DataFattura") = datDataDocumento.Value
                Else
                    datNewRow.Item("DataFattura") = DBNull.Value
                End If
                If datDataVersamento.HasValue Then
                    datNewRow.Item("DataVersamentoAssegno") = datDataVersamento.Value
                Else
                    datNewRow.Item("DataVersamentoAssegno") = DBNull.Value
                End If
                ' The key uses the parent customer passed in rather than the row's own
                ' IDAnagrafica, e.g. customer 42 with a deposit date gives "42|" plus the yyyyMMdd
                ' date, and without one gives "42|NULL".
                datNewRow.Item("AddChild") = CreaKeyAddChild(intIDAnag, datDataVersamento)
                datNewRow.Item("DettPagamenti") = "|"

                ' Incrementing before inserting places each cheque directly after the previous
                ' one, keeping reader order beneath the parent.
                nPosRiga += 1
                CType(dgPagamenti.DataSource, DataTable).Rows.InsertAt(datNewRow, nPosRiga)

                ' Styling addresses the grid by the same index used in the table, so it relies on
                ' the grid showing rows in table order.
                dgPagamenti.Rows(nPosRiga).DefaultCellStyle.BackColor = Color.LightCyan

                dgPagamenti.Item("col_nominativo", nPosRiga).Style.ForeColor = Color.Blue
                ' A single underlined Font built from the grid's default font is shared by all
                ' inserted rows.
                If fntNominativoSottolineato Is Nothing Then
                    fntNominativoSottolineato = New Font(dgPagamenti.DefaultCellStyle.Font, FontStyle.Underline)
                    AddHandler Me.Disposed, Sub(s, e) fntNominativoSottolineato.Dispose()
                End If
                dgPagamenti.Item("col_nominativo", nPosRiga).Style.Font = fntNominativoSottolineato

            Loop

        End Using

    End Sub

    Private Function CreaKeyAddChild(ByVal idAnagrafica As Integer, ByVal dataVersamento As Date?) As String

        ' Both branches below overwrite this value, so it is never returned as is.
        CreaKeyAddChild = ""

        If dataVersamento.HasValue Then
            CreaKeyAddChild = idAnagrafica.ToString & "|" & dataVersamento.Value.ToString("yyyyMMdd")
        Else
            CreaKeyAddChild = idAnagrafica.ToString & "|NULL"
        End If

    End Function


End Class
