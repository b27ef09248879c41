' Stand-in for the main application (SiMGA.exe) that UpdateSystem launches when the updates are
' done: a window that says what it is.
Module Principal
    Sub Main()
        Application.EnableVisualStyles()
        Application.Run(New frmPrincipal)
    End Sub
End Module

Public Class frmPrincipal
    Inherits Form

    Public Sub New()
        Text = "SiMGA"
        ClientSize = New Size(800, 560)
        Dim aviso As New Label With {.Dock = DockStyle.Top, .Height = 40, .TextAlign = ContentAlignment.MiddleCenter,
            .Text = "Stand-in for the main application SiMGA, launched by UpdateSystem"}
        Controls.Add(aviso)
    End Sub
End Class
