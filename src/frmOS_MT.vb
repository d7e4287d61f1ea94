''' <summary>
''' Records which materials were used on each service order, keeping the rows in table SMIOS2P and
''' showing them in a grid. On load the form fills the order list, preselects OS_CODIGO, fills the
''' material list and only then sets bCarregaMT, so later order changes refill the materials.
''' Clicking a grid row loads that record into the editors by its hidden ID and enables alter and
''' delete. Insert and alter first run verifica_dados, which sets the shared OK flag the caller
''' reads next. Each change then goes through cls and ends in atualiza_tela, which clears the
''' editors and rebinds the grid.
''' </summary>
Public Class frmOS_MT
    ''' <summary>
    ''' Stays False while Load fills and preselects the order list, so the selection events raised
    ''' then skip list_MT until Load calls it itself.
    ''' </summary>
    Dim bCarregaMT As Boolean = False
    ''' <summary>
    ''' Written only by verifica_dados and read by the caller straight after it, so any new caller
    ''' must call verifica_dados first.
    ''' </summary>
    Private OK As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub btnSAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSAIR.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Runs all three checks before showing anything, so the messages add up: an empty order and an
    ''' empty quantity give one box with two lines. The quantity is only checked for being
    ''' non-empty.
    ''' </summary>
    Sub verifica_dados()
        OK = True
        Dim msg As String = ""
        If vOS_CODIGO.SelectedValue = "" Then
            msg = msg & "-OS INVÁLIDA" & vbLf
            OK = False
        End If
        If vMT_CODIGO.SelectedValue = "" Then
            msg = msg & "-MATERIAL INVÁLIDO" & vbLf
            OK = False
        End If

        If vOS_MT_Q_R.Text = "" Then
            msg = msg & "-QTDE INVÁLIDA" & vbLf
            OK = False
        End If
        If OK = False Then
            MsgBox(msg, MsgBoxStyle.Critical, "Atenção")
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Leaves the selected order as it is so another material can be added to it. It also resets
    ''' the date to now.
    ''' </summary>
    Private Sub atualiza_tela()
        vOS_MT_REQ.Text = ""
        vOS_MT_Q_R.Text = ""
        vOS_MT_DT_R.Value = Now()
        vMT_CODIGO.SelectedIndex = -1

        MONTA_GRID()
        ' The grid is enabled only when SMIOS2P has at least one row, so the click handler is not
        ' reached on an empty grid.
        If cls.Contar("OS_CODIGO", "SMIOS2P") > 0 Then
            dgApontamentos.Enabled = True
        Else
            dgApontamentos.Enabled = False
        End If
        vOS_CODIGO.Focus()

    End Sub
    Sub MONTA_GRID()
        Dim vDV As clsDataView = New clsDataView(dgApontamentos)
        ' The INNER JOIN leaves out rows whose order is not in SMIOS. The LEFT JOIN keeps rows
        ' whose material is not in SMIOM. CONVERT style 3 shows the date as dd/mm/yy.
        vDV.Sql("SELECT RTRIM(OS2.OS_CODIGO)+' - '+OS.OS_TITULO,RTRIM(OS2.MT_CODIGO)+' - '+MT.MT_TITULO,CONVERT(NCHAR(8),OS2.OS_MT_DT_R,3) OS_MT_DT_R,OS2.OS_MT_Q_R,OS2.OS_MT_REQ,OS2.ID FROM (SMIOS2P OS2 INNER JOIN SMIOS OS ON OS.OS_CODIGO=OS2.OS_CODIGO) LEFT OUTER JOIN SMIMT MT ON MT.MT_CODIGO=OS2.MT_CODIGO")
        vDV.AddColumn("OS", 100)
        vDV.AddColumn("Material", 100)
        vDV.AddColumn("Data", 100)
        vDV.AddColumn("Qtde", 100)
        vDV.AddColumn("Req.", 100)
        ' Width 0 hides the ID, but it stays column 5, which the click, alter and delete handlers
        ' read.
        vDV.AddColumn("ID", 0)
        vDV.Bind()

    End Sub

    Private Sub frmMT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim vRecords As Integer

        MONTA_GRID()
        vOS_CODIGO.Focus()

        cls.Lista_OS(vOS_CODIGO, Nothing)
        vOS_CODIGO.SelectedValue = OS_CODIGO
        list_MT()
        bCarregaMT = True

        vRecords = cls.Contar("OS_CODIGO", "SMIOS2P")
        If vRecords > 0 Then
            dgApontamentos.Enabled = True
        Else
            dgApontamentos.Enabled = False
        End If
        vOS_MT_DT_R.Value = Now()
    End Sub

    Private Sub dgApontamentos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgApontamentos.Click
        Dim vRs As System.Data.SqlServerCe.SqlCeDataReader
        Dim vSQL As String
        If dgApontamentos.CurrentRowIndex <= -1 Then
            Exit Sub
        End If
        ' CInt makes the ID numeric before it is joined into the SQL text.
        vSQL = "SELECT OS_CODIGO,MT_CODIGO,OS_MT_DT_R,OS_MT_Q_R,OS_MT_REQ FROM SMIOS2P WHERE ID=" & CInt(dgApontamentos.Item(dgApontamentos.CurrentRowIndex, 5)).ToString
        cls.vCmd.CommandText = vSQL
        vRs = cls.vCmd.ExecuteReader
        If vRs.Read Then
            vOS_CODIGO.SelectedValue = Trim(vRs("OS_CODIGO"))
            ' The material list depends on the order, so it is refilled first if it is empty.
            ' Otherwise the next SelectedValue would find nothing to select.
            If vMT_CODIGO.Items.Count = 0 Then
                list_MT()
            End If
            vMT_CODIGO.SelectedValue = Trim(vRs("MT_CODIGO"))

            vOS_MT_DT_R.Value = CDate(vRs("OS_MT_DT_R"))
            vOS_MT_Q_R.Text = vRs("OS_MT_Q_R").ToString
            vOS_MT_REQ.Text = vRs("OS_MT_REQ").ToString

            btnALTERAR_MT.Enabled = True
            btnEXCLUIR_MT.Enabled = True

        Else
            MsgBox("MATERIAL INEXISTENTE")
            btnALTERAR_MT.Enabled = False
            btnEXCLUIR_MT.Enabled = False
        End If
        ' Closes the reader so the shared cls.vCmd can run its next command.
        vRs.Close()

    End Sub


    Private Sub btnINSERIR_MT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnINSERIR_MT.Click
        verifica_dados()

        If OK = True Then
            cls.Insere_Materiais(vOS_CODIGO.SelectedValue, vMT_CODIGO.SelectedValue, Format(vOS_MT_DT_R.Value, "yyyy-MM-dd"), vOS_MT_Q_R.Text, vOS_MT_REQ.Text)
            atualiza_tela()
        End If
        ' Both buttons are disabled even when validation fails, so a new grid click is needed
        ' before editing again.
        btnALTERAR_MT.Enabled = False
        btnEXCLUIR_MT.Enabled = False

    End Sub

    Private Sub btnALTERAR_MT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnALTERAR_MT.Click
        Dim vID As String

        ' The ID is taken from the grid's current row, not from the editors, so a row must have
        ' been clicked first.
        vID = dgApontamentos.Item(dgApontamentos.CurrentRowIndex, 5).ToString

        verifica_dados()

        If OK = True Then
            cls.Altera_Materiais(vOS_CODIGO.SelectedValue, vMT_CODIGO.SelectedValue, Format(vOS_MT_DT_R.Value, "yyyy-MM-dd"), vOS_MT_Q_R.Text, vOS_MT_REQ.Text, vID)
            atualiza_tela()
            btnALTERAR_MT.Enabled = False
            btnEXCLUIR_MT.Enabled = False
        End If
        vOS_CODIGO.Focus()

    End Sub

    Private Sub btnEXCLUIR_MT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEXCLUIR_MT.Click
        Dim vID As Integer = dgApontamentos.Item(dgApontamentos.CurrentRowIndex, 5)
        Dim vResposta As Integer
        vResposta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.YesNo, "Atenção!")
        If vResposta = MsgBoxResult.Yes Then
            cls.Exclui_Materiais(vID)
            atualiza_tela()
            btnALTERAR_MT.Enabled = False
            btnEXCLUIR_MT.Enabled = False
        Else
            vOS_CODIGO.Focus()
        End If

    End Sub

    Private Sub vOS_CODIGO_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vOS_CODIGO.SelectedIndexChanged
        If bCarregaMT = True Then
            list_MT()
        End If
    End Sub
    Private Sub list_MT()
        ' Limits materials to those linked to the chosen order in SMIOS2. Quotes are doubled, so
        ' O'B becomes O''B inside the literal.
        cls.Lista_MT(vMT_CODIGO, "MT_CODIGO IN (SELECT MT_CODIGO FROM SMIOS2 WHERE OS_CODIGO='" & Replace(CStr(vOS_CODIGO.SelectedValue), "'", "''") & "')")
    End Sub

End Class
