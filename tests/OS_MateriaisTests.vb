''' <summary>
''' Tests frmOS_MT1. It lists each material of the order once with code, title, planned and real
''' quantities and the requisition. The real column opens an edit panel whose OK writes
''' SMIOS2.OS_MT_Q_R and refreshes the row. The grid shows comma decimals while the panel text uses
''' a dot.
''' </summary>
Public Class OS_MateriaisTests
    <Fact>
    Public Sub Lista_cada_material_uma_vez_com_seu_titulo_e_Ok_grava_o_real()
        NovoBanco()
        OS_CODIGO = "01004513"
        Dim f As New frmOS_MT1
        f.Show()
        Assert.Equal({"0300125|ROLAMENTO 6309 2Z|2,0000|0,0000|RQ26004410",
                      "0300210|RETENTOR 45X62X8|2,0000|0,0000|RQ26004410",
                      "0410033|GRAXA LÍTIO EP2 (KG)|0,5000|0,0000|RQ26004410"}, Linhas(f.dg_MATERIAIS))
        ' Row 2, column 3 is the real quantity of 0410033; the panel shows it as 0.0000, unlike
        ' the grid's 0,0000.
        f.dg_MATERIAIS.CurrentCell = New DataGridCell(2, 3)
        ClicarDuasVezes(f.dg_MATERIAIS)
        Assert.True(f.vOS_MT_Q_R.Parent.Visible)
        Assert.Equal("0.0000", f.vOS_MT_Q_R.Text)
        ' Typed with a dot, 0.4 is stored as 0.4 and shown back in the grid as 0,4000.
        f.vOS_MT_Q_R.Text = "0.4"
        f.btn_OSMT_OK.PerformClick()
        Assert.False(f.vOS_MT_Q_R.Parent.Visible)
        Assert.Equal(0.4D, CDec(Valor("SELECT OS_MT_Q_R FROM SMIOS2 WHERE OS_CODIGO='01004513' AND MT_CODIGO='0410033'")))
        Assert.Equal("0410033|GRAXA LÍTIO EP2 (KG)|0,5000|0,4000|RQ26004410", Linhas(f.dg_MATERIAIS)(2))
        f.Close()
    End Sub

    <Fact>
    Public Sub So_a_coluna_Real_abre_o_painel_e_Real_vazio_sugere_o_previsto()
        NovoBanco()
        Gravar("UPDATE SMIOS2 SET OS_MT_Q_R=NULL WHERE OS_CODIGO='01004513' AND MT_CODIGO='0300210'")
        OS_CODIGO = "01004513"
        Dim f As New frmOS_MT1
        f.Show()
        ' Column 1, the title, must not open the panel.
        f.dg_MATERIAIS.CurrentCell = New DataGridCell(1, 1)
        ClicarDuasVezes(f.dg_MATERIAIS)
        Assert.False(f.vOS_MT_Q_R.Parent.Visible)
        f.dg_MATERIAIS.CurrentCell = New DataGridCell(1, 3)
        ClicarDuasVezes(f.dg_MATERIAIS)
        Assert.True(f.vOS_MT_Q_R.Parent.Visible)
        ' Real NULL on 0300210 makes the panel offer its planned 2.
        Assert.Equal("2.0000", f.vOS_MT_Q_R.Text)
        f.Close()
    End Sub
End Class
