' Main menu screen where each button creates a fresh form and passes it, with this form as the
' second argument, to cls.loadForm, while the exit button just closes this form.
Option Explicit On
Imports System.Data.SqlServerCe

Public Class frmPrincipal

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btn_SAIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SAIR.Click
        Me.Close()
    End Sub

    Private Sub btn_EXPORTAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_EXPORTAR.Click
        Dim frm As New frmExportar
        cls.loadForm(frm, Me)
    End Sub

    Private Sub btn_IMPORTAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_IMPORTAR.Click
        Dim frm As New frmImpor
        cls.loadForm(frm, Me)
        ' Importado is read only after cls.loadForm returns, so this menu closes itself only when
        ' the import form holds True at that point.
        If frm.Importado Then Me.Close()
    End Sub

    Private Sub btn_OS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OS.Click
        Dim frm As New frmOS_List
        cls.loadForm(frm, Me)
    End Sub

    Private Sub btn_SS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SS.Click
        Dim frm As New frmSS_List
        cls.loadForm(frm, Me)
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Unlike the other handlers, the about form is passed in without a local variable, since
        ' nothing is read back from it afterwards.
        cls.loadForm(New frmAbout, Me)
    End Sub

    Private Sub btn_FI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_FI.Click
        Dim frm As New frmFI_List
        cls.loadForm(frm, Me)
    End Sub
End Class
