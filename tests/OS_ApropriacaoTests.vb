''' <summary>
''' Covers frmOS_AP, which lists the hours booked on the order chosen in vOS_CODIGO. Clicking a row
''' loads it for change or delete, and insert, change and delete rewrite SMIOSAP and reload the
''' grid. Hours are shown as hour,minute: 9:10 appears as 9,10.
''' </summary>
Public Class OS_ApropriacaoTests
    <Fact>
    Public Sub Lista_as_horas_da_ordem_escolhida_e_insere_uma_nova()
        NovoBanco()
        OS_CODIGO = "01004546"
        Dim f As New frmOS_AP
        f.Show()
        ' The columns are employee, type, date as dd/MM/yy, start, end and a row number.
        Assert.Equal({"1001|01|10/12/26|9,10|14,40|1"}, Linhas(f.dgApontamentos))
        f.vTA_CODIGO.SelectedValue = "02"
        ' Only the time of these values counts: 3:05 PM becomes 15,05, and the new row carries
        ' today's date.
        f.vOS_AP_INI.Value = #1/1/2001 3:05:00 PM#
        f.vOS_AP_FIM.Value = #1/1/2001 6:30:00 PM#
        f.btnINSERIR_AP.PerformClick()
        Assert.Empty(Mensagens)
        Assert.Equal({"1001|01|10/12/26|9,10|14,40|1", "1001|02|" & Format(Now, "dd/MM/yy") & "|15,05|18,30|2"}, Linhas(f.dgApontamentos))
        ' Another order, here one with no hours, leaves nothing loaded to change or delete.
        f.dgApontamentos.CurrentCell = New DataGridCell(0, 0)
        Clicar(f.dgApontamentos)
        ' This order has no hours, so the grid and both buttons turn off instead of keeping the
        ' row loaded.
        f.vOS_CODIGO.SelectedValue = "01004513"
        Assert.Equal({False, False, False}, {f.btnALTERAR_AP.Enabled, f.btnEXCLUIR_AP.Enabled, f.dgApontamentos.Enabled})
        f.Close()
    End Sub

    <Fact>
    Public Sub Altera_a_linha_clicada_e_exclui_so_depois_do_sim()
        NovoBanco()
        OS_CODIGO = "01004546"
        Dim f As New frmOS_AP
        f.Show()
        f.dgApontamentos.CurrentCell = New DataGridCell(0, 0)
        ' The click loads type 01 and start 09:10 from the row.
        Clicar(f.dgApontamentos)
        Assert.Equal("01", f.vTA_CODIGO.SelectedValue)
        Assert.Equal("09:10", Format(f.vOS_AP_INI.Value, "HH:mm"))
        Assert.True(f.btnALTERAR_AP.Enabled)
        f.vFN_CODIGO.SelectedValue = "1003"
        f.vOS_AP_FIM.Value = #1/1/2001 4:00:00 PM#
        f.btnALTERAR_AP.PerformClick()
        Assert.Empty(Mensagens)
        Assert.Equal({"1003|01|10/12/26|9,10|16,00|1"}, Linhas(f.dgApontamentos))

        f.dgApontamentos.CurrentCell = New DataGridCell(0, 0)
        Clicar(f.dgApontamentos)
        ' No keeps the row, and only Yes deletes it from SMIOSAP.
        Responder(DialogResult.No)
        f.btnEXCLUIR_AP.PerformClick()
        Assert.Equal({"Deseja realmente excluir?"}, Mensagens)
        Assert.Equal(1, Linhas(f.dgApontamentos).Count)
        Responder(DialogResult.Yes)
        f.btnEXCLUIR_AP.PerformClick()
        Assert.Empty(Linhas(f.dgApontamentos))
        Assert.Equal(0, Valor("SELECT COUNT(*) FROM SMIOSAP"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Recusa_ordem_funcionario_e_tipo_vazios_e_horario_00_00_e_aceita_00_01_a_23_59()
        NovoBanco()
        OS_CODIGO = "01004562"
        ' An employee code that is not in the list leaves the employee empty.
        ReFUNCIONARIO = "9999"
        Dim f As New frmOS_AP
        f.Show()
        f.vTA_CODIGO.SelectedIndex = -1
        f.btnINSERIR_AP.PerformClick()
        ' All failed checks go into one box, one line each, ending in vbCrLf, in form order. Both
        ' times still at 00:00 count as invalid.
        Assert.Equal({"- OS INVÁLIDA" & vbCrLf & "- FUNCIONARIO INVÁLIDO" & vbCrLf & "- TIPO DE AP. INVÁLIDO" & vbCrLf & "- AP. INICIO INVÁLIDO" & vbCrLf & "- AP. FIM INVÁLIDO" & vbCrLf}, Mensagens)

        f.vOS_CODIGO.SelectedValue = "01004513"
        f.vFN_CODIGO.SelectedValue = "1002"
        f.vTA_CODIGO.SelectedValue = "01"
        ' 00:01 and 23:59 are both accepted, shown as 0,01 and 23,59.
        f.vOS_AP_INI.Value = #1/1/2001 12:01:00 AM#
        f.vOS_AP_FIM.Value = #1/1/2001 11:59:00 PM#
        Responder()
        f.btnINSERIR_AP.PerformClick()
        Assert.Empty(Mensagens)
        ' The last column reads 2 though this is the only row listed for this order.
        Assert.Equal({"1002|01|" & Format(Now, "dd/MM/yy") & "|0,01|23,59|2"}, Linhas(f.dgApontamentos))
        f.Close()
    End Sub
End Class
