' Exposes the site settings kept in row 0 of the SiteInfo table of SiteInfoDataSet as shared
' properties, each of which fetches that row again through OpenReg before reading or writing its
' column. InitOptions writes default values the first time and marks the row with SiteInfoInit, so
' later calls leave existing settings alone. Setters change only the in-memory row; nothing here
' writes the data set out.
Imports System

Partial Module Globals

    Class SiteInfo

        'Site Constants
        Shared Msg As String
        Shared tmpStr As String
        ''' <summary>
        ''' r is shared by every property and call, so it refers to whatever row OpenReg fetched
        ''' last.
        ''' </summary>
        Shared r As DataRow
        ''' <summary>
        ''' InitOptions sets SiteInfoCurrent after writing the defaults.
        ''' </summary>
        Shared SiteInfoCurrent As Boolean = False
        Shared tmpBoolean As Boolean = False

        Public Sub New()

        End Sub

        ''' <summary>
        ''' SiteInfoDataSet must already hold a SiteInfo table with at least one row, or this lookup
        ''' throws. Fetching the row on every access means a reloaded data set is picked up without
        ''' any other call.
        ''' </summary>
        Private Shared Sub OpenReg()

            r = SiteInfoDataSet.Tables("SiteInfo").Rows(0)


        End Sub


        Private Shared Sub Check_Format()

            Dim OptionsFormat As Single = 0.0
            Dim FormatString As String = ""

        End Sub

        ''' <summary>
        ''' Writes the default site values once. A DBNull SiteInfoInit is first stored as False, and
        ''' a True value returns at once, so defaults never overwrite settings already in place;
        ''' after writing, the flag is set True and a message box confirms it.
        ''' </summary>
        Friend Shared Sub InitOptions()

            'initilize options
            OpenReg()

            'Check if the options format is current
            Check_Format()

            'Set Default Options if not initialized
            If IsDBNull(r("SiteInfoInit")) Then
                r("SiteInfoInit") = False
            End If

            If CBool(r("SiteInfoInit")) Then Exit Sub

            'Set Default Options
            r("SiteName") = "bridaVex Version 13.0"

            r("InputFileDir") = ""
            r("InputFileExt") = ""

            r("AverageLimit") = 30
            r("RegenDays") = 14
            r("Poprptdays") = 30
            r("PopPerLimit") = 90
            r("PopDelPerLimit") = 10
            r("LevelLimit") = 3
            r("MegaByte") = True
            r("PopIncr") = False
            r("PaperSize") = "US"
            r("RemoveFiles") = False
            r("TransactionCount") = 1000
            r("SiteInfoInit") = True
            ' The default connection string uses integrated Windows security, so no password is
            ' stored in the row.
            r("DBConnectionString") = "Data Source=(local)\SQLEXPRESS;Initial Catalog=AnalyzerDB;Integrated Security=True;Connect Timeout=30"

            SiteInfoCurrent = True

            MessageBox.Show("Options Initialized")

        End Sub

#Region "Data Fields"

#Region "InitOptions"

        'Oprions Initialized
        Friend Shared Property SiteInfoInit() As Boolean
            Get
                OpenReg()
                ' CBool of a DBNull cell throws, so this getter relies on a value having been
                ' stored, as InitOptions does.
                Return CBool(r("SiteInfoInit"))

            End Get
            Set(ByVal Value As Boolean)
                OpenReg()
                r("SiteInfoInit") = Value
            End Set
        End Property

        'Site Names
        Friend Shared Property SiteName() As String
            Get
                OpenReg()
                Return r("SiteName").ToString

            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("SiteName") = Value
            End Set
        End Property

        Friend Shared Property InputFileDir() As String
            Get
                OpenReg()
                Return r("InputFileDir").ToString
            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("InputFileDir") = Value
            End Set
        End Property

        Friend Shared Property InputFileExt() As String
            Get
                OpenReg()
                Return r("InputFileExt").ToString
            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("InputFileExt") = Value
            End Set
        End Property

        Friend Shared Property AverageLimit() As Integer
            Get
                OpenReg()
                Return CInt(r("AverageLimit"))
            End Get
            Set(ByVal Value As Integer)
                OpenReg()
                r("AverageLimit") = Value

            End Set
        End Property

        ''' <summary>
        ''' This property uses the column name Regendays while InitOptions writes RegenDays; DataRow
        ''' lookup by name falls back to a case-insensitive match, so both reach the same column.
        ''' </summary>
        Friend Shared Property Regendays() As Integer
            Get
                OpenReg()
                Return CInt(r("Regendays"))
            End Get
            Set(ByVal Value As Integer)
                OpenReg()
                r("Regendays") = Value
            End Set
        End Property

        Friend Shared Property Poprptdays() As Integer
            Get
                OpenReg()
                Return CInt(r("Poprptdays"))
            End Get
            Set(ByVal Value As Integer)
                OpenReg()
                r("Poprptdays") = Value
            End Set
        End Property

        Friend Shared Property PopPerLimit() As Integer
            Get
                OpenReg()
                Return CInt(r("PopPerLimit"))
            End Get
            Set(ByVal Value As Integer)
                OpenReg()
                r("PopPerLimit") = Value

            End Set
        End Property

        Friend Shared Property PopDelPerLimit() As Integer
            Get
                OpenReg()
                Return CInt(r("PopDelPerLimit"))
            End Get
            Set(ByVal Value As Integer)
                OpenReg()
                r("PopDelPerLimit") = Value
            End Set
        End Property

        Friend Shared Property LevelLimit() As Integer
            Get
                OpenReg()
                Return CInt(r("LevelLimit"))
            End Get
            Set(ByVal Value As Integer)
                OpenReg()
                r("LevelLimit") = Value
            End Set
        End Property

        Friend Shared Property MegaByte() As Boolean
            Get
                OpenReg()
                Return CBool(r("MegaByte"))
            End Get
            Set(ByVal Value As Boolean)
                OpenReg()
                r("MegaByte") = Value
            End Set
        End Property


        ''' <summary>
        ''' UsePopIncr is the property name for the PopIncr column.
        ''' </summary>
        Friend Shared Property UsePopIncr() As Boolean
            Get
                OpenReg()
                Return CBool(r("PopIncr"))
            End Get
            Set(ByVal Value As Boolean)
                OpenReg()
                r("PopIncr") = Value
            End Set
        End Property

        Friend Shared Property PaperSize() As String
            Get
                OpenReg()
                Return r("PaperSize").ToString

            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("PaperSize") = Value
            End Set
        End Property

        Friend Shared Property RemoveFiles() As Boolean
            Get
                OpenReg()
                Return CBool(r("RemoveFiles"))
            End Get
            Set(ByVal Value As Boolean)
                OpenReg()
                r("RemoveFiles") = Value
            End Set
        End Property

        Friend Shared Property TransactionCount() As Integer
            Get
                OpenReg()
                Return CInt(r("TransactionCount"))
            End Get
            Set(ByVal Value As Integer)
                OpenReg()
                r("TransactionCount") = Value
            End Set
        End Property


        'Options File Format Version
        Friend Shared Property FormatVersion() As Integer
            Get
                OpenReg()
                ' InitOptions writes no FormatVersion default, so this CInt needs the column to
                ' hold a number already.
                Return CInt(r("FormatVersion"))
            End Get
            Set(ByVal Value As Integer)
                OpenReg()
                r("FormatVersion") = Value
            End Set
        End Property

        ''' <summary>
        ''' ToString turns a DBNull cell into empty text rather than throwing, unlike the CInt and
        ''' CBool getters.
        ''' </summary>
        Friend Shared Property DBConnectionString() As String
            Get
                OpenReg()
                Return r("DBConnectionString").ToString
            End Get
            Set(ByVal Value As String)
                OpenReg()
                r("DBConnectionString") = Value
            End Set
        End Property


#End Region


#End Region


    End Class

End Module
