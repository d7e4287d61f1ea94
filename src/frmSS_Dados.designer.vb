<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSS_Dados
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSS_Dados))
        Me.MenuList_SS = New System.Windows.Forms.MainMenu
        Me.btn_ACAO = New System.Windows.Forms.MenuItem
        Me.btn_SAIR = New System.Windows.Forms.MenuItem
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.btnProximo = New System.Windows.Forms.Button
        Me.btnAnterior = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.vLOC_CODIGO = New System.Windows.Forms.TextBox
        Me.vSS_TEXTO = New System.Windows.Forms.TextBox
        Me.vSS_STATUS = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.vSS_CODIGO = New System.Windows.Forms.TextBox
        Me.tcSS = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.vSS_MODALIDADE = New System.Windows.Forms.TextBox
        Me.vSS_SERVICO = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.vSS_EFEITO = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.vSS_CAUSA = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.vSS_TEXTO1 = New System.Windows.Forms.TextBox
        Me.vSS_STATUS1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.vSS_CODIGO1 = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.vSS_PRAZO = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.vCF_DESCRIC = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.vEO_TITULO = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.vCC_TITULO = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.vSS_TEXTO2 = New System.Windows.Forms.TextBox
        Me.vSS_STATUS2 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.vSS_CODIGO2 = New System.Windows.Forms.TextBox
        Me.TabPage1.SuspendLayout()
        Me.tcSS.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuList_SS
        '
        Me.MenuList_SS.MenuItems.Add(Me.btn_ACAO)
        Me.MenuList_SS.MenuItems.Add(Me.btn_SAIR)
        '
        'btn_ACAO
        '
        Me.btn_ACAO.Text = "Eliminar"
        '
        'btn_SAIR
        '
        Me.btn_SAIR.Text = "Sair"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 228)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 40)
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.LightBlue
        Me.TabPage1.Controls.Add(Me.btnProximo)
        Me.TabPage1.Controls.Add(Me.btnAnterior)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.vLOC_CODIGO)
        Me.TabPage1.Controls.Add(Me.vSS_TEXTO)
        Me.TabPage1.Controls.Add(Me.vSS_STATUS)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.vSS_CODIGO)
        Me.TabPage1.Location = New System.Drawing.Point(0, 0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(240, 205)
        Me.TabPage1.Text = "Localização"
        '
        'btnProximo
        '
        Me.btnProximo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.btnProximo.Location = New System.Drawing.Point(209, 3)
        Me.btnProximo.Name = "btnProximo"
        Me.btnProximo.Size = New System.Drawing.Size(24, 19)
        Me.btnProximo.TabIndex = 8
        Me.btnProximo.Text = ">"
        '
        'btnAnterior
        '
        Me.btnAnterior.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.btnAnterior.Location = New System.Drawing.Point(179, 3)
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.Size = New System.Drawing.Size(24, 19)
        Me.btnAnterior.TabIndex = 9
        Me.btnAnterior.Text = "<"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label8.Location = New System.Drawing.Point(7, 79)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.Text = "Localização:"
        '
        'vLOC_CODIGO
        '
        Me.vLOC_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vLOC_CODIGO.Location = New System.Drawing.Point(7, 98)
        Me.vLOC_CODIGO.Multiline = True
        Me.vLOC_CODIGO.Name = "vLOC_CODIGO"
        Me.vLOC_CODIGO.ReadOnly = True
        Me.vLOC_CODIGO.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.vLOC_CODIGO.Size = New System.Drawing.Size(226, 100)
        Me.vLOC_CODIGO.TabIndex = 11
        Me.vLOC_CODIGO.WordWrap = False
        '
        'vSS_TEXTO
        '
        Me.vSS_TEXTO.Enabled = False
        Me.vSS_TEXTO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vSS_TEXTO.Location = New System.Drawing.Point(7, 28)
        Me.vSS_TEXTO.Multiline = True
        Me.vSS_TEXTO.Name = "vSS_TEXTO"
        Me.vSS_TEXTO.Size = New System.Drawing.Size(226, 48)
        Me.vSS_TEXTO.TabIndex = 12
        '
        'vSS_STATUS
        '
        Me.vSS_STATUS.Enabled = False
        Me.vSS_STATUS.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vSS_STATUS.Location = New System.Drawing.Point(124, 3)
        Me.vSS_STATUS.Name = "vSS_STATUS"
        Me.vSS_STATUS.Size = New System.Drawing.Size(49, 19)
        Me.vSS_STATUS.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(7, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 19)
        Me.Label1.Text = "SS"
        '
        'vSS_CODIGO
        '
        Me.vSS_CODIGO.Enabled = False
        Me.vSS_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vSS_CODIGO.Location = New System.Drawing.Point(38, 3)
        Me.vSS_CODIGO.Name = "vSS_CODIGO"
        Me.vSS_CODIGO.Size = New System.Drawing.Size(80, 19)
        Me.vSS_CODIGO.TabIndex = 15
        '
        'tcSS
        '
        Me.tcSS.Controls.Add(Me.TabPage1)
        Me.tcSS.Controls.Add(Me.TabPage2)
        Me.tcSS.Controls.Add(Me.TabPage3)
        Me.tcSS.Location = New System.Drawing.Point(0, 0)
        Me.tcSS.Name = "tcSS"
        Me.tcSS.SelectedIndex = 0
        Me.tcSS.Size = New System.Drawing.Size(240, 228)
        Me.tcSS.TabIndex = 2
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.LightBlue
        Me.TabPage2.Controls.Add(Me.vSS_MODALIDADE)
        Me.TabPage2.Controls.Add(Me.vSS_SERVICO)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.vSS_EFEITO)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.vSS_CAUSA)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.vSS_TEXTO1)
        Me.TabPage2.Controls.Add(Me.vSS_STATUS1)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.vSS_CODIGO1)
        Me.TabPage2.Location = New System.Drawing.Point(0, 0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(232, 202)
        Me.TabPage2.Text = "Causa/Efeito"
        '
        'vSS_MODALIDADE
        '
        Me.vSS_MODALIDADE.Enabled = False
        Me.vSS_MODALIDADE.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vSS_MODALIDADE.Location = New System.Drawing.Point(76, 158)
        Me.vSS_MODALIDADE.Name = "vSS_MODALIDADE"
        Me.vSS_MODALIDADE.Size = New System.Drawing.Size(157, 19)
        Me.vSS_MODALIDADE.TabIndex = 28
        '
        'vSS_SERVICO
        '
        Me.vSS_SERVICO.Enabled = False
        Me.vSS_SERVICO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vSS_SERVICO.Location = New System.Drawing.Point(59, 133)
        Me.vSS_SERVICO.Name = "vSS_SERVICO"
        Me.vSS_SERVICO.Size = New System.Drawing.Size(174, 19)
        Me.vSS_SERVICO.TabIndex = 29
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(8, 158)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.Text = "Modalidade:"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(8, 133)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.Text = "Serviço:"
        '
        'vSS_EFEITO
        '
        Me.vSS_EFEITO.Enabled = False
        Me.vSS_EFEITO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vSS_EFEITO.Location = New System.Drawing.Point(59, 107)
        Me.vSS_EFEITO.Name = "vSS_EFEITO"
        Me.vSS_EFEITO.Size = New System.Drawing.Size(174, 19)
        Me.vSS_EFEITO.TabIndex = 30
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(8, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.Text = "Efeito:"
        '
        'vSS_CAUSA
        '
        Me.vSS_CAUSA.Enabled = False
        Me.vSS_CAUSA.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vSS_CAUSA.Location = New System.Drawing.Point(59, 82)
        Me.vSS_CAUSA.Name = "vSS_CAUSA"
        Me.vSS_CAUSA.Size = New System.Drawing.Size(174, 19)
        Me.vSS_CAUSA.TabIndex = 31
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(8, 82)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 16)
        Me.Label6.Text = "Causa:"
        '
        'vSS_TEXTO1
        '
        Me.vSS_TEXTO1.Enabled = False
        Me.vSS_TEXTO1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vSS_TEXTO1.Location = New System.Drawing.Point(7, 28)
        Me.vSS_TEXTO1.Multiline = True
        Me.vSS_TEXTO1.Name = "vSS_TEXTO1"
        Me.vSS_TEXTO1.Size = New System.Drawing.Size(226, 48)
        Me.vSS_TEXTO1.TabIndex = 18
        '
        'vSS_STATUS1
        '
        Me.vSS_STATUS1.Enabled = False
        Me.vSS_STATUS1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vSS_STATUS1.Location = New System.Drawing.Point(153, 3)
        Me.vSS_STATUS1.Name = "vSS_STATUS1"
        Me.vSS_STATUS1.Size = New System.Drawing.Size(80, 19)
        Me.vSS_STATUS1.TabIndex = 19
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(7, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 19)
        Me.Label2.Text = "SS"
        '
        'vSS_CODIGO1
        '
        Me.vSS_CODIGO1.Enabled = False
        Me.vSS_CODIGO1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vSS_CODIGO1.Location = New System.Drawing.Point(38, 3)
        Me.vSS_CODIGO1.Name = "vSS_CODIGO1"
        Me.vSS_CODIGO1.Size = New System.Drawing.Size(109, 19)
        Me.vSS_CODIGO1.TabIndex = 21
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.LightBlue
        Me.TabPage3.Controls.Add(Me.vSS_PRAZO)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.vCF_DESCRIC)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.vEO_TITULO)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.vCC_TITULO)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.vSS_TEXTO2)
        Me.TabPage3.Controls.Add(Me.vSS_STATUS2)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.vSS_CODIGO2)
        Me.TabPage3.Location = New System.Drawing.Point(0, 0)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(232, 202)
        Me.TabPage3.Text = "U.O./C.C."
        '
        'vSS_PRAZO
        '
        Me.vSS_PRAZO.Enabled = False
        Me.vSS_PRAZO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vSS_PRAZO.Location = New System.Drawing.Point(72, 159)
        Me.vSS_PRAZO.Name = "vSS_PRAZO"
        Me.vSS_PRAZO.Size = New System.Drawing.Size(75, 19)
        Me.vSS_PRAZO.TabIndex = 41
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label13.Location = New System.Drawing.Point(8, 159)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 16)
        Me.Label13.Text = "Prazo:"
        '
        'vCF_DESCRIC
        '
        Me.vCF_DESCRIC.Enabled = False
        Me.vCF_DESCRIC.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vCF_DESCRIC.Location = New System.Drawing.Point(72, 133)
        Me.vCF_DESCRIC.Name = "vCF_DESCRIC"
        Me.vCF_DESCRIC.Size = New System.Drawing.Size(161, 19)
        Me.vCF_DESCRIC.TabIndex = 33
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label9.Location = New System.Drawing.Point(8, 133)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 16)
        Me.Label9.Text = "Prioridade:"
        '
        'vEO_TITULO
        '
        Me.vEO_TITULO.Enabled = False
        Me.vEO_TITULO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vEO_TITULO.Location = New System.Drawing.Point(72, 107)
        Me.vEO_TITULO.Name = "vEO_TITULO"
        Me.vEO_TITULO.Size = New System.Drawing.Size(161, 19)
        Me.vEO_TITULO.TabIndex = 34
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label10.Location = New System.Drawing.Point(8, 107)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 16)
        Me.Label10.Text = "U.O.:"
        '
        'vCC_TITULO
        '
        Me.vCC_TITULO.Enabled = False
        Me.vCC_TITULO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vCC_TITULO.Location = New System.Drawing.Point(72, 82)
        Me.vCC_TITULO.Name = "vCC_TITULO"
        Me.vCC_TITULO.Size = New System.Drawing.Size(161, 19)
        Me.vCC_TITULO.TabIndex = 36
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label12.Location = New System.Drawing.Point(8, 82)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 16)
        Me.Label12.Text = "C.C.A.:"
        '
        'vSS_TEXTO2
        '
        Me.vSS_TEXTO2.Enabled = False
        Me.vSS_TEXTO2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vSS_TEXTO2.Location = New System.Drawing.Point(7, 28)
        Me.vSS_TEXTO2.Multiline = True
        Me.vSS_TEXTO2.Name = "vSS_TEXTO2"
        Me.vSS_TEXTO2.Size = New System.Drawing.Size(226, 48)
        Me.vSS_TEXTO2.TabIndex = 22
        '
        'vSS_STATUS2
        '
        Me.vSS_STATUS2.Enabled = False
        Me.vSS_STATUS2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vSS_STATUS2.Location = New System.Drawing.Point(153, 3)
        Me.vSS_STATUS2.Name = "vSS_STATUS2"
        Me.vSS_STATUS2.Size = New System.Drawing.Size(80, 19)
        Me.vSS_STATUS2.TabIndex = 23
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label7.Location = New System.Drawing.Point(7, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 19)
        Me.Label7.Text = "SS"
        '
        'vSS_CODIGO2
        '
        Me.vSS_CODIGO2.Enabled = False
        Me.vSS_CODIGO2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vSS_CODIGO2.Location = New System.Drawing.Point(38, 3)
        Me.vSS_CODIGO2.Name = "vSS_CODIGO2"
        Me.vSS_CODIGO2.Size = New System.Drawing.Size(109, 19)
        Me.vSS_CODIGO2.TabIndex = 25
        '
        'frmSS_Dados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcSS)
        Me.Controls.Add(Me.PictureBox1)
        Me.Menu = Me.MenuList_SS
        Me.MinimizeBox = False
        Me.Name = "frmSS_Dados"
        Me.Text = "Formulário"
        Me.TabPage1.ResumeLayout(False)
        Me.tcSS.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents MenuList_SS As System.Windows.Forms.MainMenu
    Friend WithEvents btn_ACAO As System.Windows.Forms.MenuItem
    Friend WithEvents btn_SAIR As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents tcSS As System.Windows.Forms.TabControl
    Friend WithEvents btnProximo As System.Windows.Forms.Button
    Friend WithEvents btnAnterior As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents vLOC_CODIGO As System.Windows.Forms.TextBox
    Friend WithEvents vSS_TEXTO As System.Windows.Forms.TextBox
    Friend WithEvents vSS_STATUS As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents vSS_CODIGO As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents vSS_TEXTO1 As System.Windows.Forms.TextBox
    Friend WithEvents vSS_STATUS1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents vSS_CODIGO1 As System.Windows.Forms.TextBox
    Friend WithEvents vSS_MODALIDADE As System.Windows.Forms.TextBox
    Friend WithEvents vSS_SERVICO As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents vSS_EFEITO As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents vSS_CAUSA As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents vSS_PRAZO As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents vCF_DESCRIC As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents vEO_TITULO As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents vCC_TITULO As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents vSS_TEXTO2 As System.Windows.Forms.TextBox
    Friend WithEvents vSS_STATUS2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents vSS_CODIGO2 As System.Windows.Forms.TextBox
End Class
