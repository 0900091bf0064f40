''' <summary>
''' An empty form class with no members or handlers.
''' </summary>
Public Class frmUtilities

End Class
