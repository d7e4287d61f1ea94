' Shows the inspection values recorded for the current FI_CODIGO one row at a time and saves each
' edited value and situation back to SMIRI1P. Carrega_Dados queries the rows and fills the
' situation list, then Monta_Form displays the row at index nRow. The previous and next buttons
' move nRow, and OK saves the row, advances nRow and reloads. Every query goes through the shared
' cls.vCmd, so its parameters are cleared before and after each use.
Imports System.Data.SqlServerCe

Public Class frmFI_Valores
    Dim daFI As SqlCeDataAdapter
    Dim dsFI As New DataSet()
    Dim drFI As DataRow
    Dim nRow As Integer
    ''' <summary>
    ''' Row index the form opens on. The caller sets it before Load, and each reload copies nRow
    ''' back into it.
    ''' </summary>
    Public CurrentRow As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmFI_Valores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        nRow = CurrentRow
        Carrega_Dados()
    End Sub

    Private Sub Carrega_Dados()
        Dim drSituac As DataRow
        Dim vSQL As String

        vSQL = "SELECT RI.ID,RI.LOC_CODIGO,VI.VI_CODIGO,VI.VI_TITULO,MI.MI_TITULO,RI.VI_VALOR,RI.VI_MEDIDA,RI.VI_SITUAC "
        vSQL = vSQL & "FROM SMIRI1P RI "
        vSQL = vSQL & "INNER JOIN SMIVI VI ON VI.VI_CODIGO=RI.VI_CODIGO "
        vSQL = vSQL & "INNER JOIN SMIMI MI ON MI.MI_CODIGO=RI.MI_CODIGO "
        vSQL = vSQL & "WHERE RI.FI_CODIGO=@FI_CODIGO "

        cls.vCmd.CommandText = vSQL
        cls.vCmd.Parameters.Clear()
        cls.vCmd.Parameters.Add(New SqlCeParameter("@FI_CODIGO", FI_CODIGO & ""))

        daFI = New SqlCeDataAdapter(cls.vCmd)

        ' Clearing first stops a reload from appending duplicate rows to the table.
        dsFI.Clear()
        daFI.Fill(dsFI)
        cls.vCmd.Parameters.Clear()

        Dim tbSituac As DataTable
        tbSituac = New DataTable

        ' The combo shows the display text and stores the single letter from the value column,
        ' which is what SMIRI1P.VI_SITUAC holds.
        tbSituac.Columns.Add("display")
        tbSituac.Columns.Add("value")

        drSituac = tbSituac.NewRow
        drSituac.Item("display") = "N - Normal"
        drSituac.Item("value") = "N"
        tbSituac.Rows.Add(drSituac)

        drSituac = tbSituac.NewRow
        drSituac.Item("display") = "A - Atenção"
        drSituac.Item("value") = "A"
        tbSituac.Rows.Add(drSituac)

        drSituac = tbSituac.NewRow
        drSituac.Item("display") = "C - Crítico"
        drSituac.Item("value") = "C"
        tbSituac.Rows.Add(drSituac)

        vVI_SITUAC.ValueMember = "value"

        vVI_SITUAC.DisplayMember = "display"
        vVI_SITUAC.DataSource = tbSituac

        CurrentRow = nRow
        Monta_Form()
    End Sub

    Sub Monta_Form()
        ' nRow must index an existing row, so an empty result throws here.
        drFI = dsFI.Tables(0).Rows(nRow)

        ' ID is later concatenated into the UPDATE's WHERE clause.
        ID = CStr(drFI("ID"))
        LOC_CODIGO = CStr(drFI("LOC_CODIGO"))

        vFI_CODIGO.Text = cls.mascara_FI(FI_CODIGO)
        vLOC_CODIGO.Text = cls.f_decod("LOC_CODIGO", CStr(drFI("LOC_CODIGO")), "SMICL_COMPLETO", "LOC_TITULO")
        VI_CODIGO = CStr(drFI("VI_CODIGO"))
        vVI_CODIGO.Text = CStr(drFI("VI_TITULO"))
        vMI_CODIGO.Text = CStr(drFI("MI_TITULO"))
        vVI_VALOR.Text = drFI("VI_VALOR").ToString()

        ' Selects the combo entry whose value column matches the stored letter.
        vVI_SITUAC.SelectedValue = drFI("VI_SITUAC")

        ' With 3 rows, nRow 0 disables previous and nRow 2 disables next.
        btnAnterior.Enabled = nRow > 0
        btnProximo.Enabled = nRow < dsFI.Tables(0).Rows.Count - 1

        InputPanel1.Enabled = True
        vVI_SITUAC.Focus()

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        InputPanel1.Enabled = False
        Me.Close()

    End Sub

    Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
        nRow = nRow - 1
        Monta_Form()
    End Sub

    Private Sub btnProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProximo.Click
        nRow = nRow + 1
        Monta_Form()
    End Sub

    Private Sub btnOK_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim vSQL As String

        cls.vCmd.Parameters.Clear()
        ' A blank value is written as the literal NULL, and no @VI_VALOR parameter is added.
        vSQL = "UPDATE SMIRI1P SET VI_VALOR=" & IIf(Trim(vVI_VALOR.Text) <> "", "@VI_VALOR", "NULL") & ",VI_SITUAC=@VI_SITUAC "
        vSQL = vSQL & "WHERE ID=" & ID
        cls.vCmd.CommandText = vSQL
        ' The comma is replaced by a period before Val, so "12,5" becomes 12.5.
        If Trim(vVI_VALOR.Text) <> "" Then cls.vCmd.Parameters.Add(New SqlCeParameter("@VI_VALOR", Val(Replace(vVI_VALOR.Text, ",", "."))))
        cls.vCmd.Parameters.Add(New SqlCeParameter("@VI_SITUAC", vVI_SITUAC.SelectedValue & ""))
        Try
            cls.vCmd.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro")
            ' On failure nRow stays put, so the same row remains on screen.
            Exit Sub
        Finally
            cls.vCmd.Parameters.Clear()
        End Try

        MsgBox("Inspeção informada com sucesso", MsgBoxStyle.Information, "Concluído")

        If nRow < dsFI.Tables(0).Rows.Count - 1 Then
            nRow = nRow + 1
        Else
            InputPanel1.Enabled = False
            Me.Close()
        End If

        InputPanel1.Enabled = False

        ' Any situation other than N asks the user for a follow-up action and opens
        ' frmFI_Providencias.
        If vVI_SITUAC.SelectedValue <> "N" And vVI_SITUAC.SelectedValue <> "" Then
            MsgBox("Informe uma providencia se for o caso", MsgBoxStyle.Information, "Inspeção não Normal")
            cls.loadForm(New frmFI_Providencias, Me)

        End If

        ' The reload rereads the saved values and displays the row that nRow now points to.
        Carrega_Dados()

    End Sub


End Class
