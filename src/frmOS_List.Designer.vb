<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOS_List
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btn_SAIR As System.Windows.Forms.MenuItem

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents Menu_ListOS As System.Windows.Forms.MainMenu
    Friend WithEvents dgLista_OS As System.Windows.Forms.DataGrid
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOS_List))
    Me.PictureBox1 = New System.Windows.Forms.PictureBox
    Me.Menu_ListOS = New System.Windows.Forms.MainMenu
    Me.btn_ACAO = New System.Windows.Forms.MenuItem
    Me.btn_MEDICOES = New System.Windows.Forms.MenuItem
    Me.btn_APROPRIACAO = New System.Windows.Forms.MenuItem
    Me.btn_MATERIAIS = New System.Windows.Forms.MenuItem
    Me.btn_PESQUISAR = New System.Windows.Forms.MenuItem
    Me.btn_SAIR = New System.Windows.Forms.MenuItem
    Me.dgLista_OS = New System.Windows.Forms.DataGrid
    Me.SuspendLayout()
    '
    'PictureBox1
    '
    Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
    Me.PictureBox1.Location = New System.Drawing.Point(0, 228)
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.Size = New System.Drawing.Size(240, 40)
    '
    'Menu_ListOS
    '
    Me.Menu_ListOS.MenuItems.Add(Me.btn_ACAO)
    Me.Menu_ListOS.MenuItems.Add(Me.btn_PESQUISAR)
    Me.Menu_ListOS.MenuItems.Add(Me.btn_SAIR)
    '
    'btn_ACAO
    '
    Me.btn_ACAO.MenuItems.Add(Me.btn_MEDICOES)
    Me.btn_ACAO.MenuItems.Add(Me.btn_APROPRIACAO)
    Me.btn_ACAO.MenuItems.Add(Me.btn_MATERIAIS)
    Me.btn_ACAO.Text = "Ação"
    '
    'btn_MEDICOES
    '
    Me.btn_MEDICOES.Text = "Medições"
    '
    'btn_APROPRIACAO
    '
    Me.btn_APROPRIACAO.Text = "Apropriação de Horas"
    '
    'btn_MATERIAIS
    '
    Me.btn_MATERIAIS.Text = "Materiais"
    '
    'btn_PESQUISAR
    '
    Me.btn_PESQUISAR.Text = "Pesquisar"
    '
    'btn_SAIR
    '
    Me.btn_SAIR.Text = "Sair"
    '
    'dgLista_OS
    '
    Me.dgLista_OS.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.dgLista_OS.Enabled = False
    Me.dgLista_OS.Location = New System.Drawing.Point(0, 0)
    Me.dgLista_OS.Name = "dgLista_OS"
    Me.dgLista_OS.Size = New System.Drawing.Size(240, 229)
    Me.dgLista_OS.TabIndex = 0
    '
    'frmOS_List
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
    Me.ClientSize = New System.Drawing.Size(240, 268)
    Me.ControlBox = False
    Me.Controls.Add(Me.dgLista_OS)
    Me.Controls.Add(Me.PictureBox1)
    Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
    Me.Menu = Me.Menu_ListOS
    Me.MinimizeBox = False
    Me.Name = "frmOS_List"
    Me.Text = "Ordens de Serviços"
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents btn_ACAO As System.Windows.Forms.MenuItem
  Friend WithEvents btn_APROPRIACAO As System.Windows.Forms.MenuItem
  Friend WithEvents btn_MEDICOES As System.Windows.Forms.MenuItem
  Friend WithEvents btn_MATERIAIS As System.Windows.Forms.MenuItem
  Friend WithEvents btn_PESQUISAR As System.Windows.Forms.MenuItem
End Class
