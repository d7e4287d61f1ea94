Imports System.ComponentModel
Imports System.Data.SqlServerCe

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIReal
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    Public WithEvents Menu_ListOS As System.Windows.Forms.MainMenu

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    Friend WithEvents btn_ACAO As System.Windows.Forms.MenuItem
    Friend WithEvents btn_SAIR As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents vOS_TITULO As System.Windows.Forms.TextBox
    Friend WithEvents vOS_STATUS As System.Windows.Forms.TextBox
    Friend WithEvents vOS_CODIGO As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents vTS_CODIGO As System.Windows.Forms.ComboBox
    Friend WithEvents vCI_CODIGO As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents vEF_CODIGO As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents vCT_NOME_R As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents vOS_OBS As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents vOS_COPIA As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIReal))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Menu_ListOS = New System.Windows.Forms.MainMenu
        Me.btn_ACAO = New System.Windows.Forms.MenuItem
        Me.btn_SAIR = New System.Windows.Forms.MenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.vOS_TITULO = New System.Windows.Forms.TextBox
        Me.vOS_STATUS = New System.Windows.Forms.TextBox
        Me.vOS_CODIGO = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.vTS_CODIGO = New System.Windows.Forms.ComboBox
        Me.vCI_CODIGO = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.vEF_CODIGO = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.vCT_NOME_R = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.vOS_OBS = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.vOS_COPIA = New System.Windows.Forms.CheckBox
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 228)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 40)
        '
        'Menu_ListOS
        '
        Me.Menu_ListOS.MenuItems.Add(Me.btn_SAIR)
        Me.Menu_ListOS.MenuItems.Add(Me.btn_ACAO)
        '
        'btn_ACAO
        '
        Me.btn_ACAO.Text = "Informar"
        '
        'btn_SAIR
        '
        Me.btn_SAIR.Text = "Sair"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(8, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 16)
        Me.Label1.Text = "OS"
        '
        'vOS_TITULO
        '
        Me.vOS_TITULO.Enabled = False
        Me.vOS_TITULO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_TITULO.Location = New System.Drawing.Point(8, 35)
        Me.vOS_TITULO.Multiline = True
        Me.vOS_TITULO.Name = "vOS_TITULO"
        Me.vOS_TITULO.Size = New System.Drawing.Size(224, 40)
        Me.vOS_TITULO.TabIndex = 12
        '
        'vOS_STATUS
        '
        Me.vOS_STATUS.Enabled = False
        Me.vOS_STATUS.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_STATUS.Location = New System.Drawing.Point(128, 7)
        Me.vOS_STATUS.Name = "vOS_STATUS"
        Me.vOS_STATUS.Size = New System.Drawing.Size(104, 19)
        Me.vOS_STATUS.TabIndex = 13
        '
        'vOS_CODIGO
        '
        Me.vOS_CODIGO.Enabled = False
        Me.vOS_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_CODIGO.Location = New System.Drawing.Point(34, 7)
        Me.vOS_CODIGO.Name = "vOS_CODIGO"
        Me.vOS_CODIGO.Size = New System.Drawing.Size(88, 19)
        Me.vOS_CODIGO.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(8, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.Text = "Serviço"
        '
        'vTS_CODIGO
        '
        Me.vTS_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vTS_CODIGO.Location = New System.Drawing.Point(64, 80)
        Me.vTS_CODIGO.Name = "vTS_CODIGO"
        Me.vTS_CODIGO.Size = New System.Drawing.Size(168, 20)
        Me.vTS_CODIGO.TabIndex = 9
        '
        'vCI_CODIGO
        '
        Me.vCI_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vCI_CODIGO.Location = New System.Drawing.Point(64, 101)
        Me.vCI_CODIGO.Name = "vCI_CODIGO"
        Me.vCI_CODIGO.Size = New System.Drawing.Size(168, 20)
        Me.vCI_CODIGO.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(8, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.Text = "Causa"
        '
        'vEF_CODIGO
        '
        Me.vEF_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vEF_CODIGO.Location = New System.Drawing.Point(64, 122)
        Me.vEF_CODIGO.Name = "vEF_CODIGO"
        Me.vEF_CODIGO.Size = New System.Drawing.Size(168, 20)
        Me.vEF_CODIGO.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(8, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.Text = "Efeito"
        '
        'vCT_NOME_R
        '
        Me.vCT_NOME_R.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vCT_NOME_R.Location = New System.Drawing.Point(64, 143)
        Me.vCT_NOME_R.Name = "vCT_NOME_R"
        Me.vCT_NOME_R.Size = New System.Drawing.Size(168, 19)
        Me.vCT_NOME_R.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(8, 145)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.Text = "Resp."
        '
        'vOS_OBS
        '
        Me.vOS_OBS.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_OBS.Location = New System.Drawing.Point(64, 163)
        Me.vOS_OBS.Name = "vOS_OBS"
        Me.vOS_OBS.Size = New System.Drawing.Size(168, 19)
        Me.vOS_OBS.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label7.Location = New System.Drawing.Point(8, 165)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 16)
        Me.Label7.Text = "Observ."
        '
        'vOS_COPIA
        '
        Me.vOS_COPIA.Checked = True
        Me.vOS_COPIA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.vOS_COPIA.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vOS_COPIA.Location = New System.Drawing.Point(8, 186)
        Me.vOS_COPIA.Name = "vOS_COPIA"
        Me.vOS_COPIA.Size = New System.Drawing.Size(216, 16)
        Me.vOS_COPIA.TabIndex = 0
        Me.vOS_COPIA.Text = "Dados reais iguais aos previstos"
        '
        'frmIReal
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.vOS_COPIA)
        Me.Controls.Add(Me.vOS_OBS)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.vCT_NOME_R)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.vEF_CODIGO)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.vCI_CODIGO)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.vTS_CODIGO)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.vOS_TITULO)
        Me.Controls.Add(Me.vOS_STATUS)
        Me.Controls.Add(Me.vOS_CODIGO)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Menu = Me.Menu_ListOS
        Me.MinimizeBox = False
        Me.Name = "frmIReal"
        Me.Text = "Informar Realização"
        Me.ResumeLayout(False)

    End Sub
End Class
