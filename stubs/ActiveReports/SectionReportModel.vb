' Stand-in for the section report model (sections and controls) the project's report designers use.
Imports System.ComponentModel

Namespace GrapeCity.ActiveReports.SectionReportModel

    ''' <summary>
    ''' Only None, SubTotal and PageCount exist here; the library's enumeration also has grand-total
    ''' and page-total kinds.
    ''' </summary>
    Public Enum SummaryType
        None = 0
        SubTotal = 2
        PageCount = 4
    End Enum

    ''' <summary>
    ''' The library also has a Group value, for running totals that restart with each group; it is
    ''' absent here.
    ''' </summary>
    Public Enum SummaryRunning
        None = 0
        All = 2
    End Enum

    Public Enum GroupKeepTogether
        None = 0
        FirstDetail = 1
    End Enum

    Public Enum RepeatStyle
        None = 0
        OnPage = 1
    End Enum

    ''' <summary>Base of every report control; positions are in inches from the section's top left.</summary>
    Public MustInherit Class ARControl
        Implements ISupportInitialize
        Public Property Name As String
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property Visible As Boolean = True
        Public Property Style As String = ""

        Public Property Size As SizeF
            Get
                Return New SizeF(Width, Height)
            End Get
            Set(value As SizeF)
                Width = value.Width : Height = value.Height
            End Set
        End Property

        ''' <summary>The text the control shows now; Nothing for controls that show none.</summary>
        Friend Overridable ReadOnly Property ShownText As String
            Get
                Return Nothing
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class Label
        Inherits ARControl
        Public Property Text As String = ""
        Public Property HyperLink As String
        Friend Overrides ReadOnly Property ShownText As String
            Get
                Return Text
            End Get
        End Property
    End Class

    Public Class TextBox
        Inherits ARControl
        Private _text As String = ""
        Private _value As Object
        Private _hasValue As Boolean
        Public Property DataField As String = ""
        Public Property OutputFormat As String = ""
        Public Property CanGrow As Boolean
        Public Property SummaryGroup As String = ""
        Public Property SummaryRunning As SummaryRunning
        Public Property SummaryType As SummaryType
        Public Property ForeColor As Color = Color.Black

        ''' <summary>Setting Text drops a value set before; the shown text is the value in OutputFormat.</summary>
        Public Property Text As String
            Get
                Return ShownText
            End Get
            Set(v As String)
                _text = v : _value = Nothing : _hasValue = False
            End Set
        End Property

        Public Property Value As Object
            Get
                Return If(_hasValue, _value, _text)
            End Get
            Set(v As Object)
                _value = v : _hasValue = True
            End Set
        End Property

        Friend Overrides ReadOnly Property ShownText As String
            Get
                If Not _hasValue Then Return _text
                Return FormatValue(_value, OutputFormat)
            End Get
        End Property

        ''' <summary>Formats a value with a .NET format string; strings, nulls and bad formats pass plainly.</summary>
        Friend Shared Function FormatValue(v As Object, fmt As String) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If Not String.IsNullOrEmpty(fmt) AndAlso TypeOf v Is IFormattable Then
                Try
                    Return DirectCast(v, IFormattable).ToString(fmt, Globalization.CultureInfo.CurrentCulture)
                Catch ex As FormatException
                End Try
            End If
            Return v.ToString()
        End Function
    End Class

    Public Class Line
        Inherits ARControl
        Public Property LineWeight As Single = 1
        Public Property X1 As Single
        Public Property X2 As Single
        Public Property Y1 As Single
        Public Property Y2 As Single
    End Class

    ''' <summary>A visible page break starts a new page at its Top within the section.</summary>
    Public Class PageBreak
        Inherits ARControl
    End Class

    Public Class ControlCollection
        Inherits System.Collections.ObjectModel.Collection(Of ARControl)
        Public Sub AddRange(controls As ARControl())
            For Each c In controls
                Add(c)
            Next
        End Sub
    End Class

    Public MustInherit Class Section
        Public Property Name As String
        Public Property Height As Single
        Public Property Visible As Boolean = True
        Public Property CanGrow As Boolean
        Public Property KeepTogether As Boolean
        Public ReadOnly Property Controls As New ControlCollection
        ''' <summary>
        ''' These events fire only when RaiseFormat or RaiseAfterPrint is called. The library's
        ''' sections also have a BeforePrint event, which this stub lacks.
        ''' </summary>
        Public Event Format As EventHandler
        Public Event AfterPrint As EventHandler

        Friend Sub RaiseFormat()
            RaiseEvent Format(Me, EventArgs.Empty)
        End Sub
        Friend Sub RaiseAfterPrint()
            RaiseEvent AfterPrint(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class PageHeader
        Inherits Section
    End Class
    Public Class PageFooter
        Inherits Section
    End Class
    Public Class ReportHeader
        Inherits Section
    End Class
    Public Class ReportFooter
        Inherits Section
    End Class
    Public Class Detail
        Inherits Section
        Public Property ColumnCount As Integer = 1
        Public Property ColumnSpacing As Single
    End Class
    Public Class GroupHeader
        Inherits Section
        ''' <summary>The field (or "=A+B" expression) whose change of value starts a new group.</summary>
        Public Property DataField As String = ""
        Public Property GroupKeepTogether As GroupKeepTogether
        Public Property RepeatStyle As RepeatStyle
    End Class
    Public Class GroupFooter
        Inherits Section
    End Class

End Namespace
