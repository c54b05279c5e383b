Imports System.Data.SqlClient

''' <summary>
''' Keeps no state between calls beyond the connection string and the last document id. Every method
''' reads and writes TabPuntiTessera and ANAGRAFICA directly, and ImportoPerPunto, NumPuntiPerPremio
''' and ImportoDaRiscattare are read again from TAB_PARAMETRI on each call.
''' </summary>
Public Class FidelityManager

    ''' <summary>
    ''' Read once when the instance is created, so only new instances see a later change of
    ''' connection settings; Add_Remove_Point and GeneraCodiceTesseraIncrementale_RollBack ask
    ''' DB_connessione again on each call instead.
    ''' </summary>
    Private connectionString As String = DB_connessione.GetConnectionString()
    ''' <summary>
    ''' Set to idDoc at the start of every CalcolaPuntiEVendite call.
    ''' </summary>
    Dim idDocumento As Integer
    Private _GestFidelityCard As Boolean

    Public Property GestFidelityCard As Boolean
        Get
            ' The getter reloads the value from the chkTesseraPunti entry on every read, so a
            ' value written through the setter is replaced at the next Get.
            _GestFidelityCard = Mod_CreaFileConfig._VisStatoCheckBox("chkTesseraPunti", "")
            Return _GestFidelityCard
        End Get
        Set(ByVal value As Boolean)
            ' The stored value lasts only until the next read of the property.
            _GestFidelityCard = value
        End Set
    End Property


    ''' <summary>
    ''' Funzione - Calcola punti come somma settoriale e aggiorna punti anagrafica
    ''' COME UTILIZZARE: dim resultCount as integer = Fidoman.CalcTotaliPuntiPerClienteFunction(idCliente)
    ''' </summary>
    ''' <param name="idCliente">ID del cliente.</param>
    ''' <returns>Punti aggiornati anagrafica.</returns>
    Public Function CalcTotaliPuntiPerClienteFunction(ByVal idCliente As Integer) As Integer
        ' Any exception from the queries below shows an error box and returns 0, the same value
        ' returned for a customer with no points.
        Try
            Dim TotPunti As Decimal
            ' An id of 0 leaves the function before any query, returning the Integer default of 0
            ' and leaving ANAGRAFICA untouched.
            If idCliente = 0 Then
                Exit Function
            End If

            ''Ricerco importo punti
            Dim ImportoPerPunto As Decimal = cl._sqlScalar_dec("SELECT ImportoPerPunto FROM TAB_PARAMETRI")

            ''Ricerco importo punti per premio
            Dim NumPuntiPerPremio As Integer = cl._sqlScalar_int("SELECT NumPuntiPerPremio FROM TAB_PARAMETRI", Nothing)

            Dim ImportoDaRiscattare As Decimal = cl._sqlScalar_dec("SELECT ImportoDaRiscattare FROM TAB_PARAMETRI")

            'cerco punti dalla tabella puntitessera filtrati per singolo cliente
            Dim strSommaPuntiTessera = "Select SUM(TotPunti) As SommaPunti  From TabPuntiTessera " & _
          "Group By IDAnagrafica " & _
          String.Format("HAVING(IDAnagrafica = {0}) And (SUM(TotPunti) Is Not NULL)", idCliente)

            ' Grouping by IDAnagrafica with HAVING keeps only this customer's group, and only when
            ' its sum is not null, so a customer with no TabPuntiTessera rows produces no result
            ' row.
            TotPunti = cl._sqlScalar_int(strSommaPuntiTessera, Nothing)

            ''aggiungio i punti al Cliente
            Dim myUpdate As String = String.Format("UPDATE ANAGRAFICA SET TotPunti = {0} WHERE IDAnagrafica = {1}", TotPunti, idCliente)
            ' The customer's TotPunti is overwritten with the recomputed sum of all rows, manual
            ' rows from Add_Remove_Point included, rather than incremented as CalcolaPuntiEVendite
            ' does.
            cl.UpdateQuery(myUpdate, Nothing)

            'ricerco credito disponibile
            'dividi il totPunti per il punteggio per premio:  int(5/2) = 2 premi 
            Dim NumeroPremi As Integer = 0
            ' When NumPuntiPerPremio is 0 the division is skipped, NumeroPremi stays 0 and the
            ' stored credit becomes 0.
            If NumPuntiPerPremio <> 0 Then
                ' Only whole prizes count: with 125 points and 50 points per prize, 125 / 50 = 2.5
                ' floors to 2.
                NumeroPremi = Math.Floor(TotPunti / NumPuntiPerPremio)
            End If

            Dim CreditoDisponibile As Decimal
            ' Continuing the example, 2 prizes at an ImportoDaRiscattare of 5 give a credit of 10.
            CreditoDisponibile = NumeroPremi * ImportoDaRiscattare  'numeroPremi  moltiplicato euro da riscattare

            ' The credit is written after TotPunti, so if this update throws, the new point total
            ' is already stored and the function returns 0 from the Catch.
            cl._sql_comando(String.Format("UPDATE ANAGRAFICA SET TotCreditoRaggiunto = {0} WHERE IDAnagrafica = {1}", CreditoDisponibile, idCliente), "")

            ' The returned value is the recomputed sum, the same number just written to
            ' ANAGRAFICA.TotPunti.
            Return CInt(TotPunti)

        Catch ex As Exception
            MessageBox.Show("Errore durante l'aggiornamento dei punti fedeltà " & vbCrLf & "Messaggio originale: " & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Calcola e registra i punti fedeltà e altri valori correlati per un documento specifico.
    '''  COME UTILIZZARE: CalcolaPuntiEVendite(122,5565,"Descrizione")
    ''' </summary>
    ''' <param name="idDoc">ID del documento.</param>
    ''' <param name="idAnagrafica">ID del cliente associato al documento.</param>
    ''' <param name="descrizione">Descrizione o tipo documento.</param>
    ''' <remarks>
    ''' Questo metodo esegue le seguenti operazioni:
    ''' - Recupera l'importo totale del documento.
    ''' - Recupera l'ID del cliente associato.
    ''' - Ottiene i parametri di configurazione utili.
    ''' - Calcola i punti da assegnare.
    ''' - Verifica se il documento è già registrato e procede con l'inserimento o l'aggiornamento.
    ''' - Aggiorna il totale dei punti del cliente e il credito disponibile.
    ''' </remarks>
    Public Sub CalcolaPuntiEVendite(ByVal idDoc As Integer, ByVal idAnagrafica As Integer, ByVal descrizione As String)
        ' dichiaro variabile globale 
        idDocumento = idDoc

        ' One connection serves every SqlCommand built in this method; the TAB_PARAMETRI reads and
        ' the duplicate count run through separate helper calls.
        Using connection As New SqlConnection(connectionString)
            connection.Open()

            ' Ottengo il totale vendite del documento
            Dim queryTotale As String = "SELECT TotaleIvato FROM TabDocumenti WHERE IDDocumento = @IDDocumento"
            ' Stays 0 when the document does not exist or its TotaleIvato is null, which later
            ' yields 0 points.
            Dim totaleVendite As Decimal = 0
            Using command As New SqlCommand(queryTotale, connection)
                command.Parameters.AddWithValue("@IDDocumento", idDoc)
                Dim result As Object = command.ExecuteScalar()
                ' ExecuteScalar returns Nothing when no row matches and DBNull.Value when the
                ' column is null; both leave the default in place.
                If result IsNot DBNull.Value AndAlso result IsNot Nothing Then
                    totaleVendite = Convert.ToDecimal(result)
                End If
            End Using

            ' Ottengo ID cliente associato al documento
            Dim queryCliente As String = "SELECT IDAnagrafica FROM TabDocumenti WHERE IDDocumento = @IDDocumento"
            ' Remains 0 for a missing document or a null IDAnagrafica; the ANAGRAFICA reads and
            ' updates below then run against IDAnagrafica 0.
            Dim IdCliente As Integer = 0
            Using command As New SqlCommand(queryCliente, connection)
                command.Parameters.AddWithValue("@IDDocumento", idDoc)
                Dim result As Object = command.ExecuteScalar()
                If result IsNot DBNull.Value AndAlso result IsNot Nothing Then
                    IdCliente = Convert.ToInt32(result)
                End If
            End Using

            ' Recupera l'importo per punto.
            Dim ImportoPerPunto As Decimal = cl._sqlScalar_dec("SELECT ImportoPerPunto FROM TAB_PARAMETRI")
            ' Ricerco importo punti per premio
            Dim NumPuntiPerPremio As Integer = cl._sqlScalar_int("SELECT NumPuntiPerPremio FROM TAB_PARAMETRI", Nothing)


            ' Both parameters are used as divisors further down, for points per amount and for
            ' points per prize. The method therefore stops here, before writing any row, when
            ' either one is 0.
            If ImportoPerPunto = 0 Or NumPuntiPerPremio = 0 Then
                Dim ImportoDaControllare As String = ""
                Dim NumeroPuntiPerPremioDefinirti As String = ""

                If ImportoPerPunto = 0 Then
                    ImportoDaControllare = "- Importo per punto"
                End If

                If NumPuntiPerPremio = 0 Then
                    NumeroPuntiPerPremioDefinirti = "- Punti per premio"
                End If


                ' Each missing parameter gets its own line, and a parameter that is defined leaves
                ' an empty line in the message.
                MessageBox.Show("Attenzione parametri non definiti nelle impostazioni principali per la gestione della Fidelity Card:" & vbCrLf &
                                ImportoDaControllare & vbCrLf &
                                NumeroPuntiPerPremioDefinirti,
                                "Attenzione",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
                Exit Sub

            End If

            ' Calcolo dei punti
            Dim Punteggio As Integer = Math.Floor(totaleVendite / ImportoPerPunto)

            ' Verifica se il DocID è già stato registrato nella tabella TabPuntiTessera
            Dim queryCheckDoc As String = String.Format("SELECT COUNT(*) AS cnt FROM TabPuntiTessera WHERE IDDocumento = {0}", idDoc)
            Dim querySommaDoc As String = String.Format("SELECT ISNULL(SUM(TotPunti), 0) FROM TabPuntiTessera WHERE IDDocumento = {0}", idDoc)
            Dim puntiPrecedenti As Integer = cl._sqlScalar_int(querySommaDoc, Nothing)

            ' A count of 0 means this document has no points row yet, so one is inserted.
            ' Otherwise only the document's first row is rewritten with the fresh values, so
            ' recomputing a document replaces its points instead of adding a second row, and the
            ' later rows Add_Remove_Point adds for a redemption keep their own points.
            If cl._sqlScalar_int(queryCheckDoc, Nothing) = 0 Then
                ' The points row stores the idAnagrafica argument, whereas the ANAGRAFICA totals
                ' below are updated for IdCliente read from the document.
                Dim queryInsert As String = "INSERT INTO TabPuntiTessera ([IDDocumento],[IDAnagrafica],[TotPunti],[Descrizione],[ImportoDoc]) VALUES (@IDDocumento,@IDAnagrafica,@TotPunti,@Descrizione,@ImportoDoc)"
                Using command As New SqlCommand(queryInsert, connection)
                    command.Parameters.AddWithValue("@IDDocumento", idDoc)
                    command.Parameters.AddWithValue("@IDAnagrafica", idAnagrafica)
                    command.Parameters.AddWithValue("@Descrizione", descrizione)
                    command.Parameters.AddWithValue("@TotPunti", Punteggio)
                    command.Parameters.AddWithValue("@ImportoDoc", totaleVendite)
                    command.ExecuteNonQuery()
                End Using
            Else
                ' IDDocumento appears both in SET and in WHERE with the same value, so the matched
                ' row keeps its document id.
                Dim queryUpdate As String = "UPDATE TabPuntiTessera SET IDDocumento = @IDDocumento, IDAnagrafica = @IDAnagrafica, Descrizione = @Descrizione, TotPunti = @TotPunti, ImportoDoc = @ImportoDoc WHERE IdPunti = (SELECT MIN(IdPunti) FROM TabPuntiTessera WHERE IDDocumento = @IDDocumento)"
                Using command As New SqlCommand(queryUpdate, connection)
                    command.Parameters.AddWithValue("@IDDocumento", idDoc)
                    command.Parameters.AddWithValue("@IDAnagrafica", idAnagrafica)
                    command.Parameters.AddWithValue("@Descrizione", descrizione)
                    command.Parameters.AddWithValue("@TotPunti", Punteggio)
                    command.Parameters.AddWithValue("@ImportoDoc", totaleVendite)
                    command.ExecuteNonQuery()
                End Using
            End If

            ' Ottiengo il totale dei punti dell'anagrafica
            Dim queryPunti As String = "SELECT TotPunti FROM ANAGRAFICA WHERE IDAnagrafica = @IDAnagrafica"
            ' Starts from the total already stored for the document's customer; a null or missing
            ' value counts as 0.
            Dim totPunti As Integer = 0
            Using command As New SqlCommand(queryPunti, connection)
                command.Parameters.AddWithValue("@IDAnagrafica", IdCliente)
                Dim result As Object = command.ExecuteScalar()
                If result IsNot DBNull.Value AndAlso result IsNot Nothing Then
                    totPunti = Convert.ToInt32(result)
                End If
            End Using

            ' Aggiorno il totale punti con la variazione dei punti del documento.
            Dim puntiAttuali As Integer = cl._sqlScalar_int(querySommaDoc, Nothing)
            totPunti += puntiAttuali - puntiPrecedenti

            ' Aggiorna il totale punti
            Dim queryUpdate2 As String = "UPDATE ANAGRAFICA SET TotPunti = @TotPunti WHERE IDAnagrafica = @IDAnagrafica"
            ' Only the change in the document's points is added to the stored total; for example,
            ' a stored 40 plus 4 new points saves 44, and recomputing the same 4 points saves 44.
            Using command As New SqlCommand(queryUpdate2, connection)
                command.Parameters.AddWithValue("@TotPunti", totPunti)
                command.Parameters.AddWithValue("@IDAnagrafica", IdCliente)
                command.ExecuteNonQuery()
            End Using


            ' Ricerco numero premi disponibili (PUNTI FEDELTA)
            Dim PuntiDisponibili As Integer = Math.Floor(totPunti / NumPuntiPerPremio)   ' parametro numpunti per premio

            ' Ricerco importo da riscattare
            Dim ImportoDaRiscattare As Decimal = cl._sqlScalar_dec("SELECT ImportoDaRiscattare FROM TAB_PARAMETRI")
            ' With 44 points and 20 points per prize, Math.Floor(44 / 20) gives 2 prizes, and at
            ' an ImportoDaRiscattare of 5 the credit is 10. NumPuntiPerPremio cannot be 0 here
            ' because of the earlier guard.
            Dim CreditoDisponibile As Decimal = PuntiDisponibili * ImportoDaRiscattare  'numeroPremi  moltiplicato euro da riscattare

            ' Aggiorno credito raggiunto
            Dim queryUpdate3 As String = "UPDATE ANAGRAFICA SET TotCreditoRaggiunto = @TotCreditoRaggiunto WHERE IDAnagrafica = @IDAnagrafica"
            ' The credit overwrites TotCreditoRaggiunto rather than adding to it, since it is
            ' derived from the whole point total.
            Using command As New SqlCommand(queryUpdate3, connection)
                command.Parameters.AddWithValue("@TotCreditoRaggiunto", CreditoDisponibile)
                command.Parameters.AddWithValue("@IDAnagrafica", IdCliente)
                command.ExecuteNonQuery()
            End Using

        End Using
    End Sub


    ''' <summary>
    ''' Aggiunta manuale punti in puntiTessera
    ''' COME UTILIZZARE: Call Add_Remove_Point(descrizione,punti, idAnagrafica, idDoc)
    ''' </summary>
    ''' <param name="descrizione"></param>
    ''' <param name="intPunti"></param>
    ''' <param name="intIDAnagrafica"></param>
    ''' <param name="intIDDoc"></param>

    Public Sub Add_Remove_Point(ByVal descrizione As String, ByVal intPunti As Integer, ByVal intIDAnagrafica As Integer, ByVal intIDDoc As Integer)

        ' Opens its own connection and only inserts into TabPuntiTessera. ANAGRAFICA totals change
        ' only when CalcTotaliPuntiPerClienteFunction later sums the rows.
        Using connection As New SqlConnection(DB_connessione.GetConnectionString())
            connection.Open()

            ' The document total is stored with the manual row as ImportoDoc; the points come from
            ' intPunti and are not derived from it.
            Dim TotaleVendite As Decimal = cl._sqlScalar_dec("SELECT TotaleIvato FROM TabDocumenti " &
                 String.Format("WHERE IDDocumento = {0}", intIDDoc))

            ' Insert new record
            Dim queryInsert As String = "INSERT INTO TabPuntiTessera ([IDDocumento],[IDAnagrafica],[TotPunti],[Descrizione],[ImportoDoc]) VALUES (@IDDocumento,@IDAnagrafica,@TotPunti,@Descrizione,@ImportoDoc)"
            ' Always inserts, with no check for an existing row, so several manual rows can share
            ' one IDDocumento; a later CalcolaPuntiEVendite for that document rewrites only the
            ' document's first row. intPunti is stored with its sign as given.
            Using command As New SqlCommand(queryInsert, connection)
                command.Parameters.AddWithValue("@IDDocumento", intIDDoc)
                command.Parameters.AddWithValue("@IDAnagrafica", intIDAnagrafica)
                command.Parameters.AddWithValue("@Descrizione", descrizione)
                command.Parameters.AddWithValue("@TotPunti", intPunti)
                command.Parameters.AddWithValue("@ImportoDoc", TotaleVendite)
                command.ExecuteNonQuery()
            End Using

        End Using
    End Sub

    ''' <summary>
    ''' Genera un codice alfanumerico incrementale per la tessera fedeltà.
    ''' </summary>
    ''' <param name="clienteID">Identificatore univoco del cliente.</param>
    ''' <param name="Registra">Indica se salvare il codice generato nella tabella ANAGRAFICA.</param>
    ''' <returns>Il codice alfanumerico generato.</returns>
    ''' <remarks>
    ''' <para>
    ''' <b>Nota:</b> Questo metodo utilizza transazioni per garantire l'integrità dei dati.
    ''' </para>
    ''' <example>
    ''' Esempio di utilizzo:
    ''' <code>
    ''' Dim tesseraNuova As String = GeneraCodiceTesseraIncrementale_RollBack(123, True)
    ''' </code>
    ''' </example>
    ''' </remarks>
    Public Function GeneraCodiceTesseraIncrementale_RollBack(clienteID As Integer, Registra As Boolean)
        Dim nuovoCodice As String = ""

        ' Intestazione del codice
        Dim intestazione As String = "A"

        ' Impostazione del numero incrementale base
        Dim incremento As Integer = 0

        ' Reading the current maximum and writing the new code share one transaction, so an error
        ' in either step undoes the update.
        Using connection As New SqlConnection(DB_connessione.GetConnectionString())
            connection.Open()

            ' Si utilizza una transazione per garantire l'integrità dei dati
            Using transaction As SqlTransaction = connection.BeginTransaction()
                Try
                    ' Query per ottenere il numero di codice incrementato
                    Dim queryMaxCode As String = "SELECT MAX(CodTesseraPunti) FROM ANAGRAFICA WHERE CodTesseraPunti LIKE 'A%'"
                    ' The command must carry the open transaction, because SqlClient refuses to
                    ' run a command on a connection with a pending local transaction unless the
                    ' command is enlisted in it.
                    Using command As SqlCommand = New SqlCommand(queryMaxCode, connection, transaction)
                        Dim result As Object = command.ExecuteScalar()
                        ' MAX over no matching rows returns NULL, so the first code generated is
                        ' A0000001.
                        If result IsNot DBNull.Value Then
                            Dim lastCode As String = result.ToString()
                            ' The letter prefix is dropped and the rest is parsed: A0000042 gives
                            ' 42, so the next code is A0000043. A suffix that is not a whole
                            ' number throws and ends in the rollback branch.
                            Dim lastNumber As Integer = Convert.ToInt32(lastCode.Substring(1)) ' Estrae il numero dal codice
                            incremento = lastNumber + 1
                        Else
                            ' Se non ci sono codici precedenti, inizia da 1
                            incremento = 1
                        End If

                        ' Combina l'intestazione con l'incremento formattato per una lunghezza fissa
                        nuovoCodice = intestazione & incremento.ToString("D7") ' "D7" assicura che il numero sia formattato con almeno 7 cifre
                    End Using


                    If Registra = False Or clienteID <> 0 Then
                        ' Query per aggiornare la tessera fedeltà del cliente
                        Dim queryUpdate As String = "UPDATE ANAGRAFICA SET CodTesseraPunti = @CodTesseraPunti WHERE IDAnagrafica = @IDAnagrafica"
                        Using command As New SqlCommand(queryUpdate, connection, transaction)
                            command.Parameters.AddWithValue("@CodTesseraPunti", nuovoCodice)
                            command.Parameters.AddWithValue("@IDAnagrafica", clienteID)
                            command.ExecuteNonQuery()
                        End Using
                    End If

                    ' Commit della transazione se tutto va a buon fine
                    transaction.Commit()
                Catch ex As Exception
                    ' In caso di errore, rollback della transazione
                    transaction.Rollback()
                    ' The user sees the error, and the caller receives an empty string instead of
                    ' a code.
                    MessageBox.Show("Errore durante la generazione del codice." & vbCrLf & ex.Message.ToString)
                    Return ""
                End Try
            End Using
        End Using

        ' Reached only after Commit has succeeded.
        Return nuovoCodice

    End Function

End Class
