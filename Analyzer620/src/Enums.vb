''' <summary>
''' Codes used by the report dispatchers. Each enum is valued in the order of the list it indexes:
''' SetupReportMatrix (ReportNames(category, n)) and frmSelectMultiple (MultiType).
''' </summary>
Module Enums

    ' Short date order of the client PC (SetDateType); 0 is not yet known
    Friend Enum DateTypes
        MMDDYY = 1
        DDMMYY
        YYMMDD
    End Enum

    ' Number style of the client PC (SetDateType); Type_1_2 converts decimals under Case 2
    Friend Enum NumberTypes
        PCTisUS = 1
        PCTisEUR
    End Enum

    ' ReportCategory(0 to 4)
    Friend Enum ReportTypes
        StatReports
        PopReports
        Levelreports
        LoadReports
        Segreports
    End Enum

    ' ReportNames(0, 0 to 15)
    Friend Enum StatReportTypes
        AuditReport
        GeneralReport
        AllowedcoreReport
        AttributeReport
        DSAvgWaitReport
        DSLogIOReport
        DSvsSetFindsReport
        PhyvsLogIOReport
        ReblockReport
        SetAvgWaitReport
        SetLogIOReport
        PhyIOReport
        TasksReport
        WastedReport
        AuditLockStatsReport
        StructLockStatsReport
    End Enum

    ' ReportNames(1, 0 to 11)
    Friend Enum PopReportTypes
        CompactDetReport
        LimitErrorReport
        PerFullReport
        PerDeletedReport
        PopDetReport
        VFDetReport
        DirectDetReport
        OrderedDetReport
        RandomDetReport
        RecordCntReport
        ISPopReport
        IRPopReport
    End Enum

    ' ReportNames(2, 0 to 2)
    Friend Enum LevelReportTypes
        LevelAnalReport
        LevelDetReport
        MaxLevelReport
    End Enum

    ' ReportNames(3, 0 to 1)
    Friend Enum LoadReportTypes
        SetBiasReport
        SetLoadingReport
    End Enum

    ' ReportNames(4, 0 to 4)
    Friend Enum SegReportTypes
        PerAreasUsedReport
        DiskSegUseReport
        SetLimitErrorReport
        FileLimitErrorReport
        FileSizeReport
    End Enum

    ' frmSelectMultiple list IDs 0 to 11
    Friend Enum MultiReportTypes
        LimitError
        PerFull
        PerDeleted
        SetLimitError
        VFDet
        CompactDet
        DBSize
        PerAreasUsed
        MaxLevel
        SegLimitError
        FileSize
        RecordCnt
    End Enum

End Module
