' Lists every FI record with its location, modality title, status name and a count of pending
' points, and opens the detail form for the record picked in the grid. MONTA_GRID builds an
' in-memory DataTable and a matching table style, filling rows from a join query on the shared
' connection cls.vCN. For each row it also runs two count queries on SMIRI1P. Load builds the grid
' first and then decides whether it is enabled. A double-click publishes the chosen code through
' the shared FI_CODIGO, opens frmFI_Dados and rebuilds the grid afterwards.
Option Explicit On 

Public Class frmFI_List

    Private Sub frmFI_List_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MONTA_GRID()
        ' The grid is enabled only when Contar reports at least one FI_CODIGO in SMIFI. With zero
        ' the grid keeps whatever enabled state it already had.
        Dim FIQtde As Integer = Module1.cls.Contar("FI_CODIGO", "SMIFI")
        If FIQtde > 0 Then Me.dgLista_FI.Enabled = True
    End Sub
    ''' <summary>
    ''' Alternative builder that uses clsDataView and computes the pending count as a correlated
    ''' subquery. Load and the double-click handler both call MONTA_GRID, not this one.
    ''' </summary>
    Overloads Sub MONTA_GRID_old()
        Dim lst As New clsDataView(Me.dgLista_FI)
        lst.Sql("SELECT FI.FI_CODIGO,FI.LOC_CODIGO,MM.MM_TITULO,ST.FI_STATU_N,FI.FI_TIPO, (select Count(*) qtde from SMIRI1P where SMIRI1P.fi_codigo=fi.fi_codigo and SMIRI1P.vi_situac = null) FROM (SMIFI FI INNER JOIN SMIMM MM ON MM.MM_CODIGO=FI.MM_CODIGO) INNER JOIN SMIFIST ST ON ST.FI_STATUS=FI.FI_STATUS ORDER BY FI.FI_CODIGO")
        lst.AddColumn("Código", 20)
        lst.AddColumn("Localização", 35)
        lst.AddColumn("Modalidade", 55)
        lst.AddColumn("Situação", 55)
        lst.AddColumn("Tp", 10)
        lst.Bind()
    End Sub

    Sub MONTA_GRID()
        Dim ts As New DataGridTableStyle
        Dim dt As New DataTable
        Dim dc As DataColumn
        Dim dr As DataRow
        Dim tc As DataGridTextBoxColumn
        Dim cCmd, dCmd As System.Data.SqlServerCe.SqlCeCommand
        Dim RdR, dRdR As System.Data.SqlServerCe.SqlCeDataReader
        ' The style's mapping name is taken from the table's own name so the grid applies these
        ' column styles when dt becomes its DataSource.
        ts.MappingName = dt.TableName

        'Configurando a tabela a ser exibida no grid
        dc = New DataColumn
        dc.Caption = "FI"
        dc.ColumnName = "FI_CODIGO"
        dt.Columns.Add(dc)
        tc = New DataGridTextBoxColumn
        tc.MappingName = dc.ColumnName
        tc.Width = 20
        tc.HeaderText = dc.Caption
        ts.GridColumnStyles.Add(tc)

        dc = New DataColumn
        dc.Caption = "Localização"
        dc.ColumnName = "LOC_CODIGO"
        dt.Columns.Add(dc)
        tc = New DataGridTextBoxColumn
        tc.MappingName = dc.ColumnName
        tc.Width = 55
        tc.HeaderText = dc.Caption
        ts.GridColumnStyles.Add(tc)

        dc = New DataColumn
        dc.Caption = "Modalidade"
        dc.ColumnName = "MM_TITULO"
        dt.Columns.Add(dc)
        tc = New DataGridTextBoxColumn
        tc.MappingName = dc.ColumnName
        tc.Width = 60
        tc.HeaderText = dc.Caption
        ts.GridColumnStyles.Add(tc)

        dc = New DataColumn
        dc.Caption = "Situação"
        dc.ColumnName = "FI_STATU_N"
        dt.Columns.Add(dc)
        tc = New DataGridTextBoxColumn
        tc.MappingName = dc.ColumnName
        tc.Width = 50
        tc.HeaderText = dc.Caption
        ts.GridColumnStyles.Add(tc)

        dc = New DataColumn
        dc.Caption = "Pendencias"
        dc.ColumnName = "PEND"
        dt.Columns.Add(dc)
        tc = New DataGridTextBoxColumn
        tc.MappingName = dc.ColumnName
        tc.Width = 15
        tc.HeaderText = dc.Caption
        ts.GridColumnStyles.Add(tc)

        ' FI_TIPO is selected but not copied into any grid column.
        Dim sql As String
        sql = "SELECT FI.FI_CODIGO,FI.LOC_CODIGO,MM.MM_TITULO,ST.FI_STATU_N,FI.FI_TIPO "
        sql &= "FROM (SMIFI FI INNER JOIN SMIMM MM ON MM.MM_CODIGO=FI.MM_CODIGO) INNER JOIN "
        sql &= "SMIFIST ST ON ST.FI_STATUS=FI.FI_STATUS ORDER BY FI.FI_CODIGO"
        cCmd = New System.Data.SqlServerCe.SqlCeCommand(sql, cls.vCN)
        RdR = cCmd.ExecuteReader
        Do While RdR.Read
            dr = dt.NewRow
            dr("FI_CODIGO") = RdR("FI_CODIGO")
            dr("LOC_CODIGO") = RdR("LOC_CODIGO")
            dr("MM_TITULO") = RdR("MM_TITULO")
            dr("FI_STATU_N") = RdR("FI_STATU_N")
            ' PEND is the total number of SMIRI1P rows for this FI minus those whose VI_SITUAC is
            ' 'N', 'A' or 'C'. For example, 7 rows with 5 in those states gives 2. Rows with any
            ' other value, or with a null VI_SITUAC (which matches none of the equalities), count
            ' as pending.
            sql = "SELECT COUNT(*) QTDE1 FROM SMIRI1P WHERE FI_CODIGO=@FI_CODIGO"
            dCmd = New System.Data.SqlServerCe.SqlCeCommand(sql, cls.vCN)
            dCmd.Parameters.AddWithValue("@FI_CODIGO", RdR("FI_CODIGO"))
            dRdR = dCmd.ExecuteReader
            dRdR.Read()
            Dim QTDE1 As Object = dRdR("QTDE1")
            ' Each inner reader is closed and its command disposed inside the loop, so only the
            ' outer reader RdR stays open across iterations.
            dRdR.Close()
            dCmd.Dispose()

            sql = "SELECT COUNT(*) QTDE FROM SMIRI1P WHERE FI_CODIGO=@FI_CODIGO and (VI_SITUAC = 'N' or VI_SITUAC = 'A' or VI_SITUAC = 'C')"
            dCmd = New System.Data.SqlServerCe.SqlCeCommand(sql, cls.vCN)
            dCmd.Parameters.AddWithValue("@FI_CODIGO", RdR("FI_CODIGO"))
            dRdR = dCmd.ExecuteReader
            dRdR.Read()
            QTDE1 = QTDE1 - dRdR("QTDE")
            dRdR.Close()
            dCmd.Dispose()

            dr("PEND") = QTDE1
            dt.Rows.Add(dr)
        Loop
        RdR.Close()
        cCmd.Dispose()
        ' Clearing first means a rebuild after returning from the detail form replaces the old
        ' style instead of adding a second one with the same mapping name.
        dgLista_FI.TableStyles.Clear()
        dgLista_FI.TableStyles.Add(ts)
        dgLista_FI.DataSource = dt
        dgLista_FI.Refresh()
    End Sub

    Private Sub btnSair_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    Private Sub dgLista_FI_doubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgLista_FI.DoubleClick
        Dim x As New frmFI_Dados
        ' The grid's column 0 value (FI_CODIGO), trimmed, goes into the shared variable that the
        ' detail form reads. The grid is rebuilt afterwards so edits made there show up.
        FI_CODIGO = Trim(dgLista_FI.Item(dgLista_FI.CurrentRowIndex, 0))
        cls.loadForm(x, Me)
        MONTA_GRID()
    End Sub

    Private Sub dgLista_FI_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgLista_FI.CurrentCellChanged
    End Sub
End Class
