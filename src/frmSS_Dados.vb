' Shows SMISS records one at a time in a tabbed form, joined with their lookup titles, starting at
' the record whose code is in the shared SS_CODIGO, and lets the user step through them or delete
' the one shown. On load, Carrega_Dados fills dsSS and picks the starting row, then Monta_Form
' paints it. The previous and next buttons move nRow and repaint. Monta_Form writes the shown row
' back into SS_CODIGO, which the delete handler then uses.
Imports System
Imports System.Data
Imports System.Windows.Forms
Imports System.Data.SqlServerCe

Public Class frmSS_Dados
    Inherits System.Windows.Forms.Form
    Private daSS As SqlCeDataAdapter
    Private dsSS As New DataSet
    Private drSS As DataRow
    ''' <summary>
    ''' Index of the shown row in dsSS.Tables(0). Monta_Form reads it, and enabling the buttons
    ''' keeps it between 0 and Count-1 across clicks.
    ''' </summary>
    Private nRow As Integer

    Private Sub frmSS_Dados_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call Carrega_Dados()
    End Sub

    Private Sub Carrega_Dados()
        Dim vSQL As String
        ' The left joins keep requests with missing lookups, status included, and those show as
        ' empty text. CONVERT style 3 formats the deadline as dd/mm/yy, which fits in NCHAR(8).
        vSQL = "SELECT SS.SS_CODIGO,ST.SS_STATU_N,SS.LOC_CODIGO,SS.SS_TEXTO,SS.OS_CODIGO,CI.CI_TITULO,EF.EF_TITULO,TS.TS_TITULO,MM.MM_TITULO,CC.CC_TITULO,EO.EO_TITULO,CF.CF_DESCRIC,CONVERT(NCHAR(8),SS.SS_PRAZO,3) SS_PRAZO FROM SMISS SS LEFT OUTER JOIN SMISSST ST ON ST.SS_STATUS=SS.SS_STATUS LEFT OUTER JOIN SMICI CI ON CI.CI_CODIGO=SS.CI_CODIGO LEFT OUTER JOIN SMIEF EF ON EF.EF_CODIGO=SS.EF_CODIGO LEFT OUTER JOIN SMITS TS ON TS.TS_CODIGO=SS.TS_CODIGO LEFT OUTER JOIN SMIMM MM ON MM.MM_CODIGO=SS.MM_CODIGO LEFT OUTER JOIN SMICC CC ON CC.CC_CODIGO=SS.CC_CODIGO LEFT OUTER JOIN SMIEO EO ON EO.EO_CODIGO=SS.EO_CODIGO LEFT OUTER JOIN SMICF CF ON CF.CF_CODIGO=SS.SS_CONFIAB"
        With cls.vCmd
            .CommandText = vSQL
        End With
        daSS = New SqlCeDataAdapter(cls.vCmd)
        ' Clearing first stops a reload from appending the same rows to the existing table a
        ' second time.
        Me.dsSS.Clear()
        daSS.Fill(dsSS)
        ' On a match at index 4, nRow is raised to 5 before leaving, so the decrement below brings
        ' it back to 4. With no match, the loop ends with nRow equal to Count, and the decrement
        ' lands on the last row.
        For nRow = 0 To dsSS.Tables(0).Rows.Count - 1
            drSS = dsSS.Tables(0).Rows(nRow)
            If drSS.Item("SS_CODIGO") = SS_CODIGO Then
                nRow += 1
                Exit For
            End If
        Next
        nRow = nRow - 1
        Call Monta_Form()
    End Sub
    Private Sub Monta_Form()
        drSS = dsSS.Tables(0).Rows(nRow)
        ' Copies the shown row's keys back into the shared variables, so the delete acts on the
        ' record on screen.
        SS_CODIGO = drSS.Item("SS_CODIGO").ToString
        LOC_CODIGO = drSS.Item("LOC_CODIGO").ToString
        ' Codes starting with SS_ are shown as stored, and all other codes go through
        ' cls.mascara_SS.
        If SS_CODIGO.Substring(0, 3) = "SS_" Then
            vSS_CODIGO.Text = drSS.Item("SS_CODIGO").ToString
        Else
            vSS_CODIGO.Text = cls.mascara_SS(drSS.Item("SS_CODIGO").ToString)
        End If
        vSS_STATUS.Text = drSS.Item("SS_STATU_N").ToString
        vSS_TEXTO.Text = drSS.Item("SS_TEXTO").ToString
        vLOC_CODIGO.Text = cls.f_decod("LOC_CODIGO", drSS.Item("LOC_CODIGO").ToString, "SMICL_COMPLETO", "LOC_TITULO")
        ' Code, status and text are repeated on the labels of the other tab pages.
        vSS_CODIGO1.Text = vSS_CODIGO.Text
        vSS_STATUS1.Text = vSS_STATUS.Text
        vSS_TEXTO1.Text = vSS_TEXTO.Text
        vSS_CAUSA.Text = drSS.Item("CI_TITULO").ToString
        vSS_EFEITO.Text = drSS.Item("EF_TITULO").ToString
        vSS_SERVICO.Text = drSS.Item("TS_TITULO").ToString
        vSS_MODALIDADE.Text = drSS.Item("MM_TITULO").ToString
        vSS_CODIGO2.Text = vSS_CODIGO.Text
        vSS_STATUS2.Text = vSS_STATUS.Text
        vSS_TEXTO2.Text = vSS_TEXTO.Text
        vCC_TITULO.Text = drSS.Item("CC_TITULO").ToString
        vEO_TITULO.Text = drSS.Item("EO_TITULO").ToString
        vCF_DESCRIC.Text = drSS.Item("CF_DESCRIC").ToString
        vSS_PRAZO.Text = drSS.Item("SS_PRAZO").ToString
        ' With a single row, both tests fail (nRow 0, Count 1), so both buttons are disabled.
        btnAnterior.Enabled = nRow > 0
        btnProximo.Enabled = nRow < dsSS.Tables(0).Rows.Count - 1
        tcSS.SelectedIndex = 0
    End Sub

    Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
        ' There is no bounds check here, because the button is disabled at the first row.
        nRow = nRow - 1
        Call Monta_Form()
    End Sub

    Private Sub btnProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProximo.Click
        nRow = nRow + 1
        Call Monta_Form()
    End Sub

    Private Sub btn_SAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SAIR.Click
        Me.Close()
    End Sub

    Private Sub btn_ACAO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ACAO.Click
        If MsgBox("Deseja excluir essa SS?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atenção!") = MsgBoxResult.Yes Then
            Dim vCmd As SqlCeCommand
            Dim vSQL As String
            ' SS_CODIGO is passed as a parameter, not joined into the SQL text.
            vSQL = "DELETE FROM SMISS WHERE SS_CODIGO=@SS_CODIGO"
            vCmd = New SqlCeCommand(vSQL, cls.vCN)
            vCmd.Parameters.AddWithValue("@SS_CODIGO", SS_CODIGO)
            Try
                vCmd.ExecuteNonQuery()
                ' The form closes only on success. A SqlCeException leaves it open and shows the
                ' message.
                Me.Close()
            Catch err As SqlCeException
                MsgBox(err.Message, MsgBoxStyle.ApplicationModal + MsgBoxStyle.Critical, "Erro")
            End Try
        End If
    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub
End Class
