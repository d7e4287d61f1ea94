Partial Class frmOS_Pesquisar
    Inherits System.Windows.Forms.Form

	'Form overrides dispose.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		MyBase.Dispose(disposing)
	End Sub

    Friend WithEvents btn_DETALHAMENTO As System.Windows.Forms.MenuItem
    Friend WithEvents btn_DADOS As System.Windows.Forms.MenuItem
    Friend WithEvents btn_MATERIAIS As System.Windows.Forms.MenuItem
    Friend WithEvents btn_TAREFAS As System.Windows.Forms.MenuItem
    Friend WithEvents btn_NORMAS As System.Windows.Forms.MenuItem
    Friend WithEvents btn_ROTEIRO As System.Windows.Forms.MenuItem
    Friend WithEvents btn_MAQUINAS As System.Windows.Forms.MenuItem
    Friend WithEvents btn_FERRAMENTAS As System.Windows.Forms.MenuItem
    Friend WithEvents btn_APROPRIACAO As System.Windows.Forms.MenuItem
    Friend WithEvents btn_MEDICOES As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents vSRC_CODIGO As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents Sair As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents vOS_TITULO As System.Windows.Forms.TextBox
	Friend WithEvents btnPesquisar As System.Windows.Forms.Button
	Friend WithEvents vOS_CODIGO As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOS_Pesquisar))
        Me.btn_DETALHAMENTO = New System.Windows.Forms.MenuItem
        Me.btn_DADOS = New System.Windows.Forms.MenuItem
        Me.btn_MATERIAIS = New System.Windows.Forms.MenuItem
        Me.btn_TAREFAS = New System.Windows.Forms.MenuItem
        Me.btn_NORMAS = New System.Windows.Forms.MenuItem
        Me.btn_ROTEIRO = New System.Windows.Forms.MenuItem
        Me.btn_MAQUINAS = New System.Windows.Forms.MenuItem
        Me.btn_FERRAMENTAS = New System.Windows.Forms.MenuItem
        Me.btn_APROPRIACAO = New System.Windows.Forms.MenuItem
        Me.btn_MEDICOES = New System.Windows.Forms.MenuItem
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.vOS_CODIGO = New System.Windows.Forms.TextBox
        Me.vOS_TITULO = New System.Windows.Forms.TextBox
        Me.btnPesquisar = New System.Windows.Forms.Button
        Me.vSRC_CODIGO = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.Sair = New System.Windows.Forms.MenuItem
        Me.SuspendLayout()
        '
        'btn_DETALHAMENTO
        '
        Me.btn_DETALHAMENTO.Enabled = False
        Me.btn_DETALHAMENTO.MenuItems.Add(Me.btn_DADOS)
        Me.btn_DETALHAMENTO.MenuItems.Add(Me.btn_MATERIAIS)
        Me.btn_DETALHAMENTO.MenuItems.Add(Me.btn_TAREFAS)
        Me.btn_DETALHAMENTO.MenuItems.Add(Me.btn_NORMAS)
        Me.btn_DETALHAMENTO.MenuItems.Add(Me.btn_ROTEIRO)
        Me.btn_DETALHAMENTO.MenuItems.Add(Me.btn_MAQUINAS)
        Me.btn_DETALHAMENTO.MenuItems.Add(Me.btn_FERRAMENTAS)
        Me.btn_DETALHAMENTO.MenuItems.Add(Me.btn_APROPRIACAO)
        Me.btn_DETALHAMENTO.MenuItems.Add(Me.btn_MEDICOES)
        Me.btn_DETALHAMENTO.Text = "Detalhamento"
        '
        'btn_DADOS
        '
        Me.btn_DADOS.Text = "Dados Básicos"
        '
        'btn_MATERIAIS
        '
        Me.btn_MATERIAIS.Text = "Materiais"
        '
        'btn_TAREFAS
        '
        Me.btn_TAREFAS.Text = "Lista de Tarefas"
        '
        'btn_NORMAS
        '
        Me.btn_NORMAS.Text = "Normas de Segurança"
        '
        'btn_ROTEIRO
        '
        Me.btn_ROTEIRO.Text = "Roteiro de Execução"
        '
        'btn_MAQUINAS
        '
        Me.btn_MAQUINAS.Text = "Máquinas Pesadas"
        '
        'btn_FERRAMENTAS
        '
        Me.btn_FERRAMENTAS.Text = "Ferramentas"
        '
        'btn_APROPRIACAO
        '
        Me.btn_APROPRIACAO.Text = "Apropriação de Horas"
        '
        'btn_MEDICOES
        '
        Me.btn_MEDICOES.Text = "Lista de Medições"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 228)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 40)
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.Text = "Código:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.Text = "Título:"
        '
        'vOS_CODIGO
        '
        Me.vOS_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_CODIGO.Location = New System.Drawing.Point(56, 8)
        Me.vOS_CODIGO.Name = "vOS_CODIGO"
        Me.vOS_CODIGO.Size = New System.Drawing.Size(176, 19)
        Me.vOS_CODIGO.TabIndex = 3
        '
        'vOS_TITULO
        '
        Me.vOS_TITULO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_TITULO.Location = New System.Drawing.Point(56, 32)
        Me.vOS_TITULO.Name = "vOS_TITULO"
        Me.vOS_TITULO.Size = New System.Drawing.Size(176, 19)
        Me.vOS_TITULO.TabIndex = 2
        '
        'btnPesquisar
        '
        Me.btnPesquisar.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnPesquisar.Location = New System.Drawing.Point(160, 82)
        Me.btnPesquisar.Name = "btnPesquisar"
        Me.btnPesquisar.Size = New System.Drawing.Size(72, 24)
        Me.btnPesquisar.TabIndex = 1
        Me.btnPesquisar.Text = "Pesquisar"
        '
        'vSRC_CODIGO
        '
        Me.vSRC_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vSRC_CODIGO.Location = New System.Drawing.Point(56, 57)
        Me.vSRC_CODIGO.Name = "vSRC_CODIGO"
        Me.vSRC_CODIGO.Size = New System.Drawing.Size(176, 19)
        Me.vSRC_CODIGO.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(8, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.Text = "Equip.:"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.Sair)
        '
        'Sair
        '
        Me.Sair.Text = "Sair"
        '
        'frmOS_Pesquisar
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.vSRC_CODIGO)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnPesquisar)
        Me.Controls.Add(Me.vOS_TITULO)
        Me.Controls.Add(Me.vOS_CODIGO)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "frmOS_Pesquisar"
        Me.Text = "Pesquisa de OS"
        Me.ResumeLayout(False)

    End Sub

End Class
