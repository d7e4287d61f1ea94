Partial Public Class frmOS_MP
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents vOS_CODIGO As System.Windows.Forms.TextBox
    Friend WithEvents vOS_STATUS As System.Windows.Forms.TextBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents Sair As System.Windows.Forms.MenuItem
    Friend WithEvents dgMaquinas As System.Windows.Forms.DataGrid
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOS_MP))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.vOS_CODIGO = New System.Windows.Forms.TextBox
        Me.dgMaquinas = New System.Windows.Forms.DataGrid
        Me.vOS_STATUS = New System.Windows.Forms.TextBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.Sair = New System.Windows.Forms.MenuItem
        Me.SuspendLayout()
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
        Me.Label1.Size = New System.Drawing.Size(24, 19)
        Me.Label1.Text = "OS"
        '
        'vOS_CODIGO
        '
        Me.vOS_CODIGO.Enabled = False
        Me.vOS_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_CODIGO.Location = New System.Drawing.Point(40, 8)
        Me.vOS_CODIGO.Name = "vOS_CODIGO"
        Me.vOS_CODIGO.Size = New System.Drawing.Size(80, 19)
        Me.vOS_CODIGO.TabIndex = 3
        '
        'dgMaquinas
        '
        Me.dgMaquinas.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgMaquinas.Location = New System.Drawing.Point(0, 35)
        Me.dgMaquinas.Name = "dgMaquinas"
        Me.dgMaquinas.Size = New System.Drawing.Size(240, 193)
        Me.dgMaquinas.TabIndex = 1
        '
        'vOS_STATUS
        '
        Me.vOS_STATUS.Enabled = False
        Me.vOS_STATUS.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_STATUS.Location = New System.Drawing.Point(128, 8)
        Me.vOS_STATUS.Name = "vOS_STATUS"
        Me.vOS_STATUS.Size = New System.Drawing.Size(104, 19)
        Me.vOS_STATUS.TabIndex = 0
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.Sair)
        '
        'Sair
        '
        Me.Sair.Text = "Sair"
        '
        'frmOS_MP
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.vOS_STATUS)
        Me.Controls.Add(Me.dgMaquinas)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.vOS_CODIGO)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "frmOS_MP"
        Me.Text = "Lista de Máquinas Pesadas"
        Me.ResumeLayout(False)

    End Sub

End Class
