' Lists the SMISS records in a grid and opens other forms to add, view or act on them. MONTA_GRID
' rebuilds the grid at load, after each form opened through cls.loadForm returns, and after a
' successful delete, so changes made elsewhere show up. Double-clicking a row stores that row's
' code and status in SS_CODIGO and SS_STATUS, and the delete handler reuses SS_CODIGO.
Imports System.Data.SqlServerCe
Public Class frmSS_List

    Private Sub frmSS_List_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MONTA_GRID()
    End Sub

    Public Sub MONTA_GRID()
        Dim vGRID As New clsDataView(dgLista_SS)
        vGRID.Sql("SELECT SS_CODIGO,LOC_CODIGO,SS_PRAZO,SS_TEXTO FROM SMISS")
        vGRID.AddColumn("SS", 30)
        vGRID.AddColumn("Localização", 55)
        vGRID.AddColumn("Prazo", 35)
        vGRID.AddColumn("Observações", 100)
        vGRID.Bind()
        ' A count of zero leaves the grid disabled; one or more rows enables it.
        Dim vCONT As Integer = cls.Contar("SS_CODIGO", "SMISS")
        If vCONT > 0 Then
            dgLista_SS.Enabled = True
        Else
            dgLista_SS.Enabled = False
        End If
    End Sub

    Private Sub btn_DADOS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frmDADOS As New frmSS_Dados
        cls.loadForm(frmDADOS, Me)
        MONTA_GRID()
    End Sub

    Private Sub btn_SAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SAIR.Click
        Me.Close()
    End Sub

    Private Sub btn_EXCLUIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MsgBox("Deseja excluir essa SS?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atenção!") = MsgBoxResult.Yes Then
            Dim vSQL As String
            vSQL = "DELETE FROM SMISS WHERE SS_CODIGO=@SS_CODIGO"
            Dim vCMD As New SqlCeCommand(vSQL, cls.vCN)
            ' SS_CODIGO holds the code from the last double-clicked row, so that row is the one
            ' deleted.
            vCMD.Parameters.AddWithValue("@SS_CODIGO", SS_CODIGO)
            Try
                vCMD.ExecuteNonQuery()
                MONTA_GRID()
            Catch exp As SqlCeException
                MsgBox(exp.Message, MsgBoxStyle.Critical, "Erro")
            End Try
        End If
    End Sub

    Private Sub btn_INSERIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim vSS As New frmSS_Nova
        vSS.OS_CODIGO = ""
        cls.loadForm(vSS, Me)
        MONTA_GRID()
    End Sub

    Private Sub dgLista_SS_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgLista_SS.DoubleClick
        Dim vSS As New frmSS_Dados
        ' Column 0 is SS_CODIGO, the first field in MONTA_GRID's SELECT, and it is trimmed before
        ' use as the lookup key.
        SS_CODIGO = Trim(CStr(dgLista_SS.Item(dgLista_SS.CurrentRowIndex, 0)))
        SS_STATUS = CStr(cls.f_decod("SS_CODIGO", SS_CODIGO, "SMISS", "SS_STATUS"))
        cls.loadForm(vSS, Me)
        MONTA_GRID()
    End Sub

    Private Sub btn_ACAO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ACAO.Click
        ' Runs the same steps as btn_INSERIR_Click.
        Dim vSS As New frmSS_Nova
        vSS.OS_CODIGO = ""
        cls.loadForm(vSS, Me)
        MONTA_GRID()
    End Sub
End Class
