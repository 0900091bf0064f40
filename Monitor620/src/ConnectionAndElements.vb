' Wraps a TCP link to the MCP system and defines the plain data holders the monitor uses.
' MCPConnection resolves an address, opens a TcpClient and wraps its stream in a reader and a
' writer. EstablishConnection must succeed before MsgWrite, MsgRead or SetTimeOuts are used, and
' MCPClose ends the link. These methods share module-level state with the rest of the program:
' LogAll and MyLogWriter for the audit log, and SocketOpen, admActive and FatalError as status
' flags. The other classes only hold values; the alert and graph structures keep per-record-type
' sorted lists keyed by element number.
Imports System.Net
Imports System.Net.Sockets
Imports System.IO
Class MCPConnection
    ''' <summary>
    ''' EstablishConnection sets these four fields together. The reader and writer both wrap
    ''' MyStream, so reads and writes share one socket. The fields stay Nothing until a connection
    ''' attempt reaches them.
    ''' </summary>
    Friend MySocket As TcpClient
    Friend MyStream As NetworkStream
    Friend MyReader As StreamReader
    Friend MyWriter As StreamWriter


    ''' <summary>
    ''' Returns True only after the socket is connected and both streams exist. Each handled failure
    ''' logs, shows a warning box and returns False, so callers should check the result before
    ''' sending. A non-empty ServerIPAddress takes precedence, and Server is resolved through DNS
    ''' only when the address is empty.
    ''' </summary>
    Friend Function EstablishConnection(ByVal Server As String, ByVal InPort As Integer, ByVal ServerIPAddress As String) As Boolean

        Dim ServIPEntry As IPHostEntry
        Dim ServerIP As IPAddress
        Dim MyIPEndPoint As IPEndPoint

        If ServerIPAddress <> "" Then
            Try
                ' If the message contains a value for serverIPAddress 
                ' check to see if it is valid then set serverIP to the parse value within ServerIPAddress
                ServerIP = IPAddress.Parse(ServerIPAddress)
            Catch ex As Exception
                ' Both address failures return before the log file is opened or a socket is
                ' created, so there is nothing to close afterwards.
                ErrorLogger("IP Address: " & ServerIPAddress & " is an invalid IP address unable to Connect")
                MessageBox.Show("Unable to Connect to the MCP system" & vbCrLf & _
                                "Could not resolve IP Address" & vbCrLf & _
                               "Database Not Opened" & vbCrLf & _
                                "Check IP Address and Remote Port settings ", "Invalid IPAddress", _
                                 MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End Try
        Else
            Try
                ' Else if no serverIPAddress is not in the Message
                ' try to resolve the host name and use it's IP Address
                ServIPEntry = Dns.GetHostEntry(Server)
                ' Uses the first address the resolver returns. An empty address list throws here
                ' and falls into the Catch, which gives the same False result as an unknown host.
                ServerIP = ServIPEntry.AddressList(0)
            Catch ex As Exception
                ErrorLogger("Unable to find Host: " & Server & " and IP Address not specified")
                ErrorLogger("No IP Address specified")
                MessageBox.Show("Unable to Connect to the MCP system" & vbCrLf & _
                                "Could not resolve host name and no IP Address was specified" & vbCrLf & _
                               "Database Not Opened" & vbCrLf & _
                                "Check Host Name and Remote Port settings ", "Unable to Find Host", _
                                 MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End Try
        End If

        ' Both address branches meet here with ServerIP set, so the endpoint is built once for
        ' either path.
        MyIPEndPoint = New IPEndPoint(ServerIP, InPort)
        'Set up socket audit file

        If Options.LogAll = True Then
            LogAll = True
            OpenLogFile()
        Else
            LogAll = False
        End If
        'Create Socket and create streams
        Try
            ' The TcpClient is created unconnected. This Catch covers only a failure to create the
            ' socket object itself.
            MySocket = New TcpClient
        Catch ex As Exception
            ExceptionLogger(ex)
            MessageBox.Show("Unable to define Socket cannot establish connection to MCP host", "Unable to Create Socket", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        ' Timeouts are applied before Connect. The option strings are parsed as whole numbers of
        ' milliseconds, and TcpClient treats 0 as no timeout. SetTimeOuts repeats these two lines
        ' for later changes to the options.
        MySocket.ReceiveTimeout = Integer.Parse(Options.ReceiveTimeOut)
        MySocket.SendTimeout = Integer.Parse(Options.SendTimeOut)

        Try
            ' Only a SocketException is handled here. AutoFlush pushes each Write onto the socket
            ' at once rather than holding it in the writer's buffer.
            MySocket.Connect(MyIPEndPoint)
            MyStream = MySocket.GetStream()
            MyReader = New StreamReader(MyStream) 'Stream to read from MCP
            MyWriter = New StreamWriter(MyStream) 'Stream to write data to MCP
            MyWriter.AutoFlush = True
        Catch SockExcept As SocketException
            MessageBox.Show("Unable to connect to requested Host" & vbCrLf & _
                            "Database Not Opened" & vbCrLf & _
                            "Check Host Name and Remote Port settings " & vbCrLf & _
                            "Insure Host Module is Running", "Unable to Connect", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ExceptionLogger(SockExcept)

            Return False
        End Try
        ' SocketOpen is set only on this success path, and MCPClose is where it is cleared.
        SocketOpen = True


        Return True
    End Function


    ''' <summary>
    ''' Sends Message exactly as given, with no terminator added, so the caller must include any
    ''' delimiter the exchange needs. It returns True on every path. A failed write shows up only in
    ''' the shared flags (admActive set to False, FatalError set to True) and in the exception log,
    ''' so callers must check FatalError rather than the result.
    ''' </summary>
    Public Function MsgWrite(ByVal Message As String) As Boolean
        Dim RetMsg As String = Nothing

        Try
            ' Logged text gets a "W:" prefix and is written before the send, so a message appears
            ' in the log even if the send then fails. Messages containing frmLogon are left out of
            ' the log entirely.
            If LogAll = True Then
                If Message.Contains("frmLogon") Then 'Do not log passwords
                Else
                    MyLogWriter.Write("W:" & Message)
                End If
            End If
            Try
                MyWriter.Write(Message)
            Catch ex As Exception
                admActive = False
                ExceptionLogger(ex)
                FatalError = True
            End Try
            ' Flush runs even after a failed Write; with AutoFlush on, it normally has nothing
            ' left to send. If it throws, the outer Catch logs the exception and shows its full
            ' text in a message box.
            MyWriter.Flush()
        Catch ex As Exception
            ExceptionLogger(ex)
            MsgBox(ex.ToString & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Returns whatever one Read call delivers, up to 1024 characters. Over TCP this may be part of
    ''' one message from the host or more than one message. ShortMsg and MultiMsg are cleared first,
    ''' leaving callers to set them after inspecting the text. For example, if 1500 characters are
    ''' waiting, this call returns at most 1024 and the rest arrives on a later call.
    ''' </summary>
    Friend Function MsgRead() As String

        ' New Char(1024) gives upper bound 1024, which is 1025 slots, while Read is limited to
        ' 1024 characters.
        Dim Buffer As Char() = New Char(1024) {}
        Dim bytecount As Integer
        Dim RetMsg As String
        ShortMsg = False
        MultiMsg = False
        Try
            ' Read waits until data arrives, the stream ends (it then returns 0) or the socket's
            ' ReceiveTimeout expires. An exception here marks the link as failed through admActive
            ' and FatalError.
            bytecount = MyReader.Read(Buffer, 0, 1024)
        Catch ex As Exception
            admActive = False
            ExceptionLogger(ex)
            FatalError = True
        End Try

        ' If Read threw, bytecount keeps its default of 0, the same as at end of stream. The
        ' result is then an empty string rather than an exception, so an empty result with
        ' FatalError set signals a lost link.
        RetMsg = New String(Buffer, 0, bytecount)
        If LogAll = True Then
            Try
                ' Entries have the form R:count:text, for example R:5:HELLO for a five-character
                ' read, so the log shows how incoming data was split across reads. A failure to
                ' log is recorded but does not change the returned text.
                MyLogWriter.Write("R:" & bytecount.ToString & ":" & RetMsg)
            Catch ex As Exception
                ExceptionLogger(ex)
            End Try
        End If

        Return RetMsg
    End Function

    ''' <summary>
    ''' Reapplies the receive and send timeouts from Options to the existing socket. It needs
    ''' MySocket to have been created by EstablishConnection, so it must not be called first.
    ''' </summary>
    Friend Sub SetTimeOuts()
        MySocket.ReceiveTimeout = Integer.Parse(Options.ReceiveTimeOut)
        MySocket.SendTimeout = Integer.Parse(Options.SendTimeOut)

    End Sub

    ''' <summary>
    ''' Closes the socket if one was ever created and clears SocketOpen; before any connection
    ''' attempt it does nothing. The stream, reader and writer fields are left set, so a new
    ''' EstablishConnection is needed before further reads or writes.
    ''' </summary>
    Friend Sub MCPClose()
        If MySocket Is Nothing Then 'Socket has not been initialized

        Else
            MySocket.Close()
            SocketOpen = False
        End If
    End Sub


