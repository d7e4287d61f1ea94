' Stand-in for Microsoft.WindowsCE.Forms.InputPanel, the handheld's soft keyboard.
' A desktop has no soft keyboard, so it only keeps the Enabled flag that the screens set.
Namespace Microsoft.WindowsCE.Forms
    Public Class InputPanel
        Public Property Enabled As Boolean
    End Class
End Namespace
