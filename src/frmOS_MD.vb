''' <summary>
''' Shows the measurement rows of SMIOSMD in a grid, filtered by the value picked in vOS_CODIGO, and
''' lets the user edit one row in a detail panel. What that value means depends on cmbFiltrar: index
''' 0 matches the order code directly, index 1 matches LOC_CODIGO and index 2 matches SRC_CODIGO,
''' the last two through SMIOS. Double-clicking a row loads it into pnInformar and locks both filter
''' combos. Button1 saves the edit only when acao is "V", then rebuilds the grid and unlocks the
''' combos. The hidden sixth grid column (index 5) holds MD.ID and links the row to both the load
''' and the save.
''' </summary>
Public Class frmOS_MD

    Public Sub New()
        InitializeComponent()
    End Sub

    Private ok As Boolean
    ''' <summary>
    ''' Each branch returns the same six columns, so the single column setup below fits all three
    ''' queries. Any other index, such as -1 when nothing is selected, exits and leaves the grid as
    ''' it was.
    ''' </summary>
    Public Sub MONTA_GRID()
        Dim varsql As String
        If cmbFiltrar.SelectedIndex = 0 Then
            varsql = "Select " & _
                           "MD.MD_PONTO+' ('+VI.VI_TITULO+','+MI.MI_TITULO+')'," & _
                           "MD.MD_REFER," & _
                           "MD.MD_VALOR," & _
                           "MD.MD_STATUS," & _
                           "MD.MD_PROVIDENCIA," & _
                           "MD.ID" & _
                           " from SMIOSMD MD,SMIMI MI,SMIVI VI WHERE MD.OS_CODIGO='" & vOS_CODIGO.SelectedValue & "' AND MI.MI_CODIGO=MD.MI_CODIGO AND VI.VI_CODIGO=MD.VI_CODIGO"
        ElseIf cmbFiltrar.SelectedIndex = 1 Then
            ' The join to SMIOS compares the selected value with the order's LOC_CODIGO, so rows
            ' from every order carrying that code are listed.
            varsql = "Select " & _
                            "MD.MD_PONTO+' ('+VI.VI_TITULO+','+MI.MI_TITULO+')'," & _
                            "MD.MD_REFER," & _
                            "MD.MD_VALOR," & _
                            "MD.MD_STATUS," & _
                            "MD.MD_PROVIDENCIA," & _
                            "MD.ID" & _
                            " from SMIOSMD MD,SMIMI MI,SMIVI VI,SMIOS OS WHERE MD.OS_CODIGO=OS.OS_CODIGO AND OS.LOC_CODIGO='" & vOS_CODIGO.SelectedValue & "' AND MI.MI_CODIGO=MD.MI_CODIGO AND VI.VI_CODIGO=MD.VI_CODIGO"
        ElseIf cmbFiltrar.SelectedIndex = 2 Then
            varsql = "Select " & _
                            "MD.MD_PONTO+' ('+VI.VI_TITULO+','+MI.MI_TITULO+')'," & _
                            "MD.MD_REFER," & _
                            "MD.MD_VALOR," & _
                            "MD.MD_STATUS," & _
                            "MD.MD_PROVIDENCIA," & _
                            "MD.ID" & _
                            " from SMIOSMD MD,SMIMI MI,SMIVI VI,SMIOS OS WHERE MD.OS_CODIGO=OS.OS_CODIGO AND OS.SRC_CODIGO='" & vOS_CODIGO.SelectedValue & "' AND MI.MI_CODIGO=MD.MI_CODIGO AND VI.VI_CODIGO=MD.VI_CODIGO"
        Else
            Exit Sub

        End If
        ' Column order must match the select list. Width 0 hides ID while keeping it at index 5
        ' for Lanca_Medicoes and Button1_Click.
        Dim vDV As New clsDataView(dgMedicoes)
        vDV.Sql(varsql)
        vDV.AddColumn("Ponto (Variável e Método)", 240)
        vDV.AddColumn("Ref.", 100)
        vDV.AddColumn("Valor", 50)
        vDV.AddColumn("Situação", 50)
        vDV.AddColumn("Providência", 100)
        vDV.AddColumn("ID", 0)

        vDV.Bind()
        ' With zero rows the grid is disabled, so a double-click cannot read a row that does not
        ' exist.
        dgMedicoes.Enabled = dgMedicoes.DataSource.Rows.Count > 0

    End Sub

    Private Sub list_OS()
        ' Only orders with status '4' or '5' are listed, the same filter cmbFiltrar applies for
        ' index 0.
        cls.Lista_OS(Me.vOS_CODIGO, "OS_STATUS IN ('4','5')")
    End Sub
    'Sub de carregamento do formulário
    Private Sub frmMD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Habilita o grid com as medições se houver medições cadastradas
        Me.dgMedicoes.Enabled = cls.Contar("OS_CODIGO", "SMIOSMD") > 0
        'Listando as OS`s
        list_OS()
        'Listando as ordens de servico
        Me.cmbFiltrar.SelectedIndex = 0
        ' Changing cmbFiltrar's index raises its handler, which reloads the list before OS_CODIGO
        ' is selected. Selecting OS_CODIGO then raises vOS_CODIGO_SelectedIndexChanged, which
        ' builds the grid.
        Me.vOS_CODIGO.SelectedValue = OS_CODIGO
        'Esconde o panel que é visualizado quando se clica duas vezes na grid (Apresentando os detalhes das medições)
        pnInformar.Hide()
        'Define a localização da grid de medições
        dgMedicoes.Location = New System.Drawing.Point(0, 60)
    End Sub
    'Sub de seleção de OS
    Private Sub vOS_CODIGO_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vOS_CODIGO.SelectedIndexChanged
        MONTA_GRID()
    End Sub
    ''' <summary>
    ''' Set to "V" only when Lanca_Medicoes finds the row. Button1_Click saves only in that case and
    ''' then resets it to "".
    ''' </summary>
    Private acao As String
    'Carrega os dados da medição selecionada para edição
    Private Sub Lanca_Medicoes()
        Dim vReader As System.Data.SqlServerCe.SqlCeDataReader
        Dim sql As String

        'Deshabilita a seleção da OS
        Me.cmbFiltrar.Enabled = False
        Me.vOS_CODIGO.Enabled = False
        sql = "select MD.MD_PONTO,VI.VI_TITULO,MI.MI_TITULO,MD.MD_VALOR,MD.MD_STATUS,MD.MD_REFER,MD.MD_PROVIDENCIA "
        sql = sql & "from SMIOSMD MD "
        sql = sql & "inner join SMIVI VI on VI.VI_CODIGO=MD.VI_CODIGO "
        sql = sql & "inner join SMIMI MI on MI.MI_CODIGO=MD.MI_CODIGO "
        ' The ID comes from hidden column 5 of the current row and is appended without quotes, as
        ' a number.
        sql = sql & "where MD.ID = " & Me.dgMedicoes.Item(Me.dgMedicoes.CurrentRowIndex, 5)
        cls.vCmd.CommandText = sql

        vReader = cls.vCmd.ExecuteReader
        ' If no row matches, acao stays as it was (empty after a previous save), so Button1_Click
        ' will not write anything.
        If vReader.Read Then
            Me.vMD_PONTO_INF.Text = vReader.Item("MD_PONTO").ToString() & vbCrLf & vReader.Item("VI_TITULO").ToString() & vbCrLf & vReader.Item("MI_TITULO").ToString()
            ' The replacement turns a value shown as 12,5 into 12.5.
            Me.vMD_VALOR_INF.Text = vReader.Item("MD_VALOR").ToString().Replace(",", ".")
            ' A stored status other than "OK" or "Não OK" leaves both boxes unchecked.
            Me.vMD_STATUS_INF_OK.Checked = IIf(vReader.Item("MD_STATUS").ToString() = "OK", True, False)
            Me.vMD_STATUS_INF_NOK.Checked = IIf(vReader.Item("MD_STATUS").ToString() = "Não OK", True, False)
            Me.vMD_REFER_INF.Text = vReader.Item("MD_REFER").ToString()
            Me.vMD_PROVIDENCIA_INF.Text = vReader.Item("MD_PROVIDENCIA").ToString()
            acao = "V"
        Else
            MsgBox("MEDIÇÃO INEXISTENTE", MsgBoxStyle.Critical)
        End If
        vReader.Close()

        dgMedicoes.Hide()
        pnInformar.Show()
        Me.InputPanel1.Enabled = True
        Me.vMD_VALOR_INF.Focus()
        'Seleciona todo o edit para facilitar a selção do valor
        Me.vMD_VALOR_INF.SelectAll()
    End Sub

    ''' <summary>
    ''' Refills vOS_CODIGO with the list that matches the column MONTA_GRID filters on for the same
    ''' index.
    ''' </summary>
    Private Sub cmbFiltrar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFiltrar.SelectedIndexChanged
        If cmbFiltrar.SelectedIndex = 0 Then
            cls.Lista_OS(vOS_CODIGO, "OS_STATUS IN ('4','5')")
        ElseIf cmbFiltrar.SelectedIndex = 1 Then
            cls.Lista_CL(vOS_CODIGO, Nothing)
        ElseIf cmbFiltrar.SelectedIndex = 2 Then
            cls.Lista_SRC(vOS_CODIGO, Nothing)
        End If

    End Sub

    Private Sub btn_SS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SS.Click
        Dim vSS As New frmSS_Nova
        vSS.OS_CODIGO = OS_CODIGO
        cls.loadForm(vSS, Me)

    End Sub

    Private Sub dgMedicoes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgMedicoes.DoubleClick
        Lanca_Medicoes()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If acao = "V" Then
            ' Status is sent as "OK", "Não OK" or an empty string when neither box is checked. The
            ' row ID is read again from column 5. The grid was hidden while editing, so its
            ' current row is still the one that was loaded.
            cls.Informa_valores(cls.nvl(Me.vMD_VALOR_INF.Text, "NULL"), IIf(Me.vMD_STATUS_INF_OK.Checked = True, "OK", IIf(vMD_STATUS_INF_NOK.Checked = True, "Não OK", "")), Me.vMD_PROVIDENCIA_INF.Text, dgMedicoes.Item(dgMedicoes.CurrentRowIndex, 5))
        End If
        ' The grid is rebuilt whether or not a save happened, so the panel closes onto fresh data.
        MONTA_GRID()
        acao = ""
        Me.InputPanel1.Enabled = False
        Me.cmbFiltrar.Enabled = True
        Me.vOS_CODIGO.Enabled = True
        pnInformar.Hide()
        dgMedicoes.Show()
    End Sub

    ''' <summary>
    ''' Closes without saving any edit that is open in the panel.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.InputPanel1.Enabled = False
        Me.vOS_CODIGO.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Choosing a status hides the soft input panel that was opened for typing the value.
    ''' </summary>
    Private Sub vMD_STATUS_INF_OK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vMD_STATUS_INF_OK.CheckedChanged
        Me.InputPanel1.Enabled = False
    End Sub
    Private Sub vMD_STATUS_INF_NOK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vMD_STATUS_INF_NOK.CheckedChanged
        Me.InputPanel1.Enabled = False
    End Sub
    Private Sub dgMedicoes_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgMedicoes.CurrentCellChanged

    End Sub
End Class
