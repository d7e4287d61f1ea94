Partial Class frmOS_MT
    Inherits System.Windows.Forms.Form
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents btnINSERIR_MT As System.Windows.Forms.MenuItem
    Friend WithEvents btnALTERAR_MT As System.Windows.Forms.MenuItem
    Friend WithEvents btnEXCLUIR_MT As System.Windows.Forms.MenuItem
    Friend WithEvents btnSAIR As System.Windows.Forms.MenuItem
    Friend WithEvents vMT_CODIGO As System.Windows.Forms.ComboBox
    Friend WithEvents vOS_CODIGO As System.Windows.Forms.ComboBox
    Friend WithEvents vOS_MT_Q_R As System.Windows.Forms.TextBox
    Friend WithEvents vOS_MT_REQ As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dgApontamentos As System.Windows.Forms.DataGrid
    Friend WithEvents vOS_MT_DT_R As System.Windows.Forms.DateTimePicker

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOS_MT))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.btnINSERIR_MT = New System.Windows.Forms.MenuItem
        Me.btnALTERAR_MT = New System.Windows.Forms.MenuItem
        Me.btnEXCLUIR_MT = New System.Windows.Forms.MenuItem
        Me.btnSAIR = New System.Windows.Forms.MenuItem
        Me.dgApontamentos = New System.Windows.Forms.DataGrid
        Me.vMT_CODIGO = New System.Windows.Forms.ComboBox
        Me.vOS_CODIGO = New System.Windows.Forms.ComboBox
        Me.vOS_MT_Q_R = New System.Windows.Forms.TextBox
        Me.vOS_MT_REQ = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.vOS_MT_DT_R = New System.Windows.Forms.DateTimePicker
        Me.SuspendLayout()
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
        Me.MainMenu1.MenuItems.Add(Me.btnINSERIR_MT)
        Me.MainMenu1.MenuItems.Add(Me.btnALTERAR_MT)
        Me.MainMenu1.MenuItems.Add(Me.btnEXCLUIR_MT)
        Me.MainMenu1.MenuItems.Add(Me.btnSAIR)
        '
        'btnINSERIR_MT
        '
        Me.btnINSERIR_MT.Text = "Inserir"
        '
        'btnALTERAR_MT
        '
        Me.btnALTERAR_MT.Enabled = False
        Me.btnALTERAR_MT.Text = "Alterar"
        '
        'btnEXCLUIR_MT
        '
        Me.btnEXCLUIR_MT.Enabled = False
        Me.btnEXCLUIR_MT.Text = "Excluir"
        '
        'btnSAIR
        '
        Me.btnSAIR.Text = "Sair"
        '
        'dgApontamentos
        '
        Me.dgApontamentos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgApontamentos.Enabled = False
        Me.dgApontamentos.Location = New System.Drawing.Point(0, 102)
        Me.dgApontamentos.Name = "dgApontamentos"
        Me.dgApontamentos.Size = New System.Drawing.Size(240, 127)
        Me.dgApontamentos.TabIndex = 10
        '
        'vMT_CODIGO
        '
        Me.vMT_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vMT_CODIGO.Location = New System.Drawing.Point(49, 31)
        Me.vMT_CODIGO.Name = "vMT_CODIGO"
        Me.vMT_CODIGO.Size = New System.Drawing.Size(182, 20)
        Me.vMT_CODIGO.TabIndex = 9
        '
        'vOS_CODIGO
        '
        Me.vOS_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_CODIGO.Location = New System.Drawing.Point(49, 8)
        Me.vOS_CODIGO.Name = "vOS_CODIGO"
        Me.vOS_CODIGO.Size = New System.Drawing.Size(182, 20)
        Me.vOS_CODIGO.TabIndex = 8
        '
        'vOS_MT_Q_R
        '
        Me.vOS_MT_Q_R.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_MT_Q_R.Location = New System.Drawing.Point(164, 55)
        Me.vOS_MT_Q_R.Name = "vOS_MT_Q_R"
        Me.vOS_MT_Q_R.Size = New System.Drawing.Size(67, 19)
        Me.vOS_MT_Q_R.TabIndex = 7
        '
        'vOS_MT_REQ
        '
        Me.vOS_MT_REQ.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_MT_REQ.Location = New System.Drawing.Point(49, 77)
        Me.vOS_MT_REQ.Name = "vOS_MT_REQ"
        Me.vOS_MT_REQ.Size = New System.Drawing.Size(182, 19)
        Me.vOS_MT_REQ.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 20)
        Me.Label1.Text = "OS"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(8, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 16)
        Me.Label2.Text = "Mat."
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(8, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 16)
        Me.Label3.Text = "Data"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(126, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 20)
        Me.Label4.Text = "Qtde."
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(8, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 19)
        Me.Label5.Text = "Req."
        '
        'vOS_MT_DT_R
        '
        Me.vOS_MT_DT_R.CustomFormat = "dd/MM/yy"
        Me.vOS_MT_DT_R.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_MT_DT_R.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.vOS_MT_DT_R.Location = New System.Drawing.Point(49, 54)
        Me.vOS_MT_DT_R.MaxDate = New Date(9990, 12, 31, 0, 0, 0, 0)
        Me.vOS_MT_DT_R.Name = "vOS_MT_DT_R"
        Me.vOS_MT_DT_R.Size = New System.Drawing.Size(63, 20)
        Me.vOS_MT_DT_R.TabIndex = 0
        Me.vOS_MT_DT_R.Value = New Date(2006, 12, 1, 0, 0, 0, 0)
        '
        'frmOS_MT
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.vOS_MT_DT_R)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.vOS_MT_REQ)
        Me.Controls.Add(Me.vOS_MT_Q_R)
        Me.Controls.Add(Me.vOS_CODIGO)
        Me.Controls.Add(Me.vMT_CODIGO)
        Me.Controls.Add(Me.dgApontamentos)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmOS_MT"
        Me.Text = "Materiais"
        Me.ResumeLayout(False)

    End Sub

End Class
