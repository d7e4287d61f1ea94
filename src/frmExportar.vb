''' <summary>
''' Runs the export for the database chosen in the combo box, handing the form's progress bar and
''' label to the helper.
''' </summary>
Public Class frmExportar

    Private Sub frmExportar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Preselects the first entry so an export has a database to name.
        cboBanco.SelectedIndex = 0
    End Sub

    Private Sub btnSAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSAIR.Click
        Me.Close()
    End Sub

    Private Sub btnEXPORTAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEXPORTAR.Click
        cls.Exportar_OS(cboBanco.Text, prgExport, lblMensagem)
        MsgBox("Dados exportados com sucesso", MsgBoxStyle.Exclamation, "Concluído")
    End Sub
End Class
