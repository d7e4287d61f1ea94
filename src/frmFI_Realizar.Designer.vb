<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFI_Realizar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents mnuFI_Realizar As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFI_Realizar))
        Me.mnuFI_Realizar = New System.Windows.Forms.MainMenu
        Me.btnCancelar = New System.Windows.Forms.MenuItem
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.vFI_CODIGO = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.vFI_TEMPO_R = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.vFI_OBS = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.vFI_DATA_R = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.btnOK = New System.Windows.Forms.Button
        Me.vFN_CODIGO = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'mnuFI_Realizar
        '
        Me.mnuFI_Realizar.MenuItems.Add(Me.btnCancelar)
        '
        'btnCancelar
        '
        Me.btnCancelar.Text = "Sair"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 228)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 40)
        '
        'vFI_CODIGO
        '
        Me.vFI_CODIGO.Enabled = False
        Me.vFI_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vFI_CODIGO.Location = New System.Drawing.Point(46, 3)
        Me.vFI_CODIGO.Name = "vFI_CODIGO"
        Me.vFI_CODIGO.Size = New System.Drawing.Size(100, 19)
        Me.vFI_CODIGO.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(8, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 16)
        Me.Label1.Text = "FI"
        '
        'vFI_TEMPO_R
        '
        Me.vFI_TEMPO_R.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vFI_TEMPO_R.Location = New System.Drawing.Point(152, 47)
        Me.vFI_TEMPO_R.MaxLength = 3
        Me.vFI_TEMPO_R.Name = "vFI_TEMPO_R"
        Me.vFI_TEMPO_R.Size = New System.Drawing.Size(44, 19)
        Me.vFI_TEMPO_R.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(115, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 20)
        Me.Label3.Text = "Dur.:"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(8, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 19)
        Me.Label4.Text = "Fun.:"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(8, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 19)
        Me.Label5.Text = "Observações"
        '
        'vFI_OBS
        '
        Me.vFI_OBS.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vFI_OBS.Location = New System.Drawing.Point(3, 92)
        Me.vFI_OBS.Multiline = True
        Me.vFI_OBS.Name = "vFI_OBS"
        Me.vFI_OBS.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.vFI_OBS.Size = New System.Drawing.Size(234, 68)
        Me.vFI_OBS.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(8, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 20)
        Me.Label2.Text = "Data:"
        '
        'vFI_DATA_R
        '
        Me.vFI_DATA_R.CustomFormat = "dd/MM/yy"
        Me.vFI_DATA_R.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vFI_DATA_R.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.vFI_DATA_R.Location = New System.Drawing.Point(46, 47)
        Me.vFI_DATA_R.Name = "vFI_DATA_R"
        Me.vFI_DATA_R.Size = New System.Drawing.Size(63, 20)
        Me.vFI_DATA_R.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(202, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 19)
        Me.Label6.Text = "min"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(165, 164)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(72, 20)
        Me.btnOK.TabIndex = 18
        Me.btnOK.Text = "Ok"
        '
        'vFN_CODIGO
        '
        Me.vFN_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vFN_CODIGO.Location = New System.Drawing.Point(46, 25)
        Me.vFN_CODIGO.Name = "vFN_CODIGO"
        Me.vFN_CODIGO.Size = New System.Drawing.Size(191, 20)
        Me.vFN_CODIGO.TabIndex = 26
        '
        'frmFI_Realizar
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.vFN_CODIGO)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.vFI_DATA_R)
        Me.Controls.Add(Me.vFI_OBS)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.vFI_TEMPO_R)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.vFI_CODIGO)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Menu = Me.mnuFI_Realizar
        Me.Name = "frmFI_Realizar"
        Me.Text = "Informar Realização"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents vFI_CODIGO As System.Windows.Forms.TextBox

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents vFI_TEMPO_R As System.Windows.Forms.TextBox

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents vFI_OBS As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents vFI_DATA_R As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents vFN_CODIGO As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancelar As System.Windows.Forms.MenuItem
End Class
