' Form for recording the real service type, cause, effect, name and notes of the record identified
' by OS_CODIGO. On load it fills the three combo boxes and then reads that record, joined to its
' status name, to preselect the stored values. The action button checks that each combo has a
' selection and passes the values to cls.Informar_Real. On success it sets OS_STATUS to
' "EXECUTADA" and closes the form.
Imports System.Data.SqlServerCe
Public Class frmIReal
    ''' <summary>
    ''' Set by verifica_dados and read by btn_ACAO_Click right after; stays True only when all three
    ''' combos have a selection.
    ''' </summary>
    Dim ok As Boolean
    Private Sub btn_SAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub frmIReal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lists are filled before the read, so the SelectedValue assignments below have items
        ' to match.
        list_TS()
        list_CI()
        list_EF()
        vCT_NOME_R.Focus()

        InputPanel1.Enabled = True
        Dim vSQL As String
        vSQL = "SELECT OS.OS_CODIGO,OS.OS_TITULO,ST.OS_STATU_N,OS.TS_CODIGO,OS.CI_CODIGO,OS.EF_CODIGO,OS.OS_REFER,OS.CT_NOME_R,OS.OS_OBS "
        vSQL = vSQL & "FROM SMIOS OS,SMIOSST ST "
        vSQL = vSQL & "WHERE OS.OS_CODIGO = @OS_CODIGO "
        vSQL = vSQL & "AND ST.OS_STATUS=OS.OS_STATUS"

        Dim Reader As SqlCeDataReader
        cls.vCmd.CommandText = vSQL
        cls.vCmd.Parameters.Clear()
        cls.vCmd.Parameters.Add(New SqlCeParameter("@OS_CODIGO", OS_CODIGO))
        Reader = cls.vCmd.ExecuteReader
        ' Cleared after the reader opens so the shared command carries no stale parameter into its
        ' next use.
        cls.vCmd.Parameters.Clear()
        ' With no matching row the controls keep their initial contents.
        If Reader.Read Then

            vOS_CODIGO.Text = cls.mascara_OS(Reader("OS_CODIGO"))
            vOS_STATUS.Text = Reader("OS_STATU_N")
            vOS_TITULO.Text = Reader("OS_TITULO")
            vTS_CODIGO.SelectedValue = Reader("TS_CODIGO")
            vCI_CODIGO.SelectedValue = Reader("CI_CODIGO")
            vEF_CODIGO.SelectedValue = Reader("EF_CODIGO")
            ' ToString turns a DBNull into an empty string before Trim.
            vCT_NOME_R.Text = Trim(Reader("CT_NOME_R").ToString)
            vOS_OBS.Text = Trim(Reader("OS_OBS").ToString)
        End If
        Reader.Close()
    End Sub
    Private Sub list_TS()
        cls.Lista_TS(vTS_CODIGO, Nothing)
    End Sub
    Private Sub list_CI()
        cls.Lista_CI(vCI_CODIGO, Nothing)
    End Sub
    Private Sub list_EF()
        cls.Lista_EF(vEF_CODIGO, Nothing)

    End Sub

    Private Sub btn_SAIR_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_SAIR.Click
        InputPanel1.Enabled = False
        Me.Close()
    End Sub

    Private Sub btn_ACAO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ACAO.Click

        Call verifica_dados()
        If ok Then
            ' On False the form stays open and keeps the user's entries.
            If cls.Informar_Real(OS_CODIGO, OS_STATUS, vTS_CODIGO.SelectedValue, vCI_CODIGO.SelectedValue, vEF_CODIGO.SelectedValue, vCT_NOME_R.Text, vOS_OBS.Text, vOS_COPIA.Checked) Then
                OS_STATUS = "EXECUTADA"
                Me.Close()
                InputPanel1.Enabled = False
            End If
        End If

    End Sub
    Private Sub verifica_dados()
        Dim msg As String
        ok = True
        msg = ""
        ' Every check runs, so the message lists each missing choice at once.
        If vTS_CODIGO.SelectedIndex = -1 Then
            msg = msg & "- TP. SERV. INVÁLIDO" & vbCrLf
            ok = False
        End If
        If vCI_CODIGO.SelectedIndex = -1 Then
            msg = msg & "- CAUSA INVÁLIDA" & vbCrLf
            ok = False
        End If
        If vEF_CODIGO.SelectedIndex = -1 Then
            msg = msg & "- EFEITO INVÁLIDO" & vbCrLf
            ok = False
        End If

        If Not ok Then
            MsgBox(msg, vbCritical + vbOKOnly)
            Exit Sub
        End If

    End Sub
End Class
