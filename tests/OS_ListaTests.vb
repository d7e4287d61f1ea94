''' <summary>
''' Checks the order list, frmOS_List, whose rows carry five counts after the status. The second
''' test shows they are pending tallies recomputed each time a screen opened from the list returns.
''' Each Responder action is set up before the button or double click that opens the next screen.
''' Telas and OS_CODIGO then show which screen opened and which order was picked.
''' </summary>
Public Class OS_ListaTests
    <Fact>
    Public Sub Lista_as_ordens_com_as_pendencias_e_abre_os_dados_no_duplo_clique()
        NovoBanco()
        Gravar("UPDATE SMIOST SET TR_OK=NULL WHERE OS_CODIGO='01004513' AND TR_NUM='001'")
        Dim f As New frmOS_List
        f.Show()
        ' The counts read, in column order as the second test traces: tasks 5, measurements 3,
        ' materials 3, tools 3, and 1 for the missing labour appropriation.
        Assert.Contains("01004513|TROCA DE ROLAMENTOS BOMBA BB-101|EMITIDA|5|3|3|3|1", Linhas(f.dgLista_OS))
        ' Row 1 is order 01004521; the single click puts it in OS_CODIGO before the double click
        ' opens its data.
        f.dgLista_OS.CurrentCell = New DataGridCell(1, 0)
        Clicar(f.dgLista_OS)
        Assert.Equal("01004521", OS_CODIGO)
        ClicarDuasVezes(f.dgLista_OS)
        Assert.Equal({"frmOS_Dados"}, Telas)
        f.Close()
    End Sub

    <Fact>
    Public Sub Recontar_as_pendencias_depois_de_cada_tela()
        NovoBanco()
        OS_CODIGO = "01004513"
        Dim f As New frmOS_List
        f.Show()
        ' The action runs while the measurements screen is open; setting Mancal LA to OK drops the
        ' measurement count from 3 to 2 on return.
        Responder(New Action(Of Form)(Sub(t) Gravar("UPDATE SMIOSMD SET MD_STATUS='OK' WHERE OS_CODIGO='01004513' AND MD_PONTO='Mancal LA'")))
        f.btn_MEDICOES.PerformClick()
        Assert.Contains("01004513|TROCA DE ROLAMENTOS BOMBA BB-101|EMITIDA|5|2|3|3|1", Linhas(f.dgLista_OS))
        ' Recording an appropriation for the order clears the last count, 1 to 0.
        Responder(New Action(Of Form)(Sub(t) Gravar("INSERT INTO SMIOSAP (OS_CODIGO,OS_DATA,FN_CODIGO,TA_CODIGO,OS_AP_INI,OS_AP_FIM) VALUES ('01004513','2026-12-15 00:00:00','1001','01',8.0,9.5)")))
        f.btn_APROPRIACAO.PerformClick()
        Assert.Contains("01004513|TROCA DE ROLAMENTOS BOMBA BB-101|EMITIDA|5|2|3|3|0", Linhas(f.dgLista_OS))
        ' A task marked S or N is no longer pending; a material or tool is, only while its real
        ' quantity is zero.
        Responder(New Action(Of Form)(Sub(t)
                                          Gravar("UPDATE SMIOST SET TR_OK='S' WHERE OS_CODIGO='01004513' AND TR_NUM='001'")
                                          Gravar("UPDATE SMIOST SET TR_OK='N' WHERE OS_CODIGO='01004513' AND TR_NUM='002'")
                                          Gravar("UPDATE SMIOS2 SET OS_MT_Q_R=1.5 WHERE OS_CODIGO='01004513' AND MT_CODIGO='0300125'")
                                          Gravar("UPDATE SMIOS3 SET OS_FR_Q_R=1 WHERE OS_CODIGO='01004513' AND FR_CODIGO='FR001'")
                                      End Sub))
        ' The double click on row 0 opens frmOS_Dados, where the action above runs; on return
        ' tasks go 5 to 3, materials 3 to 2 and tools 3 to 2.
        f.dgLista_OS.CurrentCell = New DataGridCell(0, 0)
        Clicar(f.dgLista_OS)
        ClicarDuasVezes(f.dgLista_OS)
        Assert.Contains("01004513|TROCA DE ROLAMENTOS BOMBA BB-101|EMITIDA|3|2|2|2|0", Linhas(f.dgLista_OS))
        f.Close()
    End Sub
End Class
