Partial Public Class frmFI_Dados
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents tpAdicionais As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents vFI_CODIGO As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents vFI_TEMPO_R As System.Windows.Forms.TextBox
    Friend WithEvents vFM_NOME As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Menu_FormFI As System.Windows.Forms.MainMenu
    Friend WithEvents btnDetalhamentos As System.Windows.Forms.MenuItem
    Friend WithEvents btnAcao As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents tpLocalizacao As System.Windows.Forms.TabPage
    Friend WithEvents vLOC_CODIGO As System.Windows.Forms.TextBox
    Friend WithEvents vFI_STATUS As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnSair As System.Windows.Forms.MenuItem
    Friend WithEvents vFI_TEMPO_P As System.Windows.Forms.TextBox
    Friend WithEvents vFI_SEM_P As System.Windows.Forms.TextBox
    Friend WithEvents vMM_CODIGO As System.Windows.Forms.TextBox
    Friend WithEvents vFI_TIPO As System.Windows.Forms.TextBox
    Friend WithEvents vFI_CODIGOXX As System.Windows.Forms.TextBox
    Friend WithEvents dgAdicionais As System.Windows.Forms.DataGrid
    Friend WithEvents tcFI As System.Windows.Forms.TabControl
    Friend WithEvents btnAnterior As System.Windows.Forms.Button
    Friend WithEvents btnProximo As System.Windows.Forms.Button
    Friend WithEvents btnPontos As System.Windows.Forms.MenuItem
    Friend WithEvents btnRealizar As System.Windows.Forms.MenuItem
    Friend WithEvents btnNRealizar As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFI_Dados))
        Me.tcFI = New System.Windows.Forms.TabControl
        Me.tpLocalizacao = New System.Windows.Forms.TabPage
        Me.vFI_TEMPO_R = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnProximo = New System.Windows.Forms.Button
        Me.btnAnterior = New System.Windows.Forms.Button
        Me.vFI_TEMPO_P = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.vFI_SEM_P = New System.Windows.Forms.TextBox
        Me.vMM_CODIGO = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.vFI_TIPO = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.vFI_STATUS = New System.Windows.Forms.TextBox
        Me.vLOC_CODIGO = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.vFI_CODIGO = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tpAdicionais = New System.Windows.Forms.TabPage
        Me.dgAdicionais = New System.Windows.Forms.DataGrid
        Me.vFI_CODIGOXX = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Menu_FormFI = New System.Windows.Forms.MainMenu
        Me.btnDetalhamentos = New System.Windows.Forms.MenuItem
        Me.btnPontos = New System.Windows.Forms.MenuItem
        Me.btnAcao = New System.Windows.Forms.MenuItem
        Me.btnRealizar = New System.Windows.Forms.MenuItem
        Me.btnNRealizar = New System.Windows.Forms.MenuItem
        Me.btnSair = New System.Windows.Forms.MenuItem
        Me.vFM_NOME = New System.Windows.Forms.TextBox
        Me.tcFI.SuspendLayout()
        Me.tpLocalizacao.SuspendLayout()
        Me.tpAdicionais.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcFI
        '
        Me.tcFI.Controls.Add(Me.tpLocalizacao)
        Me.tcFI.Controls.Add(Me.tpAdicionais)
        Me.tcFI.Location = New System.Drawing.Point(0, 0)
        Me.tcFI.Name = "tcFI"
        Me.tcFI.SelectedIndex = 0
        Me.tcFI.Size = New System.Drawing.Size(240, 232)
        Me.tcFI.TabIndex = 0
        '
        'tpLocalizacao
        '
        Me.tpLocalizacao.BackColor = System.Drawing.Color.LightBlue
        Me.tpLocalizacao.Controls.Add(Me.vFM_NOME)
        Me.tpLocalizacao.Controls.Add(Me.vFI_TEMPO_R)
        Me.tpLocalizacao.Controls.Add(Me.Label9)
        Me.tpLocalizacao.Controls.Add(Me.Label3)
        Me.tpLocalizacao.Controls.Add(Me.btnProximo)
        Me.tpLocalizacao.Controls.Add(Me.btnAnterior)
        Me.tpLocalizacao.Controls.Add(Me.vFI_TEMPO_P)
        Me.tpLocalizacao.Controls.Add(Me.Label7)
        Me.tpLocalizacao.Controls.Add(Me.vFI_SEM_P)
        Me.tpLocalizacao.Controls.Add(Me.vMM_CODIGO)
        Me.tpLocalizacao.Controls.Add(Me.Label5)
        Me.tpLocalizacao.Controls.Add(Me.vFI_TIPO)
        Me.tpLocalizacao.Controls.Add(Me.Label4)
        Me.tpLocalizacao.Controls.Add(Me.vFI_STATUS)
        Me.tpLocalizacao.Controls.Add(Me.vLOC_CODIGO)
        Me.tpLocalizacao.Controls.Add(Me.Label2)
        Me.tpLocalizacao.Controls.Add(Me.vFI_CODIGO)
        Me.tpLocalizacao.Controls.Add(Me.Label1)
        Me.tpLocalizacao.Location = New System.Drawing.Point(0, 0)
        Me.tpLocalizacao.Name = "tpLocalizacao"
        Me.tpLocalizacao.Size = New System.Drawing.Size(240, 209)
        Me.tpLocalizacao.Text = "Localização"
        '
        'vFI_TEMPO_R
        '
        Me.vFI_TEMPO_R.Enabled = False
        Me.vFI_TEMPO_R.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vFI_TEMPO_R.Location = New System.Drawing.Point(176, 185)
        Me.vFI_TEMPO_R.Name = "vFI_TEMPO_R"
        Me.vFI_TEMPO_R.Size = New System.Drawing.Size(57, 19)
        Me.vFI_TEMPO_R.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 185)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 20)
        Me.Label9.Text = "Realizado"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 162)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 20)
        Me.Label3.Text = "Previsto SS/AA"
        '
        'btnProximo
        '
        Me.btnProximo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.btnProximo.Location = New System.Drawing.Point(209, 8)
        Me.btnProximo.Name = "btnProximo"
        Me.btnProximo.Size = New System.Drawing.Size(24, 19)
        Me.btnProximo.TabIndex = 0
        Me.btnProximo.Text = ">"
        '
        'btnAnterior
        '
        Me.btnAnterior.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.btnAnterior.Location = New System.Drawing.Point(183, 8)
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.Size = New System.Drawing.Size(24, 19)
        Me.btnAnterior.TabIndex = 1
        Me.btnAnterior.Text = "<"
        '
        'vFI_TEMPO_P
        '
        Me.vFI_TEMPO_P.Enabled = False
        Me.vFI_TEMPO_P.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vFI_TEMPO_P.Location = New System.Drawing.Point(176, 163)
        Me.vFI_TEMPO_P.Name = "vFI_TEMPO_P"
        Me.vFI_TEMPO_P.Size = New System.Drawing.Size(57, 19)
        Me.vFI_TEMPO_P.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label7.Location = New System.Drawing.Point(179, 149)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 20)
        Me.Label7.Text = "Duração"
        '
        'vFI_SEM_P
        '
        Me.vFI_SEM_P.Enabled = False
        Me.vFI_SEM_P.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vFI_SEM_P.Location = New System.Drawing.Point(101, 160)
        Me.vFI_SEM_P.Name = "vFI_SEM_P"
        Me.vFI_SEM_P.Size = New System.Drawing.Size(69, 19)
        Me.vFI_SEM_P.TabIndex = 4
        '
        'vMM_CODIGO
        '
        Me.vMM_CODIGO.Enabled = False
        Me.vMM_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vMM_CODIGO.Location = New System.Drawing.Point(79, 103)
        Me.vMM_CODIGO.Name = "vMM_CODIGO"
        Me.vMM_CODIGO.Size = New System.Drawing.Size(154, 19)
        Me.vMM_CODIGO.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(8, 103)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 19)
        Me.Label5.Text = "Modalidade"
        '
        'vFI_TIPO
        '
        Me.vFI_TIPO.Enabled = False
        Me.vFI_TIPO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vFI_TIPO.Location = New System.Drawing.Point(44, 125)
        Me.vFI_TIPO.Name = "vFI_TIPO"
        Me.vFI_TIPO.Size = New System.Drawing.Size(189, 19)
        Me.vFI_TIPO.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(8, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 19)
        Me.Label4.Text = "Tipo"
        '
        'vFI_STATUS
        '
        Me.vFI_STATUS.Enabled = False
        Me.vFI_STATUS.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vFI_STATUS.Location = New System.Drawing.Point(116, 8)
        Me.vFI_STATUS.Name = "vFI_STATUS"
        Me.vFI_STATUS.Size = New System.Drawing.Size(61, 19)
        Me.vFI_STATUS.TabIndex = 10
        '
        'vLOC_CODIGO
        '
        Me.vLOC_CODIGO.Enabled = False
        Me.vLOC_CODIGO.Font = New System.Drawing.Font("Tahoma", 6.5!, System.Drawing.FontStyle.Regular)
        Me.vLOC_CODIGO.Location = New System.Drawing.Point(8, 48)
        Me.vLOC_CODIGO.Multiline = True
        Me.vLOC_CODIGO.Name = "vLOC_CODIGO"
        Me.vLOC_CODIGO.Size = New System.Drawing.Size(225, 49)
        Me.vLOC_CODIGO.TabIndex = 12
        Me.vLOC_CODIGO.WordWrap = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(8, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 14)
        Me.Label2.Text = "Localização"
        '
        'vFI_CODIGO
        '
        Me.vFI_CODIGO.Enabled = False
        Me.vFI_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vFI_CODIGO.Location = New System.Drawing.Point(38, 7)
        Me.vFI_CODIGO.Name = "vFI_CODIGO"
        Me.vFI_CODIGO.Size = New System.Drawing.Size(74, 19)
        Me.vFI_CODIGO.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 19)
        Me.Label1.Text = "FI"
        '
        'tpAdicionais
        '
        Me.tpAdicionais.BackColor = System.Drawing.Color.LightBlue
        Me.tpAdicionais.Controls.Add(Me.dgAdicionais)
        Me.tpAdicionais.Controls.Add(Me.vFI_CODIGOXX)
        Me.tpAdicionais.Controls.Add(Me.Label8)
        Me.tpAdicionais.Location = New System.Drawing.Point(0, 0)
        Me.tpAdicionais.Name = "tpAdicionais"
        Me.tpAdicionais.Size = New System.Drawing.Size(240, 209)
        Me.tpAdicionais.Text = "Campos Adicionais"
        '
        'dgAdicionais
        '
        Me.dgAdicionais.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgAdicionais.Location = New System.Drawing.Point(8, 33)
        Me.dgAdicionais.Name = "dgAdicionais"
        Me.dgAdicionais.Size = New System.Drawing.Size(225, 166)
        Me.dgAdicionais.TabIndex = 0
        '
        'vFI_CODIGOXX
        '
        Me.vFI_CODIGOXX.Enabled = False
        Me.vFI_CODIGOXX.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vFI_CODIGOXX.Location = New System.Drawing.Point(57, 8)
        Me.vFI_CODIGOXX.Name = "vFI_CODIGOXX"
        Me.vFI_CODIGOXX.Size = New System.Drawing.Size(107, 19)
        Me.vFI_CODIGOXX.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 14)
        Me.Label8.Text = "FI"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 228)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 40)
        '
        'Menu_FormFI
        '
        Me.Menu_FormFI.MenuItems.Add(Me.btnDetalhamentos)
        Me.Menu_FormFI.MenuItems.Add(Me.btnAcao)
        Me.Menu_FormFI.MenuItems.Add(Me.btnSair)
        '
        'btnDetalhamentos
        '
        Me.btnDetalhamentos.MenuItems.Add(Me.btnPontos)
        Me.btnDetalhamentos.Text = "Detalhamento"
        '
        'btnPontos
        '
        Me.btnPontos.Text = "Pontos de Inspeção"
        '
        'btnAcao
        '
        Me.btnAcao.MenuItems.Add(Me.btnRealizar)
        Me.btnAcao.MenuItems.Add(Me.btnNRealizar)
        Me.btnAcao.Text = "Ação"
        '
        'btnRealizar
        '
        Me.btnRealizar.Text = "Informar Realização"
        '
        'btnNRealizar
        '
        Me.btnNRealizar.Text = "Informar Não Realização"
        '
        'btnSair
        '
        Me.btnSair.Text = "Sair"
        '
        'vFM_NOME
        '
        Me.vFM_NOME.Enabled = False
        Me.vFM_NOME.Location = New System.Drawing.Point(73, 184)
        Me.vFM_NOME.Name = "vFM_NOME"
        Me.vFM_NOME.Size = New System.Drawing.Size(97, 21)
        Me.vFM_NOME.TabIndex = 35
        '
        'frmFI_Dados
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.tcFI)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.MaximizeBox = False
        Me.Menu = Me.Menu_FormFI
        Me.MinimizeBox = False
        Me.Name = "frmFI_Dados"
        Me.Text = "Formulário"
        Me.tcFI.ResumeLayout(False)
        Me.tpLocalizacao.ResumeLayout(False)
        Me.tpAdicionais.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
