''' <summary>
''' Declares the arLogSummary class, with no members or event handlers defined here.
''' </summary>
Public Class arLogSummary
End Class
