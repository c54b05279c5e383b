Partial Public Class ClScrittureContabili
    ''' <summary>
    ''' Creates an empty entry: the integer and decimal fields start at 0, the strings at Nothing
    ''' and the dates at Date's default value, until the caller sets the properties.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' The causal code of the entry, written to the IDCausale column by RegIn_TabLibroGiornale.
    ''' </summary>
    Public Property IDCausale() As Integer
        Get
            Return _IDCausale
        End Get
        Set(value As Integer)
            _IDCausale = value
        End Set
    End Property


    Public Property Tipologia As String
        Get
            Return _Tipologia
        End Get
        Set(value As String)
            _Tipologia = value
        End Set
    End Property
    ''' <summary>
    ''' Kept as text, so any leading zeros or separators in the progressive number go into the table
    ''' unchanged.
    ''' </summary>
    Public Property NProgr As String
        Get
            Return _NProgr
        End Get
        Set(value As String)
            _NProgr = value
        End Set
    End Property


    Public Property Anno As Integer
        Get
            Return _Anno
        End Get
        Set(value As Integer)
            _Anno = value
        End Set
    End Property


    Public Property DataReg As Date
        Get
            Return _DataReg
        End Get
        Set(value As Date)
            _DataReg = value
        End Set
    End Property


    Public Property IDAnagrafica As Integer
        Get
            Return _IDAnagrafica
        End Get
        Set(value As Integer)
            _IDAnagrafica = value
        End Set
    End Property


    Public Property IDConto As Integer
        Get
            Return _IDConto
        End Get
        Set(value As Integer)
            _IDConto = value
        End Set
    End Property


    Public Property CodConto As String
        Get
            Return _CodConto
        End Get
        Set(value As String)
            _CodConto = value
        End Set
    End Property


    Public Property DescrizioneConto As String
        Get
            Return _DescrizioneConto
        End Get
        Set(value As String)
            _DescrizioneConto = value
        End Set
    End Property


    ''' <summary>
    ''' Exposed as String but stored in the Decimal field _Dare. Assigning text converts it with the
    ''' current culture, so "12,50" becomes 12.5 under an Italian locale, and text that is not a
    ''' number raises InvalidCastException. Reading it formats the Decimal back into text.
    ''' </summary>
    Public Property Dare As String
        Get
            Return _Dare
        End Get
        Set(value As String)
            _Dare = value
        End Set
    End Property


    ''' <summary>
    ''' Works like Dare: text in, Decimal stored, and RegIn_TabLibroGiornale sends the Decimal
    ''' rather than the text.
    ''' </summary>
    Public Property Avere As String
        Get
            Return _Avere
        End Get
        Set(value As String)
            _Avere = value
        End Set
    End Property


    Public Property DescrizioneMovimento As String
        Get
            Return _DescrizioneMovimento
        End Get
        Set(value As String)
            _DescrizioneMovimento = value
        End Set
    End Property


    ''' <summary>
    ''' The key that groups every journal line of one document; DelIn_TabLIbroGiornale deletes by
    ''' this value.
    ''' </summary>
    Public Property IDDocumento As Integer
        Get
            Return _IDDocumento
        End Get
        Set(value As Integer)
            _IDDocumento = value
        End Set
    End Property


    Public Property DataDoc As Date
        Get
            Return _DataDoc
        End Get
        Set(value As Date)
            _DataDoc = value
        End Set
    End Property


    Public Property RagioneSociale As String
        Get
            Return _RagioneSociale
        End Get
        Set(value As String)
            _RagioneSociale = value
        End Set
    End Property


    Public Property SezioneBilancio As String
        Get
            Return _SezioneBilancio
        End Get
        Set(value As String)
            _SezioneBilancio = value
        End Set
    End Property


    ''' <summary>
    ''' Removes every TabLibroGiornale row whose IDDocumento equals the current property, so all
    ''' lines of the document go in one statement. Exceptions are not caught here and reach the
    ''' caller.
    ''' </summary>
    Public Sub DelIn_TabLIbroGiornale()

        Using conn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            Using cmd As New SqlClient.SqlCommand("DELETE FROM TabLibroGiornale WHERE IDDocumento=@IDDocumento", conn)
                cmd.Parameters.AddWithValue("@IDDocumento", IDDocumento)
                conn.Open()
                ' The DELETE is run through ExecuteReader, and the reader is disposed before the
                ' connection.
                Using rdr As SqlClient.SqlDataReader = cmd.ExecuteReader
                    While rdr.Read
                        Console.WriteLine(String.Format("{0}, {1}", rdr(0), rdr(1)))
                    End While
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Writes exactly one journal row from the current field values, so a double-entry posting
    ''' needs one call per account line, with the properties changed between calls.
    ''' </summary>
    Public Sub RegIn_TabLibroGiornale()

        Dim SqlString As String = "INSERT INTO TabLibroGiornale " _
                                    & " ([Tipologia],[IDCausale], [NProgr],[Anno],[DataReg],[IDAnagrafica],[IDConto],[CodConto],[DescrizioneConto],[Dare],[Avere]," _
                                    & "[DescrizioneMovimento],[IDDocumento],[DataDoc],[RagioneSociale],[SezioneBilancio]) " _
                                    & " VALUES " _
                                    & " (@Tipologia, @IDCausale, @NProgr,@Anno,@DataReg,@IDAnagrafica,@IDConto,@CodConto,@DescrizioneConto,@Dare,@Avere," _
                                    & "@DescrizioneMovimento,@IDDocumento,@DataDoc,@RagioneSociale,@SezioneBilancio)"

        Using conn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)

            Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(SqlString, conn)


            ' SqlClient binds parameters by name, so their order here need not follow the column
            ' order in the INSERT; @IDCausale is added last.
            cmd.Parameters.AddWithValue("@Tipologia", _Tipologia)

            cmd.Parameters.AddWithValue("@NProgr", _NProgr)

            cmd.Parameters.AddWithValue("@Anno", _Anno)

            cmd.Parameters.AddWithValue("@DataReg", _DataReg)

            cmd.Parameters.AddWithValue("@IDAnagrafica", _IDAnagrafica)

            cmd.Parameters.AddWithValue("@IDConto", _IDConto)

            cmd.Parameters.AddWithValue("@CodConto", _CodConto)

            cmd.Parameters.AddWithValue("@DescrizioneConto", _DescrizioneConto)

            cmd.Parameters.AddWithValue("@Dare", _Dare)

            cmd.Parameters.AddWithValue("@Avere", _Avere)

            ' A parameter whose value is Nothing is not sent to the server and the command would
            ' fail. An empty string is substituted, so a missing description is stored as "" and
            ' not NULL.
            If _DescrizioneMovimento Is Nothing Then
                cmd.Parameters.AddWithValue("@DescrizioneMovimento", "")
            Else
                cmd.Parameters.AddWithValue("@DescrizioneMovimento", _DescrizioneMovimento)
            End If


            cmd.Parameters.AddWithValue("@IDDocumento", _IDDocumento)

            cmd.Parameters.AddWithValue("@DataDoc", _DataDoc)

            ' Same substitution for the company name: an entry with no counterpart name is saved
            ' with "".
            If _RagioneSociale Is Nothing Then
                cmd.Parameters.AddWithValue("@RagioneSociale", "")
            Else
                cmd.Parameters.AddWithValue("@RagioneSociale", _RagioneSociale)
            End If

            cmd.Parameters.AddWithValue("@SezioneBilancio", _SezioneBilancio)

            cmd.Parameters.AddWithValue("@IDCausale", _IDCausale)

            ' Any failure in opening or inserting is shown in a message box and then passed on to
            ' the caller, so it can tell that the row was not written.
            Try
                conn.Open()
                Dim rowsAffected As Integer = cmd.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)
                ' Explicit close only on success; the Using block closes and disposes the
                ' connection on either path.
                conn.Close()
            Catch ex As Exception

                MessageBox.Show(ex.Message)
                Throw

            End Try
        End Using
    End Sub


    ''' <summary>
    ''' Fixed section texts meant for SezioneBilancio; they are stored as typed, so the journal only
    ''' groups rows under a section if the text matches exactly.
    ''' </summary>
    Public Const PA As String = "STATO PATRIMONIALE ATTIVO"
    Public Const PP As String = "STATO PATRIMONIALE PASSIVO"
    Public Const EC As String = "CONTO ECONOMICO"


    ''' <summary>
    ''' Every id… lookup follows this pattern: it selects the IDConto of the TabContiPredefiniti row
    ''' whose OperazioneAssociata equals a literal label and returns the value produced by
    ''' cl._sqlScalar_int. The label must match the stored text exactly.
    ''' </summary>
    Public Function idVenditaMerce() As Integer

        Dim st As String = "SELECT IDConto FROM TabContiPredefiniti WHERE OperazioneAssociata ='Vendita merce'"
        Dim result As Integer = cl._sqlScalar_int(st, Nothing)
        Return result

    End Function

    ''' <summary>
    ''' Default account for goods purchases, the counterpart of idVenditaMerce.
    ''' </summary>
    Public Function idAcquistoMerce() As Integer

        Dim st As String = "SELECT IDConto FROM TabContiPredefiniti WHERE OperazioneAssociata ='Acquisto merce'"
        Dim result As Integer = cl._sqlScalar_int(st, Nothing)
        Return result

    End Function

    ''' <summary>
    ''' Default bank account, looked up by its label on every call with no caching, so a change in
    ''' the table takes effect on the next call.
    ''' </summary>
    Public Function idContoBancaPredefinito() As Integer

        Dim st As String = "SELECT IDConto FROM TabContiPredefiniti WHERE OperazioneAssociata ='Conto Banca predefinito'"
        Dim result As Integer = cl._sqlScalar_int(st, Nothing)
        Return result

    End Function

    ''' <summary>
    ''' Default cash account, resolved like the bank account.
    ''' </summary>
    Public Function idContoCassaPredefinito() As Integer

        Dim st As String = "SELECT IDConto FROM TabContiPredefiniti WHERE OperazioneAssociata ='Conto Cassa predefinito'"
        Dim result As Integer = cl._sqlScalar_int(st, Nothing)
        Return result

    End Function


    ''' <summary>
    ''' VAT account for purchases (VAT to be received back), used opposite idIvaDaVersare.
    ''' </summary>
    Public Function idIvaDaRicevere() As Integer

        Dim st As String = "SELECT IDConto FROM TabContiPredefiniti WHERE OperazioneAssociata ='Iva da ricevere'"
        Dim result As Integer = cl._sqlScalar_int(st, Nothing)
        Return result

    End Function

    ''' <summary>
    ''' VAT account for sales (VAT to be paid over).
    ''' </summary>
    Public Function idIvaDaVersare() As Integer

        Dim st As String = "SELECT IDConto FROM TabContiPredefiniti WHERE OperazioneAssociata ='Iva da versare'"
        Dim result As Integer = cl._sqlScalar_int(st, Nothing)
        Return result

    End Function

    ''' <summary>
    ''' Customer receivable account, looked up by the label 'Credito verso cliente'.
    ''' </summary>
    Public Function idCreditoVsCliente() As Integer

        Dim st As String = "SELECT IDConto FROM TabContiPredefiniti WHERE OperazioneAssociata ='Credito verso cliente'"
        Dim result As Integer = cl._sqlScalar_int(st, Nothing)
        Return result

    End Function

    ''' <summary>
    ''' Supplier payable account, looked up by the label 'Debito verso fornitore'.
    ''' </summary>
    Public Function idDebitoVsFornitore() As Integer

        Dim st As String = "SELECT IDConto FROM TabContiPredefiniti WHERE OperazioneAssociata ='Debito verso fornitore'"
        Dim result As Integer = cl._sqlScalar_int(st, Nothing)
        Return result

    End Function


    ''' <summary>
    ''' Account for withholding tax still to be paid over.
    ''' </summary>
    Public Function idRitenutaAccontoDaVersare() As Integer

        Dim st As String = "SELECT IDConto FROM TabContiPredefiniti WHERE OperazioneAssociata ='Ritenuta acconto da versare'"
        Dim result As Integer = cl._sqlScalar_int(st, Nothing)
        Return result

    End Function

    ''' <summary>
    ''' Default account for sales receipts, a separate label from 'Vendita merce'.
    ''' </summary>
    Public Function idCorrispettiviVenditaPredef() As Integer

        Dim st As String = "SELECT IDConto FROM TabContiPredefiniti WHERE OperazioneAssociata ='Corrispettivi di vendita'"
        Dim result As Integer = cl._sqlScalar_int(st, Nothing)
        Return result

    End Function

    ''' <summary>
    ''' The method name and the label differ: it reads the row labelled 'Spese Varie'.
    ''' </summary>
    Public Function idSpeseAccessorie() As Integer

        Dim st As String = "SELECT IDConto FROM TabContiPredefiniti WHERE OperazioneAssociata ='Spese Varie'"
        Dim result As Integer = cl._sqlScalar_int(st, Nothing)
        Return result

    End Function

    Private _Tipologia As String

    Private _NProgr As String

    Private _Anno As Integer

    Private _DataReg As Date

    Private _IDAnagrafica As Integer

    Private _IDConto As Integer

    Private _CodConto As String

    Private _DescrizioneConto As String

    ''' <summary>
    ''' Decimal backing for the text property Dare, so amounts reach SQL Server as numbers.
    ''' </summary>
    Private _Dare As Decimal

    Private _Avere As Decimal

    Private _DescrizioneMovimento As String

    Private _IDDocumento As Integer

    Private _DataDoc As Date

    Private _RagioneSociale As String

    ''' <summary>
    ''' Holds the section text, normally one of PA, PP or EC, with no check made on assignment.
    ''' </summary>
    Private _SezioneBilancio As String

    ''' <summary>
    ''' Backing for IDCausale; it stays 0 unless the caller sets it before saving.
    ''' </summary>
    Private _IDCausale As Integer

End Class
