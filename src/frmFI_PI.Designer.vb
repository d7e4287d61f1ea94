Partial Public Class frmFI_PI
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents btnSair As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents vFI_CODIGO As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents dgPontos As System.Windows.Forms.DataGrid
    Friend WithEvents Menu_ListFI As System.Windows.Forms.MainMenu
    Friend WithEvents ctmMenu_ListFI As System.Windows.Forms.ContextMenu
    Friend WithEvents btnPopValores As System.Windows.Forms.MenuItem
    Friend WithEvents btnPopProvidencias As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFI_PI))
        Me.Menu_ListFI = New System.Windows.Forms.MainMenu
        Me.btnSair = New System.Windows.Forms.MenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.vFI_CODIGO = New System.Windows.Forms.TextBox
        Me.dgPontos = New System.Windows.Forms.DataGrid
        Me.ctmMenu_ListFI = New System.Windows.Forms.ContextMenu
        Me.btnPopValores = New System.Windows.Forms.MenuItem
        Me.btnPopProvidencias = New System.Windows.Forms.MenuItem
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'Menu_ListFI
        '
        Me.Menu_ListFI.MenuItems.Add(Me.btnSair)
        '
        'btnSair
        '
        Me.btnSair.Text = "Sair"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 20)
        Me.Label1.Text = "FI"
        '
        'vFI_CODIGO
        '
        Me.vFI_CODIGO.Enabled = False
        Me.vFI_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vFI_CODIGO.Location = New System.Drawing.Point(45, 8)
        Me.vFI_CODIGO.Name = "vFI_CODIGO"
        Me.vFI_CODIGO.Size = New System.Drawing.Size(192, 19)
        Me.vFI_CODIGO.TabIndex = 2
        '
        'dgPontos
        '
        Me.dgPontos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgPontos.ContextMenu = Me.ctmMenu_ListFI
        Me.dgPontos.Location = New System.Drawing.Point(0, 33)
        Me.dgPontos.Name = "dgPontos"
        Me.dgPontos.Size = New System.Drawing.Size(240, 195)
        Me.dgPontos.TabIndex = 1
        '
        'ctmMenu_ListFI
        '
        Me.ctmMenu_ListFI.MenuItems.Add(Me.btnPopValores)
        Me.ctmMenu_ListFI.MenuItems.Add(Me.btnPopProvidencias)
        '
        'btnPopValores
        '
        Me.btnPopValores.Text = "Informar Valores"
        '
        'btnPopProvidencias
        '
        Me.btnPopProvidencias.Text = "Informar Providências"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 228)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 40)
        '
        'frmFI_PI
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.dgPontos)
        Me.Controls.Add(Me.vFI_CODIGO)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Menu = Me.Menu_ListFI
        Me.MinimizeBox = False
        Me.Name = "frmFI_PI"
        Me.Text = "Pontos de Inspeção"
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
