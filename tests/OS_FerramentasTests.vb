''' <summary>
''' Drives the tool screen of an order, frmOS_FR, on a fresh database from NovoBanco. The grid lists
''' each tool with code, title, planned and real quantity. A double click on the real column shows a
''' quantity panel, and its OK writes SMIOS3.OS_FR_Q_R and refreshes the row. OS_CODIGO is set
''' before the form is built and shown.
''' </summary>
Public Class OS_FerramentasTests
    <Fact>
    Public Sub Duplo_clique_no_Real_abre_o_painel_e_Ok_grava_a_quantidade()
        NovoBanco()
        OS_CODIGO = "01004513"
        Dim f As New frmOS_FR
        f.Show()
        Assert.Equal({"FR001|CHAVE COMBINADA 19 MM|1|0", "FR003|EXTRATOR DE ROLAMENTOS|1|0", "FR006|TALHA MANUAL 1 T|1|0"}, Linhas(f.dg_FERRAMENTAS))
        ' Row 1 is FR003 and column 3 is its real quantity, the only column that opens the panel.
        f.dg_FERRAMENTAS.CurrentCell = New DataGridCell(1, 3)
        ClicarDuasVezes(f.dg_FERRAMENTAS)
        Assert.True(f.vOS_FR_Q_R.Parent.Visible)
        Assert.Equal("0", f.vOS_FR_Q_R.Text)
        f.vOS_FR_Q_R.Text = "1"
        f.btn_OSFR_OK.PerformClick()
        Assert.False(f.vOS_FR_Q_R.Parent.Visible)
        Assert.Equal(1, Valor("SELECT OS_FR_Q_R FROM SMIOS3 WHERE OS_CODIGO='01004513' AND FR_CODIGO='FR003'"))
        Assert.Equal("FR003|EXTRATOR DE ROLAMENTOS|1|1", Linhas(f.dg_FERRAMENTAS)(1))
        f.Close()
    End Sub

    <Fact>
    Public Sub So_a_coluna_Real_abre_o_painel_e_Real_vazio_sugere_o_previsto()
        NovoBanco()
        ' Planned 2 with real NULL on FR006, so the panel should offer 2 in place of an empty
        ' real.
        Gravar("UPDATE SMIOS3 SET OS_FR_Q_P=2,OS_FR_Q_R=NULL WHERE OS_CODIGO='01004513' AND FR_CODIGO='FR006'")
        OS_CODIGO = "01004513"
        Dim f As New frmOS_FR
        f.Show()
        ' Column 2, the planned quantity, must leave the panel hidden.
        f.dg_FERRAMENTAS.CurrentCell = New DataGridCell(2, 2)
        ClicarDuasVezes(f.dg_FERRAMENTAS)
        Assert.False(f.vOS_FR_Q_R.Parent.Visible)
        f.dg_FERRAMENTAS.CurrentCell = New DataGridCell(2, 3)
        ClicarDuasVezes(f.dg_FERRAMENTAS)
        Assert.True(f.vOS_FR_Q_R.Parent.Visible)
        Assert.Equal("2", f.vOS_FR_Q_R.Text)
        f.Close()
    End Sub
End Class
