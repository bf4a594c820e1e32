' Stand-in for the Compact Framework's Microsoft.WindowsCE.Forms.InputPanel, the device's soft
' keyboard panel, which the desktop does not have. frmOptions only creates it.
Namespace Global.Microsoft.WindowsCE.Forms
    Public Class InputPanel
    End Class
End Namespace
