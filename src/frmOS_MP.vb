Imports System.Data.SqlServerCe
Public Class frmOS_MP

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmOS_MP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call MONTA_GRID()
        vOS_CODIGO.Text = OS_CODIGO
        vOS_STATUS.Text = OS_STATUS
        cls.Rec_Dados_DS_MP()
    End Sub

    Public Sub MONTA_GRID()
        ' The grid shows only the SMIOS7 table.
        dgMaquinas.DataSource = cls.Rec_Dados_DS_MP.Tables("SMIOS7")
    End Sub

    Private Sub Sair_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sair.Click
        ' ControlBox is off, so this menu item is the only way to close the screen.
        Me.Close()
    End Sub
End Class
