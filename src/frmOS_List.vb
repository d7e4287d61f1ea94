' Builds and shows a list of service orders in the grid dgLista_OS, with per-order counts taken
' from related tables over the shared connection cls.vCN. MONTA_GRID defines the columns and grid
' style, reads the orders, filtered by the private sWhere when it is non-empty, and runs five item
' queries for each order before binding the table. The search button rebuilds sWhere from the
' search form's fields; the data, measurement and appropriation screens rebuild the grid after
' cls.loadForm returns. Clicking a row copies its order code and status into OS_CODIGO and
' OS_STATUS.
Imports System.Data.SqlServerCe


Public Class frmOS_List

  ''' <summary>
  ''' Holds the WHERE text without the keyword, built by btn_PESQUISAR_Click and read by MONTA_GRID;
  ''' an empty value lists every order.
  ''' </summary>
  Private sWhere As String

  ''' <summary>
  ''' Rebuilds the whole grid from scratch on each call, so repeated calls after child forms close
  ''' show current counts rather than appending to old rows.
  ''' </summary>
  Public Sub MONTA_GRID()

    Dim vTStyle As New System.Windows.Forms.DataGridTableStyle
    Dim vTable As DataTable = New DataTable
    Dim vColumn As DataColumn
    Dim vBoundCol As System.Windows.Forms.DataGridTextBoxColumn
    ' The style takes the mapping name of the same table later assigned as DataSource, so the grid
    ' applies these column widths and headers to it.
    vTStyle.MappingName = vTable.TableName

    ' Each column is added twice: once to the DataTable for storage and once as a text box style
    ' bound by the same ColumnName; headers come from Caption and widths are in pixels.
    vColumn = New DataColumn
    vColumn.Caption = "OS"
    vColumn.ColumnName = "OS_CODIGO"
    vTable.Columns.Add(vColumn)
    vBoundCol = New System.Windows.Forms.DataGridTextBoxColumn()
    vBoundCol.MappingName = vColumn.ColumnName
    vBoundCol.Width = 20
    vBoundCol.HeaderText = vColumn.Caption
    vTStyle.GridColumnStyles.Add(vBoundCol)

    vColumn = New DataColumn
    vColumn.Caption = "Título"
    vColumn.ColumnName = "OS_TITULO"
    vTable.Columns.Add(vColumn)
    vBoundCol = New System.Windows.Forms.DataGridTextBoxColumn()
    vBoundCol.MappingName = vColumn.ColumnName
    vBoundCol.Width = 58
    vBoundCol.HeaderText = vColumn.Caption
    vTStyle.GridColumnStyles.Add(vBoundCol)

    vColumn = New DataColumn
    vColumn.Caption = "Situação"
    vColumn.ColumnName = "OS_STATU_N"
    vTable.Columns.Add(vColumn)
    vBoundCol = New System.Windows.Forms.DataGridTextBoxColumn()
    vBoundCol.MappingName = vColumn.ColumnName
    vBoundCol.Width = 35
    vBoundCol.HeaderText = vColumn.Caption
    vTStyle.GridColumnStyles.Add(vBoundCol)

    vColumn = New DataColumn
    vColumn.Caption = "Tarefas"
    vColumn.ColumnName = "TAR"
    vTable.Columns.Add(vColumn)
    vBoundCol = New System.Windows.Forms.DataGridTextBoxColumn()
    vBoundCol.MappingName = vColumn.ColumnName
    vBoundCol.Width = 20
    vBoundCol.HeaderText = vColumn.Caption
    vTStyle.GridColumnStyles.Add(vBoundCol)

    vColumn = New DataColumn
    vColumn.Caption = "Medições"
    vColumn.ColumnName = "MED"
    vTable.Columns.Add(vColumn)
    vBoundCol = New System.Windows.Forms.DataGridTextBoxColumn()
    vBoundCol.MappingName = vColumn.ColumnName
    vBoundCol.Width = 20
    vBoundCol.HeaderText = vColumn.Caption
    vTStyle.GridColumnStyles.Add(vBoundCol)

    vColumn = New DataColumn

    ' Criando um objeto coluna
    vColumn.Caption = "Materiais"
    vColumn.ColumnName = "MAT"
    vTable.Columns.Add(vColumn)
    vBoundCol = New System.Windows.Forms.DataGridTextBoxColumn()
    vBoundCol.MappingName = vColumn.ColumnName
    vBoundCol.Width = 20
    vBoundCol.HeaderText = vColumn.Caption
    vTStyle.GridColumnStyles.Add(vBoundCol)

    'VERIFICA SE TEM FERRAMENTAS
    vColumn = New DataColumn

    ' Criando um objeto coluna
    vColumn.Caption = "Ferramentas"
    vColumn.ColumnName = "FER"
    vTable.Columns.Add(vColumn)
    vBoundCol = New System.Windows.Forms.DataGridTextBoxColumn()
    vBoundCol.MappingName = vColumn.ColumnName
    vBoundCol.Width = 20
    vBoundCol.HeaderText = vColumn.Caption
    vTStyle.GridColumnStyles.Add(vBoundCol)

    vColumn = New DataColumn
    ' Criando um objeto coluna
    vColumn.Caption = "Aproriações"
    vColumn.ColumnName = "APR"
    vTable.Columns.Add(vColumn)
    vBoundCol = New System.Windows.Forms.DataGridTextBoxColumn()
    vBoundCol.MappingName = vColumn.ColumnName
    vBoundCol.Width = 20
    vBoundCol.HeaderText = vColumn.Caption
    vTStyle.GridColumnStyles.Add(vBoundCol)

    ' The join keeps only orders whose OS_STATUS has a match in SMIOSST and supplies the status
    ' name shown in the third column.
    Dim cQRY As String = "SELECT OS.OS_CODIGO,OS.OS_TITULO,ST.OS_STATU_N "
    cQRY += "FROM SMIOS OS INNER JOIN SMIOSST ST ON ST.OS_STATUS=OS.OS_STATUS "
    If sWhere <> "" Then
      cQRY += "WHERE " & sWhere

    End If
    Dim cmdOS As New SqlCeCommand(cQRY, cls.vCN)

    ' rOS stays open while the per-order queries run. Each inner reader is closed and its
    ' command disposed before the next one is opened.
    Dim rOS As SqlCeDataReader = cmdOS.ExecuteReader
    ' One grid row per order, each costing five more queries; the order reader stays open on
    ' cls.vCN throughout.
    While rOS.Read()

      Dim nrow As DataRow
      nrow = vTable.NewRow
      nrow("OS_CODIGO") = rOS("OS_CODIGO")
      nrow("OS_TITULO") = rOS("OS_TITULO")
      nrow("OS_STATU_N") = rOS("OS_STATU_N")

      'VEMOS AS TAREFAS EXECUTADAS
      cQRY = "SELECT TR_OK FROM SMIOST WHERE OS_CODIGO=@OS_CODIGO"
      Dim cmdItem As New SqlCeCommand(cQRY, cls.vCN)
      ' The code is passed as a parameter, not concatenated, so quotes in it cannot change the
      ' query.
      cmdItem.Parameters.Add(New SqlCeParameter("@OS_CODIGO", rOS("OS_CODIGO")))
      Dim rItem As SqlCeDataReader = cmdItem.ExecuteReader()
      ' Each count starts from 0 per order.
      Dim N As Integer = 0
      While rItem.Read()
        ' Counts tasks whose TR_OK is neither "S" nor "N"; a NULL reads as "" through ToString and
        ' is counted, so TR_OK values "S", "N", NULL give TAR = 1.
        If rItem("TR_OK").ToString <> "S" And rItem("TR_OK").ToString <> "N" Then
          N += 1
        End If
      End While
      rItem.Close
      cmdItem.Dispose()
      nrow("TAR") = N
      'VEMOS AS MEDIÇÕES
      cQRY = "SELECT MD_STATUS FROM SMIOSMD WHERE OS_CODIGO=@OS_CODIGO"
      cmdItem = New SqlCeCommand(cQRY, cls.vCN)
      cmdItem.Parameters.Add(New SqlCeParameter("@OS_CODIGO", rOS("OS_CODIGO")))
      rItem = cmdItem.ExecuteReader()
      N = 0
      While rItem.Read()
        ' A NULL or empty MD_STATUS both read as "" and are counted.
        If rItem("MD_STATUS").ToString = "" Then
          N += 1
        End If
      End While
      rItem.Close
      cmdItem.Dispose()
      nrow("MED") = N
      'VEMOS SE TEM MATERIAIS
      cQRY = "SELECT OS_MT_Q_R FROM SMIOS2 WHERE OS_CODIGO=@OS_CODIGO"
      cmdItem = New SqlCeCommand(cQRY, cls.vCN)
      cmdItem.Parameters.Add(New SqlCeParameter("@OS_CODIGO", rOS("OS_CODIGO")))
      rItem = cmdItem.ExecuteReader()
      N = 0
      While rItem.Read()
        ' Exact text match after trimming: only a value rendering as "0,0000" counts, so a
        ' differently formatted zero is not counted.
        If Trim(rItem("OS_MT_Q_R").ToString) = "0,0000" Then
          N += 1
        End If
      End While
      rItem.Close
      cmdItem.Dispose()
      nrow("MAT") = N
      'VEMOS SE TEM FERRAMENTAS
      cQRY = "SELECT OS_FR_Q_R FROM SMIOS3 WHERE OS_CODIGO=@OS_CODIGO"
      cmdItem = New SqlCeCommand(cQRY, cls.vCN)
      cmdItem.Parameters.Add(New SqlCeParameter("@OS_CODIGO", rOS("OS_CODIGO")))
      rItem = cmdItem.ExecuteReader()
      N = 0
      While rItem.Read()
        ' Counts tools whose trimmed quantity text is exactly "0".
        If Trim(rItem("OS_FR_Q_R").ToString) = "0" Then
          N += 1
        End If
      End While
      rItem.Close()
      cmdItem.Dispose()
      nrow("FER") = N
      'VEMOS SE TEM APROPROAÇÕES DE HORAS
      Dim Apontamento As Boolean
      cQRY = "SELECT COUNT(*) QTDE FROM SMIOSAP WHERE OS_CODIGO=@OS_CODIGO"
      cmdItem = New SqlCeCommand(cQRY, cls.vCN)
      cmdItem.Parameters.Add(New SqlCeParameter("@OS_CODIGO", rOS("OS_CODIGO")))
      rItem = cmdItem.ExecuteReader()
      ' COUNT(*) always returns exactly one row, so the single Read needs no check.
      rItem.Read()
      Apontamento = CInt(rItem("QTDE").ToString) > 0
      rItem.Close()
      cmdItem.Dispose()
      ' Stores "0" when the order has any appropriation rows and "1" when it has none; 3 rows give
      ' "0", 0 rows give "1".
      nrow("APR") = IIf(Apontamento, "0", "1")
      vTable.Rows.Add(nrow)

    End While
    rOS.Close()
    cmdOS.Dispose()

    ' Clearing first matters because the style collection rejects a second style with the same
    ' mapping name on a rebuild.
    dgLista_OS.TableStyles.Clear()
    dgLista_OS.TableStyles.Add(vTStyle)
    dgLista_OS.DataSource = vTable
    dgLista_OS.Refresh()

  End Sub

  Private Sub btn_SAIR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_SAIR.Click
    Me.Close()
  End Sub

  Private Sub dgLista_OS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgLista_OS.Click

        ' Reads cells by position, so column 0 gives the order code and column 2 the status name;
        ' reordering the columns in MONTA_GRID changes what these get.
        OS_CODIGO = Trim(CStr(dgLista_OS(dgLista_OS.CurrentRowIndex, 0)))
        OS_STATUS = Trim(CStr(dgLista_OS(dgLista_OS.CurrentRowIndex, 2)))

    End Sub

  Private Sub frmOS_List_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid is filled before the count check, so rows are loaded even when the grid stays
        ' disabled.
        MONTA_GRID()

        'INIBE DADOS DO GRID
        Dim _Contar As Integer = cls.Contar("OS_CODIGO", "SMIOS")
        If _Contar > 0 Then
            dgLista_OS.Enabled = True
        End If
    End Sub

    Private Sub btn_APROPRIACAO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_APROPRIACAO.Click
        Dim vTela As New frmOS_AP
        cls.loadForm(vTela, Me)
        ' Rebuilt after the child form call returns so the counts reflect what was changed there.
        MONTA_GRID()

    End Sub

    Private Sub btn_MEDICOES_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_MEDICOES.Click
        Dim vTela As New frmOS_MD
        cls.loadForm(vTela, Me)
        MONTA_GRID()
    End Sub

    Private Sub btn_PESQUISAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_PESQUISAR.Click
        Dim vTela As frmOS_Pesquisar = New frmOS_Pesquisar
        ' Cleared before the search form runs, so each search replaces the previous filter rather
        ' than adding to it.
        sWhere = ""
        cls.loadForm(vTela, Me)
        If Not vTela.OS_CODIGO Is Nothing Then
            ' Each non-Nothing field adds a substring LIKE clause with single quotes doubled; code
            ' "12" and title "O'B" give "OS.OS_CODIGO Like '%12%' and OS.OS_TITULO Like '%O''B%'
            ' ".
            sWhere += "OS.OS_CODIGO Like '%" & Replace(vTela.OS_CODIGO, "'", "''") & "%' "
        End If

        If Not vTela.OS_TITULO Is Nothing Then
            If sWhere <> "" Then sWhere += "and "
            sWhere += "OS.OS_TITULO Like '%" & Replace(vTela.OS_TITULO, "'", "''") & "%' "
        End If

        If Not vTela.SRC_CODIGO Is Nothing Then
            If sWhere <> "" Then sWhere += "and "
            sWhere += "OS.SRC_CODIGO Like '%" & Replace(vTela.SRC_CODIGO, "'", "''") & "%' "
        End If

        ' When every field is Nothing the grid is not rebuilt, but sWhere is now empty, so the
        ' next rebuild lists all orders.
        If sWhere <> "" Then
            MONTA_GRID()
        End If

    End Sub

    Private Sub dgLista_OS_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgLista_OS.DoubleClick
        Dim vTela As New frmOS_Dados
        cls.loadForm(vTela, Me)
        ' Rebuilds after the order data form returns, as with the other edit screens.
        MONTA_GRID()
    End Sub

    Private Sub btn_MATERIAIS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_MATERIAIS.Click
        Dim vTela As New frmOS_MT
        ' Unlike the appropriation, measurement and data screens, this one does not rebuild the
        ' grid afterward, so the MAT counts keep the values from the last rebuild.
        cls.loadForm(vTela, Me)
    End Sub

    Private Sub dgLista_OS_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgLista_OS.CurrentCellChanged

    End Sub
End Class