End Class

''' <summary>
''' Describes one database structure. The constructor sets only the number and name. The other
''' fields keep their defaults (0 or False) until their properties are assigned, so code reading
''' them must allow for values that were never set.
''' </summary>
Class DBStructure
    Private m_Struct_Nbr As Integer
    Private m_Struct_Name As String
    Private m_Struct_Type As Integer 'Only used to determine if structure is a Link Record like 67
    Private m_Struct_SubType As Integer
    Private m_Struct_Sections As Integer
    Private m_Struct_Nesting As Integer
    Private m_Struct_BlockFactor As Integer
    Private m_Struct_BlockSize As Integer
    Private m_Struct_AreaSize As Integer
    Private m_Struct_CheckSum As Boolean
    Private m_Struct_AddressCheck As Boolean

    Public Sub New(ByVal Nbr As Integer, ByVal Name As String)
        m_Struct_Nbr = Nbr
        m_Struct_Name = Name

    End Sub

    ''' <summary>
    ''' Returns the name, so anything that shows the object as text, such as a list or combo box
    ''' item, displays the structure name.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return m_Struct_Name
    End Function


    Friend Property StructNbr() As Integer
        Get
            Return m_Struct_Nbr
        End Get
        Set(ByVal Value As Integer)
            m_Struct_Nbr = Value
        End Set
    End Property

    Friend Property StructName() As String
        Get
            Return m_Struct_Name
        End Get
        Set(ByVal value As String)
            m_Struct_Name = value
        End Set
    End Property

    Friend Property StructType() As Integer
        Get
            Return m_Struct_Type
        End Get
        Set(ByVal Value As Integer)
            m_Struct_Type = Value
        End Set
    End Property

    Friend Property StructSubType() As Integer
        Get
            Return m_Struct_SubType
        End Get
        Set(ByVal value As Integer)
            m_Struct_SubType = value
        End Set
    End Property

    Friend Property StructSections() As Integer
        Get
            Return m_Struct_Sections
        End Get
        Set(ByVal Value As Integer)
            m_Struct_Sections = Value
        End Set
    End Property

    Friend Property StructNesting() As Integer
        Get
            Return m_Struct_Nesting
        End Get
        Set(ByVal Value As Integer)
            m_Struct_Nesting = Value
        End Set
    End Property

    Friend Property StructBlockFactor() As Integer
        Get
            Return m_Struct_BlockFactor
        End Get
        Set(ByVal Value As Integer)
            m_Struct_BlockFactor = Value
        End Set
    End Property
    Friend Property StructBlockSize() As Integer
        Get
            Return m_Struct_BlockSize
        End Get
        Set(ByVal Value As Integer)
            m_Struct_BlockSize = Value
        End Set
    End Property

    Friend Property StructAreaSize() As Integer
        Get
            Return m_Struct_AreaSize
        End Get
        Set(ByVal Value As Integer)
            m_Struct_AreaSize = Value
        End Set
    End Property

    Friend Property StructCheckSum() As Boolean
        Get
            Return m_Struct_CheckSum
        End Get
        Set(ByVal Value As Boolean)
            m_Struct_CheckSum = Value
        End Set
    End Property

    Friend Property StructAddressCheck() As Boolean
        Get
            Return m_Struct_AddressCheck
        End Get
        Set(ByVal Value As Boolean)
            m_Struct_AddressCheck = Value
        End Set
    End Property

