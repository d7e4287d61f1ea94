Partial Class frmFI_Valores
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnCancelar As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents vFI_CODIGO As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents vVI_SITUAC As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents vLOC_CODIGO As System.Windows.Forms.TextBox
    Friend WithEvents mnuFI_Valores As System.Windows.Forms.MainMenu
    Friend WithEvents vVI_VALOR As System.Windows.Forms.TextBox
    Friend WithEvents btnProximo As System.Windows.Forms.Button
    Friend WithEvents btnAnterior As System.Windows.Forms.Button
    Friend WithEvents vVI_CODIGO As System.Windows.Forms.TextBox
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents vMI_CODIGO As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFI_Valores))
        Me.mnuFI_Valores = New System.Windows.Forms.MainMenu
        Me.btnCancelar = New System.Windows.Forms.MenuItem
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.vFI_CODIGO = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.vVI_SITUAC = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.vLOC_CODIGO = New System.Windows.Forms.TextBox
        Me.vVI_VALOR = New System.Windows.Forms.TextBox
        Me.btnProximo = New System.Windows.Forms.Button
        Me.btnAnterior = New System.Windows.Forms.Button
        Me.vVI_CODIGO = New System.Windows.Forms.TextBox
        Me.vMI_CODIGO = New System.Windows.Forms.TextBox
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'mnuFI_Valores
        '
        Me.mnuFI_Valores.MenuItems.Add(Me.btnCancelar)
        Me.btnCancelar.Text = "Sair"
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
        Me.Label1.Location = New System.Drawing.Point(8, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 16)
        Me.Label1.Text = "FI"
        '
        'vFI_CODIGO
        '
        Me.vFI_CODIGO.Enabled = False
        Me.vFI_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vFI_CODIGO.Location = New System.Drawing.Point(72, 4)
        Me.vFI_CODIGO.Name = "vFI_CODIGO"
        Me.vFI_CODIGO.Size = New System.Drawing.Size(100, 19)
        Me.vFI_CODIGO.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(8, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 20)
        Me.Label2.Text = "Localização"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(8, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 20)
        Me.Label3.Text = "Variável"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(8, 157)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 20)
        Me.Label4.Text = "Valor"
        '
        'vVI_SITUAC
        '
        Me.vVI_SITUAC.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vVI_SITUAC.Location = New System.Drawing.Point(72, 134)
        Me.vVI_SITUAC.Name = "vVI_SITUAC"
        Me.vVI_SITUAC.Size = New System.Drawing.Size(160, 20)
        Me.vVI_SITUAC.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(8, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 20)
        Me.Label5.Text = "Situação"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(8, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 20)
        Me.Label6.Text = "Método"
        '
        'vLOC_CODIGO
        '
        Me.vLOC_CODIGO.Font = New System.Drawing.Font("Tahoma", 6.5!, System.Drawing.FontStyle.Regular)
        Me.vLOC_CODIGO.Location = New System.Drawing.Point(72, 28)
        Me.vLOC_CODIGO.Multiline = True
        Me.vLOC_CODIGO.Name = "vLOC_CODIGO"
        Me.vLOC_CODIGO.ReadOnly = True
        Me.vLOC_CODIGO.Size = New System.Drawing.Size(160, 62)
        Me.vLOC_CODIGO.TabIndex = 10
        '
        'vVI_VALOR
        '
        Me.vVI_VALOR.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vVI_VALOR.Location = New System.Drawing.Point(72, 157)
        Me.vVI_VALOR.Name = "vVI_VALOR"
        Me.vVI_VALOR.Size = New System.Drawing.Size(82, 19)
        Me.vVI_VALOR.TabIndex = 4
        '
        'btnProximo
        '
        Me.btnProximo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.btnProximo.Location = New System.Drawing.Point(208, 4)
        Me.btnProximo.Name = "btnProximo"
        Me.btnProximo.Size = New System.Drawing.Size(24, 19)
        Me.btnProximo.TabIndex = 2
        Me.btnProximo.Text = ">"
        '
        'btnAnterior
        '
        Me.btnAnterior.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.btnAnterior.Location = New System.Drawing.Point(178, 4)
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.Size = New System.Drawing.Size(24, 19)
        Me.btnAnterior.TabIndex = 3
        Me.btnAnterior.Text = "<"
        '
        'vVI_CODIGO
        '
        Me.vVI_CODIGO.Enabled = False
        Me.vVI_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vVI_CODIGO.Location = New System.Drawing.Point(72, 92)
        Me.vVI_CODIGO.Name = "vVI_CODIGO"
        Me.vVI_CODIGO.Size = New System.Drawing.Size(160, 19)
        Me.vVI_CODIGO.TabIndex = 1
        '
        'vMI_CODIGO
        '
        Me.vMI_CODIGO.Enabled = False
        Me.vMI_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vMI_CODIGO.Location = New System.Drawing.Point(72, 113)
        Me.vMI_CODIGO.Name = "vMI_CODIGO"
        Me.vMI_CODIGO.Size = New System.Drawing.Size(160, 19)
        Me.vMI_CODIGO.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(160, 156)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(72, 20)
        Me.btnOK.TabIndex = 15
        Me.btnOK.Text = "Ok"
        '
        'frmFI_Valores
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.vMI_CODIGO)
        Me.Controls.Add(Me.vVI_CODIGO)
        Me.Controls.Add(Me.btnProximo)
        Me.Controls.Add(Me.btnAnterior)
        Me.Controls.Add(Me.vVI_VALOR)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.vVI_SITUAC)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.vLOC_CODIGO)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.vFI_CODIGO)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Menu = Me.mnuFI_Valores
        Me.Name = "frmFI_Valores"
        Me.Text = "Informar Inspeções"
        Me.ResumeLayout(False)

    End Sub

End Class
