' Builds a MainMenu by appending top-level items in call order. getMenu returns that same menu
' object so that a form can show it.
Imports System.Windows.Forms
Imports System.Windows.Forms.Keys
Imports System.Windows.Forms.Form
Imports System.Windows.Forms.Menu


Public Class clsMenu
    Private Menu As New MainMenu

    Public Sub AddItem(ByVal sItem As String, Optional ByVal bEnabled As Boolean = True)
        Dim MenuItem As New MenuItem
        MenuItem.Text = sItem
        MenuItem.Enabled = bEnabled
        Me.Menu.MenuItems.Add(MenuItem)
    End Sub
    Public Function getMenu() As Menu
        Return Me.Menu
    End Function
End Class