End Class

Class MonElement
    'A class used to monitor elements within a structure that is inserted into
    'an alert structure.
    'Only allow one element per record as only link records will have multipe elements
    'within the same record
    Private me_Type As String
    Private me_Name As String
    Private me_RecordType As String
    Private me_RecordLocation As Integer
    Private me_CalCase As Integer
    Private me_VarType As Integer
    Private me_ValueOnly As Integer

    ''' <summary>
    ''' Only Type and Name are set here. RecordType stays Nothing and the integer fields stay 0
    ''' until assigned, so a zero RecordLocation, CalCase, VarType or ValueOnly may mean the field
    ''' was never set.
    ''' </summary>
    Public Sub New(ByVal type As String, ByVal name As String)
        me_Type = type
        me_Name = name
    End Sub

    Friend Property Type() As String

        Get
            Return me_Type

        End Get
        Set(ByVal value As String)
            me_Type = value
        End Set

    End Property

    Friend Property Name() As String
        Get
            Return me_Name
        End Get
        Set(ByVal value As String)
            me_Name = value
        End Set
    End Property

    Friend Property RecordType() As String
        Get
            Return me_RecordType
        End Get
        Set(ByVal value As String)
            me_RecordType = value
        End Set
    End Property

    Friend Property RecordLocation() As Integer
        Get
            Return me_RecordLocation
        End Get
        Set(ByVal value As Integer)
            me_RecordLocation = value
        End Set
    End Property

    Friend Property CalCase() As Integer
        Get
            Return me_CalCase
        End Get
        Set(ByVal value As Integer)
            me_CalCase = value
        End Set
    End Property

    Friend Property VarType() As Integer
        Get
            Return me_VarType
        End Get

        Set(ByVal value As Integer)
            me_VarType = value
        End Set

    End Property

    Friend Property ValueOnly() As Integer
        Get
            Return me_ValueOnly
        End Get
        Set(ByVal value As Integer)
            me_ValueOnly = value
        End Set
    End Property

End Class

Class AlertStructure
    'Class to hold alert elements for process monitoring.
    'Each structure will only monitor TT 38, 39 310 and 311 records
    Private m_StrNbr As Integer
    ''' <summary>
    ''' One sorted list per record type, each keyed by an Integer element number and holding
    ''' AlertElement values. SortedList keeps its keys in ascending order, and the Index_ and
    ''' GetKey_ properties rely on that order.
    ''' </summary>
    Private m_Elements_38 As SortedList
    Private m_Elements_39 As SortedList
    Private m_Elements_310 As SortedList
    Private m_Elements_311 As SortedList

    ''' <summary>
    ''' All four lists are created here, so each count starts at 0 and the Add_ and Value_ members
    ''' never meet a Nothing list.
    ''' </summary>
    Public Sub New(ByVal StrNbr As Integer)
        m_StrNbr = StrNbr
        m_Elements_38 = New SortedList
        m_Elements_39 = New SortedList
        m_Elements_310 = New SortedList
        m_Elements_311 = New SortedList
    End Sub

    ''' <summary>
    ''' SortedList.Add throws ArgumentException when ElementNbr is already present, so each element
    ''' number can be added only once per list. Use the Value_ setter to replace an existing entry.
    ''' </summary>
    Friend Sub Add_38(ByVal ElementNbr As Integer, ByVal ElementValue As AlertElement)
        m_Elements_38.Add(ElementNbr, ElementValue)
    End Sub
    Friend Sub Add_39(ByVal ElementNbr As Integer, ByVal ElementValue As AlertElement)
        m_Elements_39.Add(ElementNbr, ElementValue)
    End Sub
    Friend Sub Add_310(ByVal ElementNbr As Integer, ByVal ElementValue As AlertElement)
        m_Elements_310.Add(ElementNbr, ElementValue)
    End Sub
    Friend Sub Add_311(ByVal ElementNbr As Integer, ByVal ElementValue As AlertElement)
        m_Elements_311.Add(ElementNbr, ElementValue)
    End Sub

    ''' <summary>
    ''' Default lets obj(n) read or write the 38 list directly. Reading a missing key returns
    ''' Nothing rather than throwing. Assigning to a missing key adds it, whereas Add_38 throws on a
    ''' repeated key.
    ''' </summary>
    Default Friend Property Value_38(ByVal ElementNbr As Integer) As AlertElement
        Get
            Return m_Elements_38(ElementNbr)
        End Get
        Set(ByVal Value As AlertElement)
            m_Elements_38(ElementNbr) = Value
        End Set
    End Property

    Friend Property Value_39(ByVal ElementNbr As Integer) As AlertElement
        Get
            Return m_Elements_39(ElementNbr)
        End Get
        Set(ByVal Value As AlertElement)
            m_Elements_39(ElementNbr) = Value
        End Set
    End Property

    Friend Property Value_310(ByVal ElementNbr As Integer) As AlertElement
        Get
            Return m_Elements_310(ElementNbr)
        End Get
        Set(ByVal Value As AlertElement)
            m_Elements_310(ElementNbr) = Value
        End Set

    End Property

    Friend Property Value_311(ByVal ElementNbr As Integer) As AlertElement
        Get
            Return m_Elements_311(ElementNbr)
        End Get
        Set(ByVal Value As AlertElement)
            m_Elements_311(ElementNbr) = Value
        End Set
    End Property

    Public ReadOnly Property StructNbr() As Integer
        Get
            Return m_StrNbr
        End Get
    End Property

    ''' <summary>
    ''' Use the Count_ values as loop bounds for Index_ and GetKey_, which take a position from 0 to
    ''' Count - 1; an empty list gives 0 and no iterations.
    ''' </summary>
    Public ReadOnly Property Count_38() As Integer
        Get
            Return m_Elements_38.Count
        End Get
    End Property

    Public ReadOnly Property Count_39() As Integer
        Get
            Return m_Elements_39.Count
        End Get
    End Property

    Public ReadOnly Property Count_310() As Integer
        Get
            Return m_Elements_310.Count
        End Get
    End Property
    Public ReadOnly Property count_311() As Integer
        Get
            Return m_Elements_311.Count
        End Get
    End Property

    ''' <summary>
    ''' Returns by position in ascending key order, not by element number. For example, if keys 5, 2
    ''' and 9 are added in that order, index 0 gives the element for 2 and index 2 gives the element
    ''' for 9. A position outside 0 to Count - 1 throws.
    ''' </summary>
    Public ReadOnly Property Index_38(ByVal Index As Integer) As AlertElement
        Get
            Return m_Elements_38.GetByIndex(Index)
        End Get

    End Property


    Public ReadOnly Property Index_39(ByVal Index As Integer) As AlertElement
        Get
            Return m_Elements_39.GetByIndex(Index)
        End Get

    End Property


    Public ReadOnly Property Index_310(ByVal Index As Integer) As AlertElement
        Get
            Return m_Elements_310.GetByIndex(Index)
        End Get

    End Property


    Public ReadOnly Property Index_311(ByVal Index As Integer) As AlertElement
        Get
            Return m_Elements_311.GetByIndex(Index)
        End Get

    End Property


    ''' <summary>
    ''' Gives the element number at the same position Index_38 uses, so pairing the two walks keys
    ''' and values together. With keys 2, 5 and 9, GetKey_38(1) returns 5.
    ''' </summary>
    Public ReadOnly Property GetKey_38(ByVal Index As Integer) As Integer
        Get
            Return m_Elements_38.GetKey(Index)
        End Get
    End Property

    Public ReadOnly Property GetKey_39(ByVal Index As Integer) As Integer
        Get
            Return m_Elements_39.GetKey(Index)
        End Get
    End Property

    Public ReadOnly Property GetKey_310(ByVal Index As Integer) As Integer
        Get
            Return m_Elements_310.GetKey(Index)
        End Get
    End Property

    Public ReadOnly Property GetKey_311(ByVal Index As Integer) As Integer
        Get
            Return m_Elements_311.GetKey(Index)
        End Get
    End Property

