Imports System.Data.SqlClient
Imports System.Data
Imports ClosedXML.Excel

Partial Public Class ClScrittureContabili


    Private Sub _InsertUpdateInTabCOnti(sql As String, intCodContoEC1 As Integer, intCodContoEC2 As Integer, intCodContoPA1 As Integer, intCodContoPA2 As Integer)
        Dim SezioneBilancio As String
        Dim Tipologia As String
        Dim CodConto1 As String
        Dim CodConto2 As String
        Using cn As New SqlConnection(DB_connessione.GetConnectionString())
            Dim cn1 As New SqlCommand(sql, cn)
            Dim Descrizione As String
            Dim Tipologia1 As String
            Dim IDTipoConto As Integer
            cn1.Connection.Open()

            Dim rs1 As SqlDataReader = cn1.ExecuteReader(CommandBehavior.CloseConnection)
            While rs1.Read()
                Descrizione = Trim(rs1("Descrizione").ToString())
                Tipologia1 = Trim(rs1("Tipologia").ToString())
                IDTipoConto = CInt(rs1("IDTipoConto"))

                If Tipologia1 = "Attività" OrElse Tipologia1 = "Passività" Then
                    SezioneBilancio = "Patrimoniale"
                    If Tipologia1 = "Attività" Then
                        Tipologia = "PA"
                    ElseIf Tipologia1 = "Passività" Then
                        Tipologia = "PP"
                    End If
                    CodConto1 = Convert.ToString(intCodContoPA1)
                    intCodContoPA2 = intCodContoPA2 + 1
                    CodConto2 = Convert.ToString(intCodContoPA2)
                Else
                    ' Costo, Ricavo and any other type are filed as Economico, as
                    ' InsertIn_Tab_TipoConto files them.
                    SezioneBilancio = "Economico"
                    Tipologia = "EC"
                    CodConto1 = Convert.ToString(intCodContoEC1)
                    intCodContoEC2 = intCodContoEC2 + 1
                    CodConto2 = Convert.ToString(intCodContoEC2)
                End If
                Dim CodConto As String
                Dim CodContropartita As String
                Dim A As String
                Dim B As String
                Dim C As String

                CodConto = CodConto1 & CodConto2
                CodContropartita = ""
                A = ""
                B = ""
                C = ""
                Dim ContoTrovato = VariabiliGlobali.cl._sqlScalar_int("SELECT COUNT(*) FROM Tab_TipoConto WHERE IDTipoContoOld = '" & IDTipoConto & "'", Nothing)
                Dim DesTrovato = VariabiliGlobali.cl._sqlScalar_int("SELECT COUNT(*) FROM Tab_TipoConto WHERE Descrizione = '" & Mod_FunzioniSQL.Apici(Descrizione) & "'", Nothing)
                If ContoTrovato = 0 And DesTrovato = 0 Then
                    VariabiliGlobali.cl._sql_comando("INSERT INTO [Tab_TipoConto] ([CodConto],[CodConto1],[CodConto2],[Descrizione],[SezioneBilancio],[Tipologia],[A],[B],[C],[D],[Visibile], [CodContropartita], [IDTipoContoOld]) VALUES(N'" & CodConto & "', N'" & CodConto1 & "',  N'" & CodConto2 & "',  N'" & Mod_FunzioniSQL.Apici(Descrizione) & "',N'" & SezioneBilancio & "', N'" & Mod_FunzioniSQL.Apici(Tipologia1) & "', N'" & Tipologia & "', N'" & A & "', N'" & B & "', N'" & C & "', 1, N'" & CodContropartita & "', " & IDTipoConto & ")", "")
                End If
            End While
            rs1.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Copies into the new Tab_TipoConto the accounts of Tab_TipoContoOld that no document line,
    ''' register line or journal row uses; the used ones follow through _InsertUpdateInTabCOnti
    ''' with their new codes and their old id. The copies keep no old id (IDTipoContoOld NULL).
    ''' </summary>
    Private Sub InsertIn_Tab_TipoConto()
        cl._sql_comando("INSERT INTO Tab_TipoConto ([Descrizione], [SezioneBilancio], [Tipologia], [A], [Visibile], [CodContropartita]) " &
            "SELECT Descrizione, CASE WHEN Tipologia IN ('Attività', 'Passività') THEN 'Patrimoniale' ELSE 'Economico' END, Tipologia, " &
            "CASE WHEN Tipologia IN ('Attività', 'Passività') THEN 'PA' ELSE 'EC' END, 1, '' FROM Tab_TipoContoOld " &
            "WHERE IDTipoConto NOT IN (SELECT IDTipoConto FROM TabDocumenti_Dettaglio WHERE IDTipoConto IS NOT NULL) " &
            "AND IDTipoConto NOT IN (SELECT IDTipoCOnto FROM TabRegFatturaPagamenti_Dettaglio WHERE IDTipoCOnto IS NOT NULL) " &
            "AND IDTipoConto NOT IN (SELECT IDTipoConto FROM TabPrimaNotaContabile WHERE IDTipoConto IS NOT NULL)", "")
    End Sub

End Class
