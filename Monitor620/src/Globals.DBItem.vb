' Keeps the figures for one database as a plain record of properties, each over its own private
' field. The figures are its name and number, an operation count and hourly rate, elapsed-time
' text, current and recommended allowed values, current and recommended overlay goals, three
' buffer counts, sync and control points, and an audit block size. The constructor sets the name
' and starts everything else at a fixed value. ToString returns the name, so list controls holding
' DBItem objects show the database name.
Imports System

Partial Module Globals

    Friend Class DBItem

        ''' <summary>
        ''' Every numeric figure starts at 0 and ElapseTime at empty text, except RecmdOverlayGoal,
        ''' which starts at 0.001. The constructor does not touch HourRate, so it keeps the Single
        ''' default of 0.
        ''' </summary>
        Public Sub New(NewDBname As String)
            DBName = NewDBname
            DBNbr = 0
            TotalOps = 0
            ElapseTime = ""
            PercentAllowed = 0
            CurAllowed = 0
            RecmdAllowed = 0
            CurOverlayGoal = 0
            ' This is the only non-zero starting value, so a new item's recommended goal is above
            ' zero until a caller replaces it.
            RecmdOverlayGoal = 0.001
            SysBuffers = 0
            RanBuffers = 0
            SerBuffers = 0
            SyncPoint = 0
            ControlPoint = 0
            AuditBlockSize = 0

        End Sub

        ''' <summary>
        ''' Windows Forms list and combo boxes display an item through ToString, so an item added to
        ''' one appears under its DBName.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return DBName
        End Function

        Public Property DBName() As String
            Get
                Return Me._DBName
            End Get

            Set(ByVal Value As String)
                Me._DBName = Value
            End Set
        End Property

        ''' <summary>
        ''' DBNbr and TotalOps are Long, as are the two allowed figures, while the buffer, point and
        ''' size settings below are Integer.
        ''' </summary>
        Public Property DBNbr() As Long
            Get
                Return Me._DBNbr
            End Get

            Set(ByVal Value As Long)
                Me._DBNbr = Value
            End Set
        End Property

        Public Property TotalOps() As Long
            Get
                Return Me._TotalOps
            End Get

            Set(ByVal Value As Long)
                Me._TotalOps = Value
            End Set
        End Property

        Public Property HourRate() As Single
            Get
                Return Me._HourRate
            End Get

            Set(ByVal Value As Single)
                Me._HourRate = Value
            End Set
        End Property

        ''' <summary>
        ''' ElapseTime is kept as display text rather than a TimeSpan, so nothing here can do
        ''' arithmetic on it.
        ''' </summary>
        Public Property ElapseTime() As String
            Get
                Return Me._ElapseTime
            End Get

            Set(ByVal Value As String)
                Me._ElapseTime = Value
            End Set
        End Property

        ''' <summary>
        ''' The setter stores any Integer as given; no range such as 0 to 100 is checked.
        ''' </summary>
        Public Property PercentAllowed() As Integer
            Get
                Return Me._PercentAllowed
            End Get

            Set(ByVal Value As Integer)
                Me._PercentAllowed = Value
            End Set
        End Property

        Public Property CurAllowed() As Long

            Get
                Return Me._CurAllowed
            End Get

            Set(ByVal Value As Long)
                Me._CurAllowed = Value
            End Set
        End Property

        Public Property RecmdAllowed() As Long

            Get
                Return Me._RecmdAllowed
            End Get

            Set(ByVal Value As Long)
                Me._RecmdAllowed = Value
            End Set
        End Property

        ''' <summary>
        ''' Both overlay goals are Single values and are stored exactly as set, with no link between
        ''' the current and recommended figure.
        ''' </summary>
        Public Property CurOverlayGoal() As Single
            Get
                Return Me._CurOverlayGoal
            End Get

            Set(ByVal Value As Single)
                Me._CurOverlayGoal = Value
            End Set
        End Property


        Public Property RecmdOverlayGoal() As Single
            Get
                Return Me._RecmdOverlayGoal
            End Get

            Set(ByVal Value As Single)
                Me._RecmdOverlayGoal = Value
            End Set
        End Property

        ''' <summary>
        ''' The three buffer counts are independent Integer settings; no setter checks one against
        ''' another.
        ''' </summary>
        Public Property SysBuffers() As Integer
            Get
                Return Me._SysBuffers
            End Get

            Set(ByVal Value As Integer)
                Me._SysBuffers = Value
            End Set
        End Property

        Public Property RanBuffers() As Integer
            Get
                Return Me._RanBuffers
            End Get

            Set(ByVal Value As Integer)
                Me._RanBuffers = Value
            End Set
        End Property

        Public Property SerBuffers() As Integer
            Get
                Return Me._SerBuffers
            End Get

            Set(ByVal Value As Integer)
                Me._SerBuffers = Value
            End Set
        End Property

        Public Property SyncPoint() As Integer
            Get
                Return Me._SyncPoint
            End Get

            Set(ByVal Value As Integer)
                Me._SyncPoint = Value
            End Set
        End Property


        Public Property ControlPoint() As Integer
            Get
                Return Me._ControlPoint
            End Get
            Set(ByVal Value As Integer)
                Me._ControlPoint = Value
            End Set
        End Property


        ''' <summary>
        ''' AuditBlockSize sits under the System heading of the private data, apart from the
        ''' database figures listed before it.
        ''' </summary>
        Public Property AuditBlockSize() As Integer
            Get
                Return Me._AuditBlockSize
            End Get

            Set(ByVal Value As Integer)
                Me._AuditBlockSize = Value
            End Set
        End Property

#Region "private data"

        'DB Data
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _DBName As String

        ''' <summary>
        ''' DebuggerBrowsable Never hides each backing field from the debugger's variable windows,
        ''' so only the public property of the same name is listed there.
        ''' </summary>
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _DBNbr As Long

        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _TotalOps As Long

        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _HourRate As Single

        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _ElapseTime As String

        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _PercentAllowed As Integer

        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _CurAllowed As Long

        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _RecmdAllowed As Long

        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _CurOverlayGoal As Single

        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _RecmdOverlayGoal As Single

        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _SysBuffers As Integer

        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _RanBuffers As Integer

        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _SerBuffers As Integer

        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _SyncPoint As Integer

        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _ControlPoint As Integer

        'System
        <DebuggerBrowsable(DebuggerBrowsableState.Never)>
        Private _AuditBlockSize As Integer

#End Region

    End Class


End Module
