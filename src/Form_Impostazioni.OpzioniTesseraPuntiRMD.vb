Imports System.Data.SqlClient

Partial Public Class Form_Impostazioni
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the loyalty-points option, then brings the database schema up to date for it. The
    ''' schema steps run on every click, whether the box is being checked or unchecked. Nothing is
    ''' ever dropped when the box is unchecked.
    ''' </summary>
    Private Sub chkTesseraPunti_Click(sender As Object, e As EventArgs) Handles chkTesseraPunti.Click
        Dim stato As Boolean
        If chkTesseraPunti.Checked = True Then
            stato = True
        Else
            stato = False
        End If
        ' The option is saved under the control's own name before any schema change is attempted.
        _Agg_StatoCheckBox("chkTesseraPunti", "", stato)
        ' SE non esiste la crea 
        If verificaEsistColonnaInDB("TAB_PARAMETRI", "ImportoPerPunto") = False Then
            CreaColonnaInDB("TAB_PARAMETRI", "ImportoPerPunto", "decimal(18, 0)")
            cl._sql_comando("UPDATE TAB_PARAMETRI SET [ImportoPerPunto] = '0'", "")
        End If
        If verificaEsistColonnaInDB("TAB_PARAMETRI", "NumPuntiPerPremio") = False Then
            CreaColonnaInDB("TAB_PARAMETRI", "NumPuntiPerPremio", "int NULL")
            cl._sql_comando("UPDATE TAB_PARAMETRI SET [NumPuntiPerPremio] = '0'", "")
        End If
        If verificaEsistColonnaInDB("TAB_PARAMETRI", "ImportoDaRiscattare") = False Then
            CreaColonnaInDB("TAB_PARAMETRI", "ImportoDaRiscattare", "decimal(18, 0)")
            cl._sql_comando("UPDATE TAB_PARAMETRI SET [ImportoDaRiscattare] = '0'", "")
        End If
        If verificaEsistColonnaInDB("ANAGRAFICA", "TotPunti") = False Then
            CreaColonnaInDB("ANAGRAFICA", "TotPunti", "int NULL")
            cl._sql_comando("UPDATE ANAGRAFICA SET [TotPunti] = '0'", "")
        End If
        If verificaEsistColonnaInDB("ANAGRAFICA", "TotCreditoRaggiunto") = False Then
            CreaColonnaInDB("ANAGRAFICA", "TotCreditoRaggiunto", "decimal(18, 0)")
            cl._sql_comando("UPDATE ANAGRAFICA SET [TotCreditoRaggiunto] = '0'", "")
        End If
        If verificaEsistColonnaInDB("ANAGRAFICA", "CodTesseraPunti") = False Then
            ' A text column, so existing customers get an empty card code rather than a numeric
            ' zero.
            CreaColonnaInDB("ANAGRAFICA", "CodTesseraPunti", "nvarchar(100) NULL")
            cl._sql_comando("UPDATE ANAGRAFICA SET [CodTesseraPunti] = ''", "")
        End If
        ' Holds one points record per document and customer. The table is created only once, when
        ' the existence check fails.
        If verificaEsistTabellaInDB("TabPuntiTessera") = False Then

            ' The batch sets ANSI_NULLS and QUOTED_IDENTIFIER before CREATE TABLE. IdPunti is an
            ' identity primary key. ImportoDoc keeps two decimal places, unlike the decimal(18, 0)
            ' amount columns added above.
            Dim sql As String = "SET ANSI_NULLS ON SET QUOTED_IDENTIFIER ON CREATE TABLE TabPuntiTessera ( " _
                                    & "[IdPunti] [int] IDENTITY(1,1) NOT NULL, [IDDocumento] [int] NULL, [IDAnagrafica] [int] NULL, [TotPunti] [int] NULL, [ImportoDoc] [Decimal] (18,2), " _
                                    & "[Descrizione] [nvarchar](300) NULL, " _
                                    & "CONSTRAINT [PK_TabPuntiTessera] PRIMARY KEY CLUSTERED  ( [IdPunti] ASC )" _
                                    & "WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" _
                                    & " ) ON [PRIMARY]"
            Dim ds As New DataSet

            ' The whole CREATE TABLE batch is sent through cl._DataSet as a single statement.
            ds = cl._DataSet(sql, "Information_SCHEMA.tables")
        End If
    End Sub

    ''' <summary>
    ''' Opens the fidelity card settings modally with this form as owner. Execution waits here until
    ''' that dialog closes.
    ''' </summary>
    Private Sub btnFidelityCard_Click(sender As Object, e As EventArgs) Handles btnFidelityCard.Click

        Dim sf As New SettingFidelityCard
        sf.Owner = Me
        sf.ShowDialog()
    End Sub

    Private Sub chkCodArticoloUgualeBarcode_Click(sender As Object, e As EventArgs) Handles chkCodArticoloUgualeBarcode.Click
        Dim stato As Boolean
        If chkCodArticoloUgualeBarcode.Checked = True Then
            stato = True
        Else
            stato = False
        End If
        ' Stored under a key that differs from the checkbox name, so any code that reads this
        ' setting must use this exact key.
        _Agg_StatoCheckBox("SetCodArticoloUgualeBarcode_FormArticoli", "", stato)
    End Sub

    ''' <summary>
    ''' Index 0 is saved as "WithImage" and index 1 as "GridOnly". With no selection (-1), nothing
    ''' is saved, but the confirmation message still appears.
    ''' </summary>
    Private Sub btnSaveLayout_Click(sender As Object, e As EventArgs) Handles btnSaveLayout.Click
        If Me.cmbLayoutPrint.SelectedIndex = 0 Then
            _Agg_StatoCampoTesto("LayoutPrintMode", "", "WithImage")
        ElseIf Me.cmbLayoutPrint.SelectedIndex = 1 Then
            _Agg_StatoCampoTesto("LayoutPrintMode", "", "GridOnly")
        End If
        MessageBox.Show("Layout di stampa salvato correttamente!", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub txtAmministratore_TextChanged(sender As Object, e As EventArgs) Handles txtAmministratore.TextChanged

    End Sub

    ''' <summary>
    ''' Shared by both radio buttons, so it runs whichever one is clicked. The single-code box is
    ''' visible only while chkRMDunico is selected, and giving it focus also triggers the yellow
    ''' highlight.
    ''' </summary>
    Private Sub chkRMDunico_Click(sender As Object, e As EventArgs) Handles chkRMDspecificoPerArticolo.Click, chkRMDunico.Click
        If chkRMDunico.Checked = True Then
            Me.txtCodRDMUnico.Visible = True
            Me.txtCodRDMUnico.Focus()
        Else
            Me.txtCodRDMUnico.Visible = False
        End If
    End Sub

    Private Sub txtCodRDMUnico_GotFocus(sender As Object, e As EventArgs) Handles txtCodRDMUnico.GotFocus
        YellowColor(txtCodRDMUnico)
    End Sub

    Private Sub txtCodRDMUnico_LostFocus(sender As Object, e As EventArgs) Handles txtCodRDMUnico.LostFocus
        WhiteColor(txtCodRDMUnico)
    End Sub

End Class