End Class

Class AlertElement
    'Class to contain previoius values and time when change was made
    ' to element being monitored
    Private m_Struct_Nbr As Integer
    Private m_Last_Time As DateTime
    Private m_Last_Value As Object
    Private m_Alert_ID As Integer
    ''' <summary>
    ''' Stores all four values as given. LastValue is typed Object, so numbers, strings or Nothing
    ''' are all accepted, and comparing it with a new reading is left to the caller.
    ''' </summary>
    Public Sub New(ByVal StructNbr As Integer, ByVal LastTime As DateTime, ByVal LastValue As Object, ByVal AlertID As Integer)
        m_Struct_Nbr = StructNbr
        m_Last_Value = LastValue
        m_Last_Time = LastTime
        m_Alert_ID = AlertID

    End Sub
    Public Property StructNbr() As Integer
        Get
            Return m_Struct_Nbr
        End Get
        Set(ByVal value As Integer)
            m_Struct_Nbr = value
        End Set
    End Property

    Public Property LastValue() As Object
        Get
            Return m_Last_Value
        End Get
        Set(ByVal value As Object)
            m_Last_Value = value
        End Set
    End Property

    Public Property AlertID() As Integer
        Get
            Return m_Alert_ID
        End Get
        Set(ByVal value As Integer)
            m_Alert_ID = value
        End Set
    End Property

    Public Property LastTime() As DateTime
        Get
            Return m_Last_Time
        End Get
        Set(ByVal value As DateTime)
            m_Last_Time = value
        End Set
    End Property

