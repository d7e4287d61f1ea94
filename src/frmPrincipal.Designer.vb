Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)

    End Sub

    'Required by the Windows Form Designer
    'Do not modify it using the code editor.
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_HOJE As System.Windows.Forms.Label
    Friend WithEvents mnuPrincipal As System.Windows.Forms.MainMenu
    Friend WithEvents btn_INICIAR As System.Windows.Forms.MenuItem
    Friend WithEvents btn_OS As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents btn_IMPORTAR As System.Windows.Forms.MenuItem
    Friend WithEvents btn_EXPORTAR As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents btn_SAIR As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents btn_FI As System.Windows.Forms.MenuItem
    Friend WithEvents btn_SS As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipal))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lbl_HOJE = New System.Windows.Forms.Label
        Me.mnuPrincipal = New System.Windows.Forms.MainMenu
        Me.btn_INICIAR = New System.Windows.Forms.MenuItem
        Me.btn_OS = New System.Windows.Forms.MenuItem
        Me.btn_FI = New System.Windows.Forms.MenuItem
        Me.btn_SS = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.btn_IMPORTAR = New System.Windows.Forms.MenuItem
        Me.btn_EXPORTAR = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.btn_SAIR = New System.Windows.Forms.MenuItem
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 228)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 40)
        '
        'lbl_HOJE
        '
        Me.lbl_HOJE.Location = New System.Drawing.Point(192, 202)
        Me.lbl_HOJE.Name = "lbl_HOJE"
        Me.lbl_HOJE.Size = New System.Drawing.Size(14, 8)
        Me.lbl_HOJE.Visible = False
        '
        'mnuPrincipal
        '
        Me.mnuPrincipal.MenuItems.Add(Me.btn_INICIAR)
        '
        'btn_INICIAR
        '
        Me.btn_INICIAR.MenuItems.Add(Me.btn_OS)
        Me.btn_INICIAR.MenuItems.Add(Me.btn_FI)
        Me.btn_INICIAR.MenuItems.Add(Me.btn_SS)
        Me.btn_INICIAR.MenuItems.Add(Me.MenuItem8)
        Me.btn_INICIAR.MenuItems.Add(Me.btn_IMPORTAR)
        Me.btn_INICIAR.MenuItems.Add(Me.btn_EXPORTAR)
        Me.btn_INICIAR.MenuItems.Add(Me.MenuItem11)
        Me.btn_INICIAR.MenuItems.Add(Me.MenuItem1)
        Me.btn_INICIAR.MenuItems.Add(Me.btn_SAIR)
        Me.btn_INICIAR.Text = "Iniciar"
        '
        'btn_OS
        '
        Me.btn_OS.Text = "Ordens de Serviço"
        '
        'btn_FI
        '
        Me.btn_FI.Text = "Folhas de Inspeção"
        '
        'btn_SS
        '
        Me.btn_SS.Text = "Solicitações de Serviço"
        '
        'MenuItem8
        '
        Me.MenuItem8.Text = "-"
        '
        'btn_IMPORTAR
        '
        Me.btn_IMPORTAR.Text = "Importar Dados"
        '
        'btn_EXPORTAR
        '
        Me.btn_EXPORTAR.Text = "Exportar Dados"
        '
        'MenuItem11
        '
        Me.MenuItem11.Text = "-"
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Sobre..."
        '
        'btn_SAIR
        '
        Me.btn_SAIR.Text = "Sair"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(240, 230)
        '
        'frmPrincipal
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.lbl_HOJE)
        Me.Controls.Add(Me.PictureBox1)
        Me.Menu = Me.mnuPrincipal
        Me.Name = "frmPrincipal"
        Me.Text = "SOLLAVIK Mobile"
        Me.ResumeLayout(False)

    End Sub
End Class
