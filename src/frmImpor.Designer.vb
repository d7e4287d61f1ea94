<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImpor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblMensagem As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImpor))
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.btnSAIR = New System.Windows.Forms.MenuItem
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.prgImport = New System.Windows.Forms.ProgressBar
        Me.fldImport = New System.Windows.Forms.OpenFileDialog
        Me.txtArquivo = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn_IMPORTAR = New System.Windows.Forms.Button
        Me.btnProcurar = New System.Windows.Forms.PictureBox
        Me.lblMensagem = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(8, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(224, 16)
        Me.Label2.Text = "Os dados a serem importados são:"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 24)
        Me.Label1.Text = "Importar"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(120, 8)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(112, 40)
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
        Me.MainMenu1.MenuItems.Add(Me.btnSAIR)
        '
        'btnSAIR
        '
        Me.btnSAIR.Text = "Sair"
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ListBox1.Items.Add("- Ordens de Serviços")
        Me.ListBox1.Items.Add("- Localizações")
        Me.ListBox1.Items.Add("- Equipamentos")
        Me.ListBox1.Items.Add("- Ferramentas")
        Me.ListBox1.Items.Add("- Mão-de-obra")
        Me.ListBox1.Items.Add("- Causas")
        Me.ListBox1.Items.Add("- Efeitos")
        Me.ListBox1.Items.Add("- Funcionários")
        Me.ListBox1.Items.Add("- Modalidades de Manutenção")
        Me.ListBox1.Items.Add("- Motivos de Não-Execução")
        Me.ListBox1.Items.Add("- Materiais")
        Me.ListBox1.Items.Add("- Tipos de Apropriação")
        Me.ListBox1.Items.Add("- Tipos de Serviço")
        Me.ListBox1.Items.Add("- Medições")
        Me.ListBox1.Items.Add("- Usuários")
        Me.ListBox1.Items.Add("- Folhas de Inspeção")
        Me.ListBox1.Location = New System.Drawing.Point(8, 68)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(224, 67)
        Me.ListBox1.TabIndex = 5
        '
        'prgImport
        '
        Me.prgImport.Location = New System.Drawing.Point(8, 204)
        Me.prgImport.Name = "prgImport"
        Me.prgImport.Size = New System.Drawing.Size(224, 20)
        Me.prgImport.Visible = False
        '
        'txtArquivo
        '
        Me.txtArquivo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.txtArquivo.Location = New System.Drawing.Point(8, 160)
        Me.txtArquivo.Name = "txtArquivo"
        Me.txtArquivo.Size = New System.Drawing.Size(131, 19)
        Me.txtArquivo.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(8, 141)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(192, 16)
        Me.Label3.Text = "Arquivo de importação:"
        '
        'btn_IMPORTAR
        '
        Me.btn_IMPORTAR.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.btn_IMPORTAR.Location = New System.Drawing.Point(168, 160)
        Me.btn_IMPORTAR.Name = "btn_IMPORTAR"
        Me.btn_IMPORTAR.Size = New System.Drawing.Size(64, 20)
        Me.btn_IMPORTAR.TabIndex = 1
        Me.btn_IMPORTAR.Text = "Importar"
        '
        'btnProcurar
        '
        Me.btnProcurar.Image = CType(resources.GetObject("btnProcurar.Image"), System.Drawing.Image)
        Me.btnProcurar.Location = New System.Drawing.Point(145, 159)
        Me.btnProcurar.Name = "btnProcurar"
        Me.btnProcurar.Size = New System.Drawing.Size(20, 20)
        '
        'lblMensagem
        '
        Me.lblMensagem.Location = New System.Drawing.Point(8, 182)
        Me.lblMensagem.Name = "lblMensagem"
        Me.lblMensagem.Size = New System.Drawing.Size(224, 19)
        '
        'frmImpor
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblMensagem)
        Me.Controls.Add(Me.btnProcurar)
        Me.Controls.Add(Me.btn_IMPORTAR)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtArquivo)
        Me.Controls.Add(Me.prgImport)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "frmImpor"
        Me.Text = "Importar"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents btnSAIR As System.Windows.Forms.MenuItem
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents prgImport As System.Windows.Forms.ProgressBar
    Friend WithEvents fldImport As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtArquivo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn_IMPORTAR As System.Windows.Forms.Button
    Friend WithEvents btnProcurar As System.Windows.Forms.PictureBox
End Class
