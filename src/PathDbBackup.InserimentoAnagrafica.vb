Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports Microsoft.Reporting.WinForms
Imports System.Math
Imports System.Security.Cryptography
Imports Bukimedia.PrestaSharp.Entities
Imports Zen.Barcode
Imports System.Net.Mail
Imports Bukimedia.PrestaSharp.Entities.AuxEntities

Partial Public Class PathDbBackup
    Inherits Form

    ''' <summary>
    ''' Writes one ANAGRAFICA row to the database named by strConnBackup. The caller's intID is kept
    ''' as IDAnagrafica. The company id is not an argument: it is read from
    ''' VariabiliGlobali.intIDAziendaCorrente, so the row is tagged with whatever company is current
    ''' at call time. Each value travels through four places that must agree: the signature, the
    ''' column list, the VALUES list and one parameter line. Adding a column means changing all four
    ''' together.
    ''' </summary>
    Public Sub InsAnagrafica(ByVal strCodice As String, ByVal intTIpoCOntatto As Integer, ByVal intIDTipologia As Integer, ByVal intIDNaturaGiuridica As Integer, _
                                  ByVal strDescrizioneNominativo As String, ByVal strRiferimentoPersona As String, ByVal strRagSociale As String, ByVal strCognome As String, ByVal strNome As String, _
                                  ByVal strDataDiNascita As String, ByVal strComuneDiNascita As String, ByVal strIDStatoCivile As String, _
                                  ByVal strPiva As String, ByVal strCodiceFiscale As String, ByVal strIndirizzo As String, ByVal strCap As String, ByVal strCittà As String, ByVal strProvincia As String, _
                                  ByVal strTelefono As String, ByVal strTelefono2 As String, ByVal strCellulare As String, ByVal strFax As String, ByVal strEmail As String, ByVal strSitoWeb As String, _
                                  ByVal intListino As Integer, ByVal intIDCodiceIVA As Integer, ByVal bitSelezionataIVA As Boolean, ByVal strDescrizioneIVA As String, ByVal intIDBanca As Integer, ByVal strBanca As String, strABI As String, strCAB As String, strCCNum As String, ByVal strCIN As String, strIBAN As String, _
                                  ByVal intIDModPagamento As Integer, ByVal strNote As String, ByVal intIDAgenteAssociato As Integer, ByVal valProvvigione As Single, ByVal Affidabilita As String, _
                                  ByVal valCreditoIniziale As Decimal, ByVal strNazione As String, ByVal valSconto As Single, ByVal strPasswordWeb As String, ByVal valSconto1 As Single, ByVal valSconto2 As Single, ByVal valSconto3 As Single, ByVal intIDDestinazionePredef As Integer, _
                                  ByVal intIDSpedizione As Integer, ByVal intIDPorto As Integer, ByVal intIDVettore As Integer, ByVal intID As Integer, ByVal strConnBackup As String)

        ' TotaleFatturato, TotalePagato, TotaleDaPagare and Garsavia are never taken from the caller,
        ' so every row written here starts with these four at zero.
        Dim valTotaleFatturato As Decimal = 0.0
        Dim valTotalePagato As Decimal = 0.0
        Dim valTotaleDaPagare As Decimal = 0.0
        Dim valGarsavia As Decimal = 0.0

        ' There are 57 columns and 57 placeholders, matched by position. Parameters are then bound
        ' by name, so a placeholder in this text with no matching Parameters line makes the
        ' command fail.
        Dim strSQL As String = "INSERT INTO ANAGRAFICA " _
            & "([IDAnagrafica]," _
            & "[Codice], " _
            & "[TipoContatto], [IDTipologia], [IDAzienda], [IDNaturaGiuridica], " _
            & "[DescrizioneNominativo], [RiferimentoPersona]," _
            & "[RagSociale], [Cognome], [Nome], [DataDiNascita], [ComuneNascita], [IDStatoCivile], " _
            & "[Piva], [CodiceFiscale], " _
            & "[Indirizzo], [Cap], [Città], [Provincia], " _
            & "[Telefono], [Telefono2], " _
            & "[Cellulare], [Fax], [Email], " _
            & "[SitoWeb], [Listino], [IDCodiceIVA], [SelezionataIVA], [DescrizioneIVA], [IDBanca], [Banca], [ABI], [CAB], [CCNum], [CIN], [IBAN], " _
            & "[IDModPagamento], [Note], [IDAgenteAssociato], [Provvigione], [Affidabilita], [CreditoIniziale], [TotaleFatturato], [TotalePagato], [TotaleDaPagare], [Garsavia], [Nazione], [Sconto], [PasswordWeb], [Sconto1], [Sconto2], [Sconto3], [IDDestinazionePred], [IDSpedizionaAMezzo], [IDPorto], [IDVettore]) " _
            & "VALUES " _
            & "(@IDAnagrafica, @Codice, @TipoContatto, @IDTipologia, @IDAzienda, @IDNaturaGiuridica, @DescrizioneNominativo, @RiferimentoPersona, @RagSociale, @Cognome, @Nome, @DataDiNascita, @ComuneNascita, @IDStatoCivile, @Piva, @CodiceFiscale ," _
            & "@Indirizzo, @Cap, @Città, @Provincia, @Telefono, @Telefono2 ," _
            & "@Cellulare, @Fax, @Email ," _
            & "@SitoWeb, @Listino, @IDCodiceIVA, @SelezionataIVA, @DescrizioneIVA, @IDBanca, @Banca, @ABI, @CAB, @CCNum, @CIN, @IBAN, @IDModPagamento, @Note, @IDAgenteAssociato, @Provvigione, @Affidabilita, @CreditoIniziale, @TotaleFatturato,@TotalePagato,@TotaleDaPagare,@Garsavia,@Nazione,@Sconto,@PasswordWeb,@Sconto1,@Sconto2,@Sconto3, @IDDestinazionePred, @IDSpedizionaAMezzo, @IDPorto, @IDVettore) "

        ' The Using block disposes the connection even when ExecuteNonQuery throws. A failed
        ' insert, such as one hitting a conflicting key already in the backup table, releases the
        ' connection and passes its exception on to the caller unhandled.
        Using sqlCn As SqlConnection = New SqlConnection(strConnBackup)

            Dim sqlCmd As SqlCommand = New SqlCommand(strSQL, sqlCn)

            ' AddWithValue infers each SQL type from the argument's .NET type: String becomes
            ' nvarchar, Integer int, Single real, Decimal decimal and Boolean bit. A string
            ' argument that is Nothing leaves its parameter without a value, which SQL Server
            ' rejects as not supplied, so callers pass empty strings for blank fields.
            sqlCmd.Parameters.AddWithValue("@IDAnagrafica", intID)
            sqlCmd.Parameters.AddWithValue("@Codice", strCodice)
            sqlCmd.Parameters.AddWithValue("@TipoContatto", intTIpoCOntatto)
            sqlCmd.Parameters.AddWithValue("@IDTipologia", intIDTipologia)
            sqlCmd.Parameters.AddWithValue("@IDAzienda", VariabiliGlobali.intIDAziendaCorrente)
            sqlCmd.Parameters.AddWithValue("@IDNaturaGiuridica", intIDNaturaGiuridica)
            sqlCmd.Parameters.AddWithValue("@DescrizioneNominativo", strDescrizioneNominativo)
            sqlCmd.Parameters.AddWithValue("@RiferimentoPersona", strRiferimentoPersona)
            sqlCmd.Parameters.AddWithValue("@RagSociale", strRagSociale)
            sqlCmd.Parameters.AddWithValue("@Cognome", strCognome)
            sqlCmd.Parameters.AddWithValue("@Nome", strNome)
            ' The birth date is sent as text exactly as given, and so is IDStatoCivile two lines
            ' below. Any conversion to the column's type is left to SQL Server, and a string it
            ' cannot convert fails the whole insert.
            sqlCmd.Parameters.AddWithValue("@DataDiNascita", strDataDiNascita)
            sqlCmd.Parameters.AddWithValue("@ComuneNascita", strComuneDiNascita)
            sqlCmd.Parameters.AddWithValue("@IDStatoCivile", strIDStatoCivile)
            sqlCmd.Parameters.AddWithValue("@Piva", strPiva)
            sqlCmd.Parameters.AddWithValue("@CodiceFiscale", strCodiceFiscale)
            sqlCmd.Parameters.AddWithValue("@Indirizzo", strIndirizzo)
            sqlCmd.Parameters.AddWithValue("@Cap", strCap)
            sqlCmd.Parameters.AddWithValue("@Città", strCittà)
            sqlCmd.Parameters.AddWithValue("@Provincia", strProvincia)
            sqlCmd.Parameters.AddWithValue("@Telefono", strTelefono)
            sqlCmd.Parameters.AddWithValue("@Telefono2", strTelefono2)
            sqlCmd.Parameters.AddWithValue("@Cellulare", strCellulare)
            sqlCmd.Parameters.AddWithValue("@Fax", strFax)
            sqlCmd.Parameters.AddWithValue("@Email", strEmail)
            sqlCmd.Parameters.AddWithValue("@SitoWeb", strSitoWeb)
            sqlCmd.Parameters.AddWithValue("@Listino", intListino)
            sqlCmd.Parameters.AddWithValue("@IDCodiceIVA", intIDCodiceIVA)
            ' Sent as bit, so True is stored as 1 and False as 0.
            sqlCmd.Parameters.AddWithValue("@SelezionataIVA", bitSelezionataIVA)
            sqlCmd.Parameters.AddWithValue("@DescrizioneIVA", strDescrizioneIVA)
            sqlCmd.Parameters.AddWithValue("@IDBanca", intIDBanca)
            sqlCmd.Parameters.AddWithValue("@Banca", strBanca)
            sqlCmd.Parameters.AddWithValue("@ABI", strABI)
            sqlCmd.Parameters.AddWithValue("@CAB", strCAB)
            sqlCmd.Parameters.AddWithValue("@CCNum", strCCNum)
            sqlCmd.Parameters.AddWithValue("@CIN", strCIN)
            sqlCmd.Parameters.AddWithValue("@IBAN", strIBAN)
            sqlCmd.Parameters.AddWithValue("@IDModPagamento", intIDModPagamento)
            sqlCmd.Parameters.AddWithValue("@Note", strNote)
            sqlCmd.Parameters.AddWithValue("@IDAgenteAssociato", intIDAgenteAssociato)
            ' Provvigione and the four discount values are Single. A value such as 12.5 arrives
            ' unchanged, but 0.1 arrives as the nearest single-precision number, slightly above
            ' 0.1.
            sqlCmd.Parameters.AddWithValue("@Provvigione", valProvvigione)
            sqlCmd.Parameters.AddWithValue("@Affidabilita", Affidabilita)
            ' The initial credit is the only money value taken from the caller, and as Decimal it
            ' keeps its exact digits, so 1250.35 is stored as 1250.35.
            sqlCmd.Parameters.AddWithValue("@CreditoIniziale", valCreditoIniziale)
            sqlCmd.Parameters.AddWithValue("@TotaleFatturato", valTotaleFatturato)
            sqlCmd.Parameters.AddWithValue("@TotalePagato", valTotalePagato)
            sqlCmd.Parameters.AddWithValue("@TotaleDaPagare", valTotaleDaPagare)
            sqlCmd.Parameters.AddWithValue("@Garsavia", valGarsavia)
            sqlCmd.Parameters.AddWithValue("@Nazione", strNazione)
            sqlCmd.Parameters.AddWithValue("@Sconto", valSconto)
            sqlCmd.Parameters.AddWithValue("@PasswordWeb", strPasswordWeb)
            sqlCmd.Parameters.AddWithValue("@Sconto1", valSconto1)
            sqlCmd.Parameters.AddWithValue("@Sconto2", valSconto2)
            sqlCmd.Parameters.AddWithValue("@Sconto3", valSconto3)
            sqlCmd.Parameters.AddWithValue("@IDDestinazionePred", intIDDestinazionePredef)
            sqlCmd.Parameters.AddWithValue("@IDSpedizionaAMezzo", intIDSpedizione)
            sqlCmd.Parameters.AddWithValue("@IDPorto", intIDPorto)
            sqlCmd.Parameters.AddWithValue("@IDVettore", intIDVettore)

            sqlCn.Open()
            ' A normal insert affects exactly one row, so this is 1. The count is only written to
            ' the console and is not returned to the caller.
            Dim rowsAffected As Integer = sqlCmd.ExecuteNonQuery()
            Console.WriteLine("RowsAffected: {0}", rowsAffected)
            sqlCn.Close()

        End Using


    End Sub

    ''' <summary>
    ''' Each option click runs its count again and overwrites the stored total, so clicking the same
    ''' option twice simply repeats the count.
    ''' </summary>
    Private Sub opzTabAnagrafica_Click(sender As Object, e As EventArgs) Handles opzTabAnagrafica.Click
        intNumRecTot_Anagrafica = ContaRecordInTabelle_Anagrafica()
    End Sub

    Private Sub opztabArticoli_Click(sender As Object, e As EventArgs) Handles opztabArticoli.Click
        intNumRecTot_Articoli = ContaRecordInTabelle_Articoli()
    End Sub

    Private Sub opztabDocEPagamenti_Click(sender As Object, e As EventArgs) Handles opztabDocEPagamenti.Click
        ' The documents-and-payments option stores its count in intNumRecTot_Pagamenti. This is
        ' the one field whose name does not match its option.
        intNumRecTot_Pagamenti = ContaRecordInTabelleDocumenti()

    End Sub

    Private Sub opzTabPrimaNota_Click(sender As Object, e As EventArgs) Handles opzTabPrimaNota.Click
        intNumRecTot_PrimaNota = ContaRecordInPrimaNota()
    End Sub

    Private Sub opzMovimenti_Click(sender As Object, e As EventArgs) Handles opzMovimenti.Click
        ' Like the other handlers, this runs on the UI thread, so the form stays unresponsive
        ' until the counting method returns.
        intNumRecTot_Movimenti = ContaRecordInMovimenti()
    End Sub

End Class
