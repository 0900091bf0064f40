' Builds the arAudit section report through its designer setup and always hands disposal on to the
' base report.
Imports GrapeCity.ActiveReports

Partial Public Class arAudit
    Inherits SectionReport

    Dim dt As New DataTable

    Public Sub New()
        InitializeComponent()
    End Sub


#Region "ActiveReports Designer generated code"

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
