Partial Public Class frmFI_Providencias
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents mnuFI_Providencias As System.Windows.Forms.MainMenu
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFI_Providencias))
        Me.mnuFI_Providencias = New System.Windows.Forms.MainMenu
        Me.btnCancelar = New System.Windows.Forms.MenuItem
        Me.vVI_CODIGO = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.vLOC_CODIGO = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.vFI_CODIGO = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.vTS_CODIGO = New System.Windows.Forms.ComboBox
        Me.vCI_CODIGO = New System.Windows.Forms.ComboBox
        Me.vEF_CODIGO = New System.Windows.Forms.ComboBox
        Me.vSS_CONFIAB = New System.Windows.Forms.ComboBox
        Me.vPROV_REAL = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'mnuFI_Providencias
        '
        Me.mnuFI_Providencias.MenuItems.Add(Me.btnCancelar)
        '
        'btnCancelar
        '
        Me.btnCancelar.Text = "Sair"
        '
        'vVI_CODIGO
        '
        Me.vVI_CODIGO.Enabled = False
        Me.vVI_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vVI_CODIGO.Location = New System.Drawing.Point(68, 86)
        Me.vVI_CODIGO.Name = "vVI_CODIGO"
        Me.vVI_CODIGO.Size = New System.Drawing.Size(164, 19)
        Me.vVI_CODIGO.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(4, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 20)
        Me.Label3.Text = "Variável"
        '
        'vLOC_CODIGO
        '
        Me.vLOC_CODIGO.Font = New System.Drawing.Font("Tahoma", 6.5!, System.Drawing.FontStyle.Regular)
        Me.vLOC_CODIGO.Location = New System.Drawing.Point(68, 23)
        Me.vLOC_CODIGO.Multiline = True
        Me.vLOC_CODIGO.Name = "vLOC_CODIGO"
        Me.vLOC_CODIGO.ReadOnly = True
        Me.vLOC_CODIGO.Size = New System.Drawing.Size(164, 62)
        Me.vLOC_CODIGO.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(3, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 20)
        Me.Label2.Text = "Localização"
        '
        'vFI_CODIGO
        '
        Me.vFI_CODIGO.Enabled = False
        Me.vFI_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vFI_CODIGO.Location = New System.Drawing.Point(68, 3)
        Me.vFI_CODIGO.Name = "vFI_CODIGO"
        Me.vFI_CODIGO.Size = New System.Drawing.Size(100, 19)
        Me.vFI_CODIGO.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(4, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 16)
        Me.Label1.Text = "FI"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(4, 106)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 20)
        Me.Label4.Text = "Serviço"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(4, 127)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 20)
        Me.Label5.Text = "Causa"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(4, 148)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 20)
        Me.Label6.Text = "Efeito"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label7.Location = New System.Drawing.Point(4, 169)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 20)
        Me.Label7.Text = "Prioridade"
        '
        'vTS_CODIGO
        '
        Me.vTS_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vTS_CODIGO.Location = New System.Drawing.Point(68, 106)
        Me.vTS_CODIGO.Name = "vTS_CODIGO"
        Me.vTS_CODIGO.Size = New System.Drawing.Size(164, 20)
        Me.vTS_CODIGO.TabIndex = 5
        '
        'vCI_CODIGO
        '
        Me.vCI_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vCI_CODIGO.Location = New System.Drawing.Point(68, 127)
        Me.vCI_CODIGO.Name = "vCI_CODIGO"
        Me.vCI_CODIGO.Size = New System.Drawing.Size(164, 20)
        Me.vCI_CODIGO.TabIndex = 4
        '
        'vEF_CODIGO
        '
        Me.vEF_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vEF_CODIGO.Location = New System.Drawing.Point(68, 148)
        Me.vEF_CODIGO.Name = "vEF_CODIGO"
        Me.vEF_CODIGO.Size = New System.Drawing.Size(164, 20)
        Me.vEF_CODIGO.TabIndex = 3
        '
        'vSS_CONFIAB
        '
        Me.vSS_CONFIAB.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vSS_CONFIAB.Location = New System.Drawing.Point(68, 169)
        Me.vSS_CONFIAB.Name = "vSS_CONFIAB"
        Me.vSS_CONFIAB.Size = New System.Drawing.Size(164, 20)
        Me.vSS_CONFIAB.TabIndex = 2
        '
        'vPROV_REAL
        '
        Me.vPROV_REAL.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vPROV_REAL.Items.Add("")
        Me.vPROV_REAL.Items.Add("SIM")
        Me.vPROV_REAL.Items.Add("NÃO")
        Me.vPROV_REAL.Location = New System.Drawing.Point(129, 190)
        Me.vPROV_REAL.Name = "vPROV_REAL"
        Me.vPROV_REAL.Size = New System.Drawing.Size(60, 20)
        Me.vPROV_REAL.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label8.Location = New System.Drawing.Point(4, 190)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(122, 20)
        Me.Label8.Text = "Providência já realizada"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 228)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 40)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(191, 190)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(41, 20)
        Me.btnOK.TabIndex = 16
        Me.btnOK.Text = "Ok"
        '
        'frmFI_Providencias
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.vPROV_REAL)
        Me.Controls.Add(Me.vSS_CONFIAB)
        Me.Controls.Add(Me.vEF_CODIGO)
        Me.Controls.Add(Me.vCI_CODIGO)
        Me.Controls.Add(Me.vTS_CODIGO)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.vVI_CODIGO)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.vLOC_CODIGO)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.vFI_CODIGO)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Menu = Me.mnuFI_Providencias
        Me.Name = "frmFI_Providencias"
        Me.Text = "Informar Providências"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents vVI_CODIGO As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents vLOC_CODIGO As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents vFI_CODIGO As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents vTS_CODIGO As System.Windows.Forms.ComboBox
    Friend WithEvents vCI_CODIGO As System.Windows.Forms.ComboBox
    Friend WithEvents vEF_CODIGO As System.Windows.Forms.ComboBox
    Friend WithEvents vSS_CONFIAB As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents vPROV_REAL As System.Windows.Forms.ComboBox

End Class
