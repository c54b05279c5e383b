Imports System.Data.SqlClient

Partial Public Class Form_Documenti
    Inherits Form

    ''' <summary>
    ''' Records the transport sheet tied to a sales document in the Tab_SkTrasporto table, either as
    ''' a new row or as an update of the row already stored for that document.
    ''' SQL_RegistraSkTrasporto and SQL_ModificaSkTrasporto follow the same steps. Each copies the
    ''' form's text boxes into local strings, keeping the trimmed text when
    ''' VerificaLunghezzaNulla.Len2 reports a non-zero length and an empty string otherwise. Each
    ''' then binds those locals to named parameters and runs one statement on a short-lived
    ''' SqlConnection from DB_connessione.GetConnectionString(). The insert writes nothing unless a
    ''' carrier name or a plate is present, while the update always runs and matches rows by
    ''' IDDocumento. The two methods share no state besides the form controls they read, so which
    ''' one runs depends on the caller.
    ''' </summary>
    Sub SQL_RegistraSkTrasporto()

        ' One local per saved column. Each is filled from exactly one form control and bound to
        ' exactly one SQL parameter, so adding a column means adding a local here, a read block, a
        ' column in the INSERT list and an AddWithValue call.
        Dim vIDDoc As Integer
        Dim vStampaSkTrasporto As Boolean
        Dim vVettore As String
        Dim vIndVettore As String
        Dim vComuneVettore As String
        Dim vCapVettore As String
        Dim vProvVettore As String
        Dim vPIvaVettore As String
        Dim vTelVettore As String
        Dim vTargaVeicoloVettore As String

        ' The principal, loader, owner, compiler and place locals are only assigned inside the
        ' Else branch below, and they are only read there as well.
        Dim vRagSocCommittente As String
        Dim vIndCommittente As String
        Dim vComuneCommittente As String
        Dim vCapCommittente As String
        Dim vProvCommittente As String
        Dim vPIvaCommittente As String
        Dim vTelCommittente As String

        Dim vRagSocCaricatore As String
        Dim vIndCaricatore As String
        Dim vComuneCaricatore As String
        Dim vCapCaricatore As String
        Dim vProvCaricatore As String
        Dim vPivaCaricatore As String
        Dim vTelCaricatore As String

        Dim vRagSocProprietario As String
        Dim vIndProprietario As String
        Dim vComuneProprietario As String
        Dim vCapProprietario As String
        Dim vProvProprietario As String
        Dim vPivaProprietario As String
        Dim vTelProprietario As String

        Dim vNominativoCompilatore As String

        Dim vIndLuogoCarico As String
        Dim vComuneLuogoCarico As String
        Dim vProvLuogoCarico As String
        Dim vCapLuogoCarico As String

        Dim vIndLuogoScarico As String
        Dim vComuneLuogoScarico As String
        Dim vProvLuogoScarico As String
        Dim vCapLuogoScarico As String


        ' When txtIDDoc is judged empty the sheet is stored with IDDocumento 0. Otherwise
        ' Convert.ToInt32 parses the text. Text such as "12a" throws FormatException, and
        ' "3000000000" throws OverflowException, because it exceeds Int32. Either exception leaves
        ' the method before any connection is opened, so nothing is written.
        If VerificaLunghezzaNulla.Len2(txtIDDoc.Text) = 0 Then
            vIDDoc = 0

        Else
            vIDDoc = Convert.ToInt32(txtIDDoc.Text)
        End If

        ' The checkbox state is kept as a Boolean, and AddWithValue later binds it as a bit value
        ' for StampaSk.
        vStampaSkTrasporto = opzStampaSchedaTrasporto.Checked

        ' Every field follows this pattern. When Len2 reports zero the value becomes an empty
        ' string, never Nothing, so each parameter gets a string. Otherwise Trim removes leading
        ' and trailing spaces, so "  Rossi  " is stored as "Rossi".
        If VerificaLunghezzaNulla.Len2(txtVettore.Text) = 0 Then
            vVettore = ""

        Else
            vVettore = Trim(txtVettore.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtIndirizzoVettore.Text) = 0 Then
            vIndVettore = ""

        Else
            vIndVettore = Trim(txtIndirizzoVettore.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtComuneVettore.Text) = 0 Then
            vComuneVettore = ""

        Else
            vComuneVettore = Trim(txtComuneVettore.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtCapVettore.Text) = 0 Then
            vCapVettore = ""

        Else
            vCapVettore = Trim(txtCapVettore.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtProvinciaVettore.Text) = 0 Then
            vProvVettore = ""

        Else
            vProvVettore = Trim(txtProvinciaVettore.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtPivaVettore.Text) = 0 Then
            vPIvaVettore = ""

        Else
            vPIvaVettore = Trim(txtPivaVettore.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtTelVettore.Text) = 0 Then
            vTelVettore = ""

        Else
            vTelVettore = Trim(txtTelVettore.Text)
        End If

        ' The plate has to be read before the check below, because that check looks at both the
        ' carrier name and the plate.
        If VerificaLunghezzaNulla.Len2(txtTargaVeicoloVettore.Text) = 0 Then
            vTargaVeicoloVettore = ""

        Else
            vTargaVeicoloVettore = Trim(txtTargaVeicoloVettore.Text)
        End If

        ' This is the only guard on saving. If both the carrier name and the plate are judged
        ' empty, the method reads nothing more and writes nothing. For example, a blank carrier
        ' name with plate "AB123CD" fails the first test, so the Else branch runs and one row is
        ' inserted. VB's And evaluates both calls, which is harmless here because Len2 only
        ' receives strings.
        If VerificaLunghezzaNulla.Len2(vVettore) = 0 And VerificaLunghezzaNulla.Len2(vTargaVeicoloVettore) = 0 Then


        Else

            ' The principal fields are read only when a sheet is actually going to be saved. They
            ' use the same empty-or-trimmed rule as the carrier fields.
            If VerificaLunghezzaNulla.Len2(txtRagSocCommittente.Text) = 0 Then
                vRagSocCommittente = ""

            Else
                vRagSocCommittente = Trim(txtRagSocCommittente.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtIndirizzoCommittente.Text) = 0 Then
                vIndCommittente = ""

            Else
                vIndCommittente = Trim(txtIndirizzoCommittente.Text)
            End If

            ' The control is named txtCOmuneCommittente, with a capital O, and it must be
            ' referenced under exactly that name.
            If VerificaLunghezzaNulla.Len2(txtCOmuneCommittente.Text) = 0 Then
                vComuneCommittente = ""

            Else
                vComuneCommittente = Trim(txtCOmuneCommittente.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtCapCommittente.Text) = 0 Then
                vCapCommittente = ""

            Else
                vCapCommittente = Trim(txtCapCommittente.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtProvCommittente.Text) = 0 Then
                vProvCommittente = ""

            Else
                vProvCommittente = Trim(txtProvCommittente.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtPivaCommittente.Text) = 0 Then
                vPIvaCommittente = ""

            Else
                vPIvaCommittente = Trim(txtPivaCommittente.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtTelCommittente.Text) = 0 Then
                vTelCommittente = ""

            Else
                vTelCommittente = Trim(txtTelCommittente.Text)
            End If


            ' The loader block holds the company name, address, town, postcode, province, VAT
            ' number and phone, in the same order as the other party blocks.
            If VerificaLunghezzaNulla.Len2(txtRagSocCaricatore.Text) = 0 Then
                vRagSocCaricatore = ""

            Else
                vRagSocCaricatore = Trim(txtRagSocCaricatore.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtIndirizzoCaricatore.Text) = 0 Then
                vIndCaricatore = ""

            Else
                vIndCaricatore = Trim(txtIndirizzoCaricatore.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtComuneCaricatore.Text) = 0 Then
                vComuneCaricatore = ""

            Else
                vComuneCaricatore = Trim(txtComuneCaricatore.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtCapCaricatore.Text) = 0 Then
                vCapCaricatore = ""

            Else
                vCapCaricatore = Trim(txtCapCaricatore.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtProvCaricatore.Text) = 0 Then
                vProvCaricatore = ""

            Else
                vProvCaricatore = Trim(txtProvCaricatore.Text)
            End If


            If VerificaLunghezzaNulla.Len2(txtPivaCaricatore.Text) = 0 Then
                vPivaCaricatore = ""

            Else
                vPivaCaricatore = Trim(txtPivaCaricatore.Text)
            End If


            If VerificaLunghezzaNulla.Len2(txtTelCaricatore.Text) = 0 Then
                vTelCaricatore = ""

            Else
                vTelCaricatore = Trim(txtTelCaricatore.Text)
            End If


            ' The owner block uses the same seven fields and the same empty-or-trimmed rule.
            If VerificaLunghezzaNulla.Len2(txtRagSocProprietario.Text) = 0 Then
                vRagSocProprietario = ""

            Else
                vRagSocProprietario = Trim(txtRagSocProprietario.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtIndirizzoProprietario.Text) = 0 Then
                vIndProprietario = ""

            Else
                vIndProprietario = Trim(txtIndirizzoProprietario.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtComuneProprietario.Text) = 0 Then
                vComuneProprietario = ""

            Else
                vComuneProprietario = Trim(txtComuneProprietario.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtCapProprietario.Text) = 0 Then
                vCapProprietario = ""

            Else
                vCapProprietario = Trim(txtCapProprietario.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtProvProprietario.Text) = 0 Then
                vProvProprietario = ""

            Else
                vProvProprietario = Trim(txtProvProprietario.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtPivaProprietario.Text) = 0 Then
                vPivaProprietario = ""

            Else
                vPivaProprietario = Trim(txtPivaProprietario.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtTelProprietario.Text) = 0 Then
                vTelProprietario = ""

            Else
                vTelProprietario = Trim(txtTelProprietario.Text)
            End If

            ' The compiler is stored as a single name field with no address data.
            If VerificaLunghezzaNulla.Len2(txtNominativoCompilatore.Text) = 0 Then
                vNominativoCompilatore = ""

            Else
                vNominativoCompilatore = Trim(txtNominativoCompilatore.Text)
            End If

            ' The loading place is read as address, town, province, postcode. The INSERT lists
            ' postcode before province, but parameters bind by name, so the order in which they
            ' are read does not matter.
            If VerificaLunghezzaNulla.Len2(txtIndirizzoLuogoCarico.Text) = 0 Then
                vIndLuogoCarico = ""

            Else
                vIndLuogoCarico = Trim(txtIndirizzoLuogoCarico.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtComuneLuogoCarico.Text) = 0 Then
                vComuneLuogoCarico = ""

            Else
                vComuneLuogoCarico = Trim(txtComuneLuogoCarico.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtProvLuogoCarico.Text) = 0 Then
                vProvLuogoCarico = ""

            Else
                vProvLuogoCarico = Trim(txtProvLuogoCarico.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtCapLuogoCarico.Text) = 0 Then
                vCapLuogoCarico = ""

            Else
                vCapLuogoCarico = Trim(txtCapLuogoCarico.Text)
            End If


            ' The unloading place uses the same four fields as the loading place, and they are
            ' bound the same way by name.
            If VerificaLunghezzaNulla.Len2(txtIndirizzoLuogoScarico.Text) = 0 Then
                vIndLuogoScarico = ""

            Else
                vIndLuogoScarico = Trim(txtIndirizzoLuogoScarico.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtComuneLuogoScarico.Text) = 0 Then
                vComuneLuogoScarico = ""

            Else
                vComuneLuogoScarico = Trim(txtComuneLuogoScarico.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtProvLuogoScarico.Text) = 0 Then
                vProvLuogoScarico = ""

            Else
                vProvLuogoScarico = Trim(txtProvLuogoScarico.Text)
            End If

            If VerificaLunghezzaNulla.Len2(txtCapLuogoScarico.Text) = 0 Then
                vCapLuogoScarico = ""

            Else
                vCapLuogoScarico = Trim(txtCapLuogoScarico.Text)
            End If


            '***************************************************************************************
            Dim var_SQL_ADD As String = "INSERT INTO Tab_SkTrasporto " &
    "([IDDocumento],[StampaSk],[RagSocVettore],[IndirizzoVettore],[ComuneVettore],[CapVettore],[PrVettore],[PivaVettore], " &
    "[TelVettore],[RagSocCommittente],[IndirizzoCommittente],[ComuneCommittente],[CapCommittente],[PrCommittente],[PivaCommittente], " &
    "[TelCommittente],[RagSocCaricatore],[IndirizzoCaricatore],[ComuneCaricatore],[CapCaricatore],[PrCaricatore],[PivaCaricatore], " &
    "[TelCaricatore],[RagSocProprietario],[IndirizzoProprietario],[ComuneProprietario],[CapProprietario],[PrProprietario],[PivaProprietario], " &
    "[TelProprietario],[NominativoCompilatore],[IndirizzoLuogocarico],[ComuneLuogoCarico],[CapLuogoCarico],[PrLuogocarico], " &
    "[IndirizzoLuogoScarico],[ComuneLuogoScarico],[CapLuogoScarico],[PrLuogoScarico], " &
    "[TargaVettore]) " &
