Partial Class frmNReal
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'OBSERVAÇÃO: o código a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents vOS_TITULO As System.Windows.Forms.TextBox
    Friend WithEvents vOS_STATUS As System.Windows.Forms.TextBox
    Friend WithEvents vOS_CODIGO As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents vLOC_TITULO As System.Windows.Forms.TextBox
    Public WithEvents Menu_ListOS As System.Windows.Forms.MainMenu
    Friend WithEvents btn_ACAO As System.Windows.Forms.MenuItem
    Friend WithEvents btn_SAIR As System.Windows.Forms.MenuItem
    Public WithEvents vMN_CODIGO As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNReal))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.vOS_TITULO = New System.Windows.Forms.TextBox
        Me.vOS_STATUS = New System.Windows.Forms.TextBox
        Me.vOS_CODIGO = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.vMN_CODIGO = New System.Windows.Forms.ComboBox
        Me.vLOC_TITULO = New System.Windows.Forms.TextBox
        Me.Menu_ListOS = New System.Windows.Forms.MainMenu
        Me.btn_SAIR = New System.Windows.Forms.MenuItem
        Me.btn_ACAO = New System.Windows.Forms.MenuItem
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 228)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 40)
        '
        'vOS_TITULO
        '
        Me.vOS_TITULO.Enabled = False
        Me.vOS_TITULO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_TITULO.Location = New System.Drawing.Point(8, 35)
        Me.vOS_TITULO.Multiline = True
        Me.vOS_TITULO.Name = "vOS_TITULO"
        Me.vOS_TITULO.Size = New System.Drawing.Size(224, 40)
        Me.vOS_TITULO.TabIndex = 7
        '
        'vOS_STATUS
        '
        Me.vOS_STATUS.Enabled = False
        Me.vOS_STATUS.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_STATUS.Location = New System.Drawing.Point(128, 7)
        Me.vOS_STATUS.Name = "vOS_STATUS"
        Me.vOS_STATUS.Size = New System.Drawing.Size(104, 19)
        Me.vOS_STATUS.TabIndex = 8
        '
        'vOS_CODIGO
        '
        Me.vOS_CODIGO.Enabled = False
        Me.vOS_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_CODIGO.Location = New System.Drawing.Point(34, 7)
        Me.vOS_CODIGO.Name = "vOS_CODIGO"
        Me.vOS_CODIGO.Size = New System.Drawing.Size(88, 19)
        Me.vOS_CODIGO.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(8, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 19)
        Me.Label1.Text = "OS"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(8, 142)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.Text = "Motivo"
        '
        'vMN_CODIGO
        '
        Me.vMN_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vMN_CODIGO.Location = New System.Drawing.Point(48, 140)
        Me.vMN_CODIGO.Name = "vMN_CODIGO"
        Me.vMN_CODIGO.Size = New System.Drawing.Size(184, 20)
        Me.vMN_CODIGO.TabIndex = 1
        '
        'vLOC_TITULO
        '
        Me.vLOC_TITULO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vLOC_TITULO.Location = New System.Drawing.Point(8, 80)
        Me.vLOC_TITULO.Multiline = True
        Me.vLOC_TITULO.Name = "vLOC_TITULO"
        Me.vLOC_TITULO.ReadOnly = True
        Me.vLOC_TITULO.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.vLOC_TITULO.Size = New System.Drawing.Size(224, 56)
        Me.vLOC_TITULO.TabIndex = 0
        '
        'Menu_ListOS
        '
        Me.Menu_ListOS.MenuItems.Add(Me.btn_SAIR)
        Me.Menu_ListOS.MenuItems.Add(Me.btn_ACAO)
        '
        'btn_SAIR
        '
        Me.btn_SAIR.Text = "Sair"
        '
        'btn_ACAO
        '
        Me.btn_ACAO.Text = "Informar"
        '
        'frmNReal
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.vLOC_TITULO)
        Me.Controls.Add(Me.vMN_CODIGO)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.vOS_TITULO)
        Me.Controls.Add(Me.vOS_STATUS)
        Me.Controls.Add(Me.vOS_CODIGO)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Menu = Me.Menu_ListOS
        Me.MinimizeBox = False
        Me.Name = "frmNReal"
        Me.Text = "Informar não Realização"
        Me.ResumeLayout(False)

    End Sub

End Class
