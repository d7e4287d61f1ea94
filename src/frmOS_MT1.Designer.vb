<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOS_MT1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code"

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

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOS_MT1))
        Me.OS_MT1_MENU = New System.Windows.Forms.MainMenu
        Me.btn_Sair = New System.Windows.Forms.MenuItem
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.vOS_STATUS = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.vOS_CODIGO = New System.Windows.Forms.TextBox
        Me.dg_MATERIAIS = New System.Windows.Forms.DataGrid
        Me.pnInformar = New System.Windows.Forms.Panel
        Me.btn_OSMT_OK = New System.Windows.Forms.Button
        Me.vOS_MT_Q_R = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.pnInformar.SuspendLayout()
        Me.SuspendLayout()
        '
        'OS_MT1_MENU
        '
        Me.OS_MT1_MENU.MenuItems.Add(Me.btn_Sair)
        '
        'btn_Sair
        '
        Me.btn_Sair.Text = "Sair"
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
        Me.vOS_STATUS.TabIndex = 4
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
        Me.vOS_CODIGO.TabIndex = 7
        '
        'dg_MATERIAIS
        '
        Me.dg_MATERIAIS.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dg_MATERIAIS.Location = New System.Drawing.Point(0, 35)
        Me.dg_MATERIAIS.Name = "dg_MATERIAIS"
        Me.dg_MATERIAIS.Size = New System.Drawing.Size(240, 193)
        Me.dg_MATERIAIS.TabIndex = 8
        '
        'pnInformar
        '
        Me.pnInformar.BackColor = System.Drawing.Color.LightBlue
        Me.pnInformar.Controls.Add(Me.btn_OSMT_OK)
        Me.pnInformar.Controls.Add(Me.vOS_MT_Q_R)
        Me.pnInformar.Controls.Add(Me.Label11)
        Me.pnInformar.Location = New System.Drawing.Point(0, 227)
        Me.pnInformar.Name = "pnInformar"
        Me.pnInformar.Size = New System.Drawing.Size(238, 39)
        Me.pnInformar.Visible = False
        '
        'btn_OSMT_OK
        '
        Me.btn_OSMT_OK.Location = New System.Drawing.Point(185, 9)
        Me.btn_OSMT_OK.Name = "btn_OSMT_OK"
        Me.btn_OSMT_OK.Size = New System.Drawing.Size(45, 21)
        Me.btn_OSMT_OK.TabIndex = 6
        Me.btn_OSMT_OK.Text = "Ok"
        '
        'vOS_MT_Q_R
        '
        Me.vOS_MT_Q_R.Location = New System.Drawing.Point(124, 9)
        Me.vOS_MT_Q_R.Name = "vOS_MT_Q_R"
        Me.vOS_MT_Q_R.Size = New System.Drawing.Size(53, 21)
        Me.vOS_MT_Q_R.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(6, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(112, 20)
        Me.Label11.Text = "Quantidade Real:"
        '
        'frmOS_MT1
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
        Me.Controls.Add(Me.dg_MATERIAIS)
        Me.Menu = Me.OS_MT1_MENU
        Me.Name = "frmOS_MT1"
        Me.Text = "Lista de Materiais"
        Me.pnInformar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private OS_MT1_MENU As System.Windows.Forms.MainMenu
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents vOS_STATUS As System.Windows.Forms.TextBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents vOS_CODIGO As System.Windows.Forms.TextBox
	Friend WithEvents dg_MATERIAIS As System.Windows.Forms.DataGrid
    Private WithEvents btn_Sair As System.Windows.Forms.MenuItem
    Private WithEvents pnInformar As System.Windows.Forms.Panel
    Friend WithEvents btn_OSMT_OK As System.Windows.Forms.Button
    Friend WithEvents vOS_MT_Q_R As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel

#End Region

End Class
