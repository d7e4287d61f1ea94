' Shows one SMIFI record at a time in read-only fields, starting on the row whose FI_CODIGO
' matches the shared FI_CODIGO value, with buttons to step to the previous or next record.
' Carrega_Dados fills dsFI and finds the index nRow. Monta_Form then displays the row at nRow,
' enables or disables the navigation buttons, and writes FI_CODIGO and LOC_CODIGO back to the
' shared values. When the information_schema lookup for SMIFIXX is not empty, CarregaAdicionais
' lists the record's extra columns in a grid. Other buttons open related forms or clear the
' record's realization data and reload it.
Partial Public Class frmFI_Dados
    ''' <summary>
    ''' Public copy of nRow, refreshed at the end of every Monta_Form call.
    ''' </summary>
    Public CurrentRow As Integer
    Dim daFI As System.Data.SqlServerCe.SqlCeDataAdapter
    Dim dsFI As New System.Data.DataSet
    Dim drFI As System.Data.DataRow
    ''' <summary>
    ''' Index in dsFI.Tables(0) of the displayed row, shared by the search loop and the navigation
    ''' buttons.
    ''' </summary>
    Private nRow As Integer

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub

    Private Sub frmFI_Dados_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carrega_Dados()

    End Sub

    Private Sub Carrega_Dados()
        Dim vSQL As String
        vSQL = "SELECT FM_NOME, FI_CODIGO,FI_STATUS,LOC_CODIGO,FI_TIPO,MM_CODIGO,FI_SEM_P,FI_TEMPO_P,FI_SEM_R,FI_TEMPO_R,FI_DATA_R "
        vSQL &= "FROM SMIFI ORDER BY FI_CODIGO"
        cls.vCmd.CommandText = vSQL
        daFI = New System.Data.SqlServerCe.SqlCeDataAdapter(cls.vCmd)
        ' Reloads after Realizar or NRealizar fill the same dataset, so its old rows are cleared
        ' first to avoid duplicates.
        dsFI.Clear()
        Me.daFI.Fill(Me.dsFI)
        ' nRow is the loop variable itself, so after Exit For it still holds the index of the
        ' matching row for Monta_Form.
        For Me.nRow = 0 To dsFI.Tables(0).Rows.Count
            drFI = dsFI.Tables(0).Rows(nRow)
            If drFI("FI_CODIGO") = FI_CODIGO Then
                Exit For
            End If
        Next
        Monta_Form()
    End Sub

    Private Sub CarregaAdicionais()

        Dim rd As System.Data.SqlServerCe.SqlCeDataReader
        Dim vSQL As String
        Dim nLin As Integer


        vSQL = "SELECT * FROM SMIFIXX WHERE FI_CODIGO = @FI_CODIGO"
        cls.vCmd.CommandText = vSQL
        ' vCmd is a shared command, so it may still hold parameters from an earlier use; they are
        ' cleared before this query and again right after it runs.
        cls.vCmd.Parameters.Clear()
        cls.vCmd.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@FI_CODIGO", FI_CODIGO))
        rd = cls.vCmd.ExecuteReader
        cls.vCmd.Parameters.Clear()

        If Not rd Is Nothing Then

            Dim tblADD As New DataTable
            Dim rowADD As DataRow
            Dim tbcADD As DataColumn
            tbcADD = New DataColumn
            tbcADD.Caption = "Campo"
            tblADD.Columns.Add(tbcADD)
            tbcADD = New DataColumn
            tbcADD.Caption = "Valor"
            tblADD.Columns.Add(tbcADD)
            ' Only the first row for this FI_CODIGO is read. Each of its columns except ROWID
            ' becomes one Campo/Valor row.
            If rd.Read Then
                For nLin = 1 To rd.FieldCount
                    If rd.GetName(nLin - 1).ToUpper <> "ROWID" Then

                        rowADD = tblADD.NewRow()
                        rowADD(0) = rd.GetName(nLin - 1)
                        ' ToString turns a DBNull value into an empty string, so the grid shows a
                        ' blank value instead of failing.
                        rowADD(1) = rd(nLin - 1).ToString
                        tblADD.Rows.Add(rowADD)

                    End If


                Next
            End If
            rd.Close()

            Dim tsADD As New DataGridTableStyle
            ' The style's mapping name matches the bound table's name, so the grid uses this style
            ' for tblADD.
            tsADD.MappingName = tblADD.TableName

            Dim tcsCAMPO As DataGridTextBoxColumn = New DataGridTextBoxColumn()

            tcsCAMPO.MappingName = tblADD.Columns(0).ColumnName
            tcsCAMPO.Width = 100
            tcsCAMPO.HeaderText = tblADD.Columns(0).Caption

            tsADD.GridColumnStyles.Add(tcsCAMPO)

            Dim tcsVALOR As DataGridTextBoxColumn = New DataGridTextBoxColumn()

            tcsVALOR.MappingName = tblADD.Columns(1).ColumnName
            tcsVALOR.Width = 150
            tcsVALOR.HeaderText = tblADD.Columns(1).Caption

            tsADD.GridColumnStyles.Add(tcsVALOR)

            ' Clearing first stops a new style from being stacked on each navigation step.
            dgAdicionais.TableStyles.Clear()
            dgAdicionais.TableStyles.Add(tsADD)
            dgAdicionais.DataSource = tblADD
            dgAdicionais.RowHeadersVisible = False

        End If

    End Sub

    Private Sub Monta_Form()
        drFI = dsFI.Tables(0).Rows(nRow)

        vFI_CODIGO.Text = drFI("FI_CODIGO")
        vFI_CODIGOXX.Text = drFI("FI_CODIGO")
        vLOC_CODIGO.Text = cls.f_decod("LOC_CODIGO", drFI("LOC_CODIGO"), "SMICL_COMPLETO", "LOC_TITULO")
        vFI_STATUS.Text = cls.f_decod("FI_STATUS", drFI("FI_STATUS"), "SMIFIST", "FI_STATU_N")
        ' "1" shows OPERANDO, "2" shows DESMONTADO, and any other value shows a blank.
        vFI_TIPO.Text = IIf(drFI("FI_TIPO") = "1", "OPERANDO", IIf(drFI("FI_TIPO") = "2", "DESMONTADO", ""))
        vMM_CODIGO.Text = cls.f_decod("MM_CODIGO", drFI("MM_CODIGO"), "SMIMM", "MM_TITULO")

        vFI_SEM_P.Text = cls.mascara_semana(drFI("FI_SEM_P").ToString)
        vFI_TEMPO_P.Text = drFI("FI_TEMPO_P").ToString

        vFM_NOME.Text = drFI("FM_NOME").ToString

        vFI_TEMPO_R.Text = drFI("FI_TEMPO_R").ToString


        ' With 5 rows, Anterior is off at nRow 0 and Próximo is off at nRow 4, because 4 < 4 is
        ' false. This keeps the click handlers inside the table.
        btnAnterior.Enabled = (nRow > 0)
        btnProximo.Enabled = (nRow < dsFI.Tables(0).Rows.Count - 1)

        ' Later forms and reloads read these shared values, so they must follow the displayed
        ' record.
        FI_CODIGO = drFI("FI_CODIGO")
        LOC_CODIGO = drFI("LOC_CODIGO")

        If cls.f_decod("table_name", "SMIFIXX", "information_schema.tables", "table_name") = "" Then
            ' The Count check makes sure the second tab is removed only once, even though this
            ' runs on every navigation.
            If tcFI.TabPages.Count = 2 Then tcFI.TabPages.RemoveAt(1)

        Else
            CarregaAdicionais()
        End If

        CurrentRow = nRow
    End Sub

    Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
        ' Relies on btnAnterior being disabled at row 0, so nRow never goes below zero.
        nRow = nRow - 1
        Monta_Form()
    End Sub

    Private Sub btnProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProximo.Click
        nRow = nRow + 1
        Monta_Form()
    End Sub

    Private Sub btnPontos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPontos.Click
        Dim f As New frmFI_PI
        cls.loadForm(f, Me)
    End Sub

    Private Sub btnValores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim f As New frmFI_Valores
        cls.loadForm(f, Me)
    End Sub

    Private Sub btnRealizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRealizar.Click
        Dim f As New frmFI_Realizar
        cls.loadForm(f, Me)
        ' Reloads the data, and the search again finds the row by FI_CODIGO.
        Carrega_Dados()
    End Sub

    Private Sub btnNRealizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNRealizar.Click
        If MsgBox("Confirma a não realização da FI " & cls.mascara_FI(FI_CODIGO.Trim) & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atenção!") = MsgBoxResult.Yes Then
            Dim cmd As New System.Data.SqlServerCe.SqlCeCommand
            Dim sql As String
            ' Clears the realization fields and counters and sets FI_STATUS to 'N'. Only the
            ' current FI_CODIGO is affected.
            sql = "UPDATE SMIFI SET FI_SEM_R='',FI_TEMPO_R='',FM_NOME='',"
            sql &= "FI_DATA_R=null, FI_OBS = '', FI_VAR=0,FI_VAR_AT=0,FI_PRO=0,FI_PRO_NA=0,"
            sql &= "FI_PRO_RA=0,FI_PRO_RE=0,FI_VAL=0,FI_STATUS='N' "
            sql += "WHERE FI_CODIGO=@FI_CODIGO"
            cmd.CommandText = sql
            cmd.Parameters.Add(New System.Data.SqlServerCe.SqlCeParameter("@FI_CODIGO", FI_CODIGO))
            cmd.Connection = cls.vCN
            Try
                cmd.ExecuteNonQuery()
            Catch Ex As System.Exception
                ' The error is shown, and Carrega_Dados still runs afterwards.
                MsgBox(Ex.Message, MsgBoxStyle.Critical, "Erro")
            End Try
            Carrega_Dados()
        End If

    End Sub

    Private Sub tpLocalizacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tpLocalizacao.Click

    End Sub

End Class
