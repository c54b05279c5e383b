Imports System.IO
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Bukimedia.PrestaSharp.Factories
Imports Bukimedia.PrestaSharp.Parameters
Imports Zen.Barcode
Imports System.Net
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security
Imports System.ComponentModel


Partial Public Class OrdiniWeb
    Inherits System.Windows.Forms.Form

    Private WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Private WithEvents W1 As Net.WebClient
    Private WithEvents W2 As Net.WebClient
    Private WithEvents W3 As Net.WebClient
    Private WithEvents W4 As Net.WebClient
    Private WithEvents W5 As Net.WebClient


    Private Sub OrdiniWeb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma

        'AGGIORNAMENTO CAMPI NELLA TABELLA
        If verificaEsistColonnaInDB("ARTICOLI", _nomeCol) = 0 Then
            CreaColonnaInDB("ARTICOLI", _nomeCol, "bit NULL")
            cl._sql_comando("UPDATE ARTICOLI SET " & _nomeCol & " = 'False'  WHERE " & _nomeCol & " IS NULL")
        End If
        cl._sql_comando("UPDATE ARTICOLI SET " & _nomeCol & " = 'False' WHERE " & _nomeCol & " = 'True' ")


        If verificaEsistColonnaInDB("TabDocumenti", "DescrizioneLavori") = 0 Then
            'creazione nuova colonna in DB
            CreaColonnaInDB("TabDocumenti", "DescrizioneLavori", "nvarchar(500) NULL")
            cl._sql_comando("UPDATE TabDocumenti SET DescrizioneLavori = ''  WHERE DescrizioneLavori IS NULL")
        End If

        If verificaEsistColonnaInDB("TabDocumenti", "Segnalazioni") = 0 Then
            'creazione nuova colonna in DB
            CreaColonnaInDB("TabDocumenti", "Segnalazioni", "nvarchar(500) NULL")
            cl._sql_comando("UPDATE TabDocumenti SET Segnalazioni = ''  WHERE Segnalazioni IS NULL")
        End If

        If verificaEsistColonnaInDB("TabDocumenti", "ListaDanni") = 0 Then
            'creazione nuova colonna in DB
            CreaColonnaInDB("TabDocumenti", "ListaDanni", "nvarchar(500) NULL")
            cl._sql_comando("UPDATE TabDocumenti SET ListaDanni = ''  WHERE ListaDanni IS NULL")
        End If

        If verificaEsistColonnaInDB("TabDocumenti", "SpesaPreventivo") = 0 Then
            'creazione nuova colonna in DB
            CreaColonnaInDB("TabDocumenti", "SpesaPreventivo", "nvarchar(500) NULL")
            cl._sql_comando("UPDATE TabDocumenti SET SpesaPreventivo = ''  WHERE SpesaPreventivo IS NULL")
        End If

        If verificaEsistColonnaInDB("ARTICOLI", "ArticoloWebOrdini") = 0 Then
            'creazione nuova colonna in DB
            CreaColonnaInDB("ARTICOLI", "ArticoloWebOrdini", "bit NULL")
            'valore colonna x tutti i record esistenti in DB = 0
            cl._sql_comando("UPDATE ARTICOLI SET " & "[" & "ArticoloWebOrdini" & "]" & " = " & "'" & "False" & "'")
        End If

        If verificaEsistColonnaInDB("TAB_PARAMETRI", "UserLoginOrdiniWeb") = 0 Then
            'creazione nuova colonna in DB
            CreaColonnaInDB("TAB_PARAMETRI", "UserLoginOrdiniWeb", "nvarchar (100) NULL")
            CreaColonnaInDB("TAB_PARAMETRI", "PassLoginOrdiniWeb", "nvarchar (100) NULL")
            cl._sql_comando("UPDATE TAB_PARAMETRI SET " & "[" & "UserLoginOrdiniWeb" & "]" & " = " & "''")
            cl._sql_comando("UPDATE TAB_PARAMETRI SET " & "[" & "PassLoginOrdiniWeb" & "]" & " = " & "''")
        End If

        If verificaEsistColonnaInDB("TabDocumenti", "OrdineWeb") = 0 Then
            'creazione nuova colonna in DB
            CreaColonnaInDB("TabDocumenti", "OrdineWeb", "bit NULL")
            'valore colonna x tutti i record esistenti in DB = 0
            cl._sql_comando("UPDATE TabDocumenti SET " & "[" & "OrdineWeb" & "]" & " = " & "'" & "False" & "'")
        End If

        If verificaEsistColonnaInDB("TabDocumenti", "IDOrdineWeb") = 0 Then
            'creazione nuova colonna in DB
            CreaColonnaInDB("TabDocumenti", "IDOrdineWeb", "int NULL")
            'valore colonna x tutti i record esistenti in DB = 0
            cl._sql_comando("UPDATE TabDocumenti SET " & "[" & "IDOrdineWeb" & "]" & " = " & "'0'")
        End If

        If verificaEsistColonnaInDB("TabDocumenti", "OrdineWebImportato") = 0 Then
            'creazione nuova colonna in DB
            CreaColonnaInDB("TabDocumenti", "OrdineWebImportato", "bit NULL")
            'valore colonna x tutti i record esistenti in DB = 0
            cl._sql_comando("UPDATE TabDocumenti SET " & "[" & "OrdineWebImportato" & "]" & " = " & "'" & "False" & "'")
        End If

        'Allegati
        If verificaEsistColonnaInDB("TabDocumenti", "NumAllgatiWeb") = 0 Then
            'creazione nuova colonna in DB
            CreaColonnaInDB("TabDocumenti", "NumAllgatiWeb", "int NULL")
            'valore colonna x tutti i record esistenti in DB = 0
            cl._sql_comando("UPDATE TabDocumenti SET " & "[" & "NumAllgatiWeb" & "]" & " = " & "'0'")
        End If

        If verificaEsistColonnaInDB("TabDocumenti", "AllegatoImportato") = 0 Then
            'creazione nuova colonna in DB
            CreaColonnaInDB("TabDocumenti", "AllegatoImportato", "bit NULL")
            'valore colonna x tutti i record esistenti in DB = 0
            cl._sql_comando("UPDATE TabDocumenti SET " & "[" & "AllegatoImportato" & "]" & " = " & "'" & "False" & "'")
        End If

        'CODICE MULTIPLO
        If verificaEsistColonnaInDB("ARTICOLI", "CodiceMultiplo") = 0 Then
            'creazione nuova colonna in DB
            CreaColonnaInDB("ARTICOLI", "CodiceMultiplo", "nvarchar(50) NULL")
            cl._sql_comando("UPDATE ARTICOLI SET CodiceMultiplo = ''  WHERE CodiceMultiplo IS NULL")
        End If


        'CODICE Tempo Consegna OrdWeb
        If verificaEsistColonnaInDB("ARTICOLI", "TempConsegnaOrdWeb") = 0 Then
            'creazione nuova colonna in DB
            CreaColonnaInDB("ARTICOLI", "TempConsegnaOrdWeb", "nvarchar(50) NULL")
            cl._sql_comando("UPDATE ARTICOLI SET TempConsegnaOrdWeb = ''  WHERE TempConsegnaOrdWeb IS NULL")
        End If

        'Tipi di Ordini
        'Comanda
        If verificaEsistColonnaInDB("TabDocumenti", "ComandaOrdWeb") = 0 Then
            'creazione nuova colonna in DB
            CreaColonnaInDB("TabDocumenti", "ComandaOrdWeb", "bit NULL")
            'valore colonna x tutti i record esistenti in DB = 0
            cl._sql_comando("UPDATE TabDocumenti SET " & "[" & "ComandaOrdWeb" & "]" & " = " & "'" & "False" & "'")
        End If

        'Urgente
        If verificaEsistColonnaInDB("TabDocumenti", "UrgenteOrdWeb") = 0 Then
            'creazione nuova colonna in DB
            CreaColonnaInDB("TabDocumenti", "UrgenteOrdWeb", "bit NULL")
            'valore colonna x tutti i record esistenti in DB = 0
            cl._sql_comando("UPDATE TabDocumenti SET " & "[" & "UrgenteOrdWeb" & "]" & " = " & "'" & "False" & "'")
        End If

        'Originali
        If verificaEsistColonnaInDB("TabDocumenti", "OriginaliOrdWeb") = 0 Then
            'creazione nuova colonna in DB
            CreaColonnaInDB("TabDocumenti", "OriginaliOrdWeb", "bit NULL")
            'valore colonna x tutti i record esistenti in DB = 0
            cl._sql_comando("UPDATE TabDocumenti SET " & "[" & "OriginaliOrdWeb" & "]" & " = " & "'" & "False" & "'")
        End If

        'Non Urgente
        If verificaEsistColonnaInDB("TabDocumenti", "NonUrgenteOrdWeb") = 0 Then
            'creazione nuova colonna in DB
            CreaColonnaInDB("TabDocumenti", "NonUrgenteOrdWeb", "bit NULL")
            'valore colonna x tutti i record esistenti in DB = 0
            cl._sql_comando("UPDATE TabDocumenti SET " & "[" & "NonUrgenteOrdWeb" & "]" & " = " & "'" & "False" & "'")
        End If

        'Preventivo
        If verificaEsistColonnaInDB("TabDocumenti", "PreventivoOrdWeb") = 0 Then
            'creazione nuova colonna in DB
            CreaColonnaInDB("TabDocumenti", "PreventivoOrdWeb", "bit NULL")
            'valore colonna x tutti i record esistenti in DB = 0
            cl._sql_comando("UPDATE TabDocumenti SET " & "[" & "PreventivoOrdWeb" & "]" & " = " & "'" & "False" & "'")
        End If

        'Di Concorrenza
        If verificaEsistColonnaInDB("TabDocumenti", "DiConcorrenzaOrdWeb") = 0 Then
            'creazione nuova colonna in DB
            CreaColonnaInDB("TabDocumenti", "DiConcorrenzaOrdWeb", "bit NULL")
            'valore colonna x tutti i record esistenti in DB = 0
            cl._sql_comando("UPDATE TabDocumenti SET " & "[" & "DiConcorrenzaOrdWeb" & "]" & " = " & "'" & "False" & "'")
        End If

        'creo la cartella degli allegati
        _pathAllegati = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\" & "AllegatiOrdiniWeb"
        If Not Directory.Exists(_pathAllegati) Then
            Directory.CreateDirectory(_pathAllegati)
        End If

        'oculto i tab di configurazione servizio 
        TabConfigurazione.Appearance = TabAppearance.FlatButtons
        TabConfigurazione.ItemSize = New Size(0, 1)
        TabConfigurazione.SizeMode = TabSizeMode.Fixed


        If StatoConnessione.ConnessioneInternet() Then
            Dim userLoginOrdWeb, PassLoginOrdWeb As String
            userLoginOrdWeb = cl.sqlScalar_str("SELECT UserLoginOrdiniWeb FROM TAB_PARAMETRI").ToString
            PassLoginOrdWeb = cl.sqlScalar_str("SELECT PassLoginOrdiniWeb FROM TAB_PARAMETRI").ToString

            ''NOTA BENE: il servizio si basa sulla password inserita dall'utente, se accade che l'azienda si cambia il sistema non ci saranno più login funzionante (la password sarà diversa) e impedire la chiamata al servizio per avere la nuova password posso creare una password master x tutti che chiama il dato dal cloud....e quindi nel cloud DB va inserito solo il servizio attivo per nome utente e password senza sotrpassword (UserLoginOrdiniWeb) di fatto il servizio da attivare è solo quello associato al nome utente e Password perchè tutti i servizi di un cliente dovrebbe avere la stessa password x il portale disponibile sotto
            _servizioAttivo = myServiceWeb.SqlScalar_int("SELECT `AbilitaOrdiniWeb` FROM `TabClientiSoftware` WHERE `UserOrdiniWeb`='" & SqlTestoSicuro(userLoginOrdWeb) & "' AND " & "`PassOrdiniWeb` = '" & SqlTestoSicuro(PassLoginOrdWeb) & "'")

            If _servizioAttivo = 0 Then 'Se il valore letto dal DB cloud è 0 vuol dire che il servizio web è disattivato
                lblStatoServizio.Text = "NON ATTIVO"
                lblStatoServizio.ForeColor = System.Drawing.Color.Red
                'apro il tab di accesso
                TabConfigurazione.SelectedIndex = 4
                Me.ActiveControl = txtPivaLoginOrdiniWeb
                linkAppWebUrl.Visible = False
            Else
                lblStatoServizio.Text = "ATTIVO"
                lblStatoServizio.ForeColor = System.Drawing.Color.DarkSeaGreen
                'avvalora textbox con i dati di accesso salvati in locale nella tabella TAB_Parametri
                txtPivaLoginOrdiniWeb.Text = userLoginOrdWeb
                txtPasswordLoginOrdiniWeb.Text = PassLoginOrdWeb
                btnAccedi.Visible = False
                txtPivaLoginOrdiniWeb.ReadOnly = True
                txtPasswordLoginOrdiniWeb.ReadOnly = True

                _UrlWebApp = myServiceWeb.SqlScalar_str("SELECT `UrlWebApp` FROM `TabClientiSoftware` WHERE `UserOrdiniWeb`='" & SqlTestoSicuro(userLoginOrdWeb) & "' AND " & "`PassOrdiniWeb` = '" & SqlTestoSicuro(PassLoginOrdWeb) & "'")
                linkAppWebUrl.Text = _UrlWebApp


                _UrlServOrdiniWeb = myServiceWeb.SqlScalar_str("SELECT `UrlServOrdiniWeb` FROM `TabClientiSoftware` WHERE `UserOrdiniWeb`='" & SqlTestoSicuro(userLoginOrdWeb) & "' AND " & "`PassOrdiniWeb` = '" & SqlTestoSicuro(PassLoginOrdWeb) & "'")

                UpdateApplicationSetting(_UrlServOrdiniWeb)

                lblUrlServizio.Text = "Url Servizio: " & My.Settings.EvraLix_cloud_teldadex_www_Service1

                Dim ds As New DataSet

                ds = cloud._Dataset("SELECT * FROM Ordini WHERE Importato = 'False'", "Ordini")
                'inserisco in un varibale il numeri totale degli ordini con lo stato "non importato"
                _totOrdiniDaImportare = ds.Tables(0).Rows.Count
                If _totOrdiniDaImportare > 0 Then
                    btnImport.Text = "Importa Ordini: " & _totOrdiniDaImportare
                Else
                    btnImport.Text = "Importa Ordini"
                End If

                'riempi datagrid ordini 
                PopolaOrdini()
                PopolaMenuPrincipale()
                PopolaUtenti()

                'popola combo categorie
                bitAttivaFiltro = False
                'riempi datagridview articoli
                FiltraArticoli()

                PopolaCategorie()
                cmbCategoria.Text = Nothing
                bitAttivaFiltro = True


                'Popola Combo Listini
                PopolaListino()
                cmbListino.SelectedValue = _IndicePredefinito("listnoPredefVenditaOrdiniWeb")


                Dim numRecord As Integer = cl._sqlScalar_int("SELECT COUNT (*) FROM ARTICOLI")
                lblNumArt.Text = "N° Tot. Articoli: " & numRecord


                prgAll1.Minimum = 0
                prgAll1.Value = ProgressBar1.Minimum
                prgBarExport.Minimum = 0

                'Impartisce comando per la lettura automatica degli ordini nel database cloud se presenti (0 default se ci sono nuovi ordini non letti)
                Timer_Ordini.Interval = 5000 '1000=1 secondo 60000=60 secondi
                Timer_Ordini.Start()
            End If

        Else
            MessageBox.Show("Connessione al server non riuscita!" & vbCrLf & " provare achiudere e riaprire la form.", "Verificare la connessione a Internet", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub


    Private Function SqlTestoSicuro(valore As String) As String
        If valore Is Nothing Then Return valore
        Return valore.Replace("'", "''")
    End Function


    Private Sub PopolaListino()
        Dim sSql As String = "SELECT * FROM TabListiniDescrizione WHERE abilitato = 'True' ORDER BY IDListino"

        Dim ds As New DataSet
        ds = cl._DataSet(sSql, "TabListiniDescrizione")

        cmbListino.DataSource = ds.Tables("TabListiniDescrizione")
        cmbListino.DisplayMember = "Descrizione"
        cmbListino.ValueMember = "IDListino"
    End Sub


    Sub PopolaCategorie()
        Dim ds As DataSet = SQL_DSTabCATEGORIE(Nothing)

        cmbCategoria.DataSource = ds.Tables("CATEGORIE")
        cmbCategoria.DisplayMember = "categoria"
        cmbCategoria.ValueMember = "IDcategorie"

    End Sub


    Private Sub PopolaOrdini()
        Dim wCondEvaso As String
        If opzOrdiniNonEvasi.Checked = True Then
            wCondEvaso = " AND (TabDocumenti.Evaso IS NULL)"
        End If

        PopolaOrdiniDettagli(0)
        'Carica il dattaset con i dati dei documenti
        Dim sSql As String = "SELECT  TabDocumenti.IDDocumento, TabDocumenti.Numerazione, TabDocumenti.DataDocumento, TabDocumenti.RagSociale_Nominativo, TabDocumenti.TotaleIvato, TabDocumenti.NumAllgatiWeb, TabDocumenti.IDOrdineWeb,  TabDocumenti.Evaso, TabDocumenti.NoteGeneriche, TabDocumenti.OrdineWebImportato, TabDocumenti.OrdineWeb, ANAGRAFICA.Codice, TabDocumenti.ComandaOrdWeb,TabDocumenti.UrgenteOrdWeb,TabDocumenti.OriginaliOrdWeb,  TabDocumenti.NonUrgenteOrdWeb, TabDocumenti.PreventivoOrdWeb, TabDocumenti.DiConcorrenzaOrdWeb" &
                                " FROM   TabDocumenti INNER JOIN  ANAGRAFICA ON TabDocumenti.IDAnagrafica = ANAGRAFICA.IDAnagrafica " &
                                " WHERE (TabDocumenti.OrdineWeb = 'True') " & wCondEvaso &
                                " ORDER BY TabDocumenti.DataDocumento  DESC, TabDocumenti.Numerazione"

        Dim ds As New DataSet
        ds = cl._DataSet(sSql, "TabDocumenti")

        dgOrdini.AutoGenerateColumns = False
        dgOrdini.DataSource = ds
        dgOrdini.DataMember = "TabDocumenti"

    End Sub

    Private Sub dgOrdini_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgOrdini.RowEnter
        'riempie datagrid Dettaglio
        If dgOrdini.RowCount = 0 Then Exit Sub

        Dim idOrdine As Integer = dgOrdini.Item("IDOrdine", e.RowIndex).Value

        PopolaOrdiniDettagli(idOrdine)
    End Sub

    Private Sub PopolaOrdiniDettagli(idOrdine As Integer)
        If dgOrdini.RowCount = 0 Then Exit Sub
        Dim sSql As String = "SELECT * FROM TabDocumenti_Dettaglio WHERE IDDocumento ='" & idOrdine & "'"

        Dim ds As New DataSet
        ds = cl._DataSet(sSql, "TabDocumenti_Dettaglio")

        dgOrdiniDett.AutoGenerateColumns = False
        dgOrdiniDett.DataSource = ds
        dgOrdiniDett.DataMember = "TabDocumenti_Dettaglio"
    End Sub


    Sub PopolaUtenti()
        Dim sSql As String = "SELECT Id, UserName, Password, Admin, CodUtente, Nominativo FROM UtentiReg"

        Dim ds As New DataSet
        ds = cloud._Dataset(sSql, "UtentiReg")

        dgUtentiReg.AutoGenerateColumns = False
        dgUtentiReg.DataSource = ds
        dgUtentiReg.DataMember = "UtentiReg"

    End Sub

    Sub PopolaMenuPrincipale()
        Dim sSql As String = "SELECT * FROM MenuPrincipale Order By idMenu"

        Dim ds As New DataSet
        ds = cloud._Dataset(sSql, "MenuPrincipale")

        dgMenuPrincipale.AutoGenerateColumns = False
        dgMenuPrincipale.DataSource = ds
        dgMenuPrincipale.DataMember = "MenuPrincipale"
    End Sub


    Private Sub dgMenuPrincipale_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgMenuPrincipale.RowEnter
        'riempie datagrid Categorie
        If dgMenuPrincipale.RowCount = 0 Then Exit Sub


        Dim idMenu As Integer = dgMenuPrincipale.Item("_idMenu", e.RowIndex).Value
        txtIDMenu.Text = idMenu

        Dim idname As String = dgMenuPrincipale.Item("_idname", e.RowIndex).Value
        txtIDName.Text = idname

        'chiamare procedura che popola la seconda griglia menu secondario con gh articoli dela categoria selezionata (idname)
        PopolaSottomenuCategorie(idname)

    End Sub

    Private Sub dgCategorie_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgCategorie.RowEnter

    End Sub

    Sub PopolaSottomenuCategorie(idname As String)
        If dgMenuPrincipale.RowCount = 0 Then Exit Sub

        Dim sSql As String = "SELECT * FROM Categorie WHERE idMenuPadre ='" & SqlTestoSicuro(idname) & "' Order By indice"

        Dim ds As New DataSet
        ds = cloud._Dataset(sSql, "Categorie")

        dgCategorie.AutoGenerateColumns = False
        dgCategorie.DataSource = ds
        dgCategorie.DataMember = "Categorie"
    End Sub

    Private Sub btnElencoOrdini_Click(sender As Object, e As EventArgs) Handles btnElencoOrdini.Click
        If _servizioAttivo Then
            TabConfigurazione.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnSincrArticoli_Click(sender As Object, e As EventArgs) Handles btnSincrArticoli.Click
        If _servizioAttivo Then
            TabConfigurazione.SelectedIndex = 1
        End If

    End Sub

    Private Sub btnConfigServizio_Click(sender As Object, e As EventArgs) Handles btnConfigServizio.Click
        If _servizioAttivo Then
            TabConfigurazione.SelectedIndex = 2
        End If

    End Sub

    Private Sub btnUtentiRegistrati_Click(sender As Object, e As EventArgs) Handles btnUtentiRegistrati.Click
        If _servizioAttivo Then
            TabConfigurazione.SelectedIndex = 3
        End If
    End Sub

    Private Sub btnDatiAccesso_Click(sender As Object, e As EventArgs) Handles btnDatiAccesso.Click
        TabConfigurazione.SelectedIndex = 4
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub



End Class
