''' <summary>
''' Data-entry form for recording the completion of one SMIFI row, whose code comes from
''' Module1.FI_CODIGO. On load it fills the employee list and reads the row's completion date,
''' durations, employee and notes into the controls. The OK button first runs verifica_dados, which
''' sets the shared ok flag. Only when ok is true does it update the row, mark FI_STATUS as 'C' and
''' close the form.
''' </summary>
Public Class frmFI_Realizar

    ''' <summary>
    ''' Set by verifica_dados and read by btnOK_Click immediately afterwards; it is True only when
    ''' the duration box is non-blank.
    ''' </summary>
    Private ok As Boolean

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        InputPanel1.Enabled = False
        Me.Close()
    End Sub

    Private Sub frmFI_Realizar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim vCmd As New SqlServerCe.SqlCeCommand
        Dim vSQL As String
        Dim vRs As SqlServerCe.SqlCeDataReader
        cls.Lista_FN(vFN_CODIGO, Nothing)
        ' Preselects the default employee; a value read from the database row below overrides it
        ' when the row exists.
        vFN_CODIGO.SelectedValue = Module1.ReFUNCIONARIO
        vFI_CODIGO.Text = cls.mascara_FI(Module1.FI_CODIGO)
        vSQL = "SELECT FI_DATA_R,FI_TEMPO_R,FI_TEMPO_P,FM_NOME,FI_PRO,FI_VAR,FI_VAL,FI_OBS "
        vSQL = vSQL & "FROM SMIFI WHERE FI_CODIGO=@FI_CODIGO"
        vCmd.CommandText = vSQL
        vCmd.Parameters.Add(New SqlServerCe.SqlCeParameter("@FI_CODIGO", Module1.FI_CODIGO))
        vCmd.Connection = cls.vCN
        Try
            vRs = vCmd.ExecuteReader
            If vRs.Read Then
                ' A null date becomes an empty string here, so a row without a completion date
                ' shows the current time instead.
                If vRs("FI_DATA_R").ToString <> "" Then
                    vFI_DATA_R.Value = vRs("FI_DATA_R")
                Else
                    vFI_DATA_R.Value = Now
                End If
                vFI_TEMPO_R.Text = vRs("FI_TEMPO_R").ToString.Trim
                ' When no actual duration is stored, the planned duration (FI_TEMPO_P) is offered
                ' as the starting value.
                If Trim(vFI_TEMPO_R.Text) = "" Then vFI_TEMPO_R.Text = vRs("FI_TEMPO_P").ToString.Trim
                vFN_CODIGO.SelectedValue = vRs("FM_NOME")
                vFI_OBS.Text = vRs("FI_OBS").ToString.Trim

            End If
            vRs.Close()
        Catch err As SqlServerCe.SqlCeException
            MsgBox(err.Message)
        End Try
        InputPanel1.Enabled = True
        vFI_OBS.Focus()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        verifica_dados()
        If ok Then
            Dim vCmd As New SqlServerCe.SqlCeCommand
            Dim vSQL As String
            vSQL = "UPDATE SMIFI SET FI_DATA_R=@FI_DATA_R,FI_TEMPO_R=@FI_TEMPO_R,"
            vSQL = vSQL & "FM_NOME=@FM_NOME,FI_STATUS='C',FI_OBS=@FI_OBS "
            vSQL = vSQL & "WHERE FI_CODIGO=@FI_CODIGO"
            vCmd.CommandText = vSQL
            ' Only the date part is saved, formatted as yyyy-MM-dd, so the chosen time of day is
            ' dropped.
            vCmd.Parameters.Add(New SqlServerCe.SqlCeParameter("@FI_DATA_R", Format(vFI_DATA_R.Value, "yyyy-MM-dd")))
            vCmd.Parameters.Add(New SqlServerCe.SqlCeParameter("@FI_TEMPO_R", IIf(vFI_TEMPO_R.Text.Trim = "", _
            DBNull.Value, vFI_TEMPO_R.Text.Trim)))
            ' Appending an empty string turns a Nothing selection into empty text for the
            ' parameter.
            vCmd.Parameters.Add(New SqlServerCe.SqlCeParameter("@FM_NOME", vFN_CODIGO.SelectedValue & ""))
            vCmd.Parameters.Add(New SqlServerCe.SqlCeParameter("@FI_OBS", vFI_OBS.Text))
            vCmd.Parameters.Add(New SqlServerCe.SqlCeParameter("@FI_CODIGO", Module1.FI_CODIGO))
            vCmd.Connection = cls.vCN
            Try
                vCmd.ExecuteNonQuery()
                MsgBox("Realização Informada com sucesso", MsgBoxStyle.Information, "Concluído")
                ' The form closes only after a successful update; on an exception it stays open
                ' with the entered values.
                Me.Close()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro")
            End Try
            InputPanel1.Enabled = False
        End If
    End Sub
    Private Sub verifica_dados()
        ok = True
        Dim msg As String = ""
        ' Messages accumulate in msg so that every failed check can be shown in a single box.
        If vFI_TEMPO_R.Text.Trim = "" Then
            msg = msg & "- DURAÇÃO INVÁLIDA" & vbCrLf
            ok = False
        End If
        If Not ok Then
            MsgBox(msg, MsgBoxStyle.Critical, "Informar Realização")
            Exit Sub
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

    End Sub
End Class
