<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSS_List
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
    Private MenuList_SS As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSS_List))
        Me.MenuList_SS = New System.Windows.Forms.MainMenu
        Me.btn_ACAO = New System.Windows.Forms.MenuItem
        Me.btn_SAIR = New System.Windows.Forms.MenuItem
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.dgLista_SS = New System.Windows.Forms.DataGrid
        Me.SuspendLayout()
        '
        'MenuList_SS
        '
        Me.MenuList_SS.MenuItems.Add(Me.btn_ACAO)
        Me.MenuList_SS.MenuItems.Add(Me.btn_SAIR)
        '
        'btn_ACAO
        '
        Me.btn_ACAO.Text = "Novo"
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
        'dgLista_SS
        '
        Me.dgLista_SS.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgLista_SS.Enabled = False
        Me.dgLista_SS.Location = New System.Drawing.Point(0, 0)
        Me.dgLista_SS.Name = "dgLista_SS"
        Me.dgLista_SS.Size = New System.Drawing.Size(240, 229)
        Me.dgLista_SS.TabIndex = 2
        '
        'frmSS_List
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.dgLista_SS)
        Me.Controls.Add(Me.PictureBox1)
        Me.KeyPreview = True
        Me.Menu = Me.MenuList_SS
        Me.MinimizeBox = False
        Me.Name = "frmSS_List"
        Me.Text = "Solicitações de Serviço"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents dgLista_SS As System.Windows.Forms.DataGrid
    Friend WithEvents btn_SAIR As System.Windows.Forms.MenuItem
    Friend WithEvents btn_ACAO As System.Windows.Forms.MenuItem


End Class
