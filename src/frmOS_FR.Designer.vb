<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOS_FR
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private OS_FR_MENU As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOS_FR))
        Me.OS_FR_MENU = New System.Windows.Forms.MainMenu
        Me.sair = New System.Windows.Forms.MenuItem
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.vOS_STATUS = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.vOS_CODIGO = New System.Windows.Forms.TextBox
        Me.dg_FERRAMENTAS = New System.Windows.Forms.DataGrid
        Me.btn_OSFR_OK = New System.Windows.Forms.Button
        Me.pnInformar = New System.Windows.Forms.Panel
        Me.vOS_FR_Q_R = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.pnInformar.SuspendLayout()
        Me.SuspendLayout()
        '
        'OS_FR_MENU
        '
        Me.OS_FR_MENU.MenuItems.Add(Me.sair)
        '
        'sair
        '
        Me.sair.Text = "Sair"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 226)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 40)
        '
        'vOS_STATUS
        '
        Me.vOS_STATUS.Enabled = False
        Me.vOS_STATUS.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_STATUS.Location = New System.Drawing.Point(128, 6)
        Me.vOS_STATUS.Name = "vOS_STATUS"
        Me.vOS_STATUS.Size = New System.Drawing.Size(104, 19)
        Me.vOS_STATUS.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(8, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 19)
        Me.Label1.Text = "OS"
        '
        'vOS_CODIGO
        '
        Me.vOS_CODIGO.Enabled = False
        Me.vOS_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_CODIGO.Location = New System.Drawing.Point(40, 6)
        Me.vOS_CODIGO.Name = "vOS_CODIGO"
        Me.vOS_CODIGO.Size = New System.Drawing.Size(80, 19)
        Me.vOS_CODIGO.TabIndex = 12
        '
        'dg_FERRAMENTAS
        '
        Me.dg_FERRAMENTAS.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dg_FERRAMENTAS.Location = New System.Drawing.Point(0, 35)
        Me.dg_FERRAMENTAS.Name = "dg_FERRAMENTAS"
        Me.dg_FERRAMENTAS.Size = New System.Drawing.Size(240, 193)
        Me.dg_FERRAMENTAS.TabIndex = 13
        '
        'btn_OSFR_OK
        '
        Me.btn_OSFR_OK.Location = New System.Drawing.Point(185, 9)
        Me.btn_OSFR_OK.Name = "btn_OSFR_OK"
        Me.btn_OSFR_OK.Size = New System.Drawing.Size(45, 21)
        Me.btn_OSFR_OK.TabIndex = 6
        Me.btn_OSFR_OK.Text = "Ok"
        '
        'pnInformar
        '
        Me.pnInformar.BackColor = System.Drawing.Color.LightBlue
        Me.pnInformar.Controls.Add(Me.btn_OSFR_OK)
        Me.pnInformar.Controls.Add(Me.vOS_FR_Q_R)
        Me.pnInformar.Controls.Add(Me.Label11)
        Me.pnInformar.Location = New System.Drawing.Point(1, 227)
        Me.pnInformar.Name = "pnInformar"
        Me.pnInformar.Size = New System.Drawing.Size(238, 39)
        Me.pnInformar.Visible = False
        '
        'vOS_FR_Q_R
        '
        Me.vOS_FR_Q_R.Location = New System.Drawing.Point(124, 9)
        Me.vOS_FR_Q_R.Name = "vOS_FR_Q_R"
        Me.vOS_FR_Q_R.Size = New System.Drawing.Size(53, 21)
        Me.vOS_FR_Q_R.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(6, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(112, 20)
        Me.Label11.Text = "Quantidade Real:"
        '
        'frmOS_FR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnInformar)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.vOS_STATUS)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.vOS_CODIGO)
        Me.Controls.Add(Me.dg_FERRAMENTAS)
        Me.Menu = Me.OS_FR_MENU
        Me.Name = "frmOS_FR"
        Me.Text = "Lista de Ferramentas"
        Me.pnInformar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents vOS_STATUS As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents vOS_CODIGO As System.Windows.Forms.TextBox
    Friend WithEvents dg_FERRAMENTAS As System.Windows.Forms.DataGrid
    Private WithEvents sair As System.Windows.Forms.MenuItem
    Friend WithEvents btn_OSFR_OK As System.Windows.Forms.Button
    Private WithEvents pnInformar As System.Windows.Forms.Panel
    Friend WithEvents vOS_FR_Q_R As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
End Class
