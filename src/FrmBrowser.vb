''' <summary>
''' An empty form class with no members or handlers.
''' </summary>
Public Class FrmBrowser

End Class
