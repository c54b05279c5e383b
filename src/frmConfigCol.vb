''' <summary>
''' Opened with a frmPlanning as Owner, which every handler casts to. The caller fills the public
''' fields before showing the dialog. Saving reads the current widths from the owner's grids and
''' persists them through _Agg_DimColInAnagrafica. Resetting writes fixed defaults. Both then ask
''' the owner to rebuild its grids.
''' </summary>
Public Class frmConfigCol

    ''' <summary>
    ''' "Mensile" selects the monthly branch; any other value, including Nothing, takes the daily
    ''' branch.
    ''' </summary>
    Public TipoVisualizzazione As String
    ''' <summary>
    ''' Tested with Contains in both branches, so it must be set before saving. The test is
    ''' case-sensitive.
    ''' </summary>
    Public _NomeColonna As String
    ''' <summary>
    ''' Index into the active grid's Columns, used to read the width of the selected day or resource
    ''' column.
    ''' </summary>
    Public posCol As Integer
    ''' <summary>
    ''' Persisted unchanged under the dgHeight key for the active view.
    ''' </summary>
    Public _intNuovaAltezzaRiga As Integer
    ''' <summary>
    ''' Chooses which monthly grid, dgPlanning or dgPlanning2, supplies the widths.
    ''' </summary>
    Public _TipoPlanning As String
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click

        Me.Close()
    End Sub

    Private Sub frmConfigCol_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma
    End Sub

    Private Sub btnSalvaImpCorr_Click(sender As Object, e As EventArgs) Handles btnSalvaImpCorr.Click
        Dim coltest1 As Integer
        Dim coltest2 As Integer
        Dim Val_coltest1 As Integer
        Dim Val_coltest2 As Integer
        Dim Val_coltest As Integer
        Dim colonnaaltTEST As Boolean

        If TipoVisualizzazione = "Mensile" Then
            'leggo i valori delle due colonne fisse
            If _TipoPlanning = "Planning1" Then
                ' The fixed columns are found by name through FnumCol, and their current widths
                ' are read from that position.
                coltest1 = ModuloFunzioniVarie2.FnumCol(CType(Owner, frmPlanning).dgPlanning, "col_Attività_Eventi_Luogo")
                coltest2 = ModuloFunzioniVarie2.FnumCol(CType(Owner, frmPlanning).dgPlanning, "col_Risorse")
                Val_coltest1 = CType(Owner, frmPlanning).dgPlanning.Columns(coltest1).Width
                Val_coltest2 = CType(Owner, frmPlanning).dgPlanning.Columns(coltest2).Width
                colonnaaltTEST = _NomeColonna.Contains("Col_giorno_") 'verifico se è la col_giorno

                If colonnaaltTEST = True Then
                    Val_coltest = CType(Owner, frmPlanning).dgPlanning.Columns(posCol).Width
                End If

            ElseIf _TipoPlanning = "Planning2" Then
                coltest1 = ModuloFunzioniVarie2.FnumCol(CType(Owner, frmPlanning).dgPlanning2, "col_Attività_Eventi_Luogo2")
                coltest2 = ModuloFunzioniVarie2.FnumCol(CType(Owner, frmPlanning).dgPlanning2, "col_Risorse2")
                Val_coltest1 = CType(Owner, frmPlanning).dgPlanning2.Columns(coltest1).Width
                Val_coltest2 = CType(Owner, frmPlanning).dgPlanning2.Columns(coltest2).Width
                colonnaaltTEST = _NomeColonna.Contains("Col_giorno2_") 'verifico se è la col_giorno

                If colonnaaltTEST = True Then
                    Val_coltest = CType(Owner, frmPlanning).dgPlanning2.Columns(posCol).Width
                End If
            End If
            ' Both grids' fixed-column keys receive the widths of the active grid, which keeps the
            ' two monthly grids in step. Example: if col_Risorse2 is 200 wide, both col_Risorse
            ' and col_Risorse2 are stored as 200.
            Mod_CreaFileConfig._Agg_DimColInAnagrafica("col_Attività_Eventi_Luogo", "PlanningMensile", Val_coltest1) 'per il momento lavoro con nome fisso
            Mod_CreaFileConfig._Agg_DimColInAnagrafica("col_Risorse", "PlanningMensile", Val_coltest2)
            Mod_CreaFileConfig._Agg_DimColInAnagrafica("col_Attività_Eventi_Luogo2", "PlanningMensile", Val_coltest1) 'per il momento lavoro con nome fisso
            Mod_CreaFileConfig._Agg_DimColInAnagrafica("col_Risorse2", "PlanningMensile", Val_coltest2) 'per il momento lavoro con nome fisso
            Mod_CreaFileConfig._Agg_DimColInAnagrafica("dgHeight", "PlanningMensile", _intNuovaAltezzaRiga)
            ' Day width is written only when the selected column is a day column; otherwise the
            ' stored day width stays as it was.
            If colonnaaltTEST = True Then
                Mod_CreaFileConfig._Agg_DimColInAnagrafica("Col_giorno", "PlanningMensile", Val_coltest) '--scrivo la larghezza
                Mod_CreaFileConfig._Agg_DimColInAnagrafica("Col_giorno2", "PlanningMensile", Val_coltest) '--scrivo la larghezza
            End If
            ' Both monthly grids are rebuilt, because both sets of keys were just written.
            CType(Owner, frmPlanning).PopolaDGPlanningMensile()
            CType(Owner, frmPlanning).PopolaDGPlanningMensile2()
            MessageBox.Show("Impostazioni salvate", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else

            ' The daily view persists only col_Orario, the row height and, when selected, the
            ' resource column. It shows no confirmation message.
            Dim coltestGiornaliero = ModuloFunzioniVarie2.FnumCol(CType(Owner, frmPlanning).dgPlanGiornaliero, "col_Orario")
            Dim Val_coltestGiornaliero = CType(Owner, frmPlanning).dgPlanGiornaliero.Columns(coltestGiornaliero).Width
            colonnaaltTEST = _NomeColonna.Contains("col_IDRisorsa_") 'verifico se è la col_IDRisorsa_
            Mod_CreaFileConfig._Agg_DimColInAnagrafica("col_Orario", "PlanningGiornaliero", Val_coltestGiornaliero) 'per il momento lavoro con nome fisso
            Mod_CreaFileConfig._Agg_DimColInAnagrafica("dgHeight", "PlanningGiornaliero", _intNuovaAltezzaRiga)
            If colonnaaltTEST = True Then
                Dim Val_coltestGiornalieroTipoRis = CType(Owner, frmPlanning).dgPlanGiornaliero.Columns(posCol).Width
                Mod_CreaFileConfig._Agg_DimColInAnagrafica("col_IDRisorsa", "PlanningGiornaliero", Val_coltestGiornalieroTipoRis)
            End If

            CType(Owner, frmPlanning).PopolaDGPLanningGiornaliero()
        End If

    End Sub

    ''' <summary>
    ''' Runs only after the user answers Yes. Monthly defaults are 150, 150 and 120; daily defaults
    ''' are 150 and 300. dgHeight is not reset.
    ''' </summary>
    Private Sub btnReimposta_Click(sender As Object, e As EventArgs) Handles btnReimposta.Click
        If MessageBox.Show("Ripristinare le impostazioni originali?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim valcolfissaMens As Integer = 150
            Dim valcolfissa2Mens As Integer = 150
            Dim valcolgiornoMens As Integer = 120
            Dim valcolfissaGiorn As Integer = 150
            Dim valcolfissaAlternativaGiorn As Integer = 300

            If TipoVisualizzazione = "Mensile" Then


                Mod_CreaFileConfig._Agg_DimColInAnagrafica("col_Attività_Eventi_Luogo", "PlanningMensile", valcolfissaMens)
                Mod_CreaFileConfig._Agg_DimColInAnagrafica("col_Risorse", "PlanningMensile", valcolfissa2Mens)
                Mod_CreaFileConfig._Agg_DimColInAnagrafica("Col_giorno", "PlanningMensile", valcolgiornoMens)
                Mod_CreaFileConfig._Agg_DimColInAnagrafica("col_Attività_Eventi_Luogo2", "PlanningMensile", valcolfissaMens)
                Mod_CreaFileConfig._Agg_DimColInAnagrafica("col_Risorse2", "PlanningMensile", valcolfissa2Mens)
                Mod_CreaFileConfig._Agg_DimColInAnagrafica("Col_giorno2", "PlanningMensile", valcolgiornoMens)
                ' Rebuilt so both monthly grids pick up the restored widths.
                CType(Owner, frmPlanning).PopolaDGPlanningMensile()
                CType(Owner, frmPlanning).PopolaDGPlanningMensile2()
            Else

                Mod_CreaFileConfig._Agg_DimColInAnagrafica("col_Orario", "PlanningGiornaliero", valcolfissaGiorn)
                Mod_CreaFileConfig._Agg_DimColInAnagrafica("col_IDRisorsa", "PlanningGiornaliero", valcolfissaAlternativaGiorn)
                CType(Owner, frmPlanning).PopolaDGPLanningGiornaliero()
            End If

        End If
    End Sub
End Class
