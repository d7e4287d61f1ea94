''' <summary>
''' Starts the program and keeps the shared helper and session values that the screens read.
''' </summary>
Module Module1
    Public cls As New clsSOLLAVIK
    Public OS_CODIGO As String
    Public OS_STATUS As String
    Public FI_CODIGO As String
    Public LOC_CODIGO As String
    Public VI_CODIGO As String
    Public MI_TITULO As String
    Public ID As String
    Public SS_CODIGO As String
    Public SS_STATUS As String
    Public ReUSUARIO As String
    Public ReFUNCIONARIO As String

    Sub Main()
        cls.vBanco = cls.AppPath & "\WELVINIX.sdf"
        ' Only a result whose first character is "S" lets the login screen open; any other result
        ' ends the program here.
        If Left(cls.CheckDeviceID(cls.GetDeviceID()), 1) <> "S" Then
            MsgBox("Dispositivo não autorizado", 16, "Erro")
            Exit Sub
        End If
        Application.Run(New frmLogin)
    End Sub
End Module
