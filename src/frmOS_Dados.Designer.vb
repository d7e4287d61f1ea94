Partial Public Class frmOS_Dados
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOS_Dados))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.tcOS = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.btnProximo = New System.Windows.Forms.Button
        Me.btnAnterior = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.vLOC_CODIGO = New System.Windows.Forms.TextBox
        Me.vOS_TITULO = New System.Windows.Forms.TextBox
        Me.vOS_STATUS = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.vOS_CODIGO = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.vOS_TIPO = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.vOS_MODALIDADE = New System.Windows.Forms.TextBox
        Me.vOS_SERVICO = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.vOS_EFEITO = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.vOS_CAUSA = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.vOS_TITULO2 = New System.Windows.Forms.TextBox
        Me.vOS_STATUS2 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.vOS_CODIGO2 = New System.Windows.Forms.TextBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.dgEquipamento = New System.Windows.Forms.DataGrid
        Me.Label10 = New System.Windows.Forms.Label
        Me.vOS_TITULO1 = New System.Windows.Forms.TextBox
        Me.vOS_STATUS1 = New System.Windows.Forms.TextBox
        Me.vOS_CODIGO1 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.dgPrevReal = New System.Windows.Forms.DataGrid
        Me.vOS_TITULO3 = New System.Windows.Forms.TextBox
        Me.vOS_STATUS3 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.vOS_CODIGO3 = New System.Windows.Forms.TextBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Label7 = New System.Windows.Forms.Label
        Me.dgAdicionais = New System.Windows.Forms.DataGrid
        Me.vOS_TITULO4 = New System.Windows.Forms.TextBox
        Me.vOS_STATUS4 = New System.Windows.Forms.TextBox
        Me.vOS_CODIGO4 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Menu_ListOS = New System.Windows.Forms.MainMenu
        Me.btn_DETALHAMENTO = New System.Windows.Forms.MenuItem
        Me.btn_ROTEIRO = New System.Windows.Forms.MenuItem
        Me.btn_NORMAS = New System.Windows.Forms.MenuItem
        Me.btn_MAQUINAS = New System.Windows.Forms.MenuItem
        Me.btn_FERRAMENTAS = New System.Windows.Forms.MenuItem
        Me.btn_MATERIAIS = New System.Windows.Forms.MenuItem
        Me.btn_TAREFAS = New System.Windows.Forms.MenuItem
        Me.btn_ACAO = New System.Windows.Forms.MenuItem
        Me.btn_REALIZAR = New System.Windows.Forms.MenuItem
        Me.btn_NREALIZAR = New System.Windows.Forms.MenuItem
        Me.btn_SAIR = New System.Windows.Forms.MenuItem
        Me.tcOS.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 228)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 40)
        '
        'ToolBar1
        '
        Me.ToolBar1.Name = "ToolBar1"
        '
        'tcOS
        '
        Me.tcOS.Controls.Add(Me.TabPage1)
        Me.tcOS.Controls.Add(Me.TabPage2)
        Me.tcOS.Controls.Add(Me.TabPage4)
        Me.tcOS.Controls.Add(Me.TabPage3)
        Me.tcOS.Controls.Add(Me.TabPage5)
        Me.tcOS.Location = New System.Drawing.Point(0, 0)
        Me.tcOS.Name = "tcOS"
        Me.tcOS.SelectedIndex = 0
        Me.tcOS.Size = New System.Drawing.Size(240, 228)
        Me.tcOS.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.LightBlue
        Me.TabPage1.Controls.Add(Me.btnProximo)
        Me.TabPage1.Controls.Add(Me.btnAnterior)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.vLOC_CODIGO)
        Me.TabPage1.Controls.Add(Me.vOS_TITULO)
        Me.TabPage1.Controls.Add(Me.vOS_STATUS)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.vOS_CODIGO)
        Me.TabPage1.Location = New System.Drawing.Point(0, 0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(240, 205)
        Me.TabPage1.Text = "Localização"
        '
        'btnProximo
        '
        Me.btnProximo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.btnProximo.Location = New System.Drawing.Point(209, 3)
        Me.btnProximo.Name = "btnProximo"
        Me.btnProximo.Size = New System.Drawing.Size(24, 19)
        Me.btnProximo.TabIndex = 0
        Me.btnProximo.Text = ">"
        '
        'btnAnterior
        '
        Me.btnAnterior.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.btnAnterior.Location = New System.Drawing.Point(179, 3)
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.Size = New System.Drawing.Size(24, 19)
        Me.btnAnterior.TabIndex = 1
        Me.btnAnterior.Text = "<"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label8.Location = New System.Drawing.Point(7, 79)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.Text = "Localização:"
        '
        'vLOC_CODIGO
        '
        Me.vLOC_CODIGO.Font = New System.Drawing.Font("Tahoma", 6.5!, System.Drawing.FontStyle.Regular)
        Me.vLOC_CODIGO.Location = New System.Drawing.Point(7, 98)
        Me.vLOC_CODIGO.Multiline = True
        Me.vLOC_CODIGO.Name = "vLOC_CODIGO"
        Me.vLOC_CODIGO.ReadOnly = True
        Me.vLOC_CODIGO.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.vLOC_CODIGO.Size = New System.Drawing.Size(226, 100)
        Me.vLOC_CODIGO.TabIndex = 3
        Me.vLOC_CODIGO.WordWrap = False
        '
        'vOS_TITULO
        '
        Me.vOS_TITULO.Enabled = False
        Me.vOS_TITULO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_TITULO.Location = New System.Drawing.Point(7, 28)
        Me.vOS_TITULO.Multiline = True
        Me.vOS_TITULO.Name = "vOS_TITULO"
        Me.vOS_TITULO.Size = New System.Drawing.Size(226, 48)
        Me.vOS_TITULO.TabIndex = 4
        '
        'vOS_STATUS
        '
        Me.vOS_STATUS.Enabled = False
        Me.vOS_STATUS.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_STATUS.Location = New System.Drawing.Point(124, 3)
        Me.vOS_STATUS.Name = "vOS_STATUS"
        Me.vOS_STATUS.Size = New System.Drawing.Size(49, 19)
        Me.vOS_STATUS.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(7, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 19)
        Me.Label1.Text = "OS"
        '
        'vOS_CODIGO
        '
        Me.vOS_CODIGO.Enabled = False
        Me.vOS_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_CODIGO.Location = New System.Drawing.Point(38, 3)
        Me.vOS_CODIGO.Name = "vOS_CODIGO"
        Me.vOS_CODIGO.Size = New System.Drawing.Size(80, 19)
        Me.vOS_CODIGO.TabIndex = 7
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.LightBlue
        Me.TabPage2.Controls.Add(Me.vOS_TIPO)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.vOS_MODALIDADE)
        Me.TabPage2.Controls.Add(Me.vOS_SERVICO)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.vOS_EFEITO)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.vOS_CAUSA)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.vOS_TITULO2)
        Me.TabPage2.Controls.Add(Me.vOS_STATUS2)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.vOS_CODIGO2)
        Me.TabPage2.Location = New System.Drawing.Point(0, 0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(232, 202)
        Me.TabPage2.Text = "Causa/Efeito"
        '
        'vOS_TIPO
        '
        Me.vOS_TIPO.Enabled = False
        Me.vOS_TIPO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_TIPO.Location = New System.Drawing.Point(60, 79)
        Me.vOS_TIPO.Name = "vOS_TIPO"
        Me.vOS_TIPO.Size = New System.Drawing.Size(173, 19)
        Me.vOS_TIPO.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label11.Location = New System.Drawing.Point(8, 79)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 18)
        Me.Label11.Text = "Tipo:"
        '
        'vOS_MODALIDADE
        '
        Me.vOS_MODALIDADE.Enabled = False
        Me.vOS_MODALIDADE.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_MODALIDADE.Location = New System.Drawing.Point(76, 180)
        Me.vOS_MODALIDADE.Name = "vOS_MODALIDADE"
        Me.vOS_MODALIDADE.Size = New System.Drawing.Size(157, 19)
        Me.vOS_MODALIDADE.TabIndex = 2
        '
        'vOS_SERVICO
        '
        Me.vOS_SERVICO.Enabled = False
        Me.vOS_SERVICO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_SERVICO.Location = New System.Drawing.Point(59, 155)
        Me.vOS_SERVICO.Name = "vOS_SERVICO"
        Me.vOS_SERVICO.Size = New System.Drawing.Size(174, 19)
        Me.vOS_SERVICO.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(8, 180)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.Text = "Modalidade:"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(8, 155)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.Text = "Serviço:"
        '
        'vOS_EFEITO
        '
        Me.vOS_EFEITO.Enabled = False
        Me.vOS_EFEITO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_EFEITO.Location = New System.Drawing.Point(59, 129)
        Me.vOS_EFEITO.Name = "vOS_EFEITO"
        Me.vOS_EFEITO.Size = New System.Drawing.Size(174, 19)
        Me.vOS_EFEITO.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(8, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.Text = "Efeito:"
        '
        'vOS_CAUSA
        '
        Me.vOS_CAUSA.Enabled = False
        Me.vOS_CAUSA.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_CAUSA.Location = New System.Drawing.Point(59, 104)
        Me.vOS_CAUSA.Name = "vOS_CAUSA"
        Me.vOS_CAUSA.Size = New System.Drawing.Size(174, 19)
        Me.vOS_CAUSA.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(8, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 16)
        Me.Label2.Text = "Causa:"
        '
        'vOS_TITULO2
        '
        Me.vOS_TITULO2.Enabled = False
        Me.vOS_TITULO2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_TITULO2.Location = New System.Drawing.Point(7, 28)
        Me.vOS_TITULO2.Multiline = True
        Me.vOS_TITULO2.Name = "vOS_TITULO2"
        Me.vOS_TITULO2.Size = New System.Drawing.Size(225, 45)
        Me.vOS_TITULO2.TabIndex = 10
        '
        'vOS_STATUS2
        '
        Me.vOS_STATUS2.Enabled = False
        Me.vOS_STATUS2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_STATUS2.Location = New System.Drawing.Point(124, 3)
        Me.vOS_STATUS2.Name = "vOS_STATUS2"
        Me.vOS_STATUS2.Size = New System.Drawing.Size(109, 19)
        Me.vOS_STATUS2.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label12.Location = New System.Drawing.Point(7, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 16)
        Me.Label12.Text = "OS"
        '
        'vOS_CODIGO2
        '
        Me.vOS_CODIGO2.Enabled = False
        Me.vOS_CODIGO2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_CODIGO2.Location = New System.Drawing.Point(38, 3)
        Me.vOS_CODIGO2.Name = "vOS_CODIGO2"
        Me.vOS_CODIGO2.Size = New System.Drawing.Size(80, 19)
        Me.vOS_CODIGO2.TabIndex = 13
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.LightBlue
        Me.TabPage4.Controls.Add(Me.dgEquipamento)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.vOS_TITULO1)
        Me.TabPage4.Controls.Add(Me.vOS_STATUS1)
        Me.TabPage4.Controls.Add(Me.vOS_CODIGO1)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Location = New System.Drawing.Point(0, 0)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(232, 202)
        Me.TabPage4.Text = "Equipamento"
        '
        'dgEquipamento
        '
        Me.dgEquipamento.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgEquipamento.Location = New System.Drawing.Point(8, 94)
        Me.dgEquipamento.Name = "dgEquipamento"
        Me.dgEquipamento.Size = New System.Drawing.Size(225, 100)
        Me.dgEquipamento.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label10.Location = New System.Drawing.Point(8, 76)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 16)
        Me.Label10.Text = "Equipamento:"
        '
        'vOS_TITULO1
        '
        Me.vOS_TITULO1.Enabled = False
        Me.vOS_TITULO1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_TITULO1.Location = New System.Drawing.Point(8, 33)
        Me.vOS_TITULO1.Multiline = True
        Me.vOS_TITULO1.Name = "vOS_TITULO1"
        Me.vOS_TITULO1.Size = New System.Drawing.Size(225, 40)
        Me.vOS_TITULO1.TabIndex = 2
        '
        'vOS_STATUS1
        '
        Me.vOS_STATUS1.Enabled = False
        Me.vOS_STATUS1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_STATUS1.Location = New System.Drawing.Point(124, 8)
        Me.vOS_STATUS1.Name = "vOS_STATUS1"
        Me.vOS_STATUS1.Size = New System.Drawing.Size(109, 19)
        Me.vOS_STATUS1.TabIndex = 3
        '
        'vOS_CODIGO1
        '
        Me.vOS_CODIGO1.Enabled = False
        Me.vOS_CODIGO1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_CODIGO1.Location = New System.Drawing.Point(38, 8)
        Me.vOS_CODIGO1.Name = "vOS_CODIGO1"
        Me.vOS_CODIGO1.Size = New System.Drawing.Size(80, 19)
        Me.vOS_CODIGO1.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label9.Location = New System.Drawing.Point(8, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 13)
        Me.Label9.Text = "OS"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.LightBlue
        Me.TabPage3.Controls.Add(Me.dgPrevReal)
        Me.TabPage3.Controls.Add(Me.vOS_TITULO3)
        Me.TabPage3.Controls.Add(Me.vOS_STATUS3)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.vOS_CODIGO3)
        Me.TabPage3.Location = New System.Drawing.Point(0, 0)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(232, 202)
        Me.TabPage3.Text = "Previsto/Real"
        '
        'dgPrevReal
        '
        Me.dgPrevReal.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgPrevReal.Location = New System.Drawing.Point(8, 79)
        Me.dgPrevReal.Name = "dgPrevReal"
        Me.dgPrevReal.Size = New System.Drawing.Size(224, 115)
        Me.dgPrevReal.TabIndex = 0
        '
        'vOS_TITULO3
        '
        Me.vOS_TITULO3.Enabled = False
        Me.vOS_TITULO3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_TITULO3.Location = New System.Drawing.Point(8, 33)
        Me.vOS_TITULO3.Multiline = True
        Me.vOS_TITULO3.Name = "vOS_TITULO3"
        Me.vOS_TITULO3.Size = New System.Drawing.Size(224, 40)
        Me.vOS_TITULO3.TabIndex = 1
        '
        'vOS_STATUS3
        '
        Me.vOS_STATUS3.Enabled = False
        Me.vOS_STATUS3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_STATUS3.Location = New System.Drawing.Point(124, 8)
        Me.vOS_STATUS3.Name = "vOS_STATUS3"
        Me.vOS_STATUS3.Size = New System.Drawing.Size(109, 19)
        Me.vOS_STATUS3.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label13.Location = New System.Drawing.Point(8, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 16)
        Me.Label13.Text = "OS"
        '
        'vOS_CODIGO3
        '
        Me.vOS_CODIGO3.Enabled = False
        Me.vOS_CODIGO3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_CODIGO3.Location = New System.Drawing.Point(38, 8)
        Me.vOS_CODIGO3.Name = "vOS_CODIGO3"
        Me.vOS_CODIGO3.Size = New System.Drawing.Size(80, 19)
        Me.vOS_CODIGO3.TabIndex = 4
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.LightBlue
        Me.TabPage5.Controls.Add(Me.Label7)
        Me.TabPage5.Controls.Add(Me.dgAdicionais)
        Me.TabPage5.Controls.Add(Me.vOS_TITULO4)
        Me.TabPage5.Controls.Add(Me.vOS_STATUS4)
        Me.TabPage5.Controls.Add(Me.vOS_CODIGO4)
        Me.TabPage5.Controls.Add(Me.Label6)
        Me.TabPage5.Location = New System.Drawing.Point(0, 0)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(232, 202)
        Me.TabPage5.Text = "Campos Adicionais"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label7.Location = New System.Drawing.Point(8, 76)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(124, 16)
        Me.Label7.Text = "Campos Adicionais:"
        '
        'dgAdicionais
        '
        Me.dgAdicionais.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgAdicionais.Location = New System.Drawing.Point(8, 94)
        Me.dgAdicionais.Name = "dgAdicionais"
        Me.dgAdicionais.Size = New System.Drawing.Size(225, 100)
        Me.dgAdicionais.TabIndex = 1
        '
        'vOS_TITULO4
        '
        Me.vOS_TITULO4.Enabled = False
        Me.vOS_TITULO4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_TITULO4.Location = New System.Drawing.Point(8, 33)
        Me.vOS_TITULO4.Multiline = True
        Me.vOS_TITULO4.Name = "vOS_TITULO4"
        Me.vOS_TITULO4.Size = New System.Drawing.Size(225, 40)
        Me.vOS_TITULO4.TabIndex = 2
        '
        'vOS_STATUS4
        '
        Me.vOS_STATUS4.Enabled = False
        Me.vOS_STATUS4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_STATUS4.Location = New System.Drawing.Point(124, 8)
        Me.vOS_STATUS4.Name = "vOS_STATUS4"
        Me.vOS_STATUS4.Size = New System.Drawing.Size(109, 19)
        Me.vOS_STATUS4.TabIndex = 3
        '
        'vOS_CODIGO4
        '
        Me.vOS_CODIGO4.Enabled = False
        Me.vOS_CODIGO4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_CODIGO4.Location = New System.Drawing.Point(38, 8)
        Me.vOS_CODIGO4.Name = "vOS_CODIGO4"
        Me.vOS_CODIGO4.Size = New System.Drawing.Size(80, 19)
        Me.vOS_CODIGO4.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(8, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 19)
        Me.Label6.Text = "OS"
        '
        'Menu_ListOS
        '
        Me.Menu_ListOS.MenuItems.Add(Me.btn_DETALHAMENTO)
        Me.Menu_ListOS.MenuItems.Add(Me.btn_ACAO)
        Me.Menu_ListOS.MenuItems.Add(Me.btn_SAIR)
        '
        'btn_DETALHAMENTO
        '
        Me.btn_DETALHAMENTO.MenuItems.Add(Me.btn_ROTEIRO)
        Me.btn_DETALHAMENTO.MenuItems.Add(Me.btn_NORMAS)
        Me.btn_DETALHAMENTO.MenuItems.Add(Me.btn_MAQUINAS)
        Me.btn_DETALHAMENTO.MenuItems.Add(Me.btn_FERRAMENTAS)
        Me.btn_DETALHAMENTO.MenuItems.Add(Me.btn_MATERIAIS)
        Me.btn_DETALHAMENTO.MenuItems.Add(Me.btn_TAREFAS)
        Me.btn_DETALHAMENTO.Text = "Detalhamento"
        '
        'btn_ROTEIRO
        '
        Me.btn_ROTEIRO.Text = "Roteiro de Execução"
        '
        'btn_NORMAS
        '
        Me.btn_NORMAS.Text = "Normas de Segurança"
        '
        'btn_MAQUINAS
        '
        Me.btn_MAQUINAS.Text = "Lista de Máquinas Pesadas"
        '
        'btn_FERRAMENTAS
        '
        Me.btn_FERRAMENTAS.Text = "Lista de Ferramentas"
        '
        'btn_MATERIAIS
        '
        Me.btn_MATERIAIS.Text = "Lista de Materiais"
        '
        'btn_TAREFAS
        '
        Me.btn_TAREFAS.Text = "Lista de Tarefas"
        '
        'btn_ACAO
        '
        Me.btn_ACAO.MenuItems.Add(Me.btn_REALIZAR)
        Me.btn_ACAO.MenuItems.Add(Me.btn_NREALIZAR)
        Me.btn_ACAO.Text = "Ação"
        '
        'btn_REALIZAR
        '
        Me.btn_REALIZAR.Text = "Informar Realização"
        '
        'btn_NREALIZAR
        '
        Me.btn_NREALIZAR.Text = "Informar Não Realização"
        '
        'btn_SAIR
        '
        Me.btn_SAIR.Text = "Sair"
        '
        'frmOS_Dados
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcOS)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ToolBar1)
        Me.Menu = Me.Menu_ListOS
        Me.MinimizeBox = False
        Me.Name = "frmOS_Dados"
        Me.Text = "Formulário"
        Me.tcOS.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents vOS_TITULO As System.Windows.Forms.TextBox
    Friend WithEvents vOS_STATUS As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents vOS_CODIGO As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents vOS_MODALIDADE As System.Windows.Forms.TextBox
    Friend WithEvents vOS_SERVICO As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents vOS_EFEITO As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents vOS_CAUSA As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents vLOC_CODIGO As System.Windows.Forms.TextBox
    Public WithEvents Menu_ListOS As System.Windows.Forms.MainMenu
    Friend WithEvents btn_DETALHAMENTO As System.Windows.Forms.MenuItem
    Friend WithEvents btn_MATERIAIS As System.Windows.Forms.MenuItem
    Friend WithEvents btn_TAREFAS As System.Windows.Forms.MenuItem
    Friend WithEvents btn_NORMAS As System.Windows.Forms.MenuItem
    Friend WithEvents btn_ROTEIRO As System.Windows.Forms.MenuItem
    Friend WithEvents btn_MAQUINAS As System.Windows.Forms.MenuItem
    Friend WithEvents btn_FERRAMENTAS As System.Windows.Forms.MenuItem
    Friend WithEvents btn_ACAO As System.Windows.Forms.MenuItem
    Friend WithEvents btn_REALIZAR As System.Windows.Forms.MenuItem
    Friend WithEvents btn_NREALIZAR As System.Windows.Forms.MenuItem
    Friend WithEvents btn_SAIR As System.Windows.Forms.MenuItem
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents vOS_TITULO2 As System.Windows.Forms.TextBox
    Friend WithEvents vOS_STATUS2 As System.Windows.Forms.TextBox
    Friend WithEvents vOS_CODIGO2 As System.Windows.Forms.TextBox
    Friend WithEvents vOS_TITULO3 As System.Windows.Forms.TextBox
    Friend WithEvents vOS_STATUS3 As System.Windows.Forms.TextBox
    Friend WithEvents vOS_CODIGO3 As System.Windows.Forms.TextBox
    Friend WithEvents vOS_CODIGO1 As System.Windows.Forms.TextBox
    Friend WithEvents vOS_STATUS1 As System.Windows.Forms.TextBox
    Friend WithEvents vOS_TITULO1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents vOS_TIPO As System.Windows.Forms.TextBox
    Friend WithEvents dgPrevReal As System.Windows.Forms.DataGrid
    Friend WithEvents dgEquipamento As System.Windows.Forms.DataGrid
    Friend WithEvents vOS_TITULO4 As System.Windows.Forms.TextBox
    Friend WithEvents vOS_STATUS4 As System.Windows.Forms.TextBox
    Friend WithEvents vOS_CODIGO4 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dgAdicionais As System.Windows.Forms.DataGrid
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tcOS As System.Windows.Forms.TabControl
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents btnProximo As System.Windows.Forms.Button
    Friend WithEvents btnAnterior As System.Windows.Forms.Button
End Class
