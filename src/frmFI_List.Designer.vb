Partial Public Class frmFI_List
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents btnSair As System.Windows.Forms.MenuItem
    Friend WithEvents dgLista_FI As System.Windows.Forms.DataGrid
    Friend WithEvents mnuFI_List As System.Windows.Forms.MainMenu
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFI_List))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.mnuFI_List = New System.Windows.Forms.MainMenu
        Me.btnSair = New System.Windows.Forms.MenuItem
        Me.dgLista_FI = New System.Windows.Forms.DataGrid
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 228)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 40)
        '
        'mnuFI_List
        '
        Me.mnuFI_List.MenuItems.Add(Me.btnSair)
        '
        'btnSair
        '
        Me.btnSair.Text = "Sair"
        '
        'dgLista_FI
        '
        Me.dgLista_FI.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.dgLista_FI.Enabled = False
        Me.dgLista_FI.Location = New System.Drawing.Point(0, 0)
        Me.dgLista_FI.Name = "dgLista_FI"
        Me.dgLista_FI.Size = New System.Drawing.Size(240, 229)
        Me.dgLista_FI.TabIndex = 0
        '
        'frmFI_List
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.dgLista_FI)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.MaximizeBox = False
        Me.Menu = Me.mnuFI_List
        Me.MinimizeBox = False
        Me.Name = "frmFI_List"
        Me.Text = "Folhas de Inspeção"
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
