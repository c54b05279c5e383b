Imports System.IO
Imports System.Xml
Imports System.Data.OleDb
Imports System.Data
Imports System.Text

Partial Public Class GenFattSelezionate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks one document held in clFatt against the settings fields and returns True only if
    ''' every check passes. Each failed check appends one line to a shared error list instead of
    ''' stopping, so one run reports every problem at once. On failure, the document description and
    ''' the full list go to the error log.
    ''' </summary>
    Public Function VerificaDatiDocumento_Committente() As Boolean
        Dim bitDatiCompleti As Boolean = True
        Dim strErroriDatiInseriti As New System.Text.StringBuilder()
        Dim _strDescrizioneDoc As String
        Dim _IDAnagrafica As Integer = clFatt.IDAnagrafica

        Dim _strCodUfficioPA As String = Trim(clFatt.strCodUfficioPA)
        Dim _strProvincia As String = Trim(clFatt.strProvincia)
        Dim _strPECDestinatario As String = clFatt.strPECDestinatario
        Dim _IDTipologiaSoggetto As Integer = clFatt.intIDTipologiaSoggetto
        Dim _strPartitaIva As String = clFatt.strPartitaIva
        Dim _strCodFIscale As String = clFatt.strCodFIscale
        Dim _strCognome As String = Trim(clFatt.strCognome)
        Dim _strNome As String = Trim(clFatt.strNome)
        Dim _strDenominazione As String = Trim(clFatt.strDenominazione)
        Dim _strNazione As String = Trim(clFatt.strNazione)
        ' The customer's nation description maps to an ISO code. An unmatched nation gives an
        ' empty code, which skips the province check below and triggers the "nation code missing"
        ' errors for sole traders and companies.
        Dim _strCodISOstati As String = Trim(cl.sqlScalar_str("SELECT CodISO FROM Tab_CodiciISOStati WHERE Descrizione ='" & Apici(_strNazione) & "'"))
        Dim _IDModPagamento As Integer = clFatt.IDModPagamento

        Dim _bitAssociaRitenuta As Boolean

        '-- VERIFICA RITENUTA D'ACCONTO 
        If clFatt.valpercRitAcconto = 0 Then
            _bitAssociaRitenuta = False
        Else
            _bitAssociaRitenuta = True
        End If

        Dim _IDbanca As Integer = clFatt.IDBancaBeneficiarioDoc

        ' Province is required only for Italian customers.
        If _strCodISOstati = "IT" Then

            If Len2(_strProvincia) = 0 Then
                strErroriDatiInseriti.Append("- Provincia cliente non inserita")
                strErroriDatiInseriti.Append(vbCrLf)
                bitDatiCompleti = False
            End If

        End If

        Dim _strTipologiaSoggetto As String = Trim(cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipologiaSoggetto WHERE IDTipologia= '" & _IDTipologiaSoggetto & "'"))

        ' The recipient code checks form one ElseIf chain, so at most one message comes out of it.
        ' FPA12 needs exactly 6 characters: "ABC1234" (7) fails. FPR12 needs exactly 7: "ABCDEF"
        ' (6) fails, and so do longer FPR12 codes.
        If Len2(_strCodUfficioPA) = 0 Then
            strErroriDatiInseriti.Append("- Codice Destinatario non inserito")
            strErroriDatiInseriti.Append(vbCrLf)
            bitDatiCompleti = False
        ElseIf _FormatoTrasmissione = "FPA12" And Len2(_strCodUfficioPA) <> 6 Then
            strErroriDatiInseriti.Append("- Codice Destinatario non corretto: per la pubblica amministrazione il codice destinatario è di 6 cifre")
            strErroriDatiInseriti.Append(vbCrLf)
            bitDatiCompleti = False
        ElseIf _FormatoTrasmissione = "FPR12" And Len2(_strCodUfficioPA) <> 7 Then
            strErroriDatiInseriti.Append("- Codice Destinatario non corretto: per i privati il codice destinatario è di 7 cifre")
            strErroriDatiInseriti.Append(vbCrLf)
            bitDatiCompleti = False

        ElseIf _FormatoTrasmissione = "FPR12" And Trim(_strCodUfficioPA) = "0000000" Then
            If Len2(_strPECDestinatario) Then
                If Not ValidaEmail(Trim(_strPECDestinatario)) Then
                    strErroriDatiInseriti.Append("- Indirizzo PEC non corretto!")
                    strErroriDatiInseriti.Append(vbCrLf)
                    bitDatiCompleti = False
                End If
            End If
        End If

        ' Each subject type has its own required fields. A type whose description matches none of
        ' the four strings gets no identity checks at all.
        If _strTipologiaSoggetto = "Ditta Individuale" Then

            If Len2(_strCodISOstati) = 0 Then
                strErroriDatiInseriti.Append("- Codice Nazione del cliente mancante")
                strErroriDatiInseriti.Append(vbCrLf)
                bitDatiCompleti = False
            End If

            If _strCodISOstati = "IT" Then

                ' For sole traders, the VAT number is enforced only for FPR12. The fiscal code
                ' below is enforced for Italian customers in every format.
                If (Not ControllaPartitaIva(_strPartitaIva) Or Len2(_strPartitaIva) = 0) AndAlso _FormatoTrasmissione = "FPR12" Then
                    strErroriDatiInseriti.Append("- Partita iva del cliente non corretta")
                    strErroriDatiInseriti.Append(vbCrLf)
                    bitDatiCompleti = False

                End If

                If Not Verifica_CodiceFiscale(_strCodFIscale) Or Len2(_strCodFIscale) = 0 Then
                    strErroriDatiInseriti.Append("- Codice fiscale del cliente non corretto")
                    strErroriDatiInseriti.Append(vbCrLf)
                    bitDatiCompleti = False
                End If

            End If


            If (Len2(_strCognome) = 0 Or Len2(_strNome) = 0) AndAlso _FormatoTrasmissione = "FPR12" Then
                strErroriDatiInseriti.Append("- Cognome e Nome del cliente non specificato")
                strErroriDatiInseriti.Append(vbCrLf)
                bitDatiCompleti = False
            End If
        End If

        ' Companies need a company name in every format, but the VAT number is checked only for
        ' Italian customers under FPR12.
        If _strTipologiaSoggetto = "Società" Then

            If Len2(_strCodISOstati) = 0 Then
                strErroriDatiInseriti.Append("- Codice Nazione del cliente non specificato")
                strErroriDatiInseriti.Append(vbCrLf)
                bitDatiCompleti = False
            End If

            If _strCodISOstati = "IT" Then
                If (Not ControllaPartitaIva(_strPartitaIva) Or Len2(_strPartitaIva) = 0) AndAlso _FormatoTrasmissione = "FPR12" Then
                    strErroriDatiInseriti.Append("- Partita iva del cliente non corretta")
                    strErroriDatiInseriti.Append(vbCrLf)
                    bitDatiCompleti = False

                End If
            End If

            If Len2(_strDenominazione) = 0 Then
                strErroriDatiInseriti.Append("- Denominazione del cliente non specificata")
                strErroriDatiInseriti.Append(vbCrLf)
                bitDatiCompleti = False
            End If
        End If


        ' Private individuals have no nation-code check, unlike sole traders and companies.
        If _strTipologiaSoggetto = "Persona Fisica" Then

            If _strCodISOstati = "IT" Then
                If Not Verifica_CodiceFiscale(_strCodFIscale) Or Len2(_strCodFIscale) = 0 Then
                    strErroriDatiInseriti.Append("- Codice fiscale del cliente non corretto")
                    strErroriDatiInseriti.Append(vbCrLf)
                    bitDatiCompleti = False
                End If
            End If

            If (Len2(_strCognome) = 0 Or Len2(_strNome) = 0) AndAlso _FormatoTrasmissione = "FPR12" Then
                strErroriDatiInseriti.Append("- Cognome e Nome del cliente non specificato")
                strErroriDatiInseriti.Append(vbCrLf)
                bitDatiCompleti = False
            End If
        End If

        ' For condominiums and associations, only the presence of the fiscal code is checked, not
        ' its format.
        If _strTipologiaSoggetto = "Condominio/Associazione" Then
            If Len2(_strCodFIscale) = 0 Then
                strErroriDatiInseriti.Append("- Codice fiscale Condominio/Associazione non inserito/a")
                strErroriDatiInseriti.Append(vbCrLf)
                bitDatiCompleti = False
            End If
        End If

        ' Resolves the document's payment method to its type name, then to the 'MP' codification.
        ' A payment type with no codification row fails the check.
        Dim _modalitapagamento As String = cl.sqlScalar_str("SELECT TipoPagamento FROM TabModalitaPagamento WHERE IDModPagamento =  '" & _IDModPagamento & "'").ToString()
        Dim _CodificaModPagamento As String = cl.sqlScalar_str("SELECT Codifica FROM TabCodificaFattPA WHERE TipoCodifica = 'MP' AND Descrizione = '" & Apici(_modalitapagamento) & "'")

        If Len2(_CodificaModPagamento) = 0 Then
            strErroriDatiInseriti.Append("- Tipo di pagamento non specificato: non associato  alla modalità di pagamento")
            strErroriDatiInseriti.Append(vbCrLf)
            bitDatiCompleti = False
        End If

        If Len2(_CondizioniPagamento) = 0 Then
            strErroriDatiInseriti.Append("- Condizioni pagamento mancante")
            strErroriDatiInseriti.Append(vbCrLf)
            bitDatiCompleti = False
        End If

        ' Bank name and IBAN are read even when not needed. They are required for every payment
        ' type except the two exact strings "Contanti" and "carta di pagamento".
        Dim _iban As String = cl.sqlScalar_str("SELECT IBAN FROM TabBanche WHERE IDBanca = '" & _IDbanca & "'").ToString()
        Dim _nomebanca As String = cl.sqlScalar_str("SELECT NomeBanca FROM TabBanche WHERE IDBanca = '" & _IDbanca & "'").ToString()

        If _modalitapagamento <> "Contanti" And _modalitapagamento <> "carta di pagamento" Then
            If Len2(_nomebanca) = 0 Then
                strErroriDatiInseriti.Append("- Banca trasmittente mancante")
                strErroriDatiInseriti.Append(vbCrLf)
                bitDatiCompleti = False
            End If

            If Len2(_iban) = 0 Then
                strErroriDatiInseriti.Append("- IBAN trasmittente mancante")
                strErroriDatiInseriti.Append(vbCrLf)
                bitDatiCompleti = False
            End If
        End If

        If _bitAssociaRitenuta = True Then
            If Len2(_CausalePagamRitenuta) = 0 Then
                strErroriDatiInseriti.Append("- Causale Pagamento Ritenuta non specificata")
                strErroriDatiInseriti.Append(vbCrLf)
                bitDatiCompleti = False
            End If


            If Len2(_TipoRitenuta) = 0 Then
                strErroriDatiInseriti.Append("- Tipo Ritenuta non specificata")
                strErroriDatiInseriti.Append(vbCrLf)
                bitDatiCompleti = False
            End If
        End If

        ' With virtual stamp duty set to "SI", a zero stamp amount counts as missing.
        If _BolloVirtuale = "SI" Then

            Dim _strValInserito As Decimal
            If Len2(_ImportoBollo) = 0 Then
                _strValInserito = 0
            Else
                _strValInserito = _ImportoBollo
            End If

            If _strValInserito = 0 Then
                strErroriDatiInseriti.Append("- Importo Bollo non specificato")
                strErroriDatiInseriti.Append(vbCrLf)
                bitDatiCompleti = False
            End If
        End If

        ' The document causal is required only when the optimised-file option is checked.
        If chkFIleOttimizzato.Checked Then

            If Len2(_CausaleFatturaPA) = 0 Then
                strErroriDatiInseriti.Append("- Causale Documento non specificata")
                strErroriDatiInseriti.Append(vbCrLf)
                bitDatiCompleti = False
            End If

        End If


        ' Reloads the document lines with their VAT code's description and Natura, excluding lines
        ' whose article type is 99. The result feeds the zero-rate check.
        Dim _ds As DataSet = clFatt.DS_DettDocumenti
        Dim _strComando As String = "SELECT TabellaCodiciIva.Descrizione AS DescrizioneIva, TabellaCodiciIva.Natura AS Natura, TabDocumenti_Dettaglio.* FROM  TabDocumenti_Dettaglio LEFT OUTER JOIN TabellaCodiciIva ON TabDocumenti_Dettaglio.IDCodiceIva = TabellaCodiciIva.IDCodiceIva WHERE IDDocumento = '" & intIDDocumento & "' AND IDTipologiaArticolo <> 99 "
        Dim _ds1 As New DataSet
        _ds1 = cl._DataSet(_strComando, "TabellaCodiciIva")

        Dim _aliquotaIva As Decimal
        Dim _CodiceIva As Integer
        Dim _bitNaturaAssociata As Boolean = True

        ' Every line with a zero VAT rate must have a Natura on its VAT code. The loop stops at
        ' the first one that is empty or "Non Associato". For example, lines at 22, 0 (Natura set)
        ' and 0 (no Natura) fail on the third.
        For ri = 0 To _ds1.Tables(0).Rows.Count - 1
            _aliquotaIva = _ds1.Tables(0).Rows(ri)("AliquotaIVA")
            _CodiceIva = _ds1.Tables(0).Rows(ri)("IDCodiceIva")
            If _aliquotaIva = 0 Then
                Dim _codNatura As String = cl.sqlScalar_str("SELECT Natura FROM TabellaCodiciIva WHERE IDCodiceIva='" & _CodiceIva & "'")
                If _codNatura = "Non Associato" Or Len2(_codNatura) = 0 Then
                    _bitNaturaAssociata = False
                    Exit For
                End If
            End If
        Next

        If _bitNaturaAssociata = False Then
            ' Sets the form-level flag recording that a zero-rate VAT code lacks a Natura. Within
            ' this file it is only ever set to True.
            _bitAssociaNaturaAdAliquotaZero = True
            strErroriDatiInseriti.Append("- Parametro Natura non associato ad Aliquota Iva = 0 ")
            strErroriDatiInseriti.Append(vbCrLf)
            bitDatiCompleti = False
        End If

        ' Secondary numbering is required only when all three hold: credit notes are not numbered
        ' together with invoices, the optimised file is requested, and the document is a credit
        ' note.
        If cl.sqlScalar_bit("SELECT NumerazUgualFatt_NotaCredito FROM TAB_PARAMETRI") = False Then

            If chkFIleOttimizzato.Checked = True Then
                If intTipoDoc = 12 Then 'NotaCredito
                    If Len2(clFatt.strNumSec) = 0 Then
                        strErroriDatiInseriti.Append("- Numerazione secondaria Nota credito mancante")
                        strErroriDatiInseriti.Append(vbCrLf)
                        bitDatiCompleti = False
                    End If
                End If
            End If
        End If


        If bitDatiCompleti = False Then
            _strDescrizioneDoc = Trim(clFatt.strDescrizioneDoc)
            Dim strCompleta As String = _strDescrizioneDoc & vbCrLf & "Elenco errori: " & vbCrLf & strErroriDatiInseriti.ToString
            Me.CreaFileLogErrori(strCompleta)
        End If

        Return bitDatiCompleti

    End Function

    ''' <summary>
    ''' Appends one error block, followed by a separator line, to ErrFatturaElettr.log in the
    ''' FileLog folder under the archive folder beside the executable. The folder is created on
    ''' first use. A new file is created if none exists; otherwise the block is appended, so several
    ''' documents accumulate in one log.
    ''' </summary>
    Public Sub CreaFileLogErrori(ByVal strErroriInDoc As String)

        Dim nomefile As String = "\ErrFatturaElettr.log"

        If Not Directory.Exists(My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\" & "FileLog") Then
            System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\" & "FileLog")
        End If

        Dim dePath As String = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\" & "FileLog"
        If Not File.Exists(dePath & nomefile) Then

            Dim objFile As New System.IO.StreamWriter(dePath & nomefile)
            objFile.WriteLine(strErroriInDoc)
            objFile.WriteLine("---------------------------------------------------------------------------")
            objFile.Close()
            objFile = Nothing

        Else

            Dim objFile As System.IO.StreamWriter = File.AppendText(dePath & nomefile)
            objFile.WriteLine(strErroriInDoc)
            objFile.WriteLine("---------------------------------------------------------------------------")
            objFile.Close()
            objFile = Nothing

        End If
    End Sub

    ''' <summary>
    ''' Removes the shared error log. Whether the log exists is what VIsualizzaFileLog uses to
    ''' decide between showing errors and reporting success, so the log must be cleared before a new
    ''' run.
    ''' </summary>
    Public Sub EliminaFileLog()
        Dim dePath As String = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\" & "FileLog"
        Dim nomefile As String = "\ErrFatturaElettr.log"
        If File.Exists(dePath & nomefile) Then
            My.Computer.FileSystem.DeleteFile(dePath & nomefile)
        End If

    End Sub

    ''' <summary>
    ''' An existing log means at least one document failed, so the log is opened in Notepad.
    ''' Otherwise a success message is shown, but for a multi-document selection only when sending
    ''' to the web service.
    ''' </summary>
    Public Sub VIsualizzaFileLog()
        Dim dePath As String = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\FileLog"
        Dim nomefile As String = "\ErrFatturaElettr.log"

        If File.Exists(dePath & nomefile) Then
            Process.Start("notepad.exe", dePath & nomefile)
        Else
            If CollectionDocSelect.Count = 1 Then
                If Not _InviaWebServices Then
                    MessageBox.Show("File XML generato e salvato nel percorso predefintito!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Operazione di invio al servizio web completata!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                If _InviaWebServices Then
                    MessageBox.Show("Operazione di invio al servizio web completata!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        End If


    End Sub

    ''' <summary>
    ''' For a CheckBox, Click fires after Checked has already toggled, so Checked holds the new
    ''' state. That state is written straight into XMLInviato for the current document, and the
    ''' label and colours are updated to match.
    ''' </summary>
    Private Sub chkStatoInvioFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkStatoInvioFile.Click

        If Not chkStatoInvioFile.Checked Then
            chkStatoInvioFile.Text = "File XML non Inviato"
            chkStatoInvioFile.BackColor = Color.Yellow
            chkStatoInvioFile.ForeColor = Color.Red
            cl._sql_comando("UPDATE TabElencoFatturePA SET [XMLInviato] = 'False' WHERE IDDocumento = '" & intIDDocumento & "'", "")
        Else
            chkStatoInvioFile.Text = "File XML Inviato"
            chkStatoInvioFile.BackColor = Color.GhostWhite
            chkStatoInvioFile.ForeColor = Color.Green
            cl._sql_comando("UPDATE TabElencoFatturePA SET [XMLInviato] = 'True' WHERE IDDocumento = '" & intIDDocumento & "'", "")
        End If

        ' Refreshes the sent/generated column when the owner is the archive form. Any exception,
        ' including a missing owner, is swallowed, so the database update above stands either way.
        Try
            If Owner.Name = "ArchivioDocumenti" Then
                Dim frm As ArchivioDocumenti = Owner
                frm._AggiornaColonnaInviatoGenerato()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Filters typing in the progressive number box, using ASCII codes. Digits 48–57 pass, as do
    ''' backspace and the control keys 3, 22 and 24; comma (44) and dot (46) also pass. A key set to
    ''' 0 is replaced with Chr(0).
    ''' </summary>
    Private Sub txtNumProgressivoFIle_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumProgressivoFIle.KeyPress
        Dim key As Short = Asc(e.KeyChar)

        If key < 48 And key <> 24 And key <> 8 And key <> 44 And key <> 46 And key <> 3 And key <> 22 Then
            key = 0
        ElseIf key > 57 Then
            key = 0
        End If

        ' A dot is converted to a comma, and a second comma is blocked. For example, typing "."
        ' into "12" gives "12,", but typing "." into "1,2" is suppressed.
        If e.KeyChar = "." Then key = 44

        If key = 44 And txtNumProgressivoFIle.Text.IndexOf(",") >= 0 Then key = 0
        ' controllo clipboard
        If key = 22 Then If Not IsNumeric(My.Computer.Clipboard.GetText) Then key = 0

        e.KeyChar = Chr(key)

    End Sub

    ''' <summary>
    ''' An empty box, or a number already recorded in TabElencoFatturePA for the current year,
    ''' reverts to intIDnumProgressivo. Example: if 15 exists for this year, typing 15 restores the
    ''' default.
    ''' </summary>
    Private Sub txtNumProgressivoFIle_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumProgressivoFIle.Validated
        Dim _numDigitato As Integer
        If Not Integer.TryParse(txtNumProgressivoFIle.Text, _numDigitato) Then
            txtNumProgressivoFIle.Text = intIDnumProgressivo
        Else
            'verifica che non sia gia stato utilizzato
            Dim _anno As Integer = DataNow.Year
            Dim intNumeroDoc As Integer = cl._sqlScalar_int("SELECT COUNT(NumProgressivo) FROM TabElencoFatturePA WHERE NumProgressivo ='" & _numDigitato & "' AND Anno ='" & _anno & "'", Nothing)
            If intNumeroDoc > 0 Then
                txtNumProgressivoFIle.Text = intIDnumProgressivo
            End If
        End If

        ' The number is stored on clFatt before the file name is read back, so the name shown
        ' comes from clFatt's updated state.
        clFatt.NumProgressivoFileXML = Convert.ToInt32(txtNumProgressivoFIle.Text)

        txtNomeFIleXML.Text = clFatt.NOmeFIleXML

    End Sub

    ''' <summary>
    ''' Loads the stored XMLInviato flag into the checkbox and its label and colours. Setting
    ''' Checked in code does not raise Click, so this never writes back to the database.
    ''' </summary>
    Public Sub ImpostaStatoInvioAllaPiattaforma(ByVal intIDDoc As Integer)
        Dim _bitInviatoRicevuto As Boolean = cl.sqlScalar_bit("select XMLInviato from TabElencoFatturePA where IDDocumento = '" & intIDDoc & "'")
        If _bitInviatoRicevuto = True Then
            chkStatoInvioFile.Text = "File XML Inviato"
            chkStatoInvioFile.BackColor = Color.GhostWhite
            chkStatoInvioFile.ForeColor = Color.Green
            chkStatoInvioFile.Checked = True
        Else
            chkStatoInvioFile.Text = "File XML non Inviato"
            chkStatoInvioFile.BackColor = Color.Yellow
            chkStatoInvioFile.ForeColor = Color.Red

            chkStatoInvioFile.Checked = False
        End If

        Try
            If Owner.Name = "ArchivioDocumenti" Then
                Dim frm As ArchivioDocumenti = Owner
                frm._AggiornaColonnaInviatoGenerato()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs before generation and returns False to stop it when the software is not activated, when
    ''' no XML output folder is set, or when that folder cannot be created.
    ''' </summary>
    Public Function ControllaDatiXML() As Boolean

        Dim bitControllaDati As Boolean = True


        If _bitSoftwareAttivato() = False Then
            MessageBox.Show("INFORMAZIONE" & vbCrLf & "Funzionalità disponibile soltanto nelle licenze full acquistate " & vbCrLf & vbCrLf & "Per acquistare la versione, potete contattarci ai seguenti recapiti:" & vbCrLf & vbCrLf & "E_Mail: info@vendor.example" & vbCrLf & vbCrLf, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If


        ' With no default folder, a dialog is shown to set it. The path is tested again
        ' afterwards, so cancelling the dialog leaves it empty and generation stops.
        If Len2(Trim(_pathFileFattPA)) = 0 Then
            MessageBox.Show("Bisogna specificare il percorso di default per i file xml", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim frm As New FormAggPath
            frm.NomeCartella = "FatturePAFileXML"
            frm.Owner = Me
            frm.ShowDialog()
        End If

        If Len2(Trim(_pathFileFattPA)) = 0 Then
            Return False
        End If


        ' A missing folder is created on the spot. If creation throws, the settings form opens so
        ' the path can be changed, and generation stops.
        If Not Directory.Exists(Trim(_pathFileFattPA)) Then

            Try
                Directory.CreateDirectory(Trim(_pathFileFattPA))

            Catch ex As Exception
                MessageBox.Show("Impostare percoso salvataggio per il file xml.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Dim frm As New ImpostazioniFatturaPA
                frm.Owner = Me
                frm.ShowDialog()
                frm.txtPercorsoFile.Focus()
                Return False
            End Try
        End If

        Return bitControllaDati

    End Function

    Private Sub lblGenFileFIlcnad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblGenFileFIlcnad.Click
        Dim _frm As New FrmZenvobexExporter
        _frm.Owner = Me
        _frm.ShowDialog()

    End Sub

    ''' <summary>
    ''' The save and open-folder buttons for the alternative XML output are visible only while their
    ''' checkbox is ticked.
    ''' </summary>
    Private Sub chkFileOttimizzatoPerZenvobex_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFileOttimizzatoPerZenvobex.Click
        If chkFileOttimizzatoPerZenvobex.Checked = True Then
            btnSaveFileXmlPerZenvobex.Visible = True
            btnPathFIleXmlZenvoBex.Visible = True
        Else
            btnSaveFileXmlPerZenvobex.Visible = False
            btnPathFIleXmlZenvoBex.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the configured folder in the shell when it exists; otherwise the dialog for choosing
    ''' it is shown. Errors are logged and reported instead of being raised.
    ''' </summary>
    Private Sub btnPathFIleXmlZenvoBex_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPathFIleXmlZenvoBex.Click
        Try
            Dim strpathxmlpczenvobex As String = _pathFileXMLPerZenvobex.Trim()
            If Not Directory.Exists(strpathxmlpczenvobex) Then
                MessageBox.Show("Cartella o percorso non impostato" & vbCrLf & "Selezionare un percorso predefinito", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Dim _frm As New PathFileXmlPerZenvoBex()
                _frm.Owner = Me
                _frm.ShowDialog()
            Else
                Process.Start(strpathxmlpczenvobex)
            End If

        Catch ex As Exception
            LogErrore(ex)
            MessageBox.Show("Errore..." & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the VAT codes dialog with its OK button hidden. This lets Natura values be edited,
    ''' which the zero-rate check in VerificaDatiDocumento_Committente depends on.
    ''' </summary>
    Private Sub btnAssociaNatura_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAssociaNatura.Click
        Dim dlg As New DlgCodiciIva
        dlg.Owner = Me
        dlg.Text = My.Application.Info.Title & " - Codici IVA"
        dlg.btnOK.Visible = False
        dlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens "fat.xml" relative to the current working directory and writes every node name to the
    ''' console. It then waits for a console line before returning.
    ''' </summary>
    Public Shared Sub ReadXML()

        Dim objFile As XmlTextReader
        objFile = New XmlTextReader("fat.xml")

        Do While (objFile.Read())

            Console.WriteLine(objFile.Name)

        Loop
        objFile.Close()
        Console.ReadLine()

    End Sub

End Class
