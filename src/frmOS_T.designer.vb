<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOS_T
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form Designer support
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOS_T))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.dgTarefas = New System.Windows.Forms.DataGrid
        Me.Menu_OS_T = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.pnlEditar = New System.Windows.Forms.Panel
        Me.vTR_DURACAO = New System.Windows.Forms.TextBox
        Me.vTR_OK = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.vTR_TITULO = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.vTR_NUM = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.vOS_STATUS = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.vOS_CODIGO = New System.Windows.Forms.TextBox
        Me.pnlEditar.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 228)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 40)
        '
        'dgTarefas
        '
        Me.dgTarefas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgTarefas.Location = New System.Drawing.Point(0, 35)
        Me.dgTarefas.Name = "dgTarefas"
        Me.dgTarefas.Size = New System.Drawing.Size(240, 193)
        Me.dgTarefas.TabIndex = 4
        '
        'Menu_OS_T
        '
        Me.Menu_OS_T.MenuItems.Add(Me.MenuItem1)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Sair"
        '
        'pnlEditar
        '
        Me.pnlEditar.BackColor = System.Drawing.Color.LightBlue
        Me.pnlEditar.Controls.Add(Me.vTR_DURACAO)
        Me.pnlEditar.Controls.Add(Me.vTR_OK)
        Me.pnlEditar.Controls.Add(Me.Label4)
        Me.pnlEditar.Controls.Add(Me.vTR_TITULO)
        Me.pnlEditar.Controls.Add(Me.Label3)
        Me.pnlEditar.Controls.Add(Me.vTR_NUM)
        Me.pnlEditar.Controls.Add(Me.Label2)
        Me.pnlEditar.Location = New System.Drawing.Point(0, 40)
        Me.pnlEditar.Name = "pnlEditar"
        Me.pnlEditar.Size = New System.Drawing.Size(240, 188)
        Me.pnlEditar.Visible = False
        '
        'vTR_DURACAO
        '
        Me.vTR_DURACAO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vTR_DURACAO.Location = New System.Drawing.Point(60, 104)
        Me.vTR_DURACAO.MaxLength = 4
        Me.vTR_DURACAO.Name = "vTR_DURACAO"
        Me.vTR_DURACAO.Size = New System.Drawing.Size(48, 19)
        Me.vTR_DURACAO.TabIndex = 0
        '
        'vTR_OK
        '
        Me.vTR_OK.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vTR_OK.Location = New System.Drawing.Point(8, 129)
        Me.vTR_OK.Name = "vTR_OK"
        Me.vTR_OK.Size = New System.Drawing.Size(112, 20)
        Me.vTR_OK.TabIndex = 1
        Me.vTR_OK.Text = "Tarefa Executada"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(8, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 20)
        Me.Label4.Text = "Duração:"
        '
        'vTR_TITULO
        '
        Me.vTR_TITULO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vTR_TITULO.Location = New System.Drawing.Point(60, 36)
        Me.vTR_TITULO.Multiline = True
        Me.vTR_TITULO.Name = "vTR_TITULO"
        Me.vTR_TITULO.Size = New System.Drawing.Size(168, 60)
        Me.vTR_TITULO.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(8, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.Text = "Título:"
        '
        'vTR_NUM
        '
        Me.vTR_NUM.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vTR_NUM.Location = New System.Drawing.Point(60, 11)
        Me.vTR_NUM.Name = "vTR_NUM"
        Me.vTR_NUM.Size = New System.Drawing.Size(48, 19)
        Me.vTR_NUM.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(8, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.Text = "Número:"
        '
        'vOS_STATUS
        '
        Me.vOS_STATUS.Enabled = False
        Me.vOS_STATUS.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_STATUS.Location = New System.Drawing.Point(128, 6)
        Me.vOS_STATUS.Name = "vOS_STATUS"
        Me.vOS_STATUS.Size = New System.Drawing.Size(104, 19)
        Me.vOS_STATUS.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(8, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 19)
        Me.Label1.Text = "OS"
        '
        'vOS_CODIGO
        '
        Me.vOS_CODIGO.Enabled = False
        Me.vOS_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_CODIGO.Location = New System.Drawing.Point(40, 6)
        Me.vOS_CODIGO.Name = "vOS_CODIGO"
        Me.vOS_CODIGO.Size = New System.Drawing.Size(80, 19)
        Me.vOS_CODIGO.TabIndex = 10
        '
        'frmOS_T
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.vOS_STATUS)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.vOS_CODIGO)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.dgTarefas)
        Me.Controls.Add(Me.pnlEditar)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Menu = Me.Menu_OS_T
        Me.MinimizeBox = False
        Me.Name = "frmOS_T"
        Me.Text = "Tarefas"
        Me.pnlEditar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents dgTarefas As System.Windows.Forms.DataGrid
    Private WithEvents Menu_OS_T As System.Windows.Forms.MainMenu
    Friend WithEvents pnlEditar As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents vTR_NUM As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents vTR_TITULO As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents vTR_OK As System.Windows.Forms.CheckBox
    Friend WithEvents vOS_STATUS As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents vOS_CODIGO As System.Windows.Forms.TextBox
    Private WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents vTR_DURACAO As System.Windows.Forms.TextBox
End Class
