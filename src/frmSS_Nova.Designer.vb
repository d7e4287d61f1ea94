<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSS_Nova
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
    Private MenuNova_SS As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSS_Nova))
        Me.MenuNova_SS = New System.Windows.Forms.MainMenu
        Me.btn_SALVAR = New System.Windows.Forms.MenuItem
        Me.btn_CANCELAR = New System.Windows.Forms.MenuItem
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.tcSS = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.vMM_CODIGO = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.vTS_CODIGO = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.vEF_CODIGO = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.vCI_CODIGO = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.vSS_TEXTO = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.vSS_COMENT = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.vSS_PRAZO = New System.Windows.Forms.DateTimePicker
        Me.vSS_CONFIAB = New System.Windows.Forms.ComboBox
        Me.vEO_CODIGO = New System.Windows.Forms.ComboBox
        Me.vCC_CODIGO = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.vLOC_CODIGO = New System.Windows.Forms.ComboBox
        Me.tcSS.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuNova_SS
        '
        Me.MenuNova_SS.MenuItems.Add(Me.btn_SALVAR)
        Me.MenuNova_SS.MenuItems.Add(Me.btn_CANCELAR)
        '
        'btn_SALVAR
        '
        Me.btn_SALVAR.Text = "Salvar"
        '
        'btn_CANCELAR
        '
        Me.btn_CANCELAR.Text = "Cancelar"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 228)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 40)
        '
        'tcSS
        '
        Me.tcSS.Controls.Add(Me.TabPage1)
        Me.tcSS.Controls.Add(Me.TabPage2)
        Me.tcSS.Location = New System.Drawing.Point(0, 0)
        Me.tcSS.Name = "tcSS"
        Me.tcSS.SelectedIndex = 0
        Me.tcSS.Size = New System.Drawing.Size(240, 230)
        Me.tcSS.TabIndex = 24
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.LightBlue
        Me.TabPage1.Controls.Add(Me.vLOC_CODIGO)
        Me.TabPage1.Controls.Add(Me.vMM_CODIGO)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.vTS_CODIGO)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.vEF_CODIGO)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.vCI_CODIGO)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.vSS_TEXTO)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(0, 0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(240, 207)
        Me.TabPage1.Text = "Causa/Efeito"
        '
        'vMM_CODIGO
        '
        Me.vMM_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vMM_CODIGO.Location = New System.Drawing.Point(73, 184)
        Me.vMM_CODIGO.Name = "vMM_CODIGO"
        Me.vMM_CODIGO.Size = New System.Drawing.Size(160, 20)
        Me.vMM_CODIGO.TabIndex = 28
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label6.Location = New System.Drawing.Point(7, 184)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.Text = "Modalidade:"
        '
        'vTS_CODIGO
        '
        Me.vTS_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vTS_CODIGO.Location = New System.Drawing.Point(73, 159)
        Me.vTS_CODIGO.Name = "vTS_CODIGO"
        Me.vTS_CODIGO.Size = New System.Drawing.Size(160, 20)
        Me.vTS_CODIGO.TabIndex = 27
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label5.Location = New System.Drawing.Point(7, 159)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 16)
        Me.Label5.Text = "Serviço:"
        '
        'vEF_CODIGO
        '
        Me.vEF_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vEF_CODIGO.Location = New System.Drawing.Point(73, 134)
        Me.vEF_CODIGO.Name = "vEF_CODIGO"
        Me.vEF_CODIGO.Size = New System.Drawing.Size(160, 20)
        Me.vEF_CODIGO.TabIndex = 26
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label4.Location = New System.Drawing.Point(7, 134)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 16)
        Me.Label4.Text = "Efeito:"
        '
        'vCI_CODIGO
        '
        Me.vCI_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vCI_CODIGO.Location = New System.Drawing.Point(73, 109)
        Me.vCI_CODIGO.Name = "vCI_CODIGO"
        Me.vCI_CODIGO.Size = New System.Drawing.Size(160, 20)
        Me.vCI_CODIGO.TabIndex = 25
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Location = New System.Drawing.Point(7, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 16)
        Me.Label3.Text = "Causa:"
        '
        'vSS_TEXTO
        '
        Me.vSS_TEXTO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vSS_TEXTO.Location = New System.Drawing.Point(7, 39)
        Me.vSS_TEXTO.Multiline = True
        Me.vSS_TEXTO.Name = "vSS_TEXTO"
        Me.vSS_TEXTO.Size = New System.Drawing.Size(226, 66)
        Me.vSS_TEXTO.TabIndex = 24
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label2.Location = New System.Drawing.Point(8, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 16)
        Me.Label2.Text = "Observações:"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label1.Location = New System.Drawing.Point(8, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.Text = "Localização:"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.LightBlue
        Me.TabPage2.Controls.Add(Me.vSS_COMENT)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.vSS_PRAZO)
        Me.TabPage2.Controls.Add(Me.vSS_CONFIAB)
        Me.TabPage2.Controls.Add(Me.vEO_CODIGO)
        Me.TabPage2.Controls.Add(Me.vCC_CODIGO)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Location = New System.Drawing.Point(0, 0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(232, 204)
        Me.TabPage2.Text = "U.O./C.C."
        '
        'vSS_COMENT
        '
        Me.vSS_COMENT.Location = New System.Drawing.Point(7, 125)
        Me.vSS_COMENT.Name = "vSS_COMENT"
        Me.vSS_COMENT.Size = New System.Drawing.Size(226, 21)
        Me.vSS_COMENT.TabIndex = 36
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label7.Location = New System.Drawing.Point(7, 106)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 16)
        Me.Label7.Text = "Comentários:"
        '
        'vSS_PRAZO
        '
        Me.vSS_PRAZO.CustomFormat = "dd/MM/yy"
        Me.vSS_PRAZO.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.vSS_PRAZO.Location = New System.Drawing.Point(69, 81)
        Me.vSS_PRAZO.Name = "vSS_PRAZO"
        Me.vSS_PRAZO.Size = New System.Drawing.Size(74, 22)
        Me.vSS_PRAZO.TabIndex = 29
        '
        'vSS_CONFIAB
        '
        Me.vSS_CONFIAB.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vSS_CONFIAB.Location = New System.Drawing.Point(69, 55)
        Me.vSS_CONFIAB.Name = "vSS_CONFIAB"
        Me.vSS_CONFIAB.Size = New System.Drawing.Size(164, 20)
        Me.vSS_CONFIAB.TabIndex = 28
        '
        'vEO_CODIGO
        '
        Me.vEO_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vEO_CODIGO.Location = New System.Drawing.Point(69, 29)
        Me.vEO_CODIGO.Name = "vEO_CODIGO"
        Me.vEO_CODIGO.Size = New System.Drawing.Size(164, 20)
        Me.vEO_CODIGO.TabIndex = 27
        '
        'vCC_CODIGO
        '
        Me.vCC_CODIGO.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.vCC_CODIGO.Location = New System.Drawing.Point(69, 4)
        Me.vCC_CODIGO.Name = "vCC_CODIGO"
        Me.vCC_CODIGO.Size = New System.Drawing.Size(164, 20)
        Me.vCC_CODIGO.TabIndex = 26
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label13.Location = New System.Drawing.Point(7, 81)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 16)
        Me.Label13.Text = "Prazo:"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label9.Location = New System.Drawing.Point(7, 55)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 16)
        Me.Label9.Text = "Prioridade:"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label10.Location = New System.Drawing.Point(7, 29)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 16)
        Me.Label10.Text = "U.O.:"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label12.Location = New System.Drawing.Point(7, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 16)
        Me.Label12.Text = "C.C.A.:"
        '
        'vLOC_CODIGO
        '
        Me.vLOC_CODIGO.Location = New System.Drawing.Point(73, 4)
        Me.vLOC_CODIGO.Name = "vLOC_CODIGO"
        Me.vLOC_CODIGO.Size = New System.Drawing.Size(160, 22)
        Me.vLOC_CODIGO.TabIndex = 35
        '
        'frmSS_Nova
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcSS)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Menu = Me.MenuNova_SS
        Me.MinimizeBox = False
        Me.Name = "frmSS_Nova"
        Me.Text = "Nova SS"
        Me.tcSS.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_SALVAR As System.Windows.Forms.MenuItem
    Friend WithEvents btn_CANCELAR As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents tcSS As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents vMM_CODIGO As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents vTS_CODIGO As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents vEF_CODIGO As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents vCI_CODIGO As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents vSS_TEXTO As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents vSS_PRAZO As System.Windows.Forms.DateTimePicker
    Friend WithEvents vSS_CONFIAB As System.Windows.Forms.ComboBox
    Friend WithEvents vEO_CODIGO As System.Windows.Forms.ComboBox
    Friend WithEvents vCC_CODIGO As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents vSS_COMENT As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents vLOC_CODIGO As System.Windows.Forms.ComboBox
End Class