End Class

''' <summary>
''' Same layout and behaviour as AlertStructure, with GraphElement values. Add_ rejects a repeated
''' element number, the Value_ setters add or replace, and Index_ and GetKey_ follow ascending key
''' order.
''' </summary>
Class GraphStructure
    'Class to hold graph elements for process monitoring.
    'Each structure will only monitor TT 38, 39 310 and 311 records
    Private m_StrNbr As Integer
    Private m_Elements_38 As SortedList
    Private m_Elements_39 As SortedList
    Private m_Elements_310 As SortedList
    Private m_Elements_311 As SortedList

    Public Sub New(ByVal StrNbr As Integer)
        m_StrNbr = StrNbr
        m_Elements_38 = New SortedList
        m_Elements_39 = New SortedList
        m_Elements_310 = New SortedList
        m_Elements_311 = New SortedList
    End Sub

    Friend Sub Add_38(ByVal ElementNbr As Integer, ByVal ElementValue As GraphElement)
        m_Elements_38.Add(ElementNbr, ElementValue)
    End Sub
    Friend Sub Add_39(ByVal ElementNbr As Integer, ByVal ElementValue As GraphElement)
        m_Elements_39.Add(ElementNbr, ElementValue)
    End Sub
    Friend Sub Add_310(ByVal ElementNbr As Integer, ByVal ElementValue As GraphElement)
        m_Elements_310.Add(ElementNbr, ElementValue)
    End Sub
    Friend Sub Add_311(ByVal ElementNbr As Integer, ByVal ElementValue As GraphElement)
        m_Elements_311.Add(ElementNbr, ElementValue)
    End Sub

    ''' <summary>
    ''' As in AlertStructure, this default indexer works on the 38 list: a missing key reads as
    ''' Nothing, and a write adds the key.
    ''' </summary>
    Default Friend Property Value_38(ByVal ElementNbr As Integer) As GraphElement
        Get
            Return m_Elements_38(ElementNbr)
        End Get
        Set(ByVal Value As GraphElement)
            m_Elements_38(ElementNbr) = Value
        End Set
    End Property

    Friend Property Value_39(ByVal ElementNbr As Integer) As GraphElement
        Get
            Return m_Elements_39(ElementNbr)
        End Get
        Set(ByVal Value As GraphElement)
            m_Elements_39(ElementNbr) = Value
        End Set
    End Property

    Friend Property Value_310(ByVal ElementNbr As Integer) As GraphElement
        Get
            Return m_Elements_310(ElementNbr)
        End Get
        Set(ByVal Value As GraphElement)
            m_Elements_310(ElementNbr) = Value
        End Set

    End Property

    Friend Property Value_311(ByVal ElementNbr As Integer) As GraphElement
        Get
            Return m_Elements_311(ElementNbr)
        End Get
        Set(ByVal Value As GraphElement)
            m_Elements_311(ElementNbr) = Value
        End Set
    End Property

    Public ReadOnly Property StructNbr() As Integer
        Get
            Return m_StrNbr
        End Get
    End Property

    Public ReadOnly Property Count_38() As Integer
        Get
            Return m_Elements_38.Count
        End Get
    End Property

    Public ReadOnly Property Count_39() As Integer
        Get
            Return m_Elements_39.Count
        End Get
    End Property

    Public ReadOnly Property Count_310() As Integer
        Get
            Return m_Elements_310.Count
        End Get
    End Property
    Public ReadOnly Property count_311() As Integer
        Get
            Return m_Elements_311.Count
        End Get
    End Property

    ''' <summary>
    ''' Position-based access for loops from 0 to the matching Count_ minus 1, in ascending
    ''' element-number order.
    ''' </summary>
    Public ReadOnly Property Index_38(ByVal Index As Integer) As GraphElement
        Get
            Return m_Elements_38.GetByIndex(Index)
        End Get

    End Property


    Public ReadOnly Property Index_39(ByVal Index As Integer) As GraphElement
        Get
            Return m_Elements_39.GetByIndex(Index)
        End Get

    End Property


    Public ReadOnly Property Index_310(ByVal Index As Integer) As GraphElement
        Get
            Return m_Elements_310.GetByIndex(Index)
        End Get

    End Property


    Public ReadOnly Property Index_311(ByVal Index As Integer) As GraphElement
        Get
            Return m_Elements_311.GetByIndex(Index)
        End Get

    End Property


    Public ReadOnly Property GetKey_38(ByVal Index As Integer) As Integer
        Get
            Return m_Elements_38.GetKey(Index)
        End Get
    End Property

    Public ReadOnly Property GetKey_39(ByVal Index As Integer) As Integer
        Get
            Return m_Elements_39.GetKey(Index)
        End Get
    End Property

    Public ReadOnly Property GetKey_310(ByVal Index As Integer) As Integer
        Get
            Return m_Elements_310.GetKey(Index)
        End Get
    End Property

    Public ReadOnly Property GetKey_311(ByVal Index As Integer) As Integer
        Get
            Return m_Elements_311.GetKey(Index)
        End Get
    End Property

End Class

Class GraphElement
    'Class to contain previoius values and time when change was made
    ' to element being monitored
    Private m_Struct_Nbr As Integer
    Private m_Last_Time As DateTime
    Private m_Last_Value As Object
    Private m_Graph_ID As Integer
    ''' <summary>
    ''' GraphID takes the place AlertID has in AlertElement. Otherwise the two classes store the
    ''' same structure number, time and last value.
    ''' </summary>
    Public Sub New(ByVal StructNbr As Integer, ByVal LastTime As DateTime, ByVal LastValue As Object, ByVal GraphID As Integer)
        m_Struct_Nbr = StructNbr
        m_Last_Value = LastValue
        m_Last_Time = LastTime
        m_Graph_ID = GraphID

    End Sub
    Public Property StructNbr() As Integer
        Get
            Return m_Struct_Nbr
        End Get
        Set(ByVal value As Integer)
            m_Struct_Nbr = value
        End Set
    End Property

    Public Property LastValue() As Object
        Get
            Return m_Last_Value
        End Get
        Set(ByVal value As Object)
            m_Last_Value = value
        End Set
    End Property

    Public Property GraphID() As Integer
        Get
            Return m_Graph_ID
        End Get
        Set(ByVal value As Integer)
            m_Graph_ID = value
        End Set
    End Property

    Public Property LastTime() As DateTime
        Get
            Return m_Last_Time
        End Get
        Set(ByVal value As DateTime)
            m_Last_Time = value
        End Set
    End Property

End Class


Class TuningElement
    ' Class to contain data for the tuning spreadsheet
    ' for a specific slot
    Private m_Index As Integer
    Private m_Done As Boolean
    Private m_Pass As Integer

    ''' <summary>
    ''' All three values are set at construction and can be changed later through the properties.
    ''' </summary>
    Public Sub New(ByVal Indx As Integer, ByVal Completed As Boolean, ByVal PassNbr As Integer)
        m_Index = Indx
        m_Done = Completed
        m_Pass = PassNbr
    End Sub

    Public Property Index() As Integer
        Get
            Return m_Index
        End Get
        Set(ByVal value As Integer)
            m_Index = value
        End Set
    End Property

    Public Property Done() As Boolean
        Get
            Return m_Done
        End Get
        Set(ByVal value As Boolean)
            m_Done = value
        End Set
    End Property
    Public Property Pass() As Integer
        Get
            Return m_Pass
        End Get
        Set(ByVal value As Integer)
            m_Pass = value
        End Set
    End Property

End Class

Class OLGCObject
    ' Class to contain data Maximum On-Line Global Control (OLGC) rollup information
    ' for a specific structure
    Private m_StrNbr As Integer
    Private m_Score As Integer

    ''' <summary>
    ''' Score starts at 0 for every new structure, so a rollup can add to it or compare against it
    ''' straight away.
    ''' </summary>
    Public Sub New(ByVal StrNbr As Integer)
        m_StrNbr = StrNbr
        m_Score = 0
    End Sub
    Public Property StrNbr() As Integer
        Get
            Return m_StrNbr
        End Get
        Set(ByVal value As Integer)
            m_StrNbr = value
        End Set
    End Property

    Public Property Score() As Integer
        Get
            Return m_Score
        End Get
        Set(ByVal value As Integer)
            m_Score = value
        End Set
    End Property
End Class
