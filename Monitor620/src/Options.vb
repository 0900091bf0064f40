Imports System

''' <summary>
''' Shared-only wrapper over row 0 of the Options table in MyDataSet (read from monitoroptions62.xml).
''' Every property reads and writes that row directly; the file is written back by the forms that
''' save MyDataSet. The project imports this class, so the files name its members unqualified.
''' </summary>
Public Class Options

    ''' <summary>
    ''' Holds the row last fetched by OpenReg and is shared by every member. Each property and
    ''' InitOptions reassign it before reading or writing, so no call depends on what another call
    ''' left here.
    ''' </summary>
    Shared r As DataRow

    ''' <summary>
    ''' Looks the row up again on each call, so a reloaded MyDataSet is seen at once. If the Options
    ''' table is missing, Tables returns Nothing and the Rows access fails. An empty table makes
    ''' Rows(0) throw IndexOutOfRangeException. Only InitOptions guards against the empty case.
    ''' </summary>
    Private Shared Sub OpenReg()

        r = MyDataSet.Tables("Options").Rows(0)

    End Sub

    ''' <summary>
    ''' Writes the defaults only once: while OptionsInit is null or False. OptionsSet stays False
    ''' until the user saves the Options screen.
    ''' </summary>
    Friend Shared Sub InitOptions()

        ' Without this guard, an empty table, such as one loaded with no Options row, would make
        ' OpenReg throw. The row is added before OpenReg so that row 0 exists.
        If MyDataSet.Tables("Options").Rows.Count = 0 Then
            ' NewRow fills each column with its DefaultValue, which is DBNull unless the schema
            ' sets one. A new row therefore normally reaches the OptionsInit check below as null
            ' and gets every default.
            MyDataSet.Tables("Options").Rows.Add(MyDataSet.Tables("Options").NewRow())
        End If
        OpenReg()

        ' CBool of DBNull throws InvalidCastException, so a null flag is first turned into False
        ' and then read as not initialized.
        If IsDBNull(r("OptionsInit")) Then
            r("OptionsInit") = False
        End If

        ' Once the flag is True the stored values are left untouched, so InitOptions can run on
        ' every start without overwriting user settings.
        If CBool(r("OptionsInit")) Then Exit Sub

        'Set Default Options
        r("OptionsSet") = False
        ' Each default is converted to its column's DataType on assignment. A value that does not
        ' fit, or a column name missing from the schema, throws ArgumentException and leaves the
        ' remaining defaults unwritten.
        r("LogAll") = False
        ' The port and both timeouts are kept as text, and their getters return that text
        ' unchanged, so callers must parse them. A blank or non-numeric entry reaches those
        ' callers as it is.
        r("RemotePort") = "33333"
        r("ReceiveTimeOut") = "1000"
        r("SendTimeOut") = "1000"
        r("AllowLowerCase") = False
        r("NonPrivAllowed") = False
        ' An empty string here marks the location as not chosen yet.
        r("AnalyzerLocation") = ""
        ' Alerting starts switched off, with both delivery flags (e-mail and pop-up) False and
        ' every mail and server field blank until a value is set.
        r("AlertEnabled") = False
        r("AlertInterval") = "10"
        r("AlertWarnInterval") = "30"
        r("AlertEmail") = False
        r("AlertPopUp") = False
        r("AlertEmailAddr") = ""
        r("RDBAlertEmailAddr") = ""
        r("AlertSMTPServer") = ""
        r("AlertSMTPAuthReq") = False
        r("AlertSMTPUserid") = ""
        r("AlertSMTPPassword") = ""
        r("GraphInterval") = "10"
        r("GraphRecord") = False
        ' The four Y-axis bounds are the only numeric defaults and are read back through CDbl:
        ' primary 0 to 1000000, secondary 0 to 100. The setters accept any pair, so keeping a
        ' minimum below its maximum is up to the caller.
        r("YPrimaryMin") = 0
        r("YPrimaryMax") = 1000000
        r("YSecondaryMin") = 0
        r("YSecondaryMax") = 100
        ' The OLGC settings are stored as digit strings and returned unchanged by their String
        ' getters, so any arithmetic on them needs a conversion at the caller.
        r("OLGCRunSim") = "1"
        r("OLGCMaxSets") = "10"
        r("OLGCLoadFactor") = "55"
        r("OLGCLimitDays") = "90"
        r("OLGCLoadPer") = "65"
        r("OLGCMaxLevels") = "3"
        r("OLGCMinTables") = "10"
        r("TuningInUse") = False
        ' The flag is set last. If any earlier assignment throws, OptionsInit stays False and the
        ' next call writes the full set of defaults again.
        r("OptionsInit") = True

    End Sub

#Region "Data Fields"

        ''' <summary>
        ''' Boolean getters use CBool, which throws InvalidCastException on a DBNull column. They
        ''' rely on InitOptions or the loaded data having filled the row.
        ''' </summary>
        Friend Shared Property OptionsSet() As Boolean
            Get
                OpenReg()
                Return CBool(r("OptionsSet"))
            End Get
            Set(ByVal Value As Boolean)
                OpenReg()
                ' Setters change only the in-memory row. The value is converted to the column's
                ' DataType, and a failed conversion throws ArgumentException.
                r("OptionsSet") = Value
            End Set
        End Property

        Friend Shared Property LogAll() As Boolean
            Get
                OpenReg()
                Return CBool(r("LogAll"))
            End Get
            Set(ByVal Value As Boolean)
                OpenReg()
                r("LogAll") = Value
            End Set
        End Property

        Friend Shared Property RemotePort() As String
            Get
                OpenReg()
                ' String getters call ToString on the field, so a DBNull column reads as ""
                ' instead of throwing, and a non-string column comes back in its ToString form.
                Return r("RemotePort").ToString
            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("RemotePort") = Value
            End Set
        End Property

        Friend Shared Property ReceiveTimeOut() As String
            Get
                OpenReg()
                ' ReceiveTimeOut and SendTimeOut share the default "1000". This class fixes no
                ' unit for either.
                Return r("ReceiveTimeOut").ToString
            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("ReceiveTimeOut") = Value
            End Set
        End Property

        Friend Shared Property SendTimeOut() As String
            Get
                OpenReg()
                Return r("SendTimeOut").ToString
            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("SendTimeOut") = Value
            End Set
        End Property

        Friend Shared Property AllowLowerCase() As Boolean
            Get
                OpenReg()
                Return CBool(r("AllowLowerCase"))
            End Get
            Set(ByVal Value As Boolean)
                OpenReg()
                r("AllowLowerCase") = Value
            End Set
        End Property

        Friend Shared Property NonPrivAllowed() As Boolean
            Get
                OpenReg()
                Return CBool(r("NonPrivAllowed"))
            End Get
            Set(ByVal Value As Boolean)
                OpenReg()
                r("NonPrivAllowed") = Value
            End Set
        End Property

        Friend Shared Property AnalyzerLocation() As String
            Get
                OpenReg()
                Return r("AnalyzerLocation").ToString
            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("AnalyzerLocation") = Value
            End Set
        End Property

        ''' <summary>
        ''' AlertEnabled, AlertEmail and AlertPopUp are independent columns. This class does not tie
        ''' the two delivery flags to AlertEnabled.
        ''' </summary>
        Friend Shared Property AlertEnabled() As Boolean
            Get
                OpenReg()
                Return CBool(r("AlertEnabled"))
            End Get
            Set(ByVal Value As Boolean)
                OpenReg()
                r("AlertEnabled") = Value
            End Set
        End Property

        Friend Shared Property AlertInterval() As String
            Get
                OpenReg()
                Return r("AlertInterval").ToString
            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("AlertInterval") = Value
            End Set
        End Property

        ''' <summary>
        ''' AlertWarnInterval defaults to "30" against AlertInterval's "10". No order between the
        ''' two is enforced here.
        ''' </summary>
        Friend Shared Property AlertWarnInterval() As String
            Get
                OpenReg()
                Return r("AlertWarnInterval").ToString
            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("AlertWarnInterval") = Value
            End Set
        End Property

        Friend Shared Property AlertEmail() As Boolean
            Get
                OpenReg()
                Return CBool(r("AlertEmail"))
            End Get
            Set(ByVal Value As Boolean)
                OpenReg()
                r("AlertEmail") = Value
            End Set
        End Property

        Friend Shared Property AlertPopUp() As Boolean
            Get
                OpenReg()
                Return CBool(r("AlertPopUp"))
            End Get
            Set(ByVal Value As Boolean)
                OpenReg()
                r("AlertPopUp") = Value
            End Set
        End Property

        Friend Shared Property AlertEmailAddr() As String
            Get
                OpenReg()
                Return r("AlertEmailAddr").ToString
            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("AlertEmailAddr") = Value
            End Set
        End Property

        Friend Shared Property RDBAlertEmailAddr() As String
            Get
                OpenReg()
                Return r("RDBAlertEmailAddr").ToString
            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("RDBAlertEmailAddr") = Value
            End Set
        End Property

        Friend Shared Property AlertSMTPServer() As String
            Get
                OpenReg()
                Return r("AlertSMTPServer").ToString
            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("AlertSMTPServer") = Value
            End Set
        End Property

        ''' <summary>
        ''' AlertSMTPAuthReq defaults to False. The user id and password columns are stored and
        ''' returned whether or not it is set.
        ''' </summary>
        Friend Shared Property AlertSMTPAuthReq() As Boolean
            Get
                OpenReg()
                Return CBool(r("AlertSMTPAuthReq"))
            End Get
            Set(ByVal Value As Boolean)
                OpenReg()
                r("AlertSMTPAuthReq") = Value
            End Set
        End Property

        Friend Shared Property AlertSMTPUserid() As String
            Get
                OpenReg()
                Return r("AlertSMTPUserid").ToString
            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("AlertSMTPUserid") = Value
            End Set
        End Property

        Friend Shared Property AlertSMTPPassword() As String
            Get
                OpenReg()
                ' The password is returned exactly as stored in the row, with no change made by
                ' this class.
                Return r("AlertSMTPPassword").ToString
            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("AlertSMTPPassword") = Value
            End Set
        End Property

        Friend Shared Property GraphInterval() As String
            Get
                OpenReg()
                Return r("GraphInterval").ToString
            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("GraphInterval") = Value
            End Set
        End Property

        Friend Shared Property GraphRecord() As Boolean
            Get
                OpenReg()
                Return CBool(r("GraphRecord"))
            End Get
            Set(ByVal Value As Boolean)
                OpenReg()
                r("GraphRecord") = Value
            End Set
        End Property

        Friend Shared Property YPrimaryMin() As Double
            Get
                OpenReg()
                ' CDbl throws InvalidCastException on DBNull, so the axis getters also need the
                ' row filled. A stored whole number such as 1000000 converts to Double without
                ' loss.
                Return CDbl(r("YPrimaryMin"))
            End Get
            Set(ByVal Value As Double)
                OpenReg()
                r("YPrimaryMin") = Value
            End Set
        End Property

        Friend Shared Property YPrimaryMax() As Double
            Get
                OpenReg()
                Return CDbl(r("YPrimaryMax"))
            End Get
            Set(ByVal Value As Double)
                OpenReg()
                r("YPrimaryMax") = Value
            End Set
        End Property

        Friend Shared Property YSecondaryMin() As Double
            Get
                OpenReg()
                Return CDbl(r("YSecondaryMin"))
            End Get
            Set(ByVal Value As Double)
                OpenReg()
                r("YSecondaryMin") = Value
            End Set
        End Property

        Friend Shared Property YSecondaryMax() As Double
            Get
                OpenReg()
                Return CDbl(r("YSecondaryMax"))
            End Get
            Set(ByVal Value As Double)
                OpenReg()
                r("YSecondaryMax") = Value
            End Set
        End Property

        Friend Shared Property OLGCRunSim() As String
            Get
                OpenReg()
                ' Returns the stored text, for example the default "1", without checking it
                ' against any set of allowed values.
                Return r("OLGCRunSim").ToString
            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("OLGCRunSim") = Value
            End Set
        End Property

        Friend Shared Property OLGCMaxSets() As String
            Get
                OpenReg()
                Return r("OLGCMaxSets").ToString
            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("OLGCMaxSets") = Value
            End Set
        End Property

        Friend Shared Property OLGCLoadFactor() As String
            Get
                OpenReg()
                Return r("OLGCLoadFactor").ToString
            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("OLGCLoadFactor") = Value
            End Set
        End Property

        Friend Shared Property OLGCLimitDays() As String
            Get
                OpenReg()
                Return r("OLGCLimitDays").ToString
            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("OLGCLimitDays") = Value
            End Set
        End Property

        Friend Shared Property OLGCLoadPer() As String
            Get
                OpenReg()
                Return r("OLGCLoadPer").ToString
            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("OLGCLoadPer") = Value
            End Set
        End Property

        Friend Shared Property OLGCMaxLevels() As String
            Get
                OpenReg()
                Return r("OLGCMaxLevels").ToString
            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("OLGCMaxLevels") = Value
            End Set
        End Property

        Friend Shared Property OLGCMinTables() As String
            Get
                OpenReg()
                Return r("OLGCMinTables").ToString
            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("OLGCMinTables") = Value
            End Set
        End Property

        ''' <summary>
        ''' TuningInUse defaults to False. Like every flag in this class, it can be read only after
        ''' the row holds a value for it.
        ''' </summary>
        Friend Shared Property TuningInUse() As Boolean
            Get
                OpenReg()
                Return CBool(r("TuningInUse"))
            End Get
            Set(ByVal Value As Boolean)
                OpenReg()
                r("TuningInUse") = Value
            End Set
        End Property
#End Region

End Class
