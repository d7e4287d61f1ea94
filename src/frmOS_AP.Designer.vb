Partial Class frmOS_AP
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
    'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		MyBase.Dispose(Disposing)
	End Sub
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
	Friend WithEvents dgApontamentos As System.Windows.Forms.DataGrid
	Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
	Friend WithEvents btnINSERIR_AP As System.Windows.Forms.MenuItem
	Friend WithEvents btnALTERAR_AP As System.Windows.Forms.MenuItem
	Friend WithEvents btnEXCLUIR_AP As System.Windows.Forms.MenuItem
	Friend WithEvents btnSAIR As System.Windows.Forms.MenuItem
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents vFN_CODIGO As System.Windows.Forms.ComboBox
	Friend WithEvents vOS_CODIGO As System.Windows.Forms.ComboBox
	Friend WithEvents vTA_CODIGO As System.Windows.Forms.ComboBox
	Friend WithEvents vOS_DATA As System.Windows.Forms.DateTimePicker
	Friend WithEvents vOS_AP_INI As System.Windows.Forms.DateTimePicker
	Friend WithEvents vOS_AP_FIM As System.Windows.Forms.DateTimePicker
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Friend WithEvents bHora_inicio As System.Windows.Forms.Button
	Friend WithEvents bHora_fim As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOS_AP))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.dgApontamentos = New System.Windows.Forms.DataGrid
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.btnINSERIR_AP = New System.Windows.Forms.MenuItem
        Me.btnALTERAR_AP = New System.Windows.Forms.MenuItem
        Me.btnEXCLUIR_AP = New System.Windows.Forms.MenuItem
        Me.btnSAIR = New System.Windows.Forms.MenuItem
        Me.vFN_CODIGO = New System.Windows.Forms.ComboBox
        Me.vOS_CODIGO = New System.Windows.Forms.ComboBox
        Me.vTA_CODIGO = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.vOS_DATA = New System.Windows.Forms.DateTimePicker
        Me.vOS_AP_INI = New System.Windows.Forms.DateTimePicker
        Me.vOS_AP_FIM = New System.Windows.Forms.DateTimePicker
        Me.bHora_inicio = New System.Windows.Forms.Button
        Me.bHora_fim = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(4, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 16)
        Me.Label1.Text = "Data"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(72, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.Text = "Início"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(154, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.Text = "Término"
        '
        'dgApontamentos
        '
        Me.dgApontamentos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgApontamentos.Location = New System.Drawing.Point(0, 121)
        Me.dgApontamentos.Name = "dgApontamentos"
        Me.dgApontamentos.Size = New System.Drawing.Size(240, 110)
        Me.dgApontamentos.TabIndex = 12
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 228)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 40)
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.btnINSERIR_AP)
        Me.MainMenu1.MenuItems.Add(Me.btnALTERAR_AP)
        Me.MainMenu1.MenuItems.Add(Me.btnEXCLUIR_AP)
        Me.MainMenu1.MenuItems.Add(Me.btnSAIR)
        '
        'btnINSERIR_AP
        '
        Me.btnINSERIR_AP.Text = "Inserir"
        '
        'btnALTERAR_AP
        '
        Me.btnALTERAR_AP.Enabled = False
        Me.btnALTERAR_AP.Text = "Alterar"
        '
        'btnEXCLUIR_AP
        '
        Me.btnEXCLUIR_AP.Enabled = False
        Me.btnEXCLUIR_AP.Text = "Excluir"
        '
        'btnSAIR
        '
        Me.btnSAIR.Text = "Sair"
        '
        'vFN_CODIGO
        '
        Me.vFN_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vFN_CODIGO.Location = New System.Drawing.Point(24, 8)
        Me.vFN_CODIGO.Name = "vFN_CODIGO"
        Me.vFN_CODIGO.Size = New System.Drawing.Size(208, 20)
        Me.vFN_CODIGO.TabIndex = 10
        '
        'vOS_CODIGO
        '
        Me.vOS_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_CODIGO.Location = New System.Drawing.Point(24, 31)
        Me.vOS_CODIGO.Name = "vOS_CODIGO"
        Me.vOS_CODIGO.Size = New System.Drawing.Size(208, 20)
        Me.vOS_CODIGO.TabIndex = 9
        '
        'vTA_CODIGO
        '
        Me.vTA_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vTA_CODIGO.Location = New System.Drawing.Point(24, 54)
        Me.vTA_CODIGO.Name = "vTA_CODIGO"
        Me.vTA_CODIGO.Size = New System.Drawing.Size(208, 20)
        Me.vTA_CODIGO.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(0, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 16)
        Me.Label4.Text = "Func."
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(0, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 16)
        Me.Label5.Text = "OS"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(0, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 16)
        Me.Label6.Text = "TA"
        '
        'vOS_DATA
        '
        Me.vOS_DATA.CustomFormat = "dd/MM/yy"
        Me.vOS_DATA.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_DATA.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.vOS_DATA.Location = New System.Drawing.Point(4, 95)
        Me.vOS_DATA.MaxDate = New Date(9990, 12, 31, 0, 0, 0, 0)
        Me.vOS_DATA.Name = "vOS_DATA"
        Me.vOS_DATA.Size = New System.Drawing.Size(62, 20)
        Me.vOS_DATA.TabIndex = 4
        Me.vOS_DATA.Value = New Date(2006, 12, 1, 0, 0, 0, 0)
        '
        'vOS_AP_INI
        '
        Me.vOS_AP_INI.CustomFormat = "HH:mm"
        Me.vOS_AP_INI.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_AP_INI.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.vOS_AP_INI.Location = New System.Drawing.Point(72, 95)
        Me.vOS_AP_INI.MaxDate = New Date(9990, 12, 31, 0, 0, 0, 0)
        Me.vOS_AP_INI.Name = "vOS_AP_INI"
        Me.vOS_AP_INI.ShowUpDown = True
        Me.vOS_AP_INI.Size = New System.Drawing.Size(64, 20)
        Me.vOS_AP_INI.TabIndex = 3
        Me.vOS_AP_INI.Value = New Date(2005, 5, 11, 10, 42, 34, 593)
        '
        'vOS_AP_FIM
        '
        Me.vOS_AP_FIM.CustomFormat = "HH:mm"
        Me.vOS_AP_FIM.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_AP_FIM.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.vOS_AP_FIM.Location = New System.Drawing.Point(154, 95)
        Me.vOS_AP_FIM.MaxDate = New Date(9990, 12, 31, 0, 0, 0, 0)
        Me.vOS_AP_FIM.Name = "vOS_AP_FIM"
        Me.vOS_AP_FIM.ShowUpDown = True
        Me.vOS_AP_FIM.Size = New System.Drawing.Size(64, 20)
        Me.vOS_AP_FIM.TabIndex = 2
        Me.vOS_AP_FIM.Value = New Date(2005, 5, 11, 10, 42, 0, 0)
        '
        'bHora_inicio
        '
        Me.bHora_inicio.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.bHora_inicio.Location = New System.Drawing.Point(136, 95)
        Me.bHora_inicio.Name = "bHora_inicio"
        Me.bHora_inicio.Size = New System.Drawing.Size(12, 20)
        Me.bHora_inicio.TabIndex = 1
        '
        'bHora_fim
        '
        Me.bHora_fim.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.bHora_fim.Location = New System.Drawing.Point(218, 95)
        Me.bHora_fim.Name = "bHora_fim"
        Me.bHora_fim.Size = New System.Drawing.Size(12, 20)
        Me.bHora_fim.TabIndex = 0
        '
        'frmOS_AP
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.bHora_fim)
        Me.Controls.Add(Me.bHora_inicio)
        Me.Controls.Add(Me.vOS_AP_FIM)
        Me.Controls.Add(Me.vOS_AP_INI)
        Me.Controls.Add(Me.vOS_DATA)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.vTA_CODIGO)
        Me.Controls.Add(Me.vOS_CODIGO)
        Me.Controls.Add(Me.vFN_CODIGO)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.dgApontamentos)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmOS_AP"
        Me.Text = "Apropriações"
        Me.ResumeLayout(False)

    End Sub 
#End Region
End Class
