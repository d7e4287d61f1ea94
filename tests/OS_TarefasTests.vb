''' <summary>
''' Tests the task grid of frmOS_T. Double clicking the OK column cycles TR_OK from S to N to blank
''' and back to S, updating SMIOST and the grid together. A double click elsewhere, such as on the
''' description, changes nothing.
''' </summary>
Public Class OS_TarefasTests
    <Fact>
    Public Sub Duplo_clique_no_OK_passa_de_S_para_N_para_branco_e_volta_a_S()
        NovoBanco()
        OS_CODIGO = "01004538"
        OS_STATUS = "PARC. EXECUTADA"
        Dim f As New frmOS_T
        f.Show()
        Assert.Equal({"01004538", "PARC. EXECUTADA"}, {f.vOS_CODIGO.Text, f.vOS_STATUS.Text})
        Assert.Equal("001|Limpar graxeiras|0015|S", Linhas(f.dgTarefas)(0))
        f.dgTarefas.CurrentCell = New DataGridCell(0, 3)
        Dim vistos As New List(Of String)
        ' Each pass records the grid row and the stored value. The blank state reads back from the
        ' table as one space, so the expected text ends in " /  ".
        For i As Integer = 1 To 3
            ClicarDuasVezes(f.dgTarefas)
            vistos.Add(Linhas(f.dgTarefas)(0) & " / " & Valor("SELECT TR_OK FROM SMIOST WHERE OS_CODIGO='01004538' AND TR_NUM='001'"))
        Next
        Assert.Equal({"001|Limpar graxeiras|0015|N / N", "001|Limpar graxeiras|0015| /  ", "001|Limpar graxeiras|0015|S / S"}, vistos)
        f.Close()
    End Sub

    <Fact>
    Public Sub Duplo_clique_fora_do_OK_nao_muda_a_tarefa()
        NovoBanco()
        OS_CODIGO = "01004538"
        Dim f As New frmOS_T
        f.Show()
        f.dgTarefas.CurrentCell = New DataGridCell(2, 1)
        ClicarDuasVezes(f.dgTarefas)
        Assert.Equal("003|Lubrificar mancal 2|0030|N", Linhas(f.dgTarefas)(2))
        Assert.Equal("N", Valor("SELECT TR_OK FROM SMIOST WHERE OS_CODIGO='01004538' AND TR_NUM='003'"))
        f.Close()
    End Sub
End Class
