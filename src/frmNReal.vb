' Records why a work order was not executed. On load it fills the reason list and shows the code,
' status, title and location of order OS_CODIGO. The action button sends the chosen reason to
' cls.Informar_NReal and, if that returns True, sets OS_STATUS to "NÃO EXECUTADA" and closes.
Imports System.Data.SqlServerCe
Public Class frmNReal
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'Chamada exigida pelo Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmNReal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call list_MN()

        vMN_CODIGO.Focus()

        Dim vDr As SqlCeDataReader
        Dim VSQL As String
        ' With these inner joins, an order lacking a matching location or status row returns
        ' nothing, so the fields stay unfilled.
        VSQL = "SELECT OS_CODIGO,OS_TITULO,SMICL_COMPLETO.LOC_TITULO,SMIOSST.OS_STATU_N,OS_SEM_P,OS_DATA_P FROM SMIOS,SMICL_COMPLETO,SMIOSST " + _
        "WHERE SMIOS.OS_CODIGO = @OS_CODIGO " + _
        "AND SMIOS.LOC_CODIGO=SMICL_COMPLETO.LOC_CODIGO " + _
        "AND SMIOSST.OS_STATUS=SMIOS.OS_STATUS"

        cls.vCmd.CommandText = VSQL
        ' The shared command may hold parameters from earlier queries, so they are cleared before
        ' binding and after reading.
        cls.vCmd.Parameters.Clear()
        cls.vCmd.Parameters.AddWithValue("@OS_CODIGO", OS_CODIGO)
        vDr = cls.vCmd.ExecuteReader()
        If vDr.Read Then
            Me.vOS_CODIGO.Text = cls.mascara_OS(vDr("OS_CODIGO"))
            Me.vOS_STATUS.Text = vDr("OS_STATU_N")
            Me.vOS_TITULO.Text = vDr("OS_TITULO")
            Me.vLOC_TITULO.Text = vDr("LOC_TITULO")
        End If
        vDr.Close()
        cls.vCmd.Parameters.Clear()

    End Sub

    Private Sub list_MN()
        cls.Lista_MN(Me.vMN_CODIGO, Nothing)
    End Sub

    Private Sub btn_SAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SAIR.Click
        Me.Close()
    End Sub

    Private Sub btn_ACAO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ACAO.Click
        Dim pMN_CODIGO As Integer

        ' SelectedIndex only detects an empty selection (-1); the reason code sent on comes from
        ' SelectedValue.
        pMN_CODIGO = Me.vMN_CODIGO.SelectedIndex
        If pMN_CODIGO = -1 Then
            MsgBox("MOTIVO N.EXEC. INVÁLIDO", MsgBoxStyle.Critical, "Atenção")
            Exit Sub
        End If
        If cls.Informar_NReal(OS_CODIGO, CStr(Me.vMN_CODIGO.SelectedValue), OS_STATUS) = True Then
            OS_STATUS = "NÃO EXECUTADA"
            Me.Close()
        End If

    End Sub
End Class