"VALUES (@IDDocumento, @StampaSk, @RagSocVettore, @IndirizzoVettore, @ComuneVettore, @CapVettore, @PrVettore, @PivaVettore, @TelVettore, @RagSocCommittente, @IndirizzoCommittente, @ComuneCommittente, @CapCommittente, @PrCommittente, @PivaCommittente, @TelCommittente, @RagSocCaricatore, @IndirizzoCaricatore, @ComuneCaricatore, @CapCaricatore, @PrCaricatore, @PivaCaricatore, @TelCaricatore, @RagSocProprietario, @IndirizzoProprietario, @ComuneProprietario, @CapProprietario, @PrProprietario, @PivaProprietario, @TelProprietario, @NominativoCompilatore, @IndirizzoLuogocarico, @ComuneLuogoCarico, @CapLuogoCarico, @PrLuogocarico, @IndirizzoLuogoScarico, @ComuneLuogoScarico, @CapLuogoScarico, @PrLuogoScarico, @TargaVettore) "


            ' A new connection is created for each call. Using disposes it when the block ends,
            ' including when Open or ExecuteNonQuery throws, and the exception then propagates to
            ' the caller.
            Using conn As New SqlConnection(DB_connessione.GetConnectionString())
                ' The INSERT names 40 columns and 40 @placeholders. Each placeholder below must be
                ' added exactly once, under the same name, or SQL Server rejects the statement
                ' because a parameter has not been supplied.
                Dim command As New SqlCommand(var_SQL_ADD, conn)

                ' AddWithValue infers the SQL type from the .NET value: Integer becomes int,
                ' Boolean becomes bit, and String becomes nvarchar sized to the text. The empty
                ' strings set above are therefore sent as empty strings, not as NULL.
                command.Parameters.AddWithValue("@IDDocumento", vIDDoc)
                command.Parameters.AddWithValue("@StampaSk", vStampaSkTrasporto)
                ' RagSocVettore is bound to vVettore, the carrier name that the guard above
                ' tested.
                command.Parameters.AddWithValue("@RagSocVettore", vVettore)
                command.Parameters.AddWithValue("@IndirizzoVettore", vIndVettore)
                command.Parameters.AddWithValue("@ComuneVettore", vComuneVettore)
                command.Parameters.AddWithValue("@CapVettore", vCapVettore)
                command.Parameters.AddWithValue("@PrVettore", vProvVettore)
                command.Parameters.AddWithValue("@PivaVettore", vPIvaVettore)
                command.Parameters.AddWithValue("@TelVettore", vTelVettore)

                ' These are the principal parameters. Their names mirror the column names, so
                ' @PrCommittente carries the province local vProvCommittente.
                command.Parameters.AddWithValue("@RagSocCommittente", vRagSocCommittente)
                command.Parameters.AddWithValue("@IndirizzoCommittente", vIndCommittente)
                command.Parameters.AddWithValue("@ComuneCommittente", vComuneCommittente)
                command.Parameters.AddWithValue("@CapCommittente", vCapCommittente)
                command.Parameters.AddWithValue("@PrCommittente", vProvCommittente)
                command.Parameters.AddWithValue("@PivaCommittente", vPIvaCommittente)
                command.Parameters.AddWithValue("@TelCommittente", vTelCommittente)

                ' The loader parameters follow, with province again mapped to a Pr-prefixed
                ' column.
                command.Parameters.AddWithValue("@RagSocCaricatore", vRagSocCaricatore)
                command.Parameters.AddWithValue("@IndirizzoCaricatore", vIndCaricatore)
                command.Parameters.AddWithValue("@ComuneCaricatore", vComuneCaricatore)
                command.Parameters.AddWithValue("@CapCaricatore", vCapCaricatore)
                command.Parameters.AddWithValue("@PrCaricatore", vProvCaricatore)
                command.Parameters.AddWithValue("@PivaCaricatore", vPivaCaricatore)
                command.Parameters.AddWithValue("@TelCaricatore", vTelCaricatore)

                ' The owner parameters follow, bound in the same order as the other party blocks.
                command.Parameters.AddWithValue("@RagSocProprietario", vRagSocProprietario)
                command.Parameters.AddWithValue("@IndirizzoProprietario", vIndProprietario)
                command.Parameters.AddWithValue("@ComuneProprietario", vComuneProprietario)
                command.Parameters.AddWithValue("@CapProprietario", vCapProprietario)
                command.Parameters.AddWithValue("@PrProprietario", vProvProprietario)
                command.Parameters.AddWithValue("@PivaProprietario", vPivaProprietario)
                command.Parameters.AddWithValue("@TelProprietario", vTelProprietario)

                ' The compiler name and the loading-place fields are bound next.
                ' @IndirizzoLuogocarico and @PrLuogocarico use a lowercase c, which matches the
                ' placeholders in the INSERT text.
                command.Parameters.AddWithValue("@NominativoCompilatore", vNominativoCompilatore)
                command.Parameters.AddWithValue("@IndirizzoLuogocarico", vIndLuogoCarico)
                command.Parameters.AddWithValue("@ComuneLuogoCarico", vComuneLuogoCarico)
                command.Parameters.AddWithValue("@CapLuogoCarico", vCapLuogoCarico)
                command.Parameters.AddWithValue("@PrLuogocarico", vProvLuogoCarico)

                ' The unloading-place fields are bound here. Their placeholders come just before
                ' @TargaVettore, the last column in the INSERT.
                command.Parameters.AddWithValue("@IndirizzoLuogoScarico", vIndLuogoScarico)
                command.Parameters.AddWithValue("@ComuneLuogoScarico", vComuneLuogoScarico)
                command.Parameters.AddWithValue("@CapLuogoScarico", vCapLuogoScarico)
                command.Parameters.AddWithValue("@PrLuogoScarico", vProvLuogoScarico)
                ' The plate is added last, matching its position as the final column of the
                ' INSERT. SqlClient pairs parameters by name, though, not by position.
                command.Parameters.AddWithValue("@TargaVettore", vTargaVeicoloVettore)

                ' The connection is opened only after the command is fully built. ExecuteNonQuery
                ' returns the number of rows the INSERT affected, which is 1 when the single-row
                ' insert succeeds.
                conn.Open()
                Dim rowsAffected As Integer = command.ExecuteNonQuery()
                ' The count goes only to console output. The user sees nothing, and the method
                ' returns no value.
                Console.WriteLine("RowsAffected: {0}", rowsAffected)
                ' Close is called before End Using, and the Dispose from Using would also close
                ' the connection.
                conn.Close()

            End Using


        End If

    End Sub


    ''' <summary>
    ''' Rewrites the transport-sheet row of the current document with the form's values. It reads
    ''' the same controls by the same empty-or-trimmed rule, but it has no carrier-or-plate guard,
    ''' so every field is read and the UPDATE always runs. It never inserts: if no row has this
    ''' IDDocumento, nothing is written.
    ''' </summary>
    Sub SQL_ModificaSkTrasporto()

        ' These locals mirror those of SQL_RegistraSkTrasporto one for one, so a new column needs
        ' the same additions in both methods.
        Dim vIDDoc As Integer
        Dim vStampaSkTrasporto As Boolean
        Dim vVettore As String
        Dim vIndVettore As String
        Dim vComuneVettore As String
        Dim vCapVettore As String
        Dim vProvVettore As String
        Dim vPIvaVettore As String
        Dim vTelVettore As String
        Dim vTargaVeicoloVettore As String

        Dim vRagSocCommittente As String
        Dim vIndCommittente As String
        Dim vComuneCommittente As String
        Dim vCapCommittente As String
        Dim vProvCommittente As String
        Dim vPIvaCommittente As String
        Dim vTelCommittente As String

        Dim vRagSocCaricatore As String
        Dim vIndCaricatore As String
        Dim vComuneCaricatore As String
        Dim vCapCaricatore As String
        Dim vProvCaricatore As String
        Dim vPivaCaricatore As String
        Dim vTelCaricatore As String

        Dim vRagSocProprietario As String
        Dim vIndProprietario As String
        Dim vComuneProprietario As String
        Dim vCapProprietario As String
        Dim vProvProprietario As String
        Dim vPivaProprietario As String
        Dim vTelProprietario As String

        Dim vNominativoCompilatore As String

        Dim vIndLuogoCarico As String
        Dim vComuneLuogoCarico As String
        Dim vProvLuogoCarico As String
        Dim vCapLuogoCarico As String

        Dim vIndLuogoScarico As String
        Dim vComuneLuogoScarico As String
        Dim vProvLuogoScarico As String
        Dim vCapLuogoScarico As String


        ' vIDDoc both selects the row, through the WHERE clause, and is written back into
        ' IDDocumento. An empty txtIDDoc gives 0, so the row with IDDocumento 0 is targeted.
        ' Non-numeric or out-of-range text throws from Convert.ToInt32 before any connection is
        ' made.
        If VerificaLunghezzaNulla.Len2(txtIDDoc.Text) = 0 Then
            vIDDoc = 0

        Else
            vIDDoc = Convert.ToInt32(txtIDDoc.Text)
        End If

        ' The print option is stored on every update, whatever the other fields hold.
        vStampaSkTrasporto = opzStampaSchedaTrasporto.Checked

        If VerificaLunghezzaNulla.Len2(txtVettore.Text) = 0 Then
            vVettore = ""

        Else
            vVettore = Trim(txtVettore.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtIndirizzoVettore.Text) = 0 Then
            vIndVettore = ""

        Else
            vIndVettore = Trim(txtIndirizzoVettore.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtComuneVettore.Text) = 0 Then
            vComuneVettore = ""

        Else
            vComuneVettore = Trim(txtComuneVettore.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtCapVettore.Text) = 0 Then
            vCapVettore = ""

        Else
            vCapVettore = Trim(txtCapVettore.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtProvinciaVettore.Text) = 0 Then
            vProvVettore = ""

        Else
            vProvVettore = Trim(txtProvinciaVettore.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtPivaVettore.Text) = 0 Then
            vPIvaVettore = ""

        Else
            vPIvaVettore = Trim(txtPivaVettore.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtTelVettore.Text) = 0 Then
            vTelVettore = ""

        Else
            vTelVettore = Trim(txtTelVettore.Text)
        End If

        ' The plate is read here like any other field. No check on it or on the carrier name
        ' follows, so clearing both boxes stores empty strings in the existing row.
        If VerificaLunghezzaNulla.Len2(txtTargaVeicoloVettore.Text) = 0 Then
            vTargaVeicoloVettore = ""

        Else
            vTargaVeicoloVettore = Trim(txtTargaVeicoloVettore.Text)
        End If

        ' The principal fields are read unconditionally here, unlike in the insert path.
        If VerificaLunghezzaNulla.Len2(txtRagSocCommittente.Text) = 0 Then
            vRagSocCommittente = ""

        Else
            vRagSocCommittente = Trim(txtRagSocCommittente.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtIndirizzoCommittente.Text) = 0 Then
            vIndCommittente = ""

        Else
            vIndCommittente = Trim(txtIndirizzoCommittente.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtCOmuneCommittente.Text) = 0 Then
            vComuneCommittente = ""

        Else
            vComuneCommittente = Trim(txtCOmuneCommittente.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtCapCommittente.Text) = 0 Then
            vCapCommittente = ""

        Else
            vCapCommittente = Trim(txtCapCommittente.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtProvCommittente.Text) = 0 Then
            vProvCommittente = ""

        Else
            vProvCommittente = Trim(txtProvCommittente.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtPivaCommittente.Text) = 0 Then
            vPIvaCommittente = ""

        Else
            vPIvaCommittente = Trim(txtPivaCommittente.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtTelCommittente.Text) = 0 Then
            vTelCommittente = ""

        Else
            vTelCommittente = Trim(txtTelCommittente.Text)
        End If


        ' The loader block is read the same way as in the insert path.
        If VerificaLunghezzaNulla.Len2(txtRagSocCaricatore.Text) = 0 Then
            vRagSocCaricatore = ""

        Else
            vRagSocCaricatore = Trim(txtRagSocCaricatore.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtIndirizzoCaricatore.Text) = 0 Then
            vIndCaricatore = ""

        Else
            vIndCaricatore = Trim(txtIndirizzoCaricatore.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtComuneCaricatore.Text) = 0 Then
            vComuneCaricatore = ""

        Else
            vComuneCaricatore = Trim(txtComuneCaricatore.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtCapCaricatore.Text) = 0 Then
            vCapCaricatore = ""

        Else
            vCapCaricatore = Trim(txtCapCaricatore.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtProvCaricatore.Text) = 0 Then
            vProvCaricatore = ""

        Else
            vProvCaricatore = Trim(txtProvCaricatore.Text)
        End If


        If VerificaLunghezzaNulla.Len2(txtPivaCaricatore.Text) = 0 Then
            vPivaCaricatore = ""

        Else
            vPivaCaricatore = Trim(txtPivaCaricatore.Text)
        End If


        If VerificaLunghezzaNulla.Len2(txtTelCaricatore.Text) = 0 Then
            vTelCaricatore = ""

        Else
            vTelCaricatore = Trim(txtTelCaricatore.Text)
        End If


        ' The owner block is read the same way as in the insert path.
        If VerificaLunghezzaNulla.Len2(txtRagSocProprietario.Text) = 0 Then
            vRagSocProprietario = ""

        Else
            vRagSocProprietario = Trim(txtRagSocProprietario.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtIndirizzoProprietario.Text) = 0 Then
            vIndProprietario = ""

        Else
            vIndProprietario = Trim(txtIndirizzoProprietario.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtComuneProprietario.Text) = 0 Then
            vComuneProprietario = ""

        Else
            vComuneProprietario = Trim(txtComuneProprietario.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtCapProprietario.Text) = 0 Then
            vCapProprietario = ""

        Else
            vCapProprietario = Trim(txtCapProprietario.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtProvProprietario.Text) = 0 Then
            vProvProprietario = ""

        Else
            vProvProprietario = Trim(txtProvProprietario.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtPivaProprietario.Text) = 0 Then
            vPivaProprietario = ""

        Else
            vPivaProprietario = Trim(txtPivaProprietario.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtTelProprietario.Text) = 0 Then
            vTelProprietario = ""

        Else
            vTelProprietario = Trim(txtTelProprietario.Text)
        End If

        ' The compiler and place fields follow, and every one of them is overwritten on each
        ' update.
        If VerificaLunghezzaNulla.Len2(txtNominativoCompilatore.Text) = 0 Then
            vNominativoCompilatore = ""

        Else
            vNominativoCompilatore = Trim(txtNominativoCompilatore.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtIndirizzoLuogoCarico.Text) = 0 Then
            vIndLuogoCarico = ""

        Else
            vIndLuogoCarico = Trim(txtIndirizzoLuogoCarico.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtComuneLuogoCarico.Text) = 0 Then
            vComuneLuogoCarico = ""

        Else
            vComuneLuogoCarico = Trim(txtComuneLuogoCarico.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtProvLuogoCarico.Text) = 0 Then
            vProvLuogoCarico = ""

        Else
            vProvLuogoCarico = Trim(txtProvLuogoCarico.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtCapLuogoCarico.Text) = 0 Then
            vCapLuogoCarico = ""

        Else
            vCapLuogoCarico = Trim(txtCapLuogoCarico.Text)
        End If


        ' These are the unloading-place fields, the last values read before the statement is
        ' built.
        If VerificaLunghezzaNulla.Len2(txtIndirizzoLuogoScarico.Text) = 0 Then
            vIndLuogoScarico = ""

        Else
            vIndLuogoScarico = Trim(txtIndirizzoLuogoScarico.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtComuneLuogoScarico.Text) = 0 Then
            vComuneLuogoScarico = ""

        Else
            vComuneLuogoScarico = Trim(txtComuneLuogoScarico.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtProvLuogoScarico.Text) = 0 Then
            vProvLuogoScarico = ""

        Else
            vProvLuogoScarico = Trim(txtProvLuogoScarico.Text)
        End If

        If VerificaLunghezzaNulla.Len2(txtCapLuogoScarico.Text) = 0 Then
            vCapLuogoScarico = ""

        Else
            vCapLuogoScarico = Trim(txtCapLuogoScarico.Text)
        End If


        '***************************************************************************************
        Dim var_SQL_UpDate As String = "UPDATE Tab_SkTrasporto SET " &
    "[IDDocumento] = @IDDocumento " &
    ",[StampaSk] = @StampaSk " &
    ",[RagSocVettore] = @RagSocVettore " &
    ",[IndirizzoVettore] = @IndirizzoVettore " &
    ",[ComuneVettore] = @ComuneVettore " &
    ",[CapVettore] = @CapVettore " &
    ",[PrVettore] = @PrVettore " &
    ",[PivaVettore] = @PivaVettore " &
    ",[TelVettore] = @TelVettore " &
    ",[TargaVettore] = @TargaVettore " &
    ",[RagSocCommittente] = @RagSocCommittente " &
    ",[IndirizzoCommittente] = @IndirizzoCommittente " &
    ",[ComuneCommittente] = @ComuneCommittente " &
    ",[CapCommittente] = @CapCommittente " &
    ",[PrCommittente] = @PrCommittente " &
    ",[PivaCommittente] = @PivaCommittente " &
    ",[TelCommittente] = @TelCommittente " &
    ",[RagSocCaricatore] = @RagSocCaricatore " &
    ",[IndirizzoCaricatore] = @IndirizzoCaricatore " &
    ",[ComuneCaricatore] = @ComuneCaricatore " &
    ",[CapCaricatore] = @CapCaricatore " &
    ",[PrCaricatore] = @PrCaricatore " &
    ",[PivaCaricatore] = @PivaCaricatore " &
    ",[TelCaricatore] = @TelCaricatore " &
    ",[RagSocProprietario] = @RagSocProprietario " &
    ",[IndirizzoProprietario] = @IndirizzoProprietario " &
    ",[ComuneProprietario] = @ComuneProprietario " &
    ",[CapProprietario] = @CapProprietario " &
    ",[PrProprietario] = @PrProprietario " &
    ",[PivaProprietario] = @PivaProprietario " &
    ",[TelProprietario] = @TelProprietario " &
    ",[NominativoCompilatore] = @NominativoCompilatore " &
    ",[IndirizzoLuogocarico] = @IndirizzoLuogocarico " &
    ",[ComuneLuogoCarico] = @ComuneLuogoCarico " &
    ",[CapLuogoCarico] = @CapLuogoCarico " &
    ",[PrLuogocarico] = @PrLuogocarico " &
    ",[IndirizzoLuogoScarico] = @IndirizzoLuogoScarico " &
    ",[ComuneLuogoScarico] = @ComuneLuogoScarico " &
    ",[CapLuogoScarico] = @CapLuogoScarico " &
    ",[PrLuogoScarico] = @PrLuogoScarico WHERE IDDocumento = " & (vIDDoc) & ""


        ' A fresh connection is created per call and disposed by Using, so it is released even
        ' when the UPDATE throws.
        Using conn As New SqlConnection(DB_connessione.GetConnectionString())
            ' The SET list assigns all 40 columns, so every value in the row is replaced by the
            ' form's current contents. The WHERE clause compares IDDocumento with vIDDoc, written
            ' into the text as its integer digits: for vIDDoc = 42 the statement ends "WHERE
            ' IDDocumento = 42".
            Dim command As New SqlCommand(var_SQL_UpDate, conn)

            ' @IDDocumento carries the same value as the WHERE clause, so the key column is
            ' rewritten with the value it already has.
            command.Parameters.AddWithValue("@IDDocumento", vIDDoc)
            command.Parameters.AddWithValue("@StampaSk", vStampaSkTrasporto)
            command.Parameters.AddWithValue("@RagSocVettore", vVettore)
            command.Parameters.AddWithValue("@IndirizzoVettore", vIndVettore)
            command.Parameters.AddWithValue("@ComuneVettore", vComuneVettore)
            command.Parameters.AddWithValue("@CapVettore", vCapVettore)
            command.Parameters.AddWithValue("@PrVettore", vProvVettore)
            command.Parameters.AddWithValue("@PivaVettore", vPIvaVettore)
            command.Parameters.AddWithValue("@TelVettore", vTelVettore)

            ' The principal, loader, owner, compiler and place parameters below use the same names
            ' as in the insert path, and each must match a placeholder in the SET list.
            command.Parameters.AddWithValue("@RagSocCommittente", vRagSocCommittente)
            command.Parameters.AddWithValue("@IndirizzoCommittente", vIndCommittente)
            command.Parameters.AddWithValue("@ComuneCommittente", vComuneCommittente)
            command.Parameters.AddWithValue("@CapCommittente", vCapCommittente)
            command.Parameters.AddWithValue("@PrCommittente", vProvCommittente)
            command.Parameters.AddWithValue("@PivaCommittente", vPIvaCommittente)
            command.Parameters.AddWithValue("@TelCommittente", vTelCommittente)

            command.Parameters.AddWithValue("@RagSocCaricatore", vRagSocCaricatore)
            command.Parameters.AddWithValue("@IndirizzoCaricatore", vIndCaricatore)
            command.Parameters.AddWithValue("@ComuneCaricatore", vComuneCaricatore)
            command.Parameters.AddWithValue("@CapCaricatore", vCapCaricatore)
            command.Parameters.AddWithValue("@PrCaricatore", vProvCaricatore)
            command.Parameters.AddWithValue("@PivaCaricatore", vPivaCaricatore)
            command.Parameters.AddWithValue("@TelCaricatore", vTelCaricatore)

            command.Parameters.AddWithValue("@RagSocProprietario", vRagSocProprietario)
            command.Parameters.AddWithValue("@IndirizzoProprietario", vIndProprietario)
            command.Parameters.AddWithValue("@ComuneProprietario", vComuneProprietario)
            command.Parameters.AddWithValue("@CapProprietario", vCapProprietario)
            command.Parameters.AddWithValue("@PrProprietario", vProvProprietario)
            command.Parameters.AddWithValue("@PivaProprietario", vPivaProprietario)
            command.Parameters.AddWithValue("@TelProprietario", vTelProprietario)

            command.Parameters.AddWithValue("@NominativoCompilatore", vNominativoCompilatore)
            command.Parameters.AddWithValue("@IndirizzoLuogocarico", vIndLuogoCarico)
            command.Parameters.AddWithValue("@ComuneLuogoCarico", vComuneLuogoCarico)
            command.Parameters.AddWithValue("@CapLuogoCarico", vCapLuogoCarico)
            command.Parameters.AddWithValue("@PrLuogocarico", vProvLuogoCarico)

            command.Parameters.AddWithValue("@IndirizzoLuogoScarico", vIndLuogoScarico)
            command.Parameters.AddWithValue("@ComuneLuogoScarico", vComuneLuogoScarico)
            command.Parameters.AddWithValue("@CapLuogoScarico", vCapLuogoScarico)
            command.Parameters.AddWithValue("@PrLuogoScarico", vProvLuogoScarico)
            ' The plate parameter is added last, while the SET list places it right after
            ' TelVettore. Binding is by name, so the position does not matter.
            command.Parameters.AddWithValue("@TargaVettore", vTargaVeicoloVettore)

            ' The connection is opened only after all 40 parameters are in place.
            conn.Open()
            ' rowsAffected is 0 when no row has this IDDocumento, because UPDATE creates nothing.
            ' It is greater than 1 if several rows share the ID, since every matching row is
            ' updated.
            Dim rowsAffected As Integer = command.ExecuteNonQuery()
            ' The count is only written to console output. The connection is closed by the Dispose
            ' at End Using.
            Console.WriteLine("RowsAffected: {0}", rowsAffected)

        End Using



    End Sub


End Class
