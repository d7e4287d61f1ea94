''' <summary>
''' Covers the requested-materials screen, frmOS_MT, opened from the order list. Its order combo
''' drives the material combo, so only materials of the selected order are offered. Insert, alter
''' and delete act on SMIOS2P rows shown in dgApontamentos. Alter works on the row last clicked,
''' delete asks first and removes only on Yes, and a refused insert lists every invalid field in one
''' message. Codigos sorts the offered codes so assertions do not rest on load order.
''' </summary>
Public Class OS_MateriaisSolicitadosTests
    <Fact>
    Public Sub Acao_Materiais_da_lista_de_OS_abre_os_materiais()
        NovoBanco()
        Dim f As New frmOS_List
        f.Show()
        Responder()
        f.btn_MATERIAIS.PerformClick()
        Assert.Equal({"frmOS_MT"}, Telas)
        f.Close()
    End Sub

    <Fact>
    Public Sub Oferece_os_materiais_da_ordem_e_insere_um_pedido()
        NovoBanco()
        OS_CODIGO = "01004513"
        Dim f As New frmOS_MT
        f.Show()
        ' Order 01004513 offers three materials; choosing 01004521 further down replaces them with
        ' its two.
        Assert.Equal({"0300125", "0300210", "0410033"}, Codigos(f.vMT_CODIGO))
        f.vMT_CODIGO.SelectedValue = "0300210"
        ' Comma input; the grid shows four decimals, 2,5 as 2,5000, and today's date as dd/MM/yy.
        f.vOS_MT_Q_R.Text = "2,5"
        f.vOS_MT_REQ.Text = "RQ26004410"
        f.btnINSERIR_MT.PerformClick()
        Assert.Empty(Mensagens)
        Assert.Equal({"01004513 - TROCA DE ROLAMENTOS BOMBA BB-101|0300210 - RETENTOR 45X62X8|" & Format(Now, "dd/MM/yy") & "|2,5000|RQ26004410|1"}, Linhas(f.dgApontamentos))
        f.vOS_CODIGO.SelectedValue = "01004521"
        Assert.Equal({"0710015", "0710022"}, Codigos(f.vMT_CODIGO))
        f.Close()
    End Sub

    <Fact>
    Public Sub Altera_o_pedido_clicado_e_exclui_so_depois_do_sim()
        NovoBanco()
        OS_CODIGO = "01004521"
        ' A single existing request, so row 0 is the one clicked and altered.
        Gravar("INSERT INTO SMIOS2P (OS_CODIGO,MT_CODIGO,OS_MT_DT_R,OS_MT_Q_R,OS_MT_REQ) VALUES ('01004521','0710015','2026-12-16',3,'RQ26004415')")
        Dim f As New frmOS_MT
        f.Show()
        f.dgApontamentos.CurrentCell = New DataGridCell(0, 0)
        Clicar(f.dgApontamentos)
        ' The click loads the row into the fields, 3 shown as 3,0000, and enables Alterar.
        Assert.Equal("3,0000", f.vOS_MT_Q_R.Text)
        Assert.True(f.btnALTERAR_MT.Enabled)
        f.vMT_CODIGO.SelectedValue = "0710022"
        f.vOS_MT_Q_R.Text = "1"
        f.btnALTERAR_MT.PerformClick()
        Assert.Empty(Mensagens)
        Assert.Equal({"01004521 - INSPEÇÃO PAINEL ELÉTRICO CCM-02|0710022 - CONTATOR 32A 220V|16/12/26|1,0000|RQ26004415|1"}, Linhas(f.dgApontamentos))

        f.dgApontamentos.CurrentCell = New DataGridCell(0, 0)
        Clicar(f.dgApontamentos)
        ' No keeps the row; the confirmation question is still recorded.
        Responder(DialogResult.No)
        f.btnEXCLUIR_MT.PerformClick()
        Assert.Equal({"Deseja realmente excluir?"}, Mensagens)
        Assert.Equal(1, Linhas(f.dgApontamentos).Count)
        Responder(DialogResult.Yes)
        f.btnEXCLUIR_MT.PerformClick()
        Assert.Empty(Linhas(f.dgApontamentos))
        Assert.Equal(0, Valor("SELECT COUNT(*) FROM SMIOS2P"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Recusa_sem_ordem_material_e_quantidade_listando_tudo()
        NovoBanco()
        OS_CODIGO = "01004513"
        Dim f As New frmOS_MT
        f.Show()
        ' With no order there is no material to pick either, and no quantity is typed. All three
        ' checks fail together, joined by line feeds, and nothing is inserted.
        f.vOS_CODIGO.SelectedIndex = -1
        f.btnINSERIR_MT.PerformClick()
        Assert.Equal({"-OS INVÁLIDA" & vbLf & "-MATERIAL INVÁLIDO" & vbLf & "-QTDE INVÁLIDA" & vbLf}, Mensagens)
        Assert.Equal(0, Valor("SELECT COUNT(*) FROM SMIOS2P"))
        f.Close()
    End Sub

    ''' <summary>
    ''' Sorts the combo's DataTable by MT_CODIGO through DataTable.Select, so the result does not
    ''' depend on the order the rows were loaded in.
    ''' </summary>
    Private Function Codigos(ByVal c As ComboBox) As String()
        Dim t As DataTable = c.DataSource
        Return Array.ConvertAll(t.Select("", "MT_CODIGO"), Function(r) CStr(r("MT_CODIGO")))
    End Function
End Class
