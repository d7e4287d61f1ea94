' Records and edits time entries for service orders, stored in a SQL Server CE table. On load, the
' form fills the order, employee and entry-type lists and preselects an order and an employee.
' Picking an order reloads the grid through MONTA_GRID. Clicking a grid row loads that entry into
' the inputs and turns on edit and delete. Insert and edit first copy the start and end pickers
' into sOS_AP_INI and sOS_AP_FIM, then call verifica_dados, which sets the shared flag ok that
' decides whether the write runs. After a write, atualiza_tela resets the inputs and the grid.
Imports System.Data.SqlServerCe
Partial Public Class frmOS_AP

    Private aAP() As String
    ''' <summary>
    ''' Set by verifica_dados and read right after it by the insert and edit handlers, so its value
    ''' only holds after that call.
    ''' </summary>
    Private ok As Boolean
    ''' <summary>
    ''' Start time as "HH,mm" text, so 14:30 becomes "14,30". It is filled just before validation
    ''' and reused for the write.
    ''' </summary>
    Private sOS_AP_INI As String
    Private sOS_AP_FIM As String

    Private Sub atualiza_tela()
        ' Both times reset to midnight, which validation rejects, so each new entry needs both
        ' times set again.
        vOS_AP_INI.Value = Format(Now(), "dd/MM/yy 00:00:00")
        vOS_AP_FIM.Value = Format(Now(), "dd/MM/yy 00:00:00")
        vOS_DATA.Value = Now()
        ' MONTA_GRID also enables the grid only when the chosen order has entries.
        Call MONTA_GRID()
        vOS_CODIGO.Focus()

    End Sub

    Private Sub verifica_dados()
        Dim msg As String
        ok = True
        msg = ""
        If vOS_CODIGO.SelectedIndex < 0 Then
            msg = msg & "- OS INVÁLIDA" & vbCrLf
            ok = False
        End If
        If vFN_CODIGO.SelectedIndex < 0 Then
            msg = msg & "- FUNCIONARIO INVÁLIDO" & vbCrLf
            ok = False
        End If
        If vTA_CODIGO.SelectedIndex < 0 Then
            msg = msg & "- TIPO DE AP. INVÁLIDO" & vbCrLf
            ok = False
        End If
        ' CDec reads the text with the current culture, so where the decimal separator is a comma,
        ' "14,30" gives 14.30. A time of 23:59 gives 23.59, the upper limit, and 00:00 gives 0,
        ' which fails.
        If CDec(sOS_AP_INI) > 23.59 Or CDec(sOS_AP_INI) <= 0 Then
            msg = msg & "- AP. INICIO INVÁLIDO" & vbCrLf
            ok = False
        End If
        If CDec(sOS_AP_FIM) > 23.59 Or CDec(sOS_AP_FIM) <= 0 Then
            msg = msg & "- AP. FIM INVÁLIDO" & vbCrLf
            ok = False
        End If
        If ok = False Then
            ' Every failed check is listed in one message.
            MsgBox(msg, MsgBoxStyle.Critical)
        End If
    End Sub

    Public Sub MONTA_GRID()
        ' Loads only the entries of the selected order. With nothing selected, CStr turns Nothing
        ' into an empty string.
        dgApontamentos.DataSource = cls.Rec_Dados_DS_AP(CStr(vOS_CODIGO.SelectedValue)).Tables("SMIOSAP")
        dgApontamentos.Enabled = dgApontamentos.DataSource.Rows.Count > 0
    End Sub

    Private Sub list_TA()
        cls.Lista_TA(vTA_CODIGO, Nothing)
    End Sub
    Private Sub list_OS()
        ' Only orders whose OS_STATUS is '4' or '5' are offered.
        cls.Lista_OS(vOS_CODIGO, "OS_STATUS IN ('4','5')")
    End Sub
    Private Sub list_FN()
        cls.Lista_FN(vFN_CODIGO, Nothing)
    End Sub

    Private Sub btnSAIR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSAIR.Click
        Me.Close()
    End Sub

    Private Sub frmAP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        atualiza_tela()
        ' This count covers the whole SMIOSAP table, not just the selected order, and it replaces
        ' the enabled state that MONTA_GRID set just above.
        dgApontamentos.Enabled = (cls.Contar("OS_CODIGO", "SMIOSAP") > 0)
        list_TA()
        list_OS()
        list_FN()
        vOS_DATA.Value = Now()
        ' OS_CODIGO and ReFUNCIONARIO are defined outside this class. Changing the selection this
        ' way can raise SelectedIndexChanged and rebuild the grid.
        vOS_CODIGO.SelectedValue = OS_CODIGO
        vFN_CODIGO.SelectedValue = ReFUNCIONARIO
        vFN_CODIGO.Focus()

    End Sub

    Private Sub dgApontamentos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgApontamentos.Click
        Dim vSql As String = "select * from smiosap where id=@id"
        Dim vReader As SqlCeDataReader
        cls.vCmd.CommandText = vSql
        cls.vCmd.Parameters.Clear()
        ' Column 5 of the grid's current row supplies the id that the query matches.
        cls.vCmd.Parameters.Add(New SqlCeParameter("@id", dgApontamentos.Item(dgApontamentos.CurrentRowIndex, 5)))
        vReader = cls.vCmd.ExecuteReader
        If vReader.Read Then
            vFN_CODIGO.SelectedValue = vReader.Item("FN_CODIGO")
            vTA_CODIGO.SelectedValue = vReader.Item("TA_CODIGO")
            vOS_DATA.Value = vReader.Item("OS_DATA")
            vOS_AP_INI.Value = cls.formato_hora(vReader.Item("OS_AP_INI").ToString)
            vOS_AP_FIM.Value = cls.formato_hora(vReader.Item("OS_AP_FIM").ToString)
            btnALTERAR_AP.Enabled = True
            btnEXCLUIR_AP.Enabled = True
        Else
            MsgBox("APONTAMENTO INEXISTENTE", MsgBoxStyle.Critical)
            btnALTERAR_AP.Enabled = False
            btnEXCLUIR_AP.Enabled = False
        End If
        ' Closing the reader and clearing the parameters leaves cls.vCmd ready for its next
        ' command.
        vReader.Close()
        cls.vCmd.Parameters.Clear()
    End Sub

    Private Sub btnINSERIR_AP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnINSERIR_AP.Click
        sOS_AP_INI = Format(vOS_AP_INI.Value, "HH,mm")
        sOS_AP_FIM = Format(vOS_AP_FIM.Value, "HH,mm")
        verifica_dados()
        If ok = True Then
            cls.Insere_Apontamentos(vOS_CODIGO.SelectedValue, Format(vOS_DATA.Value, "yyyy-MM-dd"), _
                vFN_CODIGO.SelectedValue, vTA_CODIGO.SelectedValue, _
                CDec(sOS_AP_INI), CDec(sOS_AP_FIM))
            atualiza_tela()
        End If
        vFN_CODIGO.Focus()
        ' Edit and delete are switched off after every insert attempt, valid or not, until a grid
        ' row is clicked again.
        btnALTERAR_AP.Enabled = False
        btnEXCLUIR_AP.Enabled = False
    End Sub

    Private Sub btnALTERAR_AP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnALTERAR_AP.Click
        ' Taken before validation, this is the id in column 5 of the grid's current row, and it
        ' picks which entry is changed.
        Dim vID As Integer = dgApontamentos.Item(dgApontamentos.CurrentRowIndex, 5)
        sOS_AP_INI = Format(vOS_AP_INI.Value, "HH,mm")
        sOS_AP_FIM = Format(vOS_AP_FIM.Value, "HH,mm")
        verifica_dados()
        If ok = True Then
            cls.Altera_Apontamentos( _
                                    vOS_CODIGO.SelectedValue, _
                                    CStr(vOS_DATA.Value), _
                                    vFN_CODIGO.SelectedValue, _
                                    vTA_CODIGO.SelectedValue, _
                                    CDec(sOS_AP_INI), _
                                    CDec(sOS_AP_FIM), _
                                    vID)
            atualiza_tela()
            btnALTERAR_AP.Enabled = False
            btnEXCLUIR_AP.Enabled = False
        End If
        vFN_CODIGO.Focus()
    End Sub

    Private Sub btnEXCLUIR_AP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEXCLUIR_AP.Click
        Dim vID As String = dgApontamentos.Item(dgApontamentos.CurrentRowIndex, 5)
        ' Nothing is deleted unless Yes is chosen.
        If MsgBox("Deseja realmente excluir?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atenção!") = MsgBoxResult.Yes Then
            cls.Exclui_Apontamentos(vID)
            atualiza_tela()
            btnALTERAR_AP.Enabled = False
            btnEXCLUIR_AP.Enabled = False
        Else
            vFN_CODIGO.Focus()
        End If
    End Sub

    Private Sub bHora_inicio_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) _
    Handles bHora_inicio.Click
        ' Only hours and minutes are read later, so the fixed date part has no effect.
        ' ToShortTimeString also drops the seconds.
        vOS_AP_INI.Value = _
            "2001-01-01 " & Now.ToShortTimeString
    End Sub

    Private Sub bHora_fim_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles bHora_fim.Click
        vOS_AP_FIM.Value = _
            "2001-01-01 " & Now.ToShortTimeString
    End Sub

    Private Sub vOS_CODIGO_SelectedIndexChanged( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) _
    Handles vOS_CODIGO.SelectedIndexChanged
        Call MONTA_GRID()
        ' Edit and delete stay off until a row of the newly listed order is clicked.
        btnALTERAR_AP.Enabled = False
        btnEXCLUIR_AP.Enabled = False
    End Sub

End Class
