''' <summary>
''' Shows one service order from SMIOS at a time and lets the user step through every row with
''' Previous and Next buttons. Carrega_Dados loads all rows into dsOS, leaves nRow on the row whose
''' OS_CODIGO equals the global OS_CODIGO, and then calls Monta_Form. Monta_Form rebuilds every tab
''' from that row: header labels, decoded codes, an equipment grid, a planned-versus-real grid and,
''' when SMIOSXX exists, an extra-fields grid. dsOS, drOS and nRow are shared by these methods, and
''' the navigation buttons change only nRow before rebuilding. The realize and not-realize buttons
''' call Carrega_Dados again after their form, so the data is read afresh.
''' </summary>
Public Class frmOS_Dados

    Private daOS As System.Data.SqlServerCe.SqlCeDataAdapter
    ''' <summary>
    ''' Lives as long as the form and is refilled by each Carrega_Dados, while daOS is replaced on
    ''' every call.
    ''' </summary>
    Private dsOS As New System.Data.DataSet
    Private drOS As System.Data.DataRow
    ''' <summary>
    ''' Index into dsOS.Tables(0) of the order on screen; the search in Carrega_Dados sets it and
    ''' the navigation buttons move it by one.
    ''' </summary>
    Private nRow As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmOS_Dados_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Carrega_Dados()

    End Sub
    Private Sub Carrega_Dados()
        Dim vSQL As String

        ' Every row is fetched unfiltered, because Previous and Next walk the whole table rather
        ' than only the chosen order.
        vSQL = "SELECT * FROM SMIOS"

        cls.vCmd.CommandText = vSQL
        daOS = New SqlServerCe.SqlCeDataAdapter(cls.vCmd)
        ' Fill adds rows to what the DataSet already holds, so without this clear a reload after
        ' the realize buttons would list each order twice.
        dsOS.Clear()
        daOS.Fill(dsOS)

        ' The search ends with nRow on the matching row, and Monta_Form reads its row from nRow
        ' rather than from drOS.
        For nRow = 0 To dsOS.Tables(0).Rows.Count - 1
            drOS = dsOS.Tables(0).Rows(nRow)
            If drOS("OS_CODIGO") = OS_CODIGO Then
                Exit For
            End If
        Next
        Monta_Form()
    End Sub

    Private Sub Monta_Form()
        ' Re-read from nRow because the navigation handlers change only the index, leaving drOS on
        ' the previous row.
        drOS = dsOS.Tables(0).Rows(nRow)

        ' Written back on every step so the global OS_CODIGO, LOC_CODIGO and OS_STATUS (set below
        ' from the status shown) always follow the order on screen.
        OS_CODIGO = drOS("OS_CODIGO")
        LOC_CODIGO = drOS("LOC_CODIGO")

        vOS_CODIGO.Text = cls.mascara_OS(drOS("OS_CODIGO").ToString)
        vOS_STATUS.Text = cls.f_decod("OS_STATUS", drOS("OS_STATUS").ToString, "SMIOSST", "OS_STATU_N")
        OS_STATUS = Trim(vOS_STATUS.Text)
        vOS_TITULO.Text = drOS("OS_TITULO").ToString

        ' The same code, status and title are copied to the header labels on the other tabs
        ' (suffixes 1 to 4), so every page shows which order it belongs to.
        vOS_CODIGO1.Text = vOS_CODIGO.Text
        vOS_STATUS1.Text = vOS_STATUS.Text
        vOS_TITULO1.Text = vOS_TITULO.Text

        vOS_CODIGO2.Text = vOS_CODIGO.Text
        vOS_STATUS2.Text = vOS_STATUS.Text
        vOS_TITULO2.Text = vOS_TITULO.Text

        vOS_CODIGO3.Text = vOS_CODIGO.Text
        vOS_STATUS3.Text = vOS_STATUS.Text
        vOS_TITULO3.Text = vOS_TITULO.Text

        vOS_CODIGO4.Text = vOS_CODIGO.Text
        vOS_STATUS4.Text = vOS_STATUS.Text
        vOS_TITULO4.Text = vOS_TITULO.Text

        ' causa
        vOS_TIPO.Text = cls.f_decod("OS_TIPO", drOS("OS_TIPO").ToString, "SMIOSTP", "OS_TIPO_N")
        vOS_CAUSA.Text = cls.f_decod("CI_CODIGO", drOS("CI_CODIGO").ToString, "SMICI", "CI_TITULO")
        vOS_EFEITO.Text = cls.f_decod("EF_CODIGO", drOS("EF_CODIGO").ToString, "SMIEF", "EF_TITULO")
        vOS_MODALIDADE.Text = cls.f_decod("MM_CODIGO", drOS("MM_CODIGO").ToString, "SMIMM", "MM_TITULO")
        vOS_SERVICO.Text = cls.f_decod("TS_CODIGO", drOS("TS_CODIGO").ToString, "SMITS", "TS_TITULO")

        ' localização
        vLOC_CODIGO.Text = cls.f_decod("LOC_CODIGO", drOS("LOC_CODIGO").ToString, "SMICL_COMPLETO", "LOC_TITULO")

        ' equipamento
        Dim vFICHA As String
        Dim tbEquip As DataTable
        Dim tsEquip As DataGridTableStyle
        Dim tcEquipS As Array
        Dim nRowE As DataRow
        Dim vH As String
        Dim tcEquip As DataGridTextBoxColumn

        ' The looked-up text holds one "name:value" pair per line, and the steps below turn it
        ' into a two-column grid.
        vFICHA = cls.f_decod("SRC_CODIGO", drOS("SRC_CODIGO").ToString, "SMIEQP", "SRC_FICHA")
        tbEquip = New DataTable("equipamento")
        With tbEquip
            .Columns.Add(New DataColumn())
            .Columns.Add(New DataColumn())
        End With

        tsEquip = New DataGridTableStyle
        ' The style only takes effect because its MappingName equals the table name "equipamento"
        ' given just above.
        tsEquip.MappingName = tbEquip.TableName

        tcEquip = New DataGridTextBoxColumn
        tcEquip.MappingName = tbEquip.Columns(0).ColumnName
        tcEquip.Width = 100
        tsEquip.GridColumnStyles.Add(tcEquip)

        tcEquip = New DataGridTextBoxColumn
        tcEquip.MappingName = tbEquip.Columns(1).ColumnName
        tcEquip.Width = 150
        tsEquip.GridColumnStyles.Add(tcEquip)

        If vFICHA IsNot Nothing Then
            ' Only line feed splits lines, so a carriage return before it stays at the end of that
            ' line's value.
            tcEquipS = vFICHA.Split(New Char() {Chr(10)})

            For Each vH In tcEquipS
                ' Blank lines are skipped; a line with no colon goes whole into the value.
                If vH.Trim <> "" Then
                    nRowE = tbEquip.NewRow

                    With nRowE
                        ' For "Marca: X", IndexOf gives 5, so the name is "Marca" and the value is
                        ' " X" with its leading space kept. With no colon, IndexOf gives -1, and
                        ' Max turns that into an empty name.
                        .Item(0) = vH.Substring(0, Math.Max(vH.IndexOf(":"), 0))
                        .Item(1) = vH.Substring(vH.IndexOf(":") + 1)
                    End With
                    tbEquip.Rows.Add(nRowE)
                End If
            Next
        End If
        ' Monta_Form runs on every step, so the previous style must be cleared before adding one
        ' with the same mapping name.
        dgEquipamento.TableStyles.Clear()
        dgEquipamento.TableStyles.Add(tsEquip)
        dgEquipamento.DataSource = tbEquip
        ' Headers are hidden because the two columns were created without names.
        dgEquipamento.ColumnHeadersVisible = False
        dgEquipamento.RowHeadersVisible = False

        'Previsto/Real
        Dim nRowP As DataRow

        Dim tbPrevReal As DataTable
        Dim tsPrevReal As DataGridTableStyle
        Dim tcPrevReal As DataGridTextBoxColumn
        ' One grid row per measure, with the planned (_P) value in Previsto and the real (_R)
        ' value in Real.
        tbPrevReal = New DataTable("prevreal")
        With tbPrevReal
            .Columns.Add(New DataColumn("Item"))
            .Columns.Add(New DataColumn("Previsto"))
            .Columns.Add(New DataColumn("Real"))
        End With

        tsPrevReal = New DataGridTableStyle
        tsPrevReal.MappingName = tbPrevReal.TableName

        tcPrevReal = New DataGridTextBoxColumn
        tcPrevReal.MappingName = tbPrevReal.Columns(0).ColumnName
        tcPrevReal.Width = 80
        tcPrevReal.HeaderText = ""
        tsPrevReal.GridColumnStyles.Add(tcPrevReal)

        tcPrevReal = New DataGridTextBoxColumn
        tcPrevReal.MappingName = tbPrevReal.Columns(1).ColumnName
        tcPrevReal.Width = 60
        tcPrevReal.HeaderText = "Previsto"
        tsPrevReal.GridColumnStyles.Add(tcPrevReal)

        tcPrevReal = New DataGridTextBoxColumn
        tcPrevReal.MappingName = tbPrevReal.Columns(2).ColumnName
        tcPrevReal.Width = 60
        tcPrevReal.HeaderText = "Real"
        tsPrevReal.GridColumnStyles.Add(tcPrevReal)

        ' Weeks go through mascara_semana and times and durations through mascara_hora, while
        ' dates, decimal durations, HH and names are shown as plain ToString.
        nRowP = tbPrevReal.NewRow
        With nRowP
            .Item(0) = "Semana"
            .Item(1) = cls.mascara_semana(drOS("OS_SEM_P").ToString)
            .Item(2) = cls.mascara_semana(drOS("OS_SEM_R").ToString)
        End With
        tbPrevReal.Rows.Add(nRowP)

        nRowP = tbPrevReal.NewRow
        With nRowP
            .Item(0) = "Data Inicial"
            .Item(1) = drOS("OS_DATA_P").ToString
            .Item(2) = drOS("OS_DATA_R").ToString
        End With
        tbPrevReal.Rows.Add(nRowP)

        nRowP = tbPrevReal.NewRow
        With nRowP
            .Item(0) = "Hora Inicial"
            .Item(1) = cls.mascara_hora(drOS("OS_INIC_P").ToString)
            .Item(2) = cls.mascara_hora(drOS("OS_INIC_R").ToString)
        End With
        tbPrevReal.Rows.Add(nRowP)

        nRowP = tbPrevReal.NewRow
        With nRowP
            .Item(0) = "Data Final"
            .Item(1) = drOS("OS_DATA_PT").ToString
            .Item(2) = drOS("OS_DATA_RT").ToString
        End With
        tbPrevReal.Rows.Add(nRowP)

        nRowP = tbPrevReal.NewRow
        With nRowP
            .Item(0) = "Hora Final"
            .Item(1) = cls.mascara_hora(drOS("OS_TERM_P").ToString)
            .Item(2) = cls.mascara_hora(drOS("OS_TERM_R").ToString)
        End With
        tbPrevReal.Rows.Add(nRowP)

        nRowP = tbPrevReal.NewRow
        With nRowP
            .Item(0) = "Duração"
            .Item(1) = cls.mascara_hora(drOS("OS_DURA_P").ToString)
            .Item(2) = cls.mascara_hora(drOS("OS_DURA_R").ToString)
        End With
        tbPrevReal.Rows.Add(nRowP)

        nRowP = tbPrevReal.NewRow
        With nRowP
            .Item(0) = "Duração Decimal"
            .Item(1) = drOS("OS_DURA_PD").ToString
            .Item(2) = drOS("OS_DURA_RD").ToString
        End With
        tbPrevReal.Rows.Add(nRowP)

        nRowP = tbPrevReal.NewRow
        With nRowP
            .Item(0) = "HH"
            .Item(1) = drOS("OS_HH_P").ToString
            .Item(2) = drOS("OS_HH_R").ToString
        End With
        tbPrevReal.Rows.Add(nRowP)

        nRowP = tbPrevReal.NewRow
        With nRowP
            .Item(0) = "Responsável"
            .Item(1) = drOS("CT_NOME_P").ToString
            .Item(2) = drOS("CT_NOME_R").ToString
        End With
        tbPrevReal.Rows.Add(nRowP)

        dgPrevReal.TableStyles.Clear()
        dgPrevReal.TableStyles.Add(tsPrevReal)
        dgPrevReal.DataSource = tbPrevReal
        dgPrevReal.RowHeadersVisible = False

        ' With three rows, nRow 0 disables Anterior and nRow 2 disables Proximo, which keeps the
        ' handlers below from stepping outside the table.
        btnAnterior.Enabled = nRow > 0
        btnProximo.Enabled = nRow < dsOS.Tables(0).Rows.Count - 1

        ' An empty result for SMIOSXX in information_schema.tables drops the fifth page (index 4),
        ' but only while five pages remain, so later steps remove nothing else. A dropped page is
        ' never added back.
        If cls.f_decod("table_name", "SMIOSXX", "information_schema.tables", "table_name") = "" Then
            If tcOS.TabPages.Count = 5 Then
                tcOS.TabPages.RemoveAt(4)
            End If
        Else
            CarregaAdicionais()
        End If
        ' Every rebuild, including one from navigation, returns the user to the first tab.
        tcOS.SelectedIndex = 0
    End Sub

    Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
        ' nRow cannot go below 0 here, since Monta_Form disables this button at the first row.
        nRow -= 1
        Monta_Form()
    End Sub

    Private Sub btnProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProximo.Click
        nRow += 1
        Monta_Form()
    End Sub
    ''' <summary>
    ''' Lists the SMIOSXX columns of the current order as field/value pairs in dgAdicionais. It is
    ''' called only from Monta_Form, after OS_CODIGO has been set from the row on screen.
    ''' </summary>
    Private Sub CarregaAdicionais()
        Dim vReader As SqlServerCe.SqlCeDataReader
        Dim nColumn As DataColumn
        Dim nRowXX As DataRow
        Dim vXX As DataTable
        Dim i As Int32
        Dim tsAdd As DataGridTableStyle
        Dim tcAdd As DataGridTextBoxColumn
        Dim vSQL As String

        vSQL = "SELECT * FROM SMIOSXX WHERE OS_CODIGO = @OS_CODIGO"

        cls.vCmd.CommandText = vSQL
        ' cls.vCmd is the same command Carrega_Dados uses. Clearing before adding avoids a
        ' duplicate @OS_CODIGO, and clearing after execution leaves no parameter behind for the
        ' next statement run on it.
        cls.vCmd.Parameters.Clear()
        cls.vCmd.Parameters.Add(New SqlServerCe.SqlCeParameter("@OS_CODIGO", OS_CODIGO))
        vReader = cls.vCmd.ExecuteReader()
        cls.vCmd.Parameters.Clear()

        If vReader IsNot Nothing Then
            vXX = New DataTable

            nColumn = New DataColumn()
            nColumn.Caption = "Campo"
            vXX.Columns.Add(nColumn)

            nColumn = New DataColumn()
            nColumn.Caption = "Valor"
            vXX.Columns.Add(nColumn)

            ' Only the first matching row is read. With no match the grid is still bound, with no
            ' rows.
            If vReader.Read() Then
                For i = 1 To vReader.FieldCount
                    ' The loop counts from 1, so every reader index is i - 1. The ROWID column is
                    ' skipped whatever its case, since the name is upper-cased before the
                    ' comparison.
                    If vReader.GetName(i - 1).ToUpper <> "ROWID" Then
                        nRowXX = vXX.NewRow()
                        nRowXX(0) = vReader.GetName(i - 1)
                        nRowXX(1) = vReader.Item(i - 1).ToString
                        vXX.Rows.Add(nRowXX)
                    End If
                Next
            End If
            ' Closed once the values are copied into vXX, before the grid is set up.
            vReader.Close()

            tsAdd = New DataGridTableStyle
            tsAdd.MappingName = vXX.TableName

            tcAdd = New DataGridTextBoxColumn
            tcAdd.MappingName = vXX.Columns(0).ColumnName
            tcAdd.Width = 100
            ' Headers come from the captions "Campo" and "Valor", since the columns themselves
            ' were created without names.
            tcAdd.HeaderText = vXX.Columns(0).Caption
            tsAdd.GridColumnStyles.Add(tcAdd)

            tcAdd = New DataGridTextBoxColumn
            tcAdd.MappingName = vXX.Columns(1).ColumnName
            tcAdd.Width = 150
            tcAdd.HeaderText = vXX.Columns(1).Caption
            tsAdd.GridColumnStyles.Add(tcAdd)

            dgAdicionais.TableStyles.Clear()
            dgAdicionais.TableStyles.Add(tsAdd)
            dgAdicionais.DataSource = vXX
            dgAdicionais.RowHeadersVisible = False
        End If
    End Sub
    Private Sub btn_MATERIAIS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_MATERIAIS.Click
        ' Each child form is opened through cls.loadForm with this form passed as the second
        ' argument.
        Dim tela As New frmOS_MT1
        cls.loadForm(tela, Me)
    End Sub

    Private Sub btn_TAREFAS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TAREFAS.Click
        Dim tela As New frmOS_T
        cls.loadForm(tela, Me)
    End Sub

    Private Sub btn_NORMAS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_NORMAS.Click
        Dim tela As New frmOS_NS
        cls.loadForm(tela, Me)
    End Sub

    Private Sub btn_ROTEIRO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ROTEIRO.Click
        Dim tela As New frmOS_RE
        cls.loadForm(tela, Me)
    End Sub

    Private Sub btn_MAQUINAS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_MAQUINAS.Click
        Dim tela As New frmOS_MP
        cls.loadForm(tela, Me)
    End Sub

    Private Sub btn_FERRAMENTAS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_FERRAMENTAS.Click
        Dim tela As New frmOS_FR
        cls.loadForm(tela, Me)
    End Sub

    Private Sub btn_NREALIZAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_NREALIZAR.Click
        Dim tela As New frmNReal
        cls.loadForm(tela, Me)
        ' Reloads after the child form. Carrega_Dados finds the same order again through the
        ' global OS_CODIGO, which Monta_Form keeps matched to the row on screen.
        Carrega_Dados()
    End Sub

    Private Sub btn_REALIZAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_REALIZAR.Click
        Dim tela As New frmIReal
        cls.loadForm(tela, Me)
        ' Same reload as after the not-realize form, so the order's status and planned/real values
        ' are read again from SMIOS.
        Carrega_Dados()
    End Sub

    Private Sub btn_SAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SAIR.Click
        Me.Close()
    End Sub

End Class
