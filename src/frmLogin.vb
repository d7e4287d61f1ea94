''' <summary>
''' Checks the typed user and employee against the database, keeps them in the shared session
''' values, then hands the main menu and this form to loadForm.
''' </summary>
Public Class frmLogin

    Private Sub btnSAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSAIR.Click
        Me.Close()
    End Sub

    Private Sub btnENTRAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnENTRAR.Click
        ' With no database yet the menu opens, so that the first import can be made.
        If IO.File.Exists(cls.vBanco) Then
            cls.Conecta_Banco()
            ' Verifica_Login answers with a code: "1", "2" and "3" each stop here with a message,
            ' and any other answer counts as a valid login.
            Select Case cls.Verifica_Login(txtUSUARIO.Text, txtFUNCIONARIO.Text)
                Case "1"
                    MsgBox("Usuário não encontrado", MsgBoxStyle.Critical, "Erro")
                    Exit Sub
                Case "2"
                    MsgBox("Funcionário não encontrado", MsgBoxStyle.Critical, "Erro")
                    Exit Sub
                Case "3"
                    MsgBox("Funcionário não indicado no usuário", MsgBoxStyle.Critical, "Erro")
                    Exit Sub
            End Select
            ' Set only after a passed check, so with no database these keep whatever they held
            ' before.
            ReUSUARIO = txtUSUARIO.Text
            ReFUNCIONARIO = txtFUNCIONARIO.Text
        End If
        cls.loadForm(New frmPrincipal, Me)
    End Sub
End Class
