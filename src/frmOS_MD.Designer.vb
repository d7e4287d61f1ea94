Partial Class frmOS_MD
#Region " Windows Form Designer generated code "

    '**********************************************************************************************
    '* Descrição : Formulário para inclusão das medições
    '**********************************************************************************************
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents vOS_CODIGO As System.Windows.Forms.ComboBox
    Friend WithEvents dgMedicoes As System.Windows.Forms.DataGrid
    Friend WithEvents pnInformar As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents vMD_VALOR_INF As System.Windows.Forms.TextBox
    Friend WithEvents vMD_PROVIDENCIA_INF As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbFiltrar As System.Windows.Forms.ComboBox
    Friend WithEvents btn_SS As System.Windows.Forms.Button
    Friend WithEvents vMD_PONTO_INF As System.Windows.Forms.TextBox
    Friend WithEvents vMD_STATUS_INF_NOK As System.Windows.Forms.RadioButton
    Friend WithEvents vMD_STATUS_INF_OK As System.Windows.Forms.RadioButton
    Friend WithEvents vMD_REFER_INF As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOS_MD))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.vOS_CODIGO = New System.Windows.Forms.ComboBox
        Me.dgMedicoes = New System.Windows.Forms.DataGrid
        Me.pnInformar = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.vMD_REFER_INF = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.vMD_STATUS_INF_NOK = New System.Windows.Forms.RadioButton
        Me.vMD_STATUS_INF_OK = New System.Windows.Forms.RadioButton
        Me.vMD_PONTO_INF = New System.Windows.Forms.TextBox
        Me.btn_SS = New System.Windows.Forms.Button
        Me.vMD_PROVIDENCIA_INF = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.vMD_VALOR_INF = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmbFiltrar = New System.Windows.Forms.ComboBox
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.pnInformar.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 228)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 40)
        '
        'vOS_CODIGO
        '
        Me.vOS_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_CODIGO.Location = New System.Drawing.Point(4, 36)
        Me.vOS_CODIGO.Name = "vOS_CODIGO"
        Me.vOS_CODIGO.Size = New System.Drawing.Size(232, 20)
        Me.vOS_CODIGO.TabIndex = 3
        '
        'dgMedicoes
        '
        Me.dgMedicoes.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgMedicoes.Location = New System.Drawing.Point(0, 225)
        Me.dgMedicoes.Name = "dgMedicoes"
        Me.dgMedicoes.Size = New System.Drawing.Size(240, 167)
        Me.dgMedicoes.TabIndex = 0
        '
        'pnInformar
        '
        Me.pnInformar.BackColor = System.Drawing.Color.LightBlue
        Me.pnInformar.Controls.Add(Me.Button1)
        Me.pnInformar.Controls.Add(Me.vMD_REFER_INF)
        Me.pnInformar.Controls.Add(Me.Label5)
        Me.pnInformar.Controls.Add(Me.vMD_STATUS_INF_NOK)
        Me.pnInformar.Controls.Add(Me.vMD_STATUS_INF_OK)
        Me.pnInformar.Controls.Add(Me.vMD_PONTO_INF)
        Me.pnInformar.Controls.Add(Me.btn_SS)
        Me.pnInformar.Controls.Add(Me.vMD_PROVIDENCIA_INF)
        Me.pnInformar.Controls.Add(Me.Label9)
        Me.pnInformar.Controls.Add(Me.Label10)
        Me.pnInformar.Controls.Add(Me.vMD_VALOR_INF)
        Me.pnInformar.Controls.Add(Me.Label11)
        Me.pnInformar.Location = New System.Drawing.Point(0, 60)
        Me.pnInformar.Name = "pnInformar"
        Me.pnInformar.Size = New System.Drawing.Size(240, 167)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(191, 99)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(40, 21)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "Ok"
        '
        'vMD_REFER_INF
        '
        Me.vMD_REFER_INF.Location = New System.Drawing.Point(75, 51)
        Me.vMD_REFER_INF.MaxLength = 40
        Me.vMD_REFER_INF.Name = "vMD_REFER_INF"
        Me.vMD_REFER_INF.ReadOnly = True
        Me.vMD_REFER_INF.Size = New System.Drawing.Size(156, 21)
        Me.vMD_REFER_INF.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(3, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.Text = "Referência"
        '
        'vMD_STATUS_INF_NOK
        '
        Me.vMD_STATUS_INF_NOK.Checked = True
        Me.vMD_STATUS_INF_NOK.Location = New System.Drawing.Point(161, 75)
        Me.vMD_STATUS_INF_NOK.Name = "vMD_STATUS_INF_NOK"
        Me.vMD_STATUS_INF_NOK.Size = New System.Drawing.Size(70, 20)
        Me.vMD_STATUS_INF_NOK.TabIndex = 12
        Me.vMD_STATUS_INF_NOK.Text = "Não OK"
        '
        'vMD_STATUS_INF_OK
        '
        Me.vMD_STATUS_INF_OK.Location = New System.Drawing.Point(115, 75)
        Me.vMD_STATUS_INF_OK.Name = "vMD_STATUS_INF_OK"
        Me.vMD_STATUS_INF_OK.Size = New System.Drawing.Size(40, 20)
        Me.vMD_STATUS_INF_OK.TabIndex = 11
        Me.vMD_STATUS_INF_OK.TabStop = False
        Me.vMD_STATUS_INF_OK.Text = "OK"
        '
        'vMD_PONTO_INF
        '
        Me.vMD_PONTO_INF.Location = New System.Drawing.Point(4, 3)
        Me.vMD_PONTO_INF.Multiline = True
        Me.vMD_PONTO_INF.Name = "vMD_PONTO_INF"
        Me.vMD_PONTO_INF.ReadOnly = True
        Me.vMD_PONTO_INF.Size = New System.Drawing.Size(228, 46)
        Me.vMD_PONTO_INF.TabIndex = 10
        '
        'btn_SS
        '
        Me.btn_SS.Location = New System.Drawing.Point(6, 133)
        Me.btn_SS.Name = "btn_SS"
        Me.btn_SS.Size = New System.Drawing.Size(228, 19)
        Me.btn_SS.TabIndex = 6
        Me.btn_SS.Text = "Gerar Solicitação de Serviço"
        '
        'vMD_PROVIDENCIA_INF
        '
        Me.vMD_PROVIDENCIA_INF.Location = New System.Drawing.Point(76, 99)
        Me.vMD_PROVIDENCIA_INF.MaxLength = 40
        Me.vMD_PROVIDENCIA_INF.Name = "vMD_PROVIDENCIA_INF"
        Me.vMD_PROVIDENCIA_INF.Size = New System.Drawing.Size(113, 21)
        Me.vMD_PROVIDENCIA_INF.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(4, 102)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 16)
        Me.Label9.Text = "Providência"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(89, 79)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 16)
        Me.Label10.Text = "Sit."
        '
        'vMD_VALOR_INF
        '
        Me.vMD_VALOR_INF.Location = New System.Drawing.Point(30, 74)
        Me.vMD_VALOR_INF.Name = "vMD_VALOR_INF"
        Me.vMD_VALOR_INF.Size = New System.Drawing.Size(53, 21)
        Me.vMD_VALOR_INF.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(4, 79)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 16)
        Me.Label11.Text = "Val"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label12.Location = New System.Drawing.Point(8, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 20)
        Me.Label12.Text = "Filtrar por:"
        '
        'cmbFiltrar
        '
        Me.cmbFiltrar.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.cmbFiltrar.Items.Add("Ordens de Serviço")
        Me.cmbFiltrar.Items.Add("Localizações")
        Me.cmbFiltrar.Items.Add("Equipamentos")
        Me.cmbFiltrar.Location = New System.Drawing.Point(76, 8)
        Me.cmbFiltrar.Name = "cmbFiltrar"
        Me.cmbFiltrar.Size = New System.Drawing.Size(160, 20)
        Me.cmbFiltrar.TabIndex = 0
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.MenuItem1)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Sair"
        '
        'frmOS_MD
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmbFiltrar)
        Me.Controls.Add(Me.dgMedicoes)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.vOS_CODIGO)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.pnInformar)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmOS_MD"
        Me.Text = "Medições"
        Me.pnInformar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
