''' <summary>
''' Search dialog that, on btnPesquisar, copies its three text boxes into public fields and closes,
''' while Sair closes without copying anything.
''' </summary>
Public Class frmOS_Pesquisar

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

    ''' <summary>
    ''' Stay Nothing until a search is confirmed, and keep their previous values when the form is
    ''' closed through Sair.
    ''' </summary>
    Public OS_CODIGO As String
    Public OS_TITULO As String

    Public SRC_CODIGO As String

    Private Sub btnPesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPesquisar.Click
        OS_CODIGO = vOS_CODIGO.Text
        OS_TITULO = vOS_TITULO.Text
        SRC_CODIGO = vSRC_CODIGO.Text

        ' Turn the on-screen input panel off before closing so it does not stay up after the form
        ' is gone.
        InputPanel1.Enabled = False
        Me.Close()
    End Sub

    Private Sub frmOS_Pesquisar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Select the code box's text so that typing replaces it.
        vOS_CODIGO.Focus()
        vOS_CODIGO.SelectAll()
        InputPanel1.Enabled = True
    End Sub


    Private Sub Sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sair.Click
        InputPanel1.Enabled = False
        Me.Close()
    End Sub

End Class
