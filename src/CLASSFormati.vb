Imports System.Data.SqlClient
Imports System.Windows

''' <summary>
''' Holds one product format (weight, height, length, depth, diameter and their units) and moves it
''' between these properties and SQL Server. Sql_Insert_Formato writes a TabFormati row, reads its
''' new identity into IDFormato and, when IDArticolo is nonzero, links it through
''' TabFormatiPerArticolo. The other queries likewise need IDArticolo or IDFormato set first. The
''' two ValorizzaProprietà methods fill the properties from ARTICOLI or TabFormati, and
''' ComponiDescrizioneArtConFormato turns them into text appended to a description. SelezionaFormato
''' ties these steps together, and CreateTableFormati adds the tables and columns the rest of the
''' class expects.
''' </summary>
Public Class ClassFormati
    Private _iDFormato As Integer
    Private _iDArticolo As Integer
    Private _peso As Decimal
    Private _umPeso As String


    Private _altezza As Decimal
    Private _lunghezza As Decimal
    Private _profondità As Decimal
    Private _diametro As Decimal
    Private _umDimensione As String
    Private _descrizione As String

    Public Property Descrizione() As String
        Get
            Return _descrizione
        End Get
        Set(value As String)
            _descrizione = value
        End Set
    End Property
    Public Property IDFormato() As Integer
        Get
            ' When VerificaLunghezzaNulla.Len2 returns 0 for the stored value, the field is reset
            ' to Nothing, which for an Integer is 0. The rest of the class therefore treats 0 as
            ' having no format.
            If VerificaLunghezzaNulla.Len2(_iDFormato) = 0 Then
                _iDFormato = Nothing
            End If

            Return _iDFormato

        End Get
        Set(value As Integer)
            _iDFormato = value
        End Set
    End Property

    Public Property IDArticolo() As Integer
        Get
            Return _iDArticolo
        End Get
        Set(value As Integer)
            _iDArticolo = value
        End Set
    End Property

    Public Property Peso() As Decimal
        Get
            ' Returns the stored weight rounded to two decimals: FormatNumber gives text such as
            ' 3.88 for 3.876, which is converted back to Decimal. The setter keeps full precision,
            ' but every reader, including the SQL parameters and the description text, sees the
            ' rounded value.
            Dim valoreFormattato As Decimal = FormatNumber(_peso, 2)
            Return valoreFormattato
        End Get
        Set(value As Decimal)
            _peso = value

        End Set
    End Property

    Public Property UmPeso() As String
        Get
            Return _umPeso
        End Get
        Set(value As String)
            _umPeso = value
        End Set
    End Property

    Public Property Altezza() As Decimal
        Get
            ' Reads are rounded to two decimals the same way as Peso, and the other dimension
            ' getters do the same.
            Dim valoreFormattato As Decimal = FormatNumber(_altezza, 2)
            Return valoreFormattato
        End Get
        Set(value As Decimal)
            _altezza = value
        End Set
    End Property

    Public Property Lunghezza() As Decimal
        Get
            Dim valoreFormattato As Decimal = FormatNumber(_lunghezza, 2)
            Return valoreFormattato
        End Get
        Set(value As Decimal)
            _lunghezza = value
        End Set
    End Property

    Public Property Profondità() As Decimal
        Get
            Dim valoreFormattato As Decimal = FormatNumber(_profondità, 2)
            Return valoreFormattato
        End Get
        Set(value As Decimal)
            _profondità = value
        End Set
    End Property

    Public Property Diametro() As Decimal
        Get
            Dim valoreFormattato As Decimal = FormatNumber(_diametro, 2)
            Return valoreFormattato
        End Get
        Set(value As Decimal)
            _diametro = value
        End Set
    End Property
    Public Property UmDimensione() As String
        Get
            Return _umDimensione
        End Get
        Set(value As String)
            _umDimensione = value
        End Set
    End Property

    Public Sub Sql_Insert_Formato()
        ' INSERISCE NUOVO RECORD SU TABELLA TabFormati
        Dim sql As String = "INSERT INTO TabFormati ([Peso], [UmPeso], [Altezza], [Lunghezza], [Profondità], [Diametro], [UmDimensione]) VALUES (@Peso, @UmPeso, @Altezza, @Lunghezza, @Profondità, @Diametro, @UmDimensione)" &
            " SET @IDFormato=SCOPE_IDENTITY()"

        Using conn As New SqlConnection(DB_connessione.GetConnectionString)
            Dim comm As New SqlCommand(sql, conn)

            ' The values come from the rounding getters, so the decimal(18,5) columns receive at
            ' most two decimals; a weight set to 1.23456 is stored as 1.23.
            comm.Parameters.AddWithValue("@Peso", Peso)
            comm.Parameters.AddWithValue("@UmPeso", UmPeso)


            comm.Parameters.AddWithValue("@Altezza", Altezza)
            comm.Parameters.AddWithValue("@Lunghezza", Lunghezza)
            comm.Parameters.AddWithValue("@Profondità", Profondità)
            comm.Parameters.AddWithValue("@Diametro", Diametro)
            comm.Parameters.AddWithValue("@UmDimensione", UmDimensione)


            ' The output parameter is filled by SET @IDFormato=SCOPE_IDENTITY() in the same batch,
            ' so it receives the identity generated by this insert and not one from another scope.
            comm.Parameters.Add("@IDFormato", SqlDbType.Int).Direction = ParameterDirection.Output

            conn.Open()
            Dim rowsAffected As Integer = comm.ExecuteNonQuery()
            ' IDFormato has to be set here, before the link insert below, because that insert
            ' reads it.
            IDFormato = comm.Parameters.Item("@IDFormato").Value
            Console.WriteLine("RowsAffected: {0}", rowsAffected)

            conn.Close()
        End Using
        ' Comparing an Integer with Nothing means comparing with 0, so an unset article skips the
        ' link and leaves the new format unattached.
        If IDArticolo <> Nothing Then
            Sql_Insert_FormatoPerArticolo()

        End If

    End Sub

    ''' <summary>
    ''' Inserts one link between the current IDArticolo and IDFormato; nothing here checks whether
    ''' the same pair already exists, so calling it twice adds two rows.
    ''' </summary>
    Public Sub Sql_Insert_FormatoPerArticolo()
        '' INSERISCE NUOVO RECORD SU TABELLA TabFormatiPerArticolo
        Dim sql As String =
            "INSERT INTO TabFormatiPerArticolo ([IDArticolo], [IDFormato]) " &
            "VALUES (@IDArticolo, @IDFormato) "

        Using conn As New SqlConnection(DB_connessione.GetConnectionString)
            Dim comm As New SqlCommand(sql, conn)

            comm.Parameters.AddWithValue("@IDArticolo", IDArticolo)
            comm.Parameters.AddWithValue("@IDFormato", IDFormato)


            conn.Open()
            Dim rowsAffected As Integer = comm.ExecuteNonQuery()
            Console.WriteLine("RowsAffected: {0}", rowsAffected)

            conn.Close()
        End Using
    End Sub
    Public Sub Sql_Update_Formato()
        Dim sql As String = "UPDATE TabFormati" &
           " SET" &
            "[Peso] = @Peso, " &
            "[UmPeso] = @UmPeso, " &
            "[Altezza] = @Altezza, " &
            "[Lunghezza] = @Lunghezza, " &
            "[Profondità] = @Profondità, " &
            "[Diametro] = @Diametro, " &
            "[UmDimensione] = @UmDimensione " &
             "WHERE IDFormato = @IDFormato"

        Using conn As New SqlConnection(DB_connessione.GetConnectionString)
            Dim comm As New SqlCommand(sql, conn)
            ' The row is matched by IDFormato; with IDFormato at 0 no identity row, which starts
            ' at 1, matches and rowsAffected is 0. Parameters are bound by name, so their order in
            ' the collection does not matter.
            comm.Parameters.AddWithValue("@IDFormato", IDFormato)

            comm.Parameters.AddWithValue("@Peso", Peso)
            comm.Parameters.AddWithValue("@UmPeso", UmPeso)


            comm.Parameters.AddWithValue("@Altezza", Altezza)
            comm.Parameters.AddWithValue("@Lunghezza", Lunghezza)
            comm.Parameters.AddWithValue("@Diametro", Diametro)
            comm.Parameters.AddWithValue("@Profondità", Profondità)
            comm.Parameters.AddWithValue("@UmDimensione", UmDimensione)


            conn.Open()
            Dim rowsAffected As Integer = comm.ExecuteNonQuery()
            Console.WriteLine("RowsAffected: {0}", rowsAffected)

            conn.Close()
        End Using
    End Sub
    Public Function VerificaInserimentoValori() As Boolean
        ' verifica che l'utente abbia inserito le dimensioni nella maschera di dazione
        If Peso = 0 And Altezza = 0 And Lunghezza = 0 And Profondità = 0 And Diametro = 0 Then
            VerificaInserimentoValori = False
        Else
            VerificaInserimentoValori = True
        End If
    End Function

    ''' <summary>
    ''' Fills the format properties from the ARTICOLI columns of the current IDArticolo, where
    ''' UMPeso feeds UmPeso and UM feeds UmDimensione. With no matching row nothing changes, and
    ''' with several rows the last one's values win.
    ''' </summary>
    Public Sub ValorizzaProprietàDaTabFormati()
        Dim ds2 As New System.Data.DataSet
        ds2 = cl._DataSet("SELECT IDArticolo, Peso, UMPeso, Altezza, Lunghezza, Profondità, Diametro, UM FROM ARTICOLI WHERE IDArticolo = '" & IDArticolo & "'", "ARTICOLI")

        For i = 0 To ds2.Tables(0).Rows.Count - 1


            If ds2.Tables(0).Rows(i)("Peso") Is System.DBNull.Value Then
                ' Nothing for a Decimal is 0, so a NULL column becomes 0, which
                ' ComponiDescrizioneArtConFormato then leaves out of the text.
                Peso = Nothing

            Else
                Peso = (ds2.Tables(0).Rows(i)("Peso"))
            End If

            If ds2.Tables(0).Rows(i)("UMPeso") Is System.DBNull.Value Then
                ' A NULL unit becomes an empty string.
                UmPeso = ""

            Else
                UmPeso = (ds2.Tables(0).Rows(i)("UMPeso"))

            End If

            If ds2.Tables(0).Rows(i)("Altezza") Is System.DBNull.Value Then
                Altezza = Nothing

            Else
                Altezza = (ds2.Tables(0).Rows(i)("Altezza"))

            End If

            If ds2.Tables(0).Rows(i)("Lunghezza") Is System.DBNull.Value Then
                Lunghezza = Nothing

            Else
                Lunghezza = (ds2.Tables(0).Rows(i)("Lunghezza"))

            End If

            If ds2.Tables(0).Rows(i)("Profondità") Is System.DBNull.Value Then
                Profondità = Nothing

            Else
                Profondità = (ds2.Tables(0).Rows(i)("Profondità"))

            End If

            If ds2.Tables(0).Rows(i)("Diametro") Is System.DBNull.Value Then
                Diametro = Nothing

            Else
                Diametro = (ds2.Tables(0).Rows(i)("Diametro"))
            End If


            If ds2.Tables(0).Rows(i)("UM") Is System.DBNull.Value Then
                UmDimensione = ""

            Else
                UmDimensione = (ds2.Tables(0).Rows(i)("UM"))
            End If

        Next
    End Sub

    ''' <summary>
    ''' Same null handling as ValorizzaProprietàDaTabFormati, but reads the TabFormati row of the
    ''' current IDFormato, whose unit columns are named UmPeso and UmDimensione.
    ''' </summary>
    Public Sub ValorizzaProprietàDaTabArticoli()
        Dim ds2 As New System.Data.DataSet
        ds2 = cl._DataSet("SELECT * FROM TabFormati WHERE IDFormato = '" & IDFormato & "'", "TabFormati")

        For i = 0 To ds2.Tables(0).Rows.Count - 1


            If ds2.Tables(0).Rows(i)("Peso") Is System.DBNull.Value Then
                Peso = Nothing

            Else
                Peso = (ds2.Tables(0).Rows(i)("Peso"))
            End If

            If ds2.Tables(0).Rows(i)("UmPeso") Is System.DBNull.Value Then
                UmPeso = ""

            Else
                UmPeso = (ds2.Tables(0).Rows(i)("UmPeso"))

            End If

            If ds2.Tables(0).Rows(i)("Altezza") Is System.DBNull.Value Then
                Altezza = Nothing

            Else
                Altezza = (ds2.Tables(0).Rows(i)("Altezza"))

            End If

            If ds2.Tables(0).Rows(i)("Lunghezza") Is System.DBNull.Value Then
                Lunghezza = Nothing

            Else
                Lunghezza = (ds2.Tables(0).Rows(i)("Lunghezza"))

            End If

            If ds2.Tables(0).Rows(i)("Profondità") Is System.DBNull.Value Then
                Profondità = Nothing

            Else
                Profondità = (ds2.Tables(0).Rows(i)("Profondità"))

            End If

            If ds2.Tables(0).Rows(i)("Diametro") Is System.DBNull.Value Then
                Diametro = Nothing

            Else
                Diametro = (ds2.Tables(0).Rows(i)("Diametro"))
            End If


            If ds2.Tables(0).Rows(i)("UmDimensione") Is System.DBNull.Value Then
                UmDimensione = ""

            Else
                UmDimensione = (ds2.Tables(0).Rows(i)("UmDimensione"))
            End If

        Next
    End Sub

    Public Sub DeleteFormatoPerArticolo()
        ' Removes every article link of this format, whatever the article; the TabFormati row
        ' itself stays in place.
        cl._sql_comando("DELETE FROM TabFormatiPerArticolo WHERE IDFormato ='" & IDFormato & "'", "")
    End Sub

    ''' <summary>
    ''' Returns how many links TabFormatiPerArticolo holds for IDArticolo; SelezionaFormato opens
    ''' the chooser form only when the count is above 0.
    ''' </summary>
    Public Function VerificaEsistenzaFormatiPerArticolo() As Integer
        ' verifica l'esistenza di formati associati all'articolo el sistema
        VerificaEsistenzaFormatiPerArticolo = cl._sqlScalar_int("SELECT Count(*) FROM TabFormatiPerArticolo WHERE IDArticolo ='" & IDArticolo & "'", Nothing)
    End Function

    ''' <summary>
    ''' Builds a weight line and a dimension line from the nonzero properties and appends them after
    ''' a blank line. Example: Peso 2 with UmPeso kg, Lunghezza 10, Profondità 5, Altezza 0 and
    ''' UmDimensione cm gives "- Peso: 2.00 kg", then "- Dimensioni: L: 10.00 x I: 5.00 x ". The
    ''' trailing " x " is trimmed before " cm " is added. Numbers use the current culture's decimal
    ''' separator.
    ''' </summary>
    Public Function ComponiDescrizioneArtConFormato(ByVal strDescrizione As String) As String

        ' COMPONE UNA STRINGA CONTENENTE TUTTE LA CARATTERISTICHE DIMENSIONALI INSERITE NELLA FINESTRA DI SCELTA DEI FORMATI
        'CHE VERRà AGGIUNTA ALLA DESCRIZIONE DEL PRODOTTO VISUALIZZATA IN i-FIDOCAD


        Dim strDescrFormato As String = ""

        ' SE PESO <> 0

        If Not Peso = 0 Then
            strDescrFormato = strDescrFormato & "- Peso: " & Peso & " " & UmPeso & vbCrLf
        End If

        ' The header is written when any of the four dimensions is nonzero, Diametro included, and
        ' the unit is added after it later.
        If Not Lunghezza = 0 Or Not Profondità = 0 Or Not Altezza = 0 Or Not Diametro = 0 Then
            strDescrFormato = strDescrFormato & "- Dimensioni: "
        End If

        If Not Lunghezza = 0 Then
            strDescrFormato = strDescrFormato & "L: " & Lunghezza & " x "
        End If

        If Not Profondità = 0 Then
            strDescrFormato = strDescrFormato & "I: " & Profondità & " x "
        End If

        If Not Altezza = 0 Then
            strDescrFormato = strDescrFormato & "H: " & Altezza
        End If

        'AGGIUNGE L'UM DELLE DIMENSIONI SOLO SE STATO IMMESSO ALMNO UN VALORE PER LE DIMENSIONI

        If strDescrFormato.Length >= 3 Then
            ' Only one trailing " x " is cut. It is left when Altezza is 0 but Lunghezza or
            ' Profondità is not, since each of those writes " x " after its value.
            If strDescrFormato.Substring(strDescrFormato.Length - 3, 3) = " x " Then
                strDescrFormato = strDescrFormato.Substring(0, strDescrFormato.Length - 3)
            End If
        End If


        If strDescrFormato.Contains("- Dimensioni: ") AndAlso Not strDescrFormato.EndsWith("- Dimensioni: ") Then
            strDescrFormato = strDescrFormato & " " & UmDimensione & " "

        End If

        ' The diameter follows the other dimensions with its own copy of the unit.
        If Not Diametro = 0 Then
            strDescrFormato = strDescrFormato & "Ø: " & Diametro & " " & UmDimensione
        End If

        ' The block is appended only when Len2 reports a length for it; otherwise the description
        ' passed in is returned unchanged.
        If VerificaLunghezzaNulla.Len2(strDescrFormato) Then
            strDescrizione = strDescrizione & vbCrLf & vbCrLf & strDescrFormato
        Else
            strDescrizione = strDescrizione
        End If


        Return strDescrizione

    End Function

    ''' <summary>
    ''' Makes sure the tables exist, then returns the formats linked to IDArticolo, or every
    ''' TabFormati row when IDArticolo is 0. In both cases the DataTable is named TabFormati, but
    ''' only the joined form has an IDArticolo column.
    ''' </summary>
    Public Function DS_AllFormatiPerArticolo() As System.Data.DataSet
        '' RICHIAMA LA TABELLA TA TUTTI I FORMATI ASSOCIATI AD UN ARTICOLO
        CreateTableFormati()

        Dim sb As New System.Text.StringBuilder

        Dim ssql As String
        If Not IDArticolo = Nothing Then
            ssql = " SELECT B.IDArticolo, A.IDFormato, A.Peso, A.UmPeso, A.Altezza, A.Lunghezza, A.Profondità, A.Diametro, A.UmDimensione " &
                " FROM TabFormati AS A INNER JOIN TabFormatiPerArticolo AS B ON A.IDFormato = B.IDFormato " &
                " WHERE (B.IDArticolo = '" & IDArticolo & "')"
        Else
            ssql = "SELECT * FROM  TabFormati "
        End If


        Dim ds As New System.Data.DataSet
        Using DB_con As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            Dim da As New SqlDataAdapter(ssql, DB_con)

            DB_con.Open()
            da.Fill(ds, "TabFormati")
            DB_con.Close()
        End Using

        Return ds
    End Function


    ''' <summary>
    ''' Each block checks for its table or column first, so repeated calls change nothing once the
    ''' schema is in place.
    ''' </summary>
    Public Sub CreateTableFormati()

        Dim sql As String = ""

        If verificaEsistTabellaInDB("TabFormati") = Nothing Then

            'crea tabella comuni se non esiste

            sql = "SET ANSI_NULLS ON " &
                        "SET QUOTED_IDENTIFIER ON " &
                        "CREATE TABLE TabFormati ( " &
                        "[IDFormato] [int] IDENTITY(1,1) Not NULL," &
                        "[Peso] [Decimal](18, 5) NULL," &
                        "[UmPeso] [nvarchar](50) NULL," &
                        "[Altezza] [Decimal](18, 5) NULL," &
                        "[Lunghezza] [Decimal](18, 5) NULL," &
                        "[Profondità] [Decimal](18, 5) NULL," &
                        "[Diametro] [Decimal](18, 5) NULL," &
                        "[UmDimensione] [nvarchar](50) NULL," &
                        "CONSTRAINT [PK_TabFormati] PRIMARY KEY CLUSTERED " &
                    "( [IDFormato] ASC )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY] " &
                    ") ON [PRIMARY]"

            Dim ds As New System.Data.DataSet
            ds = cl._DataSet(sql, "Information_SCHEMA.tables")

        End If

        If verificaEsistTabellaInDB("TabFormatiPerArticolo") = Nothing Then

            'crea tabella comuni se non esiste

            sql = "SET ANSI_NULLS ON " &
                            "SET QUOTED_IDENTIFIER ON " &
                            "CREATE TABLE TabFormatiPerArticolo ( " &
                            "[ID] [int] IDENTITY(1,1) Not NULL," &
                            "[IDArticolo] [int] NULL," &
                            "[IDFormato] [Int] NULL," &
                         "CONSTRAINT [PK_TabFormatiPerArticolo] PRIMARY KEY CLUSTERED " &
                        "( [ID] ASC )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY] " &
                    ") ON [PRIMARY]"

            Dim ds As New System.Data.DataSet
            ds = cl._DataSet(sql, "Information_SCHEMA.tables")

        End If


        ' The IDFormato check on TabDocumenti_Dettaglio also guards the MovimentazioneArticoli
        ' column. Existing rows in both tables are set to 0, the value this class uses for having
        ' no format.
        If verificaEsistColonnaInDB("TabDocumenti_Dettaglio", "IDFormato") = Nothing Then

            ' aggiunge colonna segnaletica su  tabelle ordini

            CreaColonnaInDB("TabDocumenti_Dettaglio", "IDFormato", "int NULL")

            cl._sql_comando("UPDATE TabDocumenti_Dettaglio SET [IDFormato] = '0'", "")


            CreaColonnaInDB("MovimentazioneArticoli", "IDFormato", "int NULL")

            cl._sql_comando("UPDATE MovimentazioneArticoli SET [IDFormato] = '0'", "")

        End If

        ' The presence of Altezza stands for all four ARTICOLI dimension columns. Each new column
        ' is filled with 0, so existing articles read as having no dimensions.
        If verificaEsistColonnaInDB("ARTICOLI", "Altezza") = Nothing Then

            CreaColonnaInDB("ARTICOLI", "Altezza", "decimal (18,5) NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [Altezza] = '0'", "")

            CreaColonnaInDB("ARTICOLI", "Lunghezza", "decimal (18,5) NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [Lunghezza] = '0'", "")

            CreaColonnaInDB("ARTICOLI", "Profondità", "decimal (18,5) NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [Profondità] = '0'", "")

            CreaColonnaInDB("ARTICOLI", "Diametro", "decimal (18,5) NULL")
            cl._sql_comando("UPDATE ARTICOLI SET [Diametro] = '0'", "")

        End If


    End Sub

    ''' <summary>
    ''' Expects IDArticolo and Descrizione to be set beforehand. When the article has linked
    ''' formats, it shows Form_Formati modally under Owner, passing the description and article, and
    ''' after the form closes it takes back the form's description and IDFormato.
    ''' </summary>
    Public Sub SelezionaFormato(Owner As Form)

        ' LA CLASSE FORMATI VIENE UTILIZZATA IN SH_IMPORT PER PASSARE IL CODICE E LA DESCRIZIONE A SH IMPORT
        ' PER EVITARE CHE LA FINESTRA DI SCELTA DELLE CARATTERISTICHE DIMENSIVPNALI DEI FORMATI SI OPNI PER CIASCUNO ARTICOLO
        ' IN SH_IMPORT E' STATO IMPOSTATO IL BLOCCO E LA VISUALIZZAZIONE DELLA FINESTRA SOLO NELLA PRIMA ESECUZIONE
        ' CON IL GIUSTO ARTICOLO che HA LA DESCRIZIONE PIU' LUGNA PERCHE' POI VIENE AGGIUNGO A QUELLA CHE è PRESENTE IN i-FIDOCAD
        ' QUI SI TESTA SE IL PRODOTTO CONSIDERATO HA DEI FORMATI ASSOCIATI. SE LI HA LO si PUO' ASSOCIARE ANCHE AL DOCUMENTO DI VENDITA
        ' LA PRIMA VOLTA CHE SI VA AVANTI INVECE NON CI HA NESSUN FROMATO.
        ' LA MASCHERA CONTIENE LA DESCRIZIONE DEFAULT PER PERMETTERE ANCHE UN AGGANCIO PER IL FORMATO SCELTO.
        ' SE NON SI SCEGLIE NULLA IL VALORE DI RITORNO è 0.

        If VerificaEsistenzaFormatiPerArticolo() > 0 Then
            ' verifica l'esistenza di formati per Articolo. Se esiste apre la maschera per la scelta

            Using formatiFrm As New Form_Formati
                formatiFrm.Owner = Owner
                formatiFrm.btnInserisci.Visible = True
                formatiFrm.DescrizioneFrm = Descrizione
                formatiFrm.txtIDArticolo.Text = IDArticolo

                formatiFrm.ShowDialog()

                Me.Descrizione = formatiFrm.DescrizioneFrm
                IDFormato = formatiFrm.IDFormatoFrm
            End Using

        Else


            'se non esiste restituisce la descrizione standard
            ValorizzaProprietàDaTabFormati()
            ' ValorizzaProprietàDaTabFormati must run first, because the description is built from
            ' the properties it loads from ARTICOLI. IDFormato is then set to 0, meaning no format
            ' is chosen.
            Descrizione = ComponiDescrizioneArtConFormato(Descrizione)
            IDFormato = Nothing
        End If

    End Sub

End Class
