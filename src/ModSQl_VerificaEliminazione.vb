Module ModSQl_VerificaEliminazione

#Region "VERIFICA PRE_ELIMINAZIONE CLASSI"

    ''' <summary>
    ''' Module-wide flag that only SQL_ConsentiEliminArticolo sets. It becomes True when the user
    ''' picks Ignore ("Non chiedere più") in the multiple-delete dialog. Nothing in this module
    ''' reads it or sets it back to False, so once raised it stays True.
    ''' </summary>
    Public bitEliminaTutti As Boolean

    ''' <summary>
    ''' Returns True when at least one row of ARTICOLI_POS_VB points at the category.
    ''' SQL_ConsentiEliminCategorie runs it as the first of its three checks.
    ''' </summary>
    Public Function SQL_verEsistIDCategInARTICOLI_POS_VB(intIDcategoria As Integer) As Boolean

        Dim _return As Boolean
        ' _esiste starts as False and changes only after a count has been read.
        Dim _esiste As Boolean

        Dim StrSql As String
        ' The integer is turned into text by & and wrapped in quotes. For category 5 the statement
        ' reads " SELECT COUNT(*) FROM ARTICOLI_POS_VB WHERE IDCategoria = '5'", so the column is
        ' compared against that literal.
        StrSql = " SELECT COUNT(*) FROM ARTICOLI_POS_VB WHERE IDCategoria = '" & intIDcategoria & "'"
        Try
            Dim Contarighe As Integer
            Contarighe = cl._sqlScalar_int(StrSql, Nothing)

            ' Only zero versus nonzero matters: a count of 1 and a count of 40 both give True, and
            ' the number itself is not kept.
            If Contarighe = 0 Then
                _esiste = False
            Else
                _esiste = True
            End If
            _return = _esiste
            Return _return
        Catch ex As Exception
            ' The error is shown with the method's name so the user can tell which check failed.
            ' The function still returns a Boolean, so the exception never reaches the caller.
            MessageBox.Show($"Errore in SQL_verEsistIDCategInARTICOLI_POS_VB: {ex.Message}")
            _return = True
            Return _return
        End Try

    End Function
    ''' <summary>
    ''' Same counting check as the ARTICOLI_POS_VB one, but against the article master table
    ''' ARTICOLI. That table names its category column IDcategorie, not IDCategoria.
    ''' </summary>
    Public Function SQL_verEsistIDCategInARTICOLI(intIDcategoria As Integer) As Boolean

        Dim _return As Boolean
        Dim _esiste As Boolean

        Dim StrSql As String
        ' The column name here differs from the one used for ARTICOLI_POS_VB. Each query string
        ' has to be kept in step with its own table by hand.
        StrSql = " Select COUNT(*) FROM ARTICOLI WHERE IDcategorie = '" & intIDcategoria & "'"
        Try
            Dim Contarighe As Integer
            Contarighe = cl._sqlScalar_int(StrSql, Nothing)

            If Contarighe = 0 Then
                _esiste = False
            Else
                _esiste = True
            End If
            _return = _esiste
            Return _return
        Catch ex As Exception
            MessageBox.Show($"Errore in SQL_verEsistIDCategInARTICOLI: {ex.Message}")
            _return = True
            Return _return
        End Try

    End Function
    ''' <summary>
    ''' Checks customer-specific article rows in ARTICOLI_CLIENTE, using the same IDcategorie column
    ''' name as ARTICOLI.
    ''' </summary>
    Public Function SQL_verEsistIDCategInARTICOLI_CLIENTE(intIDcategoria As Integer) As Boolean

        Dim _return As Boolean
        Dim _esiste As Boolean

        Dim StrSql As String
        StrSql = " SELECT COUNT(*) FROM ARTICOLI_CLIENTE WHERE IDcategorie = '" & intIDcategoria & "'"
        Try
            Dim Contarighe As Integer
            Contarighe = cl._sqlScalar_int(StrSql, Nothing)

            If Contarighe = 0 Then
                _esiste = False
            Else
                _esiste = True
            End If
            _return = _esiste
            Return _return
        Catch ex As Exception
            MessageBox.Show($"Errore in SQL_verEsistIDCategInARTICOLI_CLIENTE: {ex.Message}")
            _return = True
            Return _return
        End Try

    End Function
    ''' <summary>
    ''' All three category checks run before any decision is made, so the warning lists every table
    ''' that still uses the category instead of stopping at the first hit. The function returns True
    ''' only when none of them reports a row. Otherwise it shows an information box and returns
    ''' False, with no way for the user to override.
    ''' </summary>
    Public Function SQL_ConsentiEliminCategorie(intIDCategoria As Integer) As Boolean

        Dim _return As Boolean

        Dim _ConsentiEliminVB As Boolean
        Dim _ConsentiEliminAnagrafica As Boolean
        Dim _ConsentiEliminAnagraficaClienti As Boolean
        ' The warning strings start as Nothing. Concatenation with & treats Nothing as an empty
        ' string, so a table with no hit adds nothing to the final message.
        Dim _STringavisoCategorieVB As String
        Dim _STringavisoCategorie As String
        Dim _STringavisoCategorieCliente As String

        ' Checked first, so its line comes first in the message.
        Dim _TrovatoVB As Boolean = SQL_verEsistIDCategInARTICOLI_POS_VB(intIDCategoria)
        If _TrovatoVB Then
            Dim StrVB As String = "Vendita a banco Categorie dei pulsanti"
            ' Each hit appends one line of the form " -<label>" followed by CR LF, for example "
            ' -Vendita a banco Categorie dei pulsanti" and a line break.
            _STringavisoCategorieVB = (_STringavisoCategorieVB & " -" + StrVB + vbCrLf)
            _ConsentiEliminVB = False
        Else
            Dim StrVB As String = Nothing
            _ConsentiEliminVB = True
        End If

        Dim _Trovato As Boolean = SQL_verEsistIDCategInARTICOLI(intIDCategoria)
        If _Trovato Then
            Dim strArt As String = "Anagrafica Articoli"
            _STringavisoCategorie = (_STringavisoCategorie & " -" + strArt + vbCrLf)
            _ConsentiEliminAnagrafica = False
        Else
            Dim strArt As String = Nothing
            _ConsentiEliminAnagrafica = True
        End If

        Dim _TrovatoC As Boolean = SQL_verEsistIDCategInARTICOLI_CLIENTE(intIDCategoria)
        If _TrovatoC Then
            Dim strArt As String = "Anagrafica Clienti Articoli associati"
            _STringavisoCategorieCliente = (_STringavisoCategorieCliente & " -" + strArt + vbCrLf)
            _ConsentiEliminAnagraficaClienti = False
        Else
            Dim strArt As String = Nothing
            _ConsentiEliminAnagraficaClienti = True
        End If

        ' The nested Ifs amount to a logical AND of the three flags. A category found only in
        ' ARTICOLI_CLIENTE passes the first two tests, fails the third, and gives _return = False.
        If _ConsentiEliminVB <> True Then
            _return = False
        Else

            If _ConsentiEliminAnagrafica <> True Then
                _return = False
            Else

                If _ConsentiEliminAnagraficaClienti <> True Then
                    _return = False
                Else
                    _return = True
                End If
            End If
        End If


        If _return <> True Then

            ' Hits are listed in the order the checks ran: counter-sale buttons, article master,
            ' customer articles. The message uses the three separate strings, so a table without a
            ' hit leaves no blank line.
            Dim StrMessage As String = ("Ci sono degli articoli associati a tale categoria in:" & vbCrLf & vbCrLf & _STringavisoCategorieVB & _STringavisoCategorie & _STringavisoCategorieCliente & "")
            MessageBox.Show(StrMessage, " ATTENZIONE Impossibile Eliminare ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        Else
            Return True
        End If

    End Function

    '--------------------------------------------------------------------------------------------------
    '--------------------PRE-ELIMINAZIONE ARTICOLI--------------------------------------------------------
    '--------------------------------------------------------------------------------------------------
    Public Function SQL_ConsentiEliminArticolo(intIDArticolo As Integer, eliminazioneMultipla As Boolean) As Boolean
        ' Unlike the other Consenti functions, a referenced article is not blocked outright. After
        ' six checks the user is asked to confirm, and True lets the caller go ahead even though
        ' rows elsewhere still reference the article. With eliminazioneMultipla False a Yes/No box
        ' is shown. With True the FormConsentiEliminazione dialog is used instead, which adds an
        ' Ignore choice that raises bitEliminaTutti. An article referenced nowhere returns True
        ' without any prompt.
        Dim _return As Boolean

        Dim _ConsentiEliminPosVB As Boolean
        Dim _ConsentiEliminArtAgente As Boolean
        Dim _ConsentiEliminAnagraficaClienti As Boolean
        Dim _ConsentiEliminMovimentiArticoli As Boolean
        Dim _ConsentiEliminDocVendita As Boolean
        Dim _ConsentiEliminComponenteAssemblato As Boolean

        Dim _StringavisoCategoriePosVB As String
        Dim _StringavisoArtAgente As String
        Dim _StringavisoCategorieCliente As String
        Dim _StringavisoMovim As String
        Dim StrDocVendita As String
        Dim StrRigaCompose As String

        ' Matches the article's IDArticolo in ARTICOLI_POS_VB, not its category.
        Dim _TrovatoPosVB As Boolean = SQL_verEsistIDArtInARTICOLI_POS_VB(intIDArticolo)
        If _TrovatoPosVB Then
            Dim StrVB As String = "Vendita a banco Articoli dei pulsanti"
            _StringavisoCategoriePosVB = (_StringavisoCategoriePosVB & " -" + StrVB + vbCrLf)
            _ConsentiEliminPosVB = False
        Else
            Dim StrVB As String = Nothing
            _ConsentiEliminPosVB = True
        End If

        Dim StrArtAgente As String
        ' StrArtAgente is declared outside the If, unlike the block-scoped label variables used by
        ' the other checks; only the appended text and the flag feed the result.
        Dim _TrovatoArtAgente As Boolean = SQL_verEsistIDArtInARTICOLI_AGENTE(intIDArticolo)
        If _TrovatoArtAgente Then
            StrArtAgente = "Articoli associati Agente"
            _StringavisoArtAgente = (_StringavisoArtAgente & " -" + StrArtAgente + vbCrLf)
            _ConsentiEliminArtAgente = False
        Else
            StrArtAgente = Nothing
            _ConsentiEliminArtAgente = True
        End If

        Dim _TrovatoArtC As Boolean = SQL_verEsistIDArtInARTICOLI_CLIENTE(intIDArticolo)
        If _TrovatoArtC Then
            Dim strArt As String = "Anagrafica Clienti Articoli associati"
            _StringavisoCategorieCliente = (_StringavisoCategorieCliente & " -" + strArt + vbCrLf)
            _ConsentiEliminAnagraficaClienti = False
        Else
            Dim strArt As String = Nothing
            _ConsentiEliminAnagraficaClienti = True
        End If

        Dim strMovim As String
        ' The movements hit is written to _StringavisoMovim. The next two checks append to this
        ' same string rather than to their own variables.
        Dim _TrovatoMovimenti As Boolean = SQL_verEsistIDArtInMovimenti(intIDArticolo)
        If _TrovatoMovimenti Then
            strMovim = "Tabella Movimenti Articoli"
            _StringavisoMovim = (_StringavisoMovim & " -" + strMovim + vbCrLf)
            _ConsentiEliminMovimentiArticoli = False
        Else
            strMovim = Nothing
            _ConsentiEliminMovimentiArticoli = True
        End If

        ' Uses the generic SQL_verEsistIDInTabella. Because the sale-document and
        ' assembled-component hits are appended to _StringavisoMovim, they appear right after the
        ' movements line in the message.
        Dim _TrovatoDocvend As Boolean = SQL_verEsistIDInTabella(intIDArticolo, "TabDocumenti_Dettaglio", "IDarticolo")
        If _TrovatoDocvend Then
            StrDocVendita = "Documenti di Vendita"
            _StringavisoMovim = (_StringavisoMovim & " -" + StrDocVendita + vbCrLf)
            _ConsentiEliminDocVendita = False
        Else
            StrDocVendita = Nothing
            _ConsentiEliminDocVendita = True
        End If

        ' The article is looked up as IDArtProd in ARTICOLI_PROD, which the label calls a
        ' component of an assembled article.
        Dim _TrovatoRigaCompose As Boolean = SQL_verEsistIDInTabella(intIDArticolo, "ARTICOLI_PROD", "IDArtProd")
        If _TrovatoRigaCompose Then
            StrRigaCompose = "Componente articolo assemblato"
            _StringavisoMovim = (_StringavisoMovim & " -" + StrRigaCompose + vbCrLf)
            _ConsentiEliminComponenteAssemblato = False
        Else
            StrRigaCompose = Nothing
            _ConsentiEliminComponenteAssemblato = True
        End If

        ' The ElseIf chain stops at the first False flag, but all six queries have already run, so
        ' the message still lists every hit. Example: an article found in ARTICOLI_AGENTE and in
        ' TabDocumenti_Dettaglio fails at the second test. Its message then contains " -Articoli
        ' associati Agente" followed by " -Documenti di Vendita".
        If _ConsentiEliminPosVB = False Then
            _return = False

        ElseIf _ConsentiEliminArtAgente = False Then
            _return = False
        ElseIf _ConsentiEliminAnagraficaClienti = False Then
            _return = False
        ElseIf _ConsentiEliminMovimentiArticoli = False Then
            _return = False
        ElseIf _ConsentiEliminDocVendita = False Then
            _return = False
        ElseIf _ConsentiEliminComponenteAssemblato = False Then
            _return = False
        Else
            _return = True
        End If

        If _return = False Then
            Dim StrMessage As String
            ' For a single deletion, a standard Yes/No box decides: Yes returns True and No
            ' returns False.
            If eliminazioneMultipla = False Then
                ' The four warning strings are joined in check order; the last one already carries
                ' the movements, sale-document and component lines.
                StrMessage = ("Attenzione l'articolo è utilizzato in altre procedure! " & vbCrLf & "Se si procede l'articolo verrà cancellato anche nelle altre tabelle." & vbCrLf & vbCrLf & vbCrLf & _StringavisoCategoriePosVB & _StringavisoArtAgente & _StringavisoCategorieCliente & _StringavisoMovim & "SI = Procedi - No = Annulla")
                If MessageBox.Show(StrMessage, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    Return True
                Else
                    Return False
                End If
            Else

                ' For a multiple deletion, the article description from SQL_RicavaDescrizArt goes
                ' into Label2, so the prompt shows which of the selected articles it refers to.
                Dim Fr As New FormConsentiEliminazione
                Dim strNomeArt As String = SQL_RicavaDescrizArt(intIDArticolo)
                Fr.Label2.Text = strNomeArt

                ' This is the same warning as the single-delete text, plus extra line breaks and a
                ' line explaining the "Non chiedere più" choice.
                StrMessage = ("Attenzione l'articolo è utilizzato in altre procedure! " & vbCrLf & "Se si procede l'articolo verrà cancellato anche nelle altre tabelle." & vbCrLf & vbCrLf & vbCrLf & _StringavisoCategoriePosVB & _StringavisoArtAgente & _StringavisoCategorieCliente & _StringavisoMovim & vbCrLf & vbCrLf & vbCrLf & "SI = Procedi - No = Annulla " & vbCrLf &
                                  "Non chiedere più = Eliminerà gli articoli non mostrando più questo messaggio.")
                Fr.Label1.Text = StrMessage
                ' ShowDialog blocks until the form closes. Its DialogResult then decides the
                ' outcome: OK proceeds, Cancel keeps the article, Ignore proceeds and raises
                ' bitEliminaTutti.
                Dim esito As DialogResult = Fr.ShowDialog()
                Fr.Dispose()
                If esito = DialogResult.OK Then
                    Return True
                ElseIf esito = DialogResult.Cancel Then
                    Return False
                ElseIf esito = DialogResult.Ignore Then
                    ' The return value for Ignore is the same as for OK. Raising the module-wide
                    ' flag is the only extra effect of this choice.
                    bitEliminaTutti = True
                    Return True
                End If

            End If

        ElseIf _return = True Then
            ' No table references the article, so it can be deleted without asking.
            Return True
        End If

    End Function
    ''' <summary>
    ''' Looks for rows in the movement table MovimentazioneArticoli that carry this IDArticolo. It
    ''' is the fourth check in SQL_ConsentiEliminArticolo.
    ''' </summary>
    Public Function SQL_verEsistIDArtInMovimenti(intIDArticolo As Integer) As Boolean

        Dim _return As Boolean
        Dim _esiste As Boolean

        Dim StrSql As String

        ' As in the other checks, the ID goes in as a quoted literal, e.g. IDArticolo = '12'.
        StrSql = " SELECT COUNT(*) FROM MovimentazioneArticoli WHERE IDArticolo = '" & intIDArticolo & "'"
        Try
            Dim Contarighe As Integer
            Contarighe = cl._sqlScalar_int(StrSql, Nothing)

            If Contarighe = 0 Then
                _esiste = False
            Else
                _esiste = True
            End If
            _return = _esiste
            Return _return
        Catch ex As Exception
            MessageBox.Show($"Errore in SQL_verEsistIDArtInMovimenti: {ex.Message}")
            _return = True
            Return _return
        End Try
    End Function

    ''' <summary>
    ''' Article-level counterpart of SQL_verEsistIDCategInARTICOLI_POS_VB. It matches the IDArticolo
    ''' column of ARTICOLI_POS_VB instead of the category.
    ''' </summary>
    Public Function SQL_verEsistIDArtInARTICOLI_POS_VB(intIDArticolo As Integer) As Boolean

        Dim _return As Boolean
        Dim _esiste As Boolean

        Dim StrSql As String
        StrSql = " Select COUNT(*) FROM ARTICOLI_POS_VB WHERE IDArticolo = '" & intIDArticolo & "'"
        Try
            Dim Contarighe As Integer
            Contarighe = cl._sqlScalar_int(StrSql, Nothing)

            If Contarighe = 0 Then
                _esiste = False
            Else
                _esiste = True
            End If
            _return = _esiste
            Return _return
        Catch ex As Exception
            MessageBox.Show($"Errore in SQL_verEsistIDArtInARTICOLI_POS_VB: {ex.Message}")
            _return = True
            Return _return
        End Try
    End Function
    ''' <summary>
    ''' Looks for ARTICOLI_AGENTE rows that link the article to an agent. A hit makes
    ''' SQL_ConsentiEliminArticolo add " -Articoli associati Agente" to its warning.
    ''' </summary>
    Public Function SQL_verEsistIDArtInARTICOLI_AGENTE(intIDArticolo As Integer) As Boolean

        Dim _return As Boolean
        Dim _esiste As Boolean

        Dim StrSql As String
        StrSql = " SELECT COUNT(*) FROM ARTICOLI_AGENTE WHERE IDArticolo = '" & intIDArticolo & "'"

        Try
            Dim Contarighe As Integer
            Contarighe = cl._sqlScalar_int(StrSql, Nothing)

            If Contarighe = 0 Then
                _esiste = False
            Else
                _esiste = True
            End If
            _return = _esiste
            Return _return
        Catch ex As Exception
            MessageBox.Show($"Errore in SQL_verEsistIDArtInARTICOLI_AGENTE: {ex.Message}")
            _return = True
            Return _return
        End Try
    End Function
    ''' <summary>
    ''' Checks ARTICOLI_CLIENTE by IDArticolo. The category version earlier in the module checks the
    ''' same table on IDcategorie.
    ''' </summary>
    Public Function SQL_verEsistIDArtInARTICOLI_CLIENTE(intIDArticolo As Integer) As Boolean
        Dim _return As Boolean
        Dim _esiste As Boolean

        Dim StrSql As String
        StrSql = " SELECT COUNT(*) FROM ARTICOLI_CLIENTE WHERE IDArticolo = '" & intIDArticolo & "'"

        Try
            Dim Contarighe As Integer
            Contarighe = cl._sqlScalar_int(StrSql, Nothing)

            If Contarighe = 0 Then
                _esiste = False
            Else
                _esiste = True
            End If
            _return = _esiste
            Return _return
        Catch ex As Exception
            MessageBox.Show($"Errore in SQL_verEsistIDArtInARTICOLI_CLIENTE: {ex.Message}")
            _return = True
            Return _return
        End Try
    End Function

    ''' <summary>
    ''' Reports whether the article's own row exists in ARTICOLI, not whether something else
    ''' references it. None of the Consenti functions in this module calls it.
    ''' </summary>
    Public Function SQL_verEsistIDArticolo(intIDArticolo As Integer) As Boolean

        Dim _return As Boolean
        Dim _esiste As Boolean

        Dim StrSql As String
        StrSql = " SELECT COUNT(*) FROM ARTICOLI WHERE IDArticolo = '" & intIDArticolo & "'"
        Try
            Dim Contarighe As Integer
            Contarighe = cl._sqlScalar_int(StrSql, Nothing)

            If Contarighe = 0 Then
                _esiste = False
            Else
                _esiste = True
            End If
            _return = _esiste
            Return _return
        Catch ex As Exception
            MessageBox.Show($"Errore in SQL_verEsistIDArticolo: {ex.Message}")
            _return = _esiste
            Return _return
        End Try
    End Function
    ''' <summary>
    ''' VAT codes are checked in every company archive, not only the current database. The AZIENDA
    ''' table supplies one NomeArchivio per company, and four tables are searched in each archive.
    ''' The code may be deleted only if every archive is free of references. Otherwise one message
    ''' lists the hits from all archives and False is returned. Any exception in the loop, including
    ''' one while loading AZIENDA, is shown and also gives False.
    ''' </summary>
    Public Function SQL_ConsentiEliminCodiciIva(intIDCodIva As Integer) As Boolean
        Dim _return As Boolean
        Dim _ConsentiEliminFatturaProdotti As Boolean
        Dim _stringaAvviso As String
        ' _numeroConsentiti counts how many archives passed all four checks. It starts at 0 and
        ' rises by at most one per archive.
        Dim _numeroConsentiti As Integer


        ' SE I codici iva sono multipli 
        Dim _StringaTabella As String = "SELECT * FROM AZIENDA "
        Try
            Dim _ArchivioAzienda As New DataSet
            Dim _strNomeArchivio As String
            Dim _ConsentiEliminAnagraficaMultiP As Boolean
            Dim _ConsentiEliminArticoliMultiP As Boolean
            Dim _ConsentiEliminDocVendMultiP As Boolean

            Dim _numererighe As Integer
            Dim index As Integer = 0

            ' The AZIENDA rows loaded here drive the loop; each row's NomeArchivio names one
            ' archive to search.
            _ArchivioAzienda = cl._DataSetBelbeRel(_StringaTabella, "AZIENDA")
            ' The row count is kept for the final comparison with the number of archives that
            ' passed. An empty AZIENDA gives 0 against 0, so the code is allowed without any query
            ' being run.
            _numererighe = _ArchivioAzienda.Tables(0).Rows.Count

            ' The index runs from 0 to Rows.Count - 1, one pass per archive.
            While index <= _ArchivioAzienda.Tables(0).Rows.Count - 1

                ' ToString turns a DBNull NomeArchivio into an empty string, and that text is then
                ' substituted into the connection string as the archive name.
                _strNomeArchivio = _ArchivioAzienda.Tables(0).Rows(index)("NomeArchivio").ToString

                'aliquota predefinita scheda impostazioni
                Dim _Trovato As Boolean = SQL_verEsistIDInTabellaInArchivi(intIDCodIva, "TAB_PARAMETRI", "AliquotaPredef", _strNomeArchivio)
                If _Trovato Then
                    Dim strArt As String = "Scheda Impostazioni"
                    ' _stringaAvviso is never cleared between archives, so a table used in several
                    ' archives appears once for each of them. With three archives and articles
                    ' using the code in two, " -Articoli registrati " appears twice in the
                    ' message.
                    _stringaAvviso = _stringaAvviso & " -" + strArt + vbCrLf
                    _ConsentiEliminFatturaProdotti = False
                Else
                    Dim strArt As String = Nothing
                    _ConsentiEliminFatturaProdotti = True
                End If

                ' Same per-archive query pattern as the TAB_PARAMETRI check: table ARTICOLI,
                ' column IDCodiceIva.
                Dim _TrovatoArtC As Boolean = SQL_verEsistIDInTabellaInArchivi(intIDCodIva, "ARTICOLI", "IDCodiceIva", _strNomeArchivio)
                If _TrovatoArtC Then
                    Dim StrArt As String = "Articoli registrati "
                    _stringaAvviso = (_stringaAvviso & " -" + StrArt + vbCrLf)
                    _ConsentiEliminArticoliMultiP = False
                Else
                    Dim StrArt As String = Nothing
                    _ConsentiEliminArticoliMultiP = True
                End If

                'documenti di vendita
                Dim _TrovatoArtCl As Boolean = SQL_verEsistIDInTabellaInArchivi(intIDCodIva, "TabDocumenti_Dettaglio", "IDCodiceIva", _strNomeArchivio)
                If _TrovatoArtCl Then
                    Dim StrArtcl As String = "Documenti di vendita"
                    _stringaAvviso = (_stringaAvviso & " -" + StrArtcl + vbCrLf)
                    _ConsentiEliminDocVendMultiP = False
                Else
                    Dim StrArtCl As String = Nothing
                    _ConsentiEliminDocVendMultiP = True
                End If

                'anagrafica
                Dim _TrovatoArtA As Boolean = SQL_verEsistIDInTabellaInArchivi(intIDCodIva, "ANAGRAFICA", "IDCodiceIva", _strNomeArchivio)
                If _TrovatoArtA Then
                    Dim StrArtA As String = "Anagrafica"
                    _stringaAvviso = (_stringaAvviso & " -" + StrArtA + vbCrLf)
                    _ConsentiEliminAnagraficaMultiP = False
                Else
                    Dim StrArtA As String = Nothing
                    _ConsentiEliminAnagraficaMultiP = True
                End If

                ' All four flags are reassigned on every pass, so this decision reflects only the
                ' current archive. An archive that passes increments _numeroConsentiti.
                If _ConsentiEliminFatturaProdotti <> True Then
                    _return = False
                ElseIf _ConsentiEliminArticoliMultiP <> True Then
                    _return = False
                ElseIf _ConsentiEliminDocVendMultiP <> True Then
                    _return = False
                ElseIf _ConsentiEliminAnagraficaMultiP <> True Then
                    _return = False
                Else
                    _return = True
                End If

                If _return = True Then
                    _numeroConsentiti = _numeroConsentiti + 1
                End If

                index += 1
            End While

            ' The code is allowed only when every archive passed. With 3 rows in AZIENDA and
            ' references only in the second archive, _numeroConsentiti ends at 2. That differs
            ' from 3, so the message is shown and False is returned.
            If _numeroConsentiti = _numererighe Then
                Return True
            Else

                Dim StrMessage As String = ("Ci sono aliquote associate in:" & vbCrLf & vbCrLf & _stringaAvviso & "")
                MessageBox.Show(StrMessage, " ATTENZIONE Impossibile Eliminare ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False

            End If
        Catch ex As Exception
            MessageBox.Show($"Errore in SQL_ConsentiEliminCodiciIva: {ex.Message}")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Account types are checked in nine places in the current database: the purchase, sale and
    ''' services defaults in TAB_PARAMETRI, the purchase and sale accounts of ARTICOLI,
    ''' ARTICOLI_PROD, sale document lines, supplier payment lines and TabPrimaNotaContabile. Any
    ''' hit blocks the deletion with an information box listing every hit. There is no override.
    ''' </summary>
    Public Function SQL_ConsentiEliminTipoConto(intIDTipoConto As Integer) As Boolean
        Dim _return As Boolean
        Dim _ConsentiEliminTabParametriAcq As Boolean
        Dim _ConsentiEliminTabParametriServ As Boolean
        Dim _ConsentiEliminTabParametriVend As Boolean
        Dim _ConsentiEliminFatturaProdotti As Boolean
        Dim _ConsentiEliminAnagrafica As Boolean
        Dim _ConsentiEliminProd As Boolean
        Dim _ConsentiEliminDocVendita As Boolean
        Dim _ConsentiEliminRegPagamenti As Boolean
        Dim _ConsentiEliminPrimaNota As Boolean
        Dim _stringaAvviso As String


        'Tipo Conto in tabParametri Acq
        Dim _Trovato As Boolean = SQL_verEsistIDInTabella(intIDTipoConto, "TAB_PARAMETRI", "IDContoAcq")
        If _Trovato Then
            Dim strArt As String = "Conto Acquisto predefinito in Scheda Impostazioni"
            _stringaAvviso = _stringaAvviso & " -" + strArt + vbCrLf
            _ConsentiEliminTabParametriAcq = False
        Else
            Dim strArt As String = Nothing
            _ConsentiEliminTabParametriAcq = True
        End If

        'Tipo Conto in tabParametri Vend
        Dim _TrovatoVend As Boolean = SQL_verEsistIDInTabella(intIDTipoConto, "TAB_PARAMETRI", "IDContoVend")
        If _TrovatoVend Then
            Dim strArt As String = "Conto Vendita predefinito in Scheda Impostazioni"
            _stringaAvviso = _stringaAvviso & " -" + strArt + vbCrLf
            _ConsentiEliminTabParametriVend = False
        Else
            Dim strArt As String = Nothing
            _ConsentiEliminTabParametriVend = True
        End If

        ' _ConsentiEliminFatturaProdotti holds the result of the ARTICOLI IDContoAcquisti check.
        ' The next block stores the IDContoVendita result in _ConsentiEliminAnagrafica.
        Dim _TrovatoArtC As Boolean = SQL_verEsistIDInTabella(intIDTipoConto, "ARTICOLI", "IDContoAcquisti")
        If _TrovatoArtC Then
            Dim StrVB As String = "Conto Acquisto predefinito in ARTICOLI"
            _stringaAvviso = _stringaAvviso & " -" + StrVB + vbCrLf
            _ConsentiEliminFatturaProdotti = False
        Else
            Dim StrVB As String = Nothing
            _ConsentiEliminFatturaProdotti = True
        End If

        Dim _TrovatoArtCl As Boolean = SQL_verEsistIDInTabella(intIDTipoConto, "ARTICOLI", "IDContoVendita")
        If _TrovatoArtCl Then
            Dim StrVBCl As String = "Conto Vendita predefinito in ARTICOLI"
            _stringaAvviso = _stringaAvviso & " -" + StrVBCl + vbCrLf
            _ConsentiEliminAnagrafica = False
        Else
            Dim StrVBCl As String = Nothing
            _ConsentiEliminAnagrafica = True
        End If

        Dim StrProd As String
        Dim _TrovatoProd As Boolean = SQL_verEsistIDInTabella(intIDTipoConto, "ARTICOLI_PROD", "IDTipoConto")
        If _TrovatoProd Then
            StrProd = "Componente articolo assemblato"
            _stringaAvviso = _stringaAvviso & " -" + StrProd + vbCrLf
            _ConsentiEliminProd = False
        Else
            StrProd = Nothing
            _ConsentiEliminProd = True
        End If

        'documento vendita
        Dim strDocVendita As String
        Dim _TrovatoDocVendita As Boolean = SQL_verEsistIDInTabella(intIDTipoConto, "TabDocumenti_Dettaglio", "IDTipoConto")
        If _TrovatoDocVendita Then
            strDocVendita = "Documento di vendita"
            _stringaAvviso = _stringaAvviso & " -" + strDocVendita + vbCrLf
            _ConsentiEliminDocVendita = False
        Else
            strDocVendita = Nothing
            _ConsentiEliminDocVendita = True
        End If


        ' The column is written IDTipoCOnto here. Whether the mixed case matters depends on the
        ' database's collation for identifiers.
        Dim _TrovatoRegF As Boolean = SQL_verEsistIDInTabella(intIDTipoConto, "TabRegFatturaPagamenti_Dettaglio", "IDTipoCOnto")
        If _TrovatoRegF Then
            Dim StrRegF As String = "Registrazione Documento fornitore"
            _stringaAvviso = _stringaAvviso & " -" + StrRegF + vbCrLf
            _ConsentiEliminRegPagamenti = False
        Else
            Dim StrRegF As String = Nothing
            _ConsentiEliminRegPagamenti = True
        End If

        'Tipo Conto in tabParametri Serv
        Dim _TrovatoServ As Boolean = SQL_verEsistIDInTabella(intIDTipoConto, "TAB_PARAMETRI", "IDContoServ")
        ' The services-account check runs after the document checks. Its line therefore appears
        ' near the end of the message, even though it concerns TAB_PARAMETRI like the first two.
        If _TrovatoServ Then
            Dim strArt As String = "Conto Servizi predefinito in Scheda Impostazioni"
            _stringaAvviso = _stringaAvviso & " -" + strArt + vbCrLf
            _ConsentiEliminTabParametriServ = False
        Else
            Dim strArt As String = Nothing
            _ConsentiEliminTabParametriServ = True
        End If

        Dim _TrovatoPN As Boolean = SQL_verEsistIDInTabella(intIDTipoConto, "TabPrimaNotaContabile", "IDTipoConto")
        If _TrovatoPN Then
            Dim StrPn As String = "Conto Utilizzato in una scrittura Prima Nota Contabile"
            _stringaAvviso = _stringaAvviso & " -" + StrPn + vbCrLf
            _ConsentiEliminPrimaNota = False
        Else
            Dim StrPn As String = Nothing
            _ConsentiEliminPrimaNota = True
        End If

        ' Every query has already run, so the ElseIf order only decides which flag ends the chain.
        ' The result is False if any of the nine flags is False.
        If _ConsentiEliminTabParametriAcq <> True Then
            _return = False
        ElseIf _ConsentiEliminTabParametriVend <> True Then
            _return = False
        ElseIf _ConsentiEliminFatturaProdotti <> True Then
            _return = False
        ElseIf _ConsentiEliminAnagrafica <> True Then
            _return = False
        ElseIf _ConsentiEliminProd <> True Then
            _return = False
        ElseIf _ConsentiEliminDocVendita <> True Then
            _return = False
        ElseIf _ConsentiEliminRegPagamenti <> True Then
            _return = False
        ElseIf _ConsentiEliminTabParametriServ <> True Then
            _return = False
        ElseIf _ConsentiEliminPrimaNota <> True Then
            _return = False
        Else
            _return = True
        End If

        If _return <> True Then

            Dim StrMessage As String = ("Ci sono Conti associati in:" & vbCrLf & vbCrLf & _stringaAvviso & "")
            MessageBox.Show(StrMessage, " ATTENZIONE Impossibile Eliminare ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        Else
            Return True
        End If


    End Function

    ''' <summary>
    ''' Generic form of the single-table checks. Table and column names are pasted into the SQL text
    ''' exactly as given, so callers must pass names that exist in the current database. For
    ''' example, (7, "ARTICOLI", "IDTaglia") builds " SELECT COUNT(*) FROM ARTICOLI WHERE IDTaglia =
    ''' '7'" and returns True when the count is nonzero.
    ''' </summary>
    Public Function SQL_verEsistIDInTabella(intID As Integer, strNomeTab As String, strNomecampo As String) As Boolean

        Dim _return As Boolean
        Dim _esiste As Boolean

        Dim StrSql As String
        StrSql = " SELECT COUNT(*) FROM " & strNomeTab & " WHERE " & strNomecampo & " = '" & intID & "'"
        Try
            Dim Contarighe As Integer
            Contarighe = cl._sqlScalar_int(StrSql, Nothing)

            If Contarighe = 0 Then
                _esiste = False
            Else
                _esiste = True
            End If
            _return = _esiste
            Return _return
        Catch ex As Exception
            MessageBox.Show($"Errore in SQL_verEsistIDInTabella: {ex.Message}")
            _return = True
            Return _return
        End Try
    End Function
    ''' <summary>
    ''' A contact is blocked when TabDocumenti or TabPagamenti holds rows with its IDAnagrafica.
    ''' Both checks run first, so the message names both tables when both hold rows.
    ''' </summary>
    Public Function SQL_ConsentiEliminAnagrafica(intIDAnagrafica As Integer) As Boolean
        Dim _return As Boolean

        Dim _ConsentiEliminDocumenti As Boolean
        Dim _ConsentiEliminPagamenti As Boolean


        Dim _strDocumentiAvviso As String
        Dim _strPagamentiAvviso As String


        Dim _TrovatoDocumenti As Boolean = SQL_verEsistIDInTabella(intIDAnagrafica, "TabDocumenti", "IDAnagrafica")
        If _TrovatoDocumenti Then
            Dim strDoc As String = "Tabella Documenti"
            _strDocumentiAvviso = _strDocumentiAvviso & " -" + strDoc + vbCrLf
            _ConsentiEliminDocumenti = False
        Else
            Dim strDoc As String = Nothing
            _ConsentiEliminDocumenti = True
        End If

        Dim _TrovatoPagamenti As Boolean = SQL_verEsistIDInTabella(intIDAnagrafica, "TabPagamenti", "IDAnagrafica")
        If _TrovatoPagamenti Then
            Dim strPagam As String = "Tabella Pagamenti"
            _strPagamentiAvviso = _strPagamentiAvviso & " -" + strPagam + vbCrLf
            _ConsentiEliminPagamenti = False
        Else
            Dim strPagam As String = Nothing
            _ConsentiEliminPagamenti = True
        End If


        ' A True result needs both flags to be True; a hit in either table gives False.
        If _ConsentiEliminDocumenti <> True Then
            _return = False
        ElseIf _ConsentiEliminPagamenti <> True Then
            _return = False
        Else
            _return = True
        End If

        If _return <> True Then

            Dim StrMessage As String = ("Esistono informazioni relativi al Nominativo da eliminare in:" & vbCrLf & vbCrLf & _strDocumentiAvviso & _strPagamentiAvviso & "")
            MessageBox.Show(StrMessage, " ATTENZIONE Impossibile Eliminare ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' A customer category is blocked when a contact in ANAGRAFICA or a document in TabDocumenti
    ''' carries it in IDcategoriaCliente.
    ''' </summary>
    Public Function SQL_ConsentiEliminCategorieClienti(intIDCategoria As Integer) As Boolean
        Dim _return As Boolean

        Dim _ConsentiEliminAnagrafica As Boolean
        Dim _ConsentiEliminDOcumenti As Boolean


        Dim _stringaAvvisoCliente As String
        Dim _stringaAvvisoClienteDoc As String


        Dim _TrovatoAnagrafica As Boolean = SQL_verEsistIDInTabella(intIDCategoria, "ANAGRAFICA", "IDcategoriaCliente")
        If _TrovatoAnagrafica Then
            Dim _stringa As String = "ANAGRAFICA"
            _stringaAvvisoCliente = _stringaAvvisoCliente & " -" + _stringa + vbCrLf
            _ConsentiEliminAnagrafica = False
        Else
            Dim _stringa As String = Nothing
            _ConsentiEliminAnagrafica = True
        End If

        Dim _TrovatoArtC As Boolean = SQL_verEsistIDInTabella(intIDCategoria, "TabDocumenti", "IDcategoriaCliente")
        If _TrovatoArtC Then
            Dim StrArt As String = "Tabella Documenti"
            _stringaAvvisoClienteDoc = _stringaAvvisoClienteDoc & " -" + StrArt + vbCrLf
            _ConsentiEliminDOcumenti = False
        Else
            Dim StrArt As String = Nothing
            _ConsentiEliminDOcumenti = True
        End If


        If _ConsentiEliminAnagrafica <> True Then
            _return = False
        ElseIf _ConsentiEliminDOcumenti <> True Then
            _return = False
        Else
            _return = True
        End If


        If _return <> True Then

            ' The contact hit is listed before the document hit, following the order of the two
            ' checks.
            Dim StrMessage As String = ("Ci sono Clienti associati a tale categoria in:" & vbCrLf & vbCrLf & _stringaAvvisoCliente & _stringaAvvisoClienteDoc & "")
            MessageBox.Show(StrMessage, " ATTENZIONE Impossibile Eliminare ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Unlike the other Consenti functions, this one shows no message. It returns False when any
    ''' ARTICOLI row uses the size in IDTaglia, so any notice to the user has to come from the
    ''' caller.
    ''' </summary>
    Public Function SQL_ConsentiEliminaTaglia(intIDTaglie As Integer) As Boolean
        Dim _return As Boolean
        Dim _ConsentiEliminArticoli As Boolean
        Dim _stringaAvvisoArticoli As String


        Dim _TrovatoArtC As Boolean = SQL_verEsistIDInTabella(intIDTaglie, "ARTICOLI", "IDTaglia")
        If _TrovatoArtC Then
            Dim StrArt As String = "ARTICOLI"
            _stringaAvvisoArticoli = _stringaAvvisoArticoli & " -" + StrArt + vbCrLf
            _ConsentiEliminArticoli = False
        Else
            Dim StrArt As String = Nothing
            _ConsentiEliminArticoli = True
        End If


        ' With a single flag, the If/Else simply passes that flag through: a hit in ARTICOLI gives
        ' False, no hit gives True.
        If _ConsentiEliminArticoli <> True Then
            _return = False
        Else
            _return = True
        End If


        If _return <> True Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' A colour is blocked when stock movements or sale document lines use it in IDColore. The
    ''' message says the colour can be neither deleted nor modified.
    ''' </summary>
    Public Function SQL_ConsentiEliminaColore(intIDColore As Integer) As Boolean
        Dim _return As Boolean
        Dim _ConsentiEliminMovimenti As Boolean
        Dim _stringaAvvisoColoriM As String
        Dim _StringaDocVend As String
        Dim _ConsentiEliminDocVend As Boolean

        Dim _TrovatoArtC As Boolean = SQL_verEsistIDInTabella(intIDColore, "MovimentazioneArticoli", "IDColore")
        If _TrovatoArtC Then
            Dim StrArt As String = "Movimentazione Articoli"
            _stringaAvvisoColoriM = _stringaAvvisoColoriM & " -" + StrArt + vbCrLf
            _ConsentiEliminMovimenti = False
        Else
            Dim StrArt As String = Nothing
            _ConsentiEliminMovimenti = True
        End If

        Dim _TrovatoVend As Boolean = SQL_verEsistIDInTabella(intIDColore, "TabDocumenti_Dettaglio", "IDColore")
        If _TrovatoVend Then
            Dim StrArt As String = "Documenti di vendita"
            _StringaDocVend = _StringaDocVend & " -" + StrArt + vbCrLf
            _ConsentiEliminDocVend = False
        Else
            Dim StrArt As String = Nothing
            _ConsentiEliminDocVend = True
        End If

        If _ConsentiEliminMovimenti <> True Then
            _return = False
        ElseIf _ConsentiEliminDocVend <> True Then
            _return = False
        Else
            _return = True
        End If

        If _return <> True Then

            ' An extra line break separates the list of tables from the closing sentence.
            Dim StrMessage As String = ("Questo colore è associato in:" & vbCrLf & vbCrLf & _stringaAvvisoColoriM & _StringaDocVend & vbCrLf & "Non è possibile eliminare o modificare.")
            MessageBox.Show(StrMessage, "Operazione non consentita. ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Checks a size against movements and sale document lines, whereas SQL_ConsentiEliminaTaglia
    ''' looks only at ARTICOLI. Here a hit does produce a message.
    ''' </summary>
    Public Function SQL_ConsentiEliminaTaglieInMOvimenti(intIDTaglia As Integer) As Boolean
        Dim _return As Boolean
        Dim _ConsentiEliminMovimenti As Boolean
        Dim _stringaAvvisoTaglieM As String
        Dim _StringaDocVend As String
        Dim _ConsentiEliminDocVend As Boolean


        Dim _TrovatoArtC As Boolean = SQL_verEsistIDInTabella(intIDTaglia, "MovimentazioneArticoli", "IDTaglia")
        If _TrovatoArtC Then
            Dim StrArt As String = "Movimentazione Articoli"
            _stringaAvvisoTaglieM = _stringaAvvisoTaglieM & " -" + StrArt + vbCrLf
            _ConsentiEliminMovimenti = False
        Else
            Dim StrArt As String = Nothing
            _ConsentiEliminMovimenti = True
        End If

        Dim _TrovatoVenditaDocumenti As Boolean = SQL_verEsistIDInTabella(intIDTaglia, "TabDocumenti_Dettaglio", "IDTaglia")
        If _TrovatoVenditaDocumenti Then
            Dim StrArt As String = "Documenti di vendita"
            _StringaDocVend = _StringaDocVend & " -" + StrArt + vbCrLf
            _ConsentiEliminDocVend = False
        Else
            Dim StrArt As String = Nothing
            _ConsentiEliminDocVend = True
        End If

        If _ConsentiEliminMovimenti <> True Then
            _return = False
        ElseIf _ConsentiEliminDocVend <> True Then
            _return = False
        Else
            _return = True
        End If

        If _return <> True Then

            ' The title is " ATTENZIONE" alone; the other blocking messages in this module add "
            ' Impossibile Eliminare ".
            Dim StrMessage As String = ("Sono presenti movimenti associati a questa taglia:" & vbCrLf & vbCrLf & _stringaAvvisoTaglieM & _StringaDocVend & "")
            MessageBox.Show(StrMessage, " ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Runs the same query as SQL_verEsistIDInTabella, but against the archive named by
    ''' strNomeArchivio instead of the default database. SQL_ConsentiEliminCodiciIva calls it once
    ''' per table for each AZIENDA row.
    ''' </summary>
    Public Function SQL_verEsistIDInTabellaInArchivi(intID As Integer, strNomeTab As String, strNomecampo As String, strNomeArchivio As String) As Boolean

        Dim _return As Boolean
        Dim _esiste As Boolean

        Dim StrSql As String
        StrSql = " SELECT COUNT(*) FROM " & strNomeTab & " WHERE " & strNomecampo & " = '" & intID & "'"
        Try
            Dim Contarighe As Integer
            ' The archive is chosen by replacing the text "BelbeRel" in the connection string
            ' from _connectStringBelbeRel with strNomeArchivio. Replace changes every
            ' occurrence. If that text is absent, the string is unchanged and the query runs
            ' against the same database as before.
            Contarighe = cl._sqlScalar_int(StrSql, _connectStringBelbeRel().Replace("BelbeRel", strNomeArchivio))

            If Contarighe = 0 Then
                _esiste = False
            Else
                _esiste = True
            End If
            _return = _esiste
            Return _return
        Catch ex As Exception
            ' The message names this method, so an error from any archive shows the same text,
            ' without the archive name.
            MessageBox.Show($"Errore in SQL_verEsistIDInTabellaInArchivi: {ex.Message}")
            _return = True
            Return _return
        End Try
    End Function

#End Region

End Module
