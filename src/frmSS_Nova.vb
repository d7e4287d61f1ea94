' Data-entry form that records a new SS row in SMISS from lookup combo boxes filled on load from
' the SMI* tables through the shared connection cls.vCN. When OS_CODIGO is set before the form
' loads, the combos are preselected from the matching SMIOS row. On save, the date is validated,
' the next free SS_n code is computed by scanning existing codes, the row is inserted, and the
' form closes.
Imports System.Data.SqlServerCe

Public Class frmSS_Nova

    ''' <summary>
    ''' Set by the caller before the form is shown; Load reads it once, so changing it later has no
    ''' effect. When empty, no SMIOS preselection happens and the src_codigo lookup gets an empty
    ''' key.
    ''' </summary>
    Public OS_CODIGO As String = ""

    Private Sub btn_CANCELAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CANCELAR.Click
        Me.Close()
    End Sub

    Private Sub frmSS_Nova_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carrega_Dados()
        vLOC_CODIGO.Focus()
    End Sub

    ''' <summary>
    ''' Each combo gets its own DataTable, so one list never changes another; DataSource is assigned
    ''' last, after the member names.
    ''' </summary>
    Private Sub Carrega_Dados()
        Dim sql As String
        Dim cmd As SqlCeCommand

        Dim adapter As SqlCeDataAdapter
        Dim tbl As DataTable
        Dim dr As SqlCeDataReader


        ' LOC_CODIGO is selected twice, the second time aliased as LOC_TITULO, so this combo shows
        ' the code itself as its text.
        sql = "SELECT LOC_CODIGO,LOC_CODIGO LOC_TITULO FROM SMICL_COMPLETO"
        cmd = New SqlCeCommand(sql, cls.vCN)
        adapter = New SqlCeDataAdapter(cmd)
        tbl = New DataTable
        adapter.Fill(tbl)
        vLOC_CODIGO.DisplayMember = "LOC_TITULO"
        vLOC_CODIGO.ValueMember = "LOC_CODIGO"
        vLOC_CODIGO.DataSource = tbl

        sql = "SELECT CI_CODIGO,CI_TITULO FROM SMICI"
        cmd = New SqlCeCommand(sql, cls.vCN)
        adapter = New SqlCeDataAdapter(cmd)
        tbl = New DataTable
        adapter.Fill(tbl)
        vCI_CODIGO.DisplayMember = "CI_TITULO"
        vCI_CODIGO.ValueMember = "CI_CODIGO"
        vCI_CODIGO.DataSource = tbl

        sql = "SELECT EF_CODIGO,EF_TITULO FROM SMIEF"
        cmd = New SqlCeCommand(sql, cls.vCN)
        adapter = New SqlCeDataAdapter(cmd)
        tbl = New DataTable
        adapter.Fill(tbl)
        vEF_CODIGO.DisplayMember = "EF_TITULO"
        vEF_CODIGO.ValueMember = "EF_CODIGO"
        vEF_CODIGO.DataSource = tbl

        sql = "SELECT TS_CODIGO,TS_TITULO FROM SMITS"
        cmd = New SqlCeCommand(sql, cls.vCN)
        adapter = New SqlCeDataAdapter(cmd)
        tbl = New DataTable
        adapter.Fill(tbl)
        vTS_CODIGO.DisplayMember = "TS_TITULO"
        vTS_CODIGO.ValueMember = "TS_CODIGO"
        vTS_CODIGO.DataSource = tbl

        sql = "SELECT MM_CODIGO,MM_TITULO FROM SMIMM"
        cmd = New SqlCeCommand(sql, cls.vCN)
        adapter = New SqlCeDataAdapter(cmd)
        tbl = New DataTable
        adapter.Fill(tbl)
        vMM_CODIGO.DisplayMember = "MM_TITULO"
        vMM_CODIGO.ValueMember = "MM_CODIGO"
        vMM_CODIGO.DataSource = tbl

        sql = "SELECT CC_CODIGO,CC_TITULO FROM SMICC"
        cmd = New SqlCeCommand(sql, cls.vCN)
        adapter = New SqlCeDataAdapter(cmd)
        tbl = New DataTable
        adapter.Fill(tbl)
        vCC_CODIGO.DisplayMember = "CC_TITULO"
        vCC_CODIGO.ValueMember = "CC_CODIGO"
        vCC_CODIGO.DataSource = tbl

        sql = "SELECT EO_CODIGO,EO_TITULO FROM SMIEO"
        cmd = New SqlCeCommand(sql, cls.vCN)
        adapter = New SqlCeDataAdapter(cmd)
        tbl = New DataTable
        adapter.Fill(tbl)
        vEO_CODIGO.DisplayMember = "EO_TITULO"
        vEO_CODIGO.ValueMember = "EO_CODIGO"
        vEO_CODIGO.DataSource = tbl

        ' This table's display column is CF_DESCRIC rather than a _TITULO column.
        sql = "SELECT CF_CODIGO,CF_DESCRIC FROM SMICF"
        cmd = New SqlCeCommand(sql, cls.vCN)
        adapter = New SqlCeDataAdapter(cmd)
        tbl = New DataTable
        adapter.Fill(tbl)
        vSS_CONFIAB.DisplayMember = "CF_DESCRIC"
        vSS_CONFIAB.ValueMember = "CF_CODIGO"
        vSS_CONFIAB.DataSource = tbl


        ' Preselection runs only after every DataSource is bound, so the SelectedValue strings can
        ' be matched against the loaded lists.
        If OS_CODIGO <> "" Then
            sql = "SELECT * FROM SMIOS WHERE OS_CODIGO=@os_codigo"
            cmd = New SqlCeCommand(sql, cls.vCN)
            cmd.Parameters.Add(New SqlCeParameter("@os_codigo", OS_CODIGO))

            dr = cmd.ExecuteReader

            ' Only the first matching row is used; if nothing matches, the combos keep their
            ' default selection.
            If dr.Read = True Then
                vLOC_CODIGO.SelectedValue = dr("LOC_CODIGO").ToString
                vCI_CODIGO.SelectedValue = dr("CI_CODIGO").ToString
                vEF_CODIGO.SelectedValue = dr("EF_CODIGO").ToString
                vTS_CODIGO.SelectedValue = dr("TS_CODIGO").ToString
                vMM_CODIGO.SelectedValue = dr("MM_CODIGO").ToString
                ' The SMIOS column names differ here: OS_CCA fills the CC combo and OS_UO_P fills
                ' the EO combo. vSS_CONFIAB is not preselected.
                vCC_CODIGO.SelectedValue = dr("OS_CCA").ToString
                vEO_CODIGO.SelectedValue = dr("OS_UO_P").ToString
            End If
            dr.Close()

        End If

    End Sub

    ''' <summary>
    ''' Returns False and shows every collected message in a single box; the only rule is on the
    ''' deadline.
    ''' </summary>
    Private Function Verifica_Dados() As Boolean
        Verifica_Dados = True
        Dim sMsg As String = ""


        ' The comparison includes the time of day, so a deadline of today with an earlier time
        ' also fails, and only strictly later values pass.
        If vSS_PRAZO.Value <= Now Then
            sMsg += "- PRAZO DEVE SER MAIOR QUE HOJE" & vbCrLf
            Verifica_Dados = False
        End If

        If Verifica_Dados = False Then
            MsgBox(sMsg, MsgBoxStyle.Critical)
        End If


    End Function

    Private Sub btn_SALVAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SALVAR.Click
        Dim sql As String
        Dim cmd As SqlCeCommand
        Dim dr As SqlCeDataReader
        Dim sSS_CODIGO As String

        If Verifica_Dados() = True Then


            ' In LIKE, "_" is a single-character wildcard, so any code of three or more characters
            ' starting with "SS" matches; TryParse below drops the ones without a number.
            sql = "SELECT SS_CODIGO FROM SMISS WHERE SS_CODIGO LIKE 'SS_%' ORDER BY SS_CODIGO DESC"
            cmd = New SqlCeCommand(sql, cls.vCN)


            Try
                dr = cmd.ExecuteReader

                ' All rows are scanned instead of taking the first, because the descending order
                ' is textual: "SS_7" sorts before "SS_12". Scanning both gives nMax = 12 and the
                ' new code "SS_13".
                Dim nMax As Integer = 0
                While dr.Read
                    Dim nNum As Integer = 0
                    ' Substring(3) skips the "SS_" prefix; a three-character code yields "" and
                    ' fails TryParse, so it is skipped.
                    If Integer.TryParse(dr("SS_CODIGO").ToString.Trim.Substring(3), nNum) AndAlso nNum > nMax Then
                        nMax = nNum
                    End If
                End While
                ' With no numeric codes, nMax stays 0 and the first code is "SS_1".
                sSS_CODIGO = "SS_" & (nMax + 1).ToString
                dr.Close()
            Catch ex As SqlCeException
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro")
                sSS_CODIGO = ""
            End Try

            If Trim(sSS_CODIGO) <> "" Then
                sql = "INSERT INTO SMISS (SS_CODIGO,LOC_CODIGO,SS_TEXTO,CI_CODIGO,EF_CODIGO,TS_CODIGO,MM_CODIGO,CC_CODIGO,EO_CODIGO,SS_CONFIAB,SS_PRAZO,SS_COMENT,SS_STATUS,SRC_CODIGO,ADIC_DATA,ADIC_OPER) VALUES (@ss_codigo,@loc_codigo,@ss_texto,@ci_codigo,@ef_codigo,@ts_codigo,@mm_codigo,@cc_codigo,@eo_codigo,@ss_confiab,@ss_prazo,@ss_coment,@ss_status,@src_codigo,@adic_data,@adic_oper)"
                cmd = New SqlCeCommand(sql, cls.vCN)
                cmd.Parameters.Add(New SqlCeParameter("@ss_codigo", sSS_CODIGO))
                cmd.Parameters.Add(New SqlCeParameter("@loc_codigo", vLOC_CODIGO.SelectedValue))
                cmd.Parameters.Add(New SqlCeParameter("@ss_texto", vSS_TEXTO.Text))
                cmd.Parameters.Add(New SqlCeParameter("@ci_codigo", vCI_CODIGO.SelectedValue))
                cmd.Parameters.Add(New SqlCeParameter("@ef_codigo", vEF_CODIGO.SelectedValue))
                cmd.Parameters.Add(New SqlCeParameter("@ts_codigo", vTS_CODIGO.SelectedValue))
                cmd.Parameters.Add(New SqlCeParameter("@mm_codigo", vMM_CODIGO.SelectedValue))
                cmd.Parameters.Add(New SqlCeParameter("@cc_codigo", vCC_CODIGO.SelectedValue))
                cmd.Parameters.Add(New SqlCeParameter("@eo_codigo", vEO_CODIGO.SelectedValue))
                cmd.Parameters.Add(New SqlCeParameter("@ss_confiab", vSS_CONFIAB.SelectedValue))
                cmd.Parameters.Add(New SqlCeParameter("@ss_prazo", vSS_PRAZO.Value))
                cmd.Parameters.Add(New SqlCeParameter("@ss_coment", vSS_COMENT.Text))
                ' New rows always start with status "1".
                cmd.Parameters.Add(New SqlCeParameter("@ss_status", "1"))
                ' The src_codigo value comes from cls.f_decod, called with OS_CODIGO and the SMIOS
                ' table and column names.
                cmd.Parameters.Add(New SqlCeParameter("@src_codigo", cls.f_decod("os_codigo", OS_CODIGO, "smios", "src_codigo")))
                cmd.Parameters.Add(New SqlCeParameter("@adic_data", Now))
                cmd.Parameters.Add(New SqlCeParameter("@adic_oper", ReUSUARIO))

                Try
                    cmd.ExecuteNonQuery()
                    MsgBox("SS inserida com sucesso sob código provisório " & sSS_CODIGO, MsgBoxStyle.Exclamation, "Atenção!")
                Catch ex As SqlCeException
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro")
                End Try

                ' The form closes after either the success message or the error message.
                Me.Close()

            End If
        End If
    End Sub
End Class
