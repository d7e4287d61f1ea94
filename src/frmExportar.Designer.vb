<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportar
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboBanco = New System.Windows.Forms.ComboBox
        Me.prgExport = New System.Windows.Forms.ProgressBar
        Me.lblMensagem = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.btnEXPORTAR = New System.Windows.Forms.MenuItem
        Me.btnSAIR = New System.Windows.Forms.MenuItem
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 24)
        Me.Label1.Text = "Exportar"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(224, 16)
        Me.Label2.Text = "Banco de dados de destino:"
        '
        'cboBanco
        '
        Me.cboBanco.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBanco.Items.Add("ORACLE")
        Me.cboBanco.Items.Add("SQL SERVER")
        Me.cboBanco.Location = New System.Drawing.Point(8, 74)
        Me.cboBanco.Name = "cboBanco"
        Me.cboBanco.Size = New System.Drawing.Size(224, 22)
        Me.cboBanco.TabIndex = 0
        '
        'prgExport
        '
        Me.prgExport.Location = New System.Drawing.Point(8, 204)
        Me.prgExport.Name = "prgExport"
        Me.prgExport.Size = New System.Drawing.Size(224, 20)
        '
        'lblMensagem
        '
        Me.lblMensagem.Location = New System.Drawing.Point(8, 182)
        Me.lblMensagem.Name = "lblMensagem"
        Me.lblMensagem.Size = New System.Drawing.Size(224, 19)
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.btnEXPORTAR)
        Me.MainMenu1.MenuItems.Add(Me.btnSAIR)
        '
        'btnEXPORTAR
        '
        Me.btnEXPORTAR.Text = "Exportar"
        '
        'btnSAIR
        '
        Me.btnSAIR.Text = "Sair"
        '
        'frmExportar
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblMensagem)
        Me.Controls.Add(Me.prgExport)
        Me.Controls.Add(Me.cboBanco)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmExportar"
        Me.Text = "Exportar"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboBanco As System.Windows.Forms.ComboBox
    Friend WithEvents prgExport As System.Windows.Forms.ProgressBar
    Friend WithEvents lblMensagem As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents btnEXPORTAR As System.Windows.Forms.MenuItem
    Friend WithEvents btnSAIR As System.Windows.Forms.MenuItem
End Class
