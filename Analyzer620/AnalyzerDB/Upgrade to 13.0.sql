/* ==========================================================================================
   AnalyzerDB - Upgrade to 13.0.sql
   Builds the 13.0 base level of AnalyzerDB on an empty database (SITEINFO record 1 = 12.1.0.9).
   At its first start the Analyzer applies its own patches (frmUpdateDB) and brings the database
   to 13.0.0.37. Objects those patches CREATE are therefore not built here (SEGGROW, AuditLock,
   StructLock, OLGC*, StatusTable, SegLimitNbrofDays, FuncGetPop, Status10DS..Status40Level,
   AddDatabaseRecord, AddPopRecord1, UpdatePopRecord, ...), and columns the patches ADD are left
   out of the tables (Pop_RecordCnt*, Pop_MaxSections, Mas_CheckSumFlag, Mas_RDSStoreFlag,
   Db_Key_Expire, Db_Last_Snap, Db_MCP_Version, Db_DMSII_Version, Phy_StrEncrypt).
   Run it with SQL Management Studio or SQLCMD against an empty catalog (e.g. AnalyzerDB).
   ========================================================================================== */

/* ---------------------------------- System tables ---------------------------------------- */
CREATE TABLE SITEINFO (
    Si_RecordNbr    int             NOT NULL PRIMARY KEY,
    Si_SiteName     varchar(50)     NULL
)
GO
INSERT INTO SITEINFO (Si_RecordNbr, Si_SiteName) VALUES (1, '12.1.0.9')
GO
CREATE TABLE DATABASES (
    Db_Host         varchar(50)     NOT NULL,
    Db_Usercode     varchar(50)     NOT NULL,
    Db_Name         varchar(50)     NOT NULL,
    Db_Family       varchar(50)     NOT NULL,
    CONSTRAINT PK_DATABASES PRIMARY KEY (Db_Host, Db_Usercode, Db_Name, Db_Family)
)
GO

/* ---------------------------------- Statistics snapshots --------------------------------- */
CREATE TABLE MASTER (
    Mas_DBNbr               bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Mas_Date                datetime        NULL,
    Mas_HostName            varchar(18)     NULL,
    Mas_DBName              varchar(36)     NULL,
    Mas_UpdateLevel         smallint        NULL,
    Mas_SnapshotType        varchar(12)     NULL,
    Mas_ProgName            varchar(50)     NULL,
    Mas_DBOpenDateTime      datetime        NULL,
    Mas_DBHighestStruct     smallint        NULL,
    Mas_DBStatsFlag         bit             NULL,
    Mas_DBAuditFlag         bit             NULL,
    Mas_DBReblockFlag       bit             NULL,
    Mas_DBPartFlag          bit             NULL,
    Mas_DBRACFlag           bit             NULL,
    Mas_DBITRFlag           bit             NULL,
    Mas_AddressCheckFlag    bit             NULL,
    Mas_KeyCompareFlag      bit             NULL,
    Mas_ExtendedFlag        bit             NULL,
    Mas_PopWarnFlag         bit             NULL,
    Mas_PopWarnNoDisplay    bit             NULL,
    Mas_PopWarnVal          smallint        NULL,
    Mas_PopIncrementFlag    bit             NULL,
    Mas_PopIncrNoDisplay    bit             NULL,
    Mas_PopIncrVal          smallint        NULL,
    Mas_DBOpenCount         smallint        NULL,
    Mas_DBUpdateCount       smallint        NULL,
    Mas_DBOpenState         smallint        NULL,
    Mas_MaxBufferSpace      int             NULL,
    Mas_CurBuffers          int             NULL,
    Mas_AllowedCore         bigint          NULL,
    Mas_OverlayGoal         float           NULL,
    Mas_OverlayRate         float           NULL,
    Mas_MaxBuffers          int             NULL,
    Mas_TotResident         int             NULL,
    Mas_ResidentLimit       int             NULL,
    Mas_StatsStartDateTime  datetime        NULL,
    Mas_NbrForcedOverlays   int             NULL,
    Mas_NbrNormalOverlays   int             NULL,
    Mas_Stats_Elapse_Time   varchar(50)     NULL
)
GO
CREATE TABLE AUDIT (   /* the counts the audit report divides by start at 0 */
    DBNbr               bigint  NOT NULL PRIMARY KEY,
    FirstAudit          smallint NULL,
    SyncPoint           bigint  NULL,
    ControlPoint        bigint  NULL,
    SyncWait            bigint  NULL,
    CurAudit            smallint NULL,
    StartABSN           bigint  NULL,
    CurABSN             bigint  NULL,
    AvgBlockSize        int     NULL,
    ActualBlockSize     int     NULL,
    NbrAuditIOs         bigint  NULL,
    TotWaitPri          bigint  NULL,
    TotWaitSec          bigint  NULL,
    AuditBuffers        int     NULL,
    AuditSections       int     NULL,
    TotTransCount       bigint  NULL,
    TotNbrWaitBTR       bigint  NULL DEFAULT 0,
    TotTimeWaitBTR      bigint  NULL,
    TotNbrSP            bigint  NULL,
    TotNbrCP            bigint  NULL DEFAULT 0,
    TotCntrlTime        bigint  NULL,
    SumBufPresCP        bigint  NULL,
    SumBufFlushCP       bigint  NULL,
    NbrForAudSP         bigint  NULL DEFAULT 0,
    PriWaitforAudSP     bigint  NULL,
    SecWaitforAudSP     bigint  NULL,
    SizeForAudSP        bigint  NULL,
    NbrForAudUncon      bigint  NULL DEFAULT 0,
    PriWaitforAudUncon  bigint  NULL,
    SecWaitforAudUncon  bigint  NULL,
    SizeForAudUncon     bigint  NULL,
    NbrOtherForAud      bigint  NULL DEFAULT 0,
    PriWaitOtherForAud  bigint  NULL,
    SecWaitOtherForAud  bigint  NULL,
    SizeOtherForAud     bigint  NULL,
    NbrNorAud           bigint  NULL DEFAULT 0,
    PriNorAud           bigint  NULL,
    SecWaitNorAud       bigint  NULL,
    SizeNorAud          bigint  NULL,
    NbrFAEtrRac         bigint  NULL DEFAULT 0,
    SecFAEtrRac         bigint  NULL,
    PriFAEtrRac         bigint  NULL,
    SizeFAEtrRac        bigint  NULL,
    NbrFABuffOver       bigint  NULL DEFAULT 0,
    SecFABuffOver       bigint  NULL,
    PriFABuffOver       bigint  NULL,
    SizeFABuffOver      bigint  NULL,
    NbrFACatchUp        bigint  NULL DEFAULT 0,
    SecFACatchUp        bigint  NULL,
    PriFACatchUp        bigint  NULL,
    SizeFACatchUp       bigint  NULL,
    NbrFASwAud          bigint  NULL DEFAULT 0,
    SecFASwAud          bigint  NULL,
    PriFASwAud          bigint  NULL,
    SizeFASwAud         bigint  NULL,
    NbrFAReorgEtr       bigint  NULL DEFAULT 0,
    SecFAReorgEtr       bigint  NULL,
    PriFAReorgEtr       bigint  NULL,
    SizeFAReorgEtr      bigint  NULL,
    NbrFAByWrite        bigint  NULL DEFAULT 0,
    SecFAByWrite        bigint  NULL,
    PriFAByWrite        bigint  NULL,
    SizeFAByWrite       bigint  NULL,
    NbrBlock0IO         bigint  NULL,
    SecBlock0IO         bigint  NULL,
    PriBlock0IO         bigint  NULL,
    SizeBlock0IO        bigint  NULL,
    NbrNewRow           bigint  NULL,
    SecNewRow           bigint  NULL,
    PriNewRow           bigint  NULL,
    SizeNewRow          bigint  NULL,
    NbrPrevAud          bigint  NULL,
    SecPrevAud          bigint  NULL,
    PriPrevAud          bigint  NULL,
    SizePrevAud         bigint  NULL
)
GO
CREATE TABLE TASK (
    DBNbr       bigint          NOT NULL,
    Mixnbr      int             NULL,
    Priority    smallint        NULL,
    Transstate  bit             NULL,
    Waitsync    bit             NULL,
    Waitingon   int             NULL,
    Stacknbr    varchar(10)     NULL,
    Name        varchar(69)     NULL,
    Type        smallint        NULL,
    Msg         varchar(100)    NULL
)
GO
CREATE TABLE PHYSICAL (
    Phy_DBNbr               bigint      NOT NULL,
    Phy_StrNbr              smallint    NOT NULL,
    Phy_Section             smallint    NOT NULL,
    Phy_StrName             varchar(18) NULL,
    Phy_StrType             varchar(1)  NULL,
    Phy_StrSubtype          smallint    NULL,
    Phy_StructNesting       smallint    NULL,
    Phy_RecSize             int         NULL,
    Phy_StructBlockSize     int         NULL,
    Phy_StructBlockFactor   int         NULL,
    Phy_StructAreasize      int         NULL,
    Phy_UserAreas           smallint    NULL,
    Phy_SystemAreas         smallint    NULL,
    Phy_StructChecksum      bit         NULL,
    Phy_FamilyNbr           smallint    NULL,
    Phy_Family              varchar(18) NULL,
    Phy_RandomUsers         int         NULL,
    Phy_SerialUsers         int         NULL,
    Phy_Buffers             int         NULL,
    Phy_BigBuffers          int         NULL,
    Phy_OpenCount           int         NULL,
    Phy_UpdateCount         int         NULL,
    Phy_Extended            bit         NULL DEFAULT 0,
    Phy_Sectioned           bit         NULL DEFAULT 0,
    Phy_PhysicallySectioned bit         NULL,
    Phy_Sections            smallint    NULL,
    Phy_PopWarnNoDisplay    bit         NULL,
    Phy_PopWarnVal          int         NULL,
    Phy_PopIncrNoDisplay    bit         NULL,
    Phy_PopIncrVal          int         NULL,
    Phy_DumpStampSet        bit         NULL,
    Phy_OwnerStruct         smallint    NULL,
    Phy_NbrReads            int         NULL,
    Phy_NbrWrites           int         NULL,
    Phy_WaitTimeReads       float       NULL,
    Phy_WaitTimeWrites      float       NULL,
    Phy_TotIOTime           float       NULL,
    Phy_NbrReadAheads       int         NULL,
    Phy_NbrWriteAheads      int         NULL,
    Phy_BufSpecSys          int         NULL,
    Phy_BufSpecRan          int         NULL,
    Phy_BufSpecSer          int         NULL,
    Phy_BigBlockSize        int         NULL,
    Phy_ReblockFlag         bit         NULL,
    Phy_ReblockFactor       int         NULL,
    Phy_MemoryResident      int         NULL,
    CONSTRAINT PK_PHYSICAL PRIMARY KEY (Phy_DBNbr, Phy_StrNbr, Phy_Section)
)
GO
CREATE TABLE DSLOGIC (
    Dsl_DBNbr               bigint      NOT NULL,
    Dsl_StrNbr              smallint    NOT NULL,
    Dsl_Section             smallint    NOT NULL,
    Dsl_NbrFinds            bigint      NULL,
    Dsl_NbrCreateStores     bigint      NULL,
    Dsl_NbrModifyStores     bigint      NULL,
    Dsl_NbrDeletes          bigint      NULL,
    Dsl_NbrControlChanged   bigint      NULL,
    Dsl_UserFinds           bigint      NULL,
    Dsl_FamilyNbr           smallint    NULL,
    Dsl_StrName             varchar(18) NULL
)
GO
CREATE TABLE SETLOGIC (
    Sl_DBNbr            bigint      NOT NULL,
    Sl_StrNbr           smallint    NOT NULL,
    Sl_Section          smallint    NOT NULL,
    Sl_NbrFinds         bigint      NULL,
    Sl_NbrInserts       bigint      NULL,
    Sl_NbrKeyDataChg    bigint      NULL,
    Sl_NbrKeyDeletes    bigint      NULL,
    Sl_FamilyNbr        smallint    NULL,
    Sl_StrName          varchar(18) NULL
)
GO

/* ---------------------------------- Population snapshots --------------------------------- */
CREATE TABLE POPMAST (
    Pm_DBNbr            bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Pm_DateTime         datetime    NULL,
    Pm_HostName         varchar(18) NULL,
    Pm_DBName           varchar(36) NULL,
    Pm_Update_Level     smallint    NULL,
    Pm_SnapShot_Type    varchar(12) NULL,
    Pm_ProgName         varchar(50) NULL
)
GO
CREATE TABLE POPSTR (
    Ps_DBNbr                bigint      NOT NULL,
    Ps_StrNbr               smallint    NOT NULL,
    Ps_Section              smallint    NOT NULL,
    Ps_StrName              varchar(18) NULL,
    Ps_Structure_Type       varchar(1)  NULL,
    Ps_Structure_Subtype    smallint    NULL,
    Ps_Nesting_Level        smallint    NULL,
    Ps_Record_Size          int         NULL,
    Ps_Block_Size           int         NULL,
    Ps_Blocking_Factor      int         NULL,
    Ps_Area_Size            int         NULL,
    Ps_User_Areas           smallint    NULL,
    Ps_System_Areas         smallint    NULL,
    Ps_Checksum_Flag        bit         NULL,
    Ps_Family_Number        smallint    NULL,
    Ps_PopWarnNoDisplay     bit         NULL,
    Ps_PopWarnVal           smallint    NULL,
    Ps_PopIncrNoDisplay     bit         NULL,
    Ps_PopIncrVal           smallint    NULL,
    Ps_MaxPop               int         NULL,
    Ps_Prime_Flag           bit         NULL
)
GO
CREATE TABLE POP (
    Pop_DBNbr               bigint      NOT NULL,
    Pop_StrNbr              smallint    NOT NULL,
    Pop_Section             smallint    NOT NULL,
    Pop_DASDL_Population    int         NULL,
    Pop_Current_Population  int         NULL,
    Pop_Deleted_Records     int         NULL,
    Pop_Unused_Records      int         NULL,
    Pop_Unallocated_Records bigint      NULL,
    Pop_Estimated_Flag      bit         NULL,
    Pop_Elapse              float       NULL,
    Pop_Inuse_Blocks        int         NULL,
    Pop_Available_Blocks    int         NULL,
    Pop_Unused_Blocks       int         NULL,
    Pop_Quick_Pop_Flag      bit         NULL,
    Pop_Partitionkey        varchar(17) NULL,
    Pop_PartitionNbr        int         NULL
)
GO
CREATE TABLE POPVFMAST (
    Pvf_DBNbr           bigint      NOT NULL,
    Pvf_StrNbr          smallint    NOT NULL,
    Pvf_Section         smallint    NOT NULL,
    Pvf_ActAvgRecsize   int         NULL,
    Pvf_ActMinRecsize   int         NULL,
    Pvf_ActMaxRecsize   int         NULL,
    Pvf_TotAvailWords   int         NULL,
    Pvf_MinAvailWords   int         NULL,
    Pvf_MaxAvailWords   int         NULL,
    Pvf_CurAvailWords   int         NULL,
    Pvf_TableBlocks     int         NULL
)
GO
CREATE TABLE POPVFTYPE (
    Pvft_DBNbr          bigint      NOT NULL,
    Pvft_StrNbr         smallint    NOT NULL,
    Pvft_Section        smallint    NOT NULL,
    Pvft_RecType        smallint    NULL,
    Pvft_Recordsize     int         NULL,
    Pvft_CurrentPop     int         NULL,
    Pvft_AvailableSlots int         NULL,
    Pvft_TableBlocks    int         NULL
)
GO
CREATE TABLE POPORDER (
    Po_DBNbr                bigint      NOT NULL,
    Po_StrNbr               smallint    NOT NULL,
    Po_Section              smallint    NOT NULL,
    Po_Subblock_Type        smallint    NULL,
    Po_Subblock_Size        smallint    NULL,
    Po_Current_Population   int         NULL,
    Po_Min_Inuse_Slots      smallint    NULL,
    Po_Max_Inuse_Slots      smallint    NULL,
    Po_Inuse_Subblocks      bigint      NULL,
    Po_Available_Subblocks  int         NULL,
    Po_Table_Subblocks      int         NULL,
    Po_Partitionkey         varchar(17) NULL,
    Po_PartitionNbr         int         NULL
)
GO
CREATE TABLE POPDIRECT (
    Pd_DBNbr            bigint      NOT NULL,
    Pd_StrNbr           smallint    NOT NULL,
    Pd_Section          smallint    NOT NULL,
    Pd_LastInuseSlot    int         NULL,
    Pd_RecordGaps       int         NULL,
    Pd_MinRecordGapSize int         NULL,
    Pd_MaxRecordGapSize int         NULL
)
GO
CREATE TABLE POPRANDOM (
    Pr_DBNbr                bigint      NOT NULL,
    Pr_StrNbr               smallint    NOT NULL,
    Pr_Section              smallint    NOT NULL,
    Pr_CurrentHomePop       int         NULL,
    Pr_HomeBlocks           int         NULL,
    Pr_HomeBlocksEmpty      int         NULL,
    Pr_HomeBlocksOflow      int         NULL,
    Pr_MinHomeSlots         int         NULL,
    Pr_MaxHomeSlots         int         NULL,
    Pr_MinOflowBlocks       int         NULL,
    Pr_MaxOflowBlocks       int         NULL,
    Pr_MinInuseOflowSlots   int         NULL,
    Pr_MaxInuseOflowSlots   int         NULL
)
GO
CREATE TABLE POPCOMPACT (
    Pc_DBNbr                bigint      NOT NULL,
    Pc_StrNbr               smallint    NOT NULL,
    Pc_Section              smallint    NOT NULL,
    Pc_Relocated_Records    int         NULL,
    Pc_Avail_Slot_Words     int         NULL,
    Pc_Actual_Avg_Recsize   int         NULL,
    Pc_Actual_Min_Recsize   int         NULL,
    Pc_Actual_Max_Recsize   int         NULL,
    Pc_DASDL_Avg_Recsize    int         NULL,
    Pc_DASDL_Min_Recsize    int         NULL,
    Pc_Wasted_Space         int         NULL,
    Pc_Wasted_Space_Blocks  int         NULL,
    Pc_Total_Available_Space int        NULL,
    Pc_Min_Available_Space  int         NULL,
    Pc_Max_Available_Space  int         NULL
)
GO
CREATE TABLE POPGROW (
    Pg_Hostname         varchar(18) NOT NULL,
    Pg_DBName           varchar(36) NOT NULL,
    Pg_StrNbr           smallint    NOT NULL,
    Pg_Section          smallint    NOT NULL,
    Pg_Growth           float       NULL,
    Pg_Date             datetime    NULL,
    Pg_Partitionkey     varchar(17) NULL,
    Pg_PartitionNbr     int         NULL
)
GO

/* ---------------------------------- Segment snapshots ------------------------------------ */
CREATE TABLE SEGMAST (
    Sg_DBNbr            bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Sg_Date             datetime    NULL,
    Sg_HostName         varchar(18) NULL,
    Sg_DBName           varchar(36) NULL,
    Sg_Update_Level     smallint    NULL,
    Sg_SnapShot_Type    varchar(12) NULL,
    Sg_ProgName         varchar(50) NULL
)
GO
CREATE TABLE SEGSTR (
    Sgs_DBNbr           bigint      NOT NULL,
    Sgs_StrNbr          smallint    NOT NULL,
    Sgs_Section         smallint    NOT NULL,
    Sgs_StrName         varchar(18) NULL,
    Sgs_StrType         varchar(1)  NULL,
    Sgs_StrSubtype      smallint    NULL,
    Sgs_Nesting_Level   smallint    NULL,
    Sgs_Record_Size     int         NULL,
    Sgs_Block_Size      int         NULL,
    Sgs_Blocking_Factor int         NULL,
    Sgs_Area_Size       int         NULL,
    Sgs_User_Areas      smallint    NULL,
    Sgs_System_Areas    smallint    NULL,
    Sgs_Checksum_Flag   bit         NULL,
    Sgs_Family_Number   smallint    NULL,
    Sgs_Sectioned       bit         NULL,
    Sgs_PhySectioned    bit         NULL
)
GO
CREATE TABLE SEGS (
    Seg_DBNbr                   bigint      NOT NULL,
    Seg_StrNbr                  smallint    NOT NULL,
    Seg_Section                 smallint    NOT NULL,
    Seg_DASDL_Segments          int         NULL,
    Seg_Allocated_Segments      int         NULL,
    Seg_Inuse_Segments          int         NULL,
    Seg_Unused_Segments         int         NULL,
    Seg_Unallocated_Segments    int         NULL,
    Seg_Allocated_UserAreas     int         NULL,
    Seg_Allocated_SystemAreas   int         NULL,
    Seg_Partitionkey            varchar(17) NULL,
    Seg_PartitionNbr            int         NULL
)
GO
CREATE TABLE AREAGROW (
    Ag_HostName         varchar(18) NOT NULL,
    Ag_DBName           varchar(36) NOT NULL,
    Ag_StrNbr           smallint    NOT NULL,
    Ag_Growth           float       NULL,
    Ag_Date             datetime    NULL
)
GO
CREATE TABLE DISKUTILIZATION (
    Du_DBNbr                bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Du_Date                 datetime    NULL,
    Du_DBHostName           varchar(18) NULL,
    Du_DBName               varchar(36) NULL,
    Du_FamilyName           varchar(18) NULL,
    Du_TotalSegsAvailable   bigint      NULL,
    Du_LargestAreainSegs    int         NULL,
    Du_TotalSmallAreas      bigint      NULL,
    Du_SmallAreaSegs        bigint      NULL,
    Du_TotalLargeAreas      bigint      NULL,
    Du_LargeAreaSegs        bigint      NULL,
    Du_AvailableLargeAreas  bigint      NULL
)
GO

/* ---------------------------------- Level snapshots -------------------------------------- */
CREATE TABLE LEVMAST (
    Lm_DBNbr            bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Lm_Date             datetime    NULL,
    Lm_HostName         varchar(18) NULL,
    Lm_DBName           varchar(36) NULL,
    Lm_Update_Level     smallint    NULL,
    Lm_SnapShot_Type    varchar(12) NULL,
    Lm_ProgName         varchar(50) NULL
)
GO
CREATE TABLE LEVSTR (
    Ls_DBNbr                bigint      NOT NULL,
    Ls_StrNbr               smallint    NOT NULL,
    Ls_Section              smallint    NOT NULL,
    Ls_StrName              varchar(18) NULL,
    Ls_Structure_Type       varchar(1)  NULL,
    Ls_Structure_Subtype    smallint    NULL,
    Ls_Nesting_Level        smallint    NULL,
    Ls_Record_Size          int         NULL,
    Ls_Block_Size           int         NULL,
    Ls_Blocking_Factor      int         NULL,
    Ls_Area_Size            int         NULL,
    Ls_User_Areas           smallint    NULL,
    Ls_System_Areas         smallint    NULL,
    Ls_Checksum_Flag        bit         NULL,
    Ls_Family_Number        smallint    NULL
)
GO
CREATE TABLE LEVELS (
    Lev_DBNbr               bigint      NOT NULL,
    Lev_StrNbr              smallint    NOT NULL,
    Lev_Section             smallint    NOT NULL,
    Lev_Current_Levels      smallint    NULL,
    Lev_Best_Case           smallint    NULL,
    Lev_Estimated_Flag      bit         NULL,
    Lev_Elapse              bigint      NULL,
    Lev_DASDL_Loadfactor    smallint    NULL,
    Lev_Root_Entries        int         NULL,
    Lev_Partitionkey        varchar(17) NULL,
    Lev_PartitionNbr        int         NULL
)
GO

/* ---------------------------------- Loading snapshots ------------------------------------ */
CREATE TABLE LOADMAST (
    Ldm_DBNbr           bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Ldm_Date            datetime    NULL,
    Ldm_HostName        varchar(18) NULL,
    Ldm_DBName          varchar(36) NULL,
    Ldm_Update_Level    smallint    NULL,
    Ldm_SnapShot_Type   varchar(12) NULL,
    Ldm_ProgName        varchar(50) NULL
)
GO
CREATE TABLE LOADSTR (
    Los_DBNbr               bigint      NOT NULL,
    Los_StrNbr              smallint    NOT NULL,
    Los_Section             smallint    NOT NULL,
    Los_StrName             varchar(18) NULL,
    Los_Structure_Type      varchar(1)  NULL,
    Los_Structure_Subtype   smallint    NULL,
    Los_Nesting_Level       smallint    NULL,
    Los_Record_Size         int         NULL,
    Los_Block_Size          int         NULL,
    Los_Blocking_Factor     int         NULL,
    Los_Area_Size           int         NULL,
    Los_User_Areas          smallint    NULL,
    Los_System_Areas        smallint    NULL,
    Los_Checksum_Flag       bit         NULL,
    Los_Family_Number       smallint    NULL
)
GO
CREATE TABLE LOADS (
    Load_DBNbr                  bigint      NOT NULL,
    Load_StrNbr                 smallint    NOT NULL,
    Load_Section                smallint    NOT NULL,
    Load_DASDL_Loadfactor       smallint    NULL,
    Load_Overall_Loading        float       NULL,
    Load_Fine_Tbl_Loading       float       NULL,
    Load_Coarse_Tbl_Loading     float       NULL,
    Load_Elapse                 bigint      NULL,
    Load_Fine_Tbl_Entries       int         NULL,
    Load_Min_Fine_Tbl_Entries   int         NULL,
    Load_Max_Fine_Tbl_Entries   int         NULL,
    Load_Fine_Tbl_Omega_Entries int         NULL,
    Load_Fine_Tables            int         NULL,
    Load_Min_Coarse_Tbl_Entries int         NULL,
    Load_Max_Coarse_Tbl_Entries int         NULL,
    Load_Coarse_Tables          int         NULL,
    Load_Bias_Flag              bit         NULL,
    Load_Record_Bias            smallint    NULL,
    Load_Block_Bias             smallint    NULL,
    Load_Estimated_Flag         bit         NULL,
    Load_Duplicates_Type        smallint    NULL,
    Load_Partitionkey           varchar(17) NULL,
    Load_PartitionNbr           int         NULL
)
GO

/* ---------------------------------- Work, print-job and graph tables --------------------- */
CREATE TABLE CONLIST (
    Cl_DBNbr            bigint      NOT NULL,
    Cl_HostName         varchar(18) NULL,
    Cl_DBName           varchar(36) NULL,
    Cl_SnapDate         datetime    NULL
)
GO
CREATE TABLE tmpDeleteSpecific (
    qSnapNbr            bigint      NOT NULL,
    qTypeNbr            int         NOT NULL,
    qHostName           varchar(18) NULL,
    qDBName             varchar(36) NULL,
    qDate               datetime    NULL
)
GO
CREATE TABLE PJHEADER (
    PJ_Name             varchar(100) NOT NULL PRIMARY KEY,
    PJ_Host             varchar(18)  NULL,
    PJ_DB               varchar(36)  NULL,
    PJ_Printer          varchar(255) NULL,
    PJ_PDFdir           varchar(255) NULL
)
GO
CREATE TABLE PJDETAIL (
    PJD_Name            varchar(100) NOT NULL,
    PJD_Seq             int          NOT NULL,
    PJD_Report          varchar(255) NULL,
    PJD_Index1          int          NULL,
    PJD_Index2          int          NULL,
    PJD_Tag             varchar(6)   NULL,
    CONSTRAINT PK_PJDETAIL PRIMARY KEY (PJD_Name, PJD_Seq)
)
GO
/* Gl_Control: 1 database graph, 2 data set graph, 3 set graph. Gl_ListNbr: the snapshot kind the
   graph needs (1 stats, 2 levels, 3 loads, 4 population, 5 segments, 6 population growth,
   7 area growth). Gl_Source: 1 titles show the header only, 2 header and structure name.
   Gl_SnapSource: the snapshot whose description line is the bottom title. */
CREATE TABLE GRAPHLIST (
    Gl_GraphId          int         NOT NULL,
    Gl_Name             varchar(60) NOT NULL,
    Gl_Control          int         NOT NULL,
    Gl_RptHdr           varchar(80) NOT NULL,
    Gl_Source           int         NOT NULL,
    Gl_ListNbr          int         NOT NULL,
    Gl_Seq              int         NOT NULL,
    Gl_SnapSource       int         NOT NULL,
    CONSTRAINT PK_GRAPHLIST PRIMARY KEY (Gl_GraphId, Gl_Control)
)
GO
/* ---------------------------------- Functions -------------------------------------------- */
/* Days until a set's areas reach the limit of 1000 areas at the daily growth given
   (ALTERed by patch 13.0.0.25). */
CREATE FUNCTION SetLimitNbrofDays
    (
        @AreaGrowth     float,
        @UserAreas      int,
        @SystemAreas    int
    )
RETURNS bigint
AS
BEGIN
    DECLARE @Days bigint
    IF @AreaGrowth <= 0
        RETURN 0
    SET @Days = (1000 - (@UserAreas + @SystemAreas)) / @AreaGrowth
    RETURN @Days
END
GO
/* Percent of a data set in use: against the increment maximum when population increments are
   used, else against the DASDL population (ALTERed by patch 13.0.0.32). */
CREATE FUNCTION FuncPopPerFull
    (
        @PopIncrVal     int     = 0,
        @UsePopIncr     bit     = 0,
        @CurrPop        int     = 0,
        @MaxPop         bigint  = 0,
        @DASDL_Pop      bigint  = 0
    )
RETURNS float
AS
BEGIN
    DECLARE @PerUsed float
    IF @PopIncrVal > 0 AND @UsePopIncr = 1 AND @MaxPop > 0
        SET @PerUsed = CAST(@CurrPop AS float) / CAST(@MaxPop AS float) * 100
    ELSE IF @DASDL_Pop > 0
        SET @PerUsed = CAST(@CurrPop AS float) / CAST(@DASDL_Pop AS float) * 100
    ELSE
        SET @PerUsed = 0
    RETURN @PerUsed
END
GO
/* Days until a data set reaches its limit (increment maximum or DASDL population) at the daily
   growth given; 0 when there is no growth. */
CREATE FUNCTION PopNbrofDays
    (
        @Growth         float,
        @UsePopIncr     bit,
        @PopIncrVal     int,
        @MaxPop         bigint,
        @CurPop         bigint,
        @DASDLPop       bigint
    )
RETURNS bigint
AS
BEGIN
    DECLARE @Limit bigint
    IF @Growth IS NULL OR @Growth <= 0
        RETURN 0
    IF @UsePopIncr = 1 AND @PopIncrVal > 0 AND @MaxPop > 0
        SET @Limit = @MaxPop
    ELSE
        SET @Limit = @DASDLPop
    RETURN CAST((ISNULL(@Limit, 0) - ISNULL(@CurPop, 0)) / @Growth AS bigint)
END
GO
/* The number of levels an index with this table size (entries per table) needs to address the
   largest structure (268435455 records): a set at this level count can grow no further. */
CREATE FUNCTION MaxLevels
    (
        @BlockingFactor int
    )
RETURNS int
AS
BEGIN
    DECLARE @Levels int, @Capacity float
    IF @BlockingFactor IS NULL OR @BlockingFactor < 2
        RETURN 0
    SET @Levels = 1
    SET @Capacity = @BlockingFactor
    WHILE @Capacity < 268435455
    BEGIN
        SET @Capacity = @Capacity * @BlockingFactor
        SET @Levels = @Levels + 1
    END
    RETURN @Levels
END
GO

/* ---------------------------------- System ----------------------------------------------- */
/* Si_SiteName of record 1 holds the database level (e.g. 13.0.0.37). */
CREATE PROCEDURE GetSiteInfo
AS
BEGIN
    SET NOCOUNT ON
    SELECT Si_RecordNbr, Si_SiteName FROM SITEINFO ORDER BY Si_RecordNbr
END
GO

/* ---------------------------------- Host and database lookups ---------------------------- */
/* Every host holding a snapshot of any kind. Column 0 = host name. */
CREATE PROCEDURE HostUnion
AS
BEGIN
    SET NOCOUNT ON
    SELECT Mas_HostName AS HostName FROM MASTER
    UNION SELECT Pm_HostName FROM POPMAST
    UNION SELECT Sg_HostName FROM SEGMAST
    UNION SELECT Lm_HostName FROM LEVMAST
    UNION SELECT Ldm_HostName FROM LOADMAST
    ORDER BY HostName
END
GO
/* The databases of a host (the host may be '%'). Column 0 = host, column 1 = database name. */
CREATE PROCEDURE HostDBUnion
    @HostName   varchar(18)
AS
BEGIN
    SET NOCOUNT ON
    SELECT Mas_HostName AS HostName, Mas_DBName AS DBName FROM MASTER WHERE Mas_HostName LIKE @HostName
    UNION SELECT Pm_HostName, Pm_DBName FROM POPMAST WHERE Pm_HostName LIKE @HostName
    UNION SELECT Sg_HostName, Sg_DBName FROM SEGMAST WHERE Sg_HostName LIKE @HostName
    UNION SELECT Lm_HostName, Lm_DBName FROM LEVMAST WHERE Lm_HostName LIKE @HostName
    UNION SELECT Ldm_HostName, Ldm_DBName FROM LOADMAST WHERE Ldm_HostName LIKE @HostName
    ORDER BY HostName, DBName
    RETURN 0
END
GO
/* Newest snapshot of each kind for a host and database: column 0 = snapshot number. */
CREATE PROCEDURE GetNewestDBNbrfromMaster
    @HostName   varchar(18),
    @DBName     varchar(36)
AS
BEGIN
    SET NOCOUNT ON
    SELECT TOP 1 Mas_DBNbr, Mas_Date FROM MASTER
    WHERE Mas_HostName = @HostName AND Mas_DBName = @DBName
    ORDER BY Mas_Date DESC, Mas_DBNbr DESC
END
GO
CREATE PROCEDURE GetNewestDBNbrfromPopmast
    @HostName   varchar(18),
    @DBName     varchar(36)
AS
BEGIN
    SET NOCOUNT ON
    SELECT TOP 1 Pm_DBNbr, Pm_DateTime FROM POPMAST
    WHERE Pm_HostName = @HostName AND Pm_DBName = @DBName
    ORDER BY Pm_DateTime DESC, Pm_DBNbr DESC
END
GO
CREATE PROCEDURE GetNewestDBNbrfromSegmast
    @HostName   varchar(18),
    @DBName     varchar(36)
AS
BEGIN
    SET NOCOUNT ON
    SELECT TOP 1 Sg_DBNbr, Sg_Date FROM SEGMAST
    WHERE Sg_HostName = @HostName AND Sg_DBName = @DBName
    ORDER BY Sg_Date DESC, Sg_DBNbr DESC
END
GO
CREATE PROCEDURE GetNewestDBNbrfromLevmast
    @HostName   varchar(18),
    @DBName     varchar(36)
AS
BEGIN
    SET NOCOUNT ON
    SELECT TOP 1 Lm_DBNbr, Lm_Date FROM LEVMAST
    WHERE Lm_HostName = @HostName AND Lm_DBName = @DBName
    ORDER BY Lm_Date DESC, Lm_DBNbr DESC
END
GO
CREATE PROCEDURE GetNewestDBNbrfromLoadmast
    @HostName   varchar(18),
    @DBName     varchar(36)
AS
BEGIN
    SET NOCOUNT ON
    SELECT TOP 1 Ldm_DBNbr, Ldm_Date FROM LOADMAST
    WHERE Ldm_HostName = @HostName AND Ldm_DBName = @DBName
    ORDER BY Ldm_Date DESC, Ldm_DBNbr DESC
END
GO
/* One snapshot header row by number. */
CREATE PROCEDURE GetMasterwithDBNbr
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT * FROM MASTER WHERE Mas_DBNbr = @DBNbr
END
GO
CREATE PROCEDURE GetPopmastwithDBNbr
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT * FROM POPMAST WHERE Pm_DBNbr = @DBNbr
END
GO
CREATE PROCEDURE GetSegmastwithDBNbr
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT * FROM SEGMAST WHERE Sg_DBNbr = @DBNbr
END
GO
CREATE PROCEDURE GetLevmastwithDBNbr
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT * FROM LEVMAST WHERE Lm_DBNbr = @DBNbr
END
GO
CREATE PROCEDURE GetLoadmastwithDBNbr
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT * FROM LOADMAST WHERE Ldm_DBNbr = @DBNbr
END
GO
/* The snapshots of one type for a host and database, oldest first. */
CREATE PROCEDURE GetMasterSnaps
    @HostName   varchar(18),
    @DBName     varchar(36),
    @SnapType   varchar(10)
AS
BEGIN
    SET NOCOUNT ON
    SELECT Mas_Date, Mas_HostName, Mas_DBName, Mas_DBNbr, Mas_SnapshotType FROM MASTER
    WHERE Mas_HostName = @HostName AND Mas_DBName = @DBName AND Mas_SnapshotType = @SnapType
    ORDER BY Mas_Date, Mas_DBNbr
END
GO
CREATE PROCEDURE GetPopMastSnaps
    @HostName   varchar(18),
    @DBName     varchar(36),
    @SnapType   varchar(10)
AS
BEGIN
    SET NOCOUNT ON
    SELECT Pm_DateTime, Pm_HostName, Pm_DBName, Pm_DBNbr, Pm_SnapShot_Type FROM POPMAST
    WHERE Pm_HostName = @HostName AND Pm_DBName = @DBName AND Pm_SnapShot_Type = @SnapType
    ORDER BY Pm_DateTime, Pm_DBNbr
END
GO
CREATE PROCEDURE GetSegmastSnaps
    @HostName   varchar(18),
    @DBName     varchar(36),
    @SnapType   varchar(10)
AS
BEGIN
    SET NOCOUNT ON
    SELECT Sg_Date, Sg_HostName, Sg_DBName, Sg_DBNbr, Sg_SnapShot_Type FROM SEGMAST
    WHERE Sg_HostName = @HostName AND Sg_DBName = @DBName AND Sg_SnapShot_Type = @SnapType
    ORDER BY Sg_Date, Sg_DBNbr
END
GO
CREATE PROCEDURE GetLevmastSnaps
    @HostName   varchar(18),
    @DBName     varchar(36),
    @SnapType   varchar(10)
AS
BEGIN
    SET NOCOUNT ON
    SELECT Lm_Date, Lm_HostName, Lm_DBName, Lm_DBNbr, Lm_SnapShot_Type FROM LEVMAST
    WHERE Lm_HostName = @HostName AND Lm_DBName = @DBName AND Lm_SnapShot_Type = @SnapType
    ORDER BY Lm_Date, Lm_DBNbr
END
GO
CREATE PROCEDURE GetLoadMastSnaps
    @HostName   varchar(18),
    @DBName     varchar(36),
    @SnapType   varchar(10)
AS
BEGIN
    SET NOCOUNT ON
    SELECT Ldm_Date, Ldm_HostName, Ldm_DBName, Ldm_DBNbr, Ldm_SnapShot_Type FROM LOADMAST
    WHERE Ldm_HostName = @HostName AND Ldm_DBName = @DBName AND Ldm_SnapShot_Type = @SnapType
    ORDER BY Ldm_Date, Ldm_DBNbr
END
GO
/* The snapshot types held for a host and database, as one comma-separated list in @Snaps. */
CREATE PROCEDURE GetSnapshotTypes
    @HostName   varchar(18),
    @DBName     varchar(36),
    @Snaps      varchar(40) OUTPUT
AS
BEGIN
    SET NOCOUNT ON
    SET @Snaps = ''
    IF EXISTS (SELECT * FROM MASTER WHERE Mas_HostName = @HostName AND Mas_DBName = @DBName AND Mas_SnapshotType = 'ANALYZE')
        SET @Snaps = @Snaps + 'ANALYZE,'
    IF EXISTS (SELECT * FROM MASTER WHERE Mas_HostName = @HostName AND Mas_DBName = @DBName AND Mas_SnapshotType = 'STATS')
        SET @Snaps = @Snaps + 'STATS,'
    IF EXISTS (SELECT * FROM LEVMAST WHERE Lm_HostName = @HostName AND Lm_DBName = @DBName AND Lm_SnapShot_Type = 'LEVELS')
        SET @Snaps = @Snaps + 'LEVELS,'
    IF EXISTS (SELECT * FROM LOADMAST WHERE Ldm_HostName = @HostName AND Ldm_DBName = @DBName AND Ldm_SnapShot_Type = 'LOADING')
        SET @Snaps = @Snaps + 'LOADING,'
    IF EXISTS (SELECT * FROM POPMAST WHERE Pm_HostName = @HostName AND Pm_DBName = @DBName AND Pm_SnapShot_Type = 'POP')
        SET @Snaps = @Snaps + 'POP,'
    IF EXISTS (SELECT * FROM SEGMAST WHERE Sg_HostName = @HostName AND Sg_DBName = @DBName AND Sg_SnapShot_Type = 'SEGS')
        SET @Snaps = @Snaps + 'SEGS,'
END
GO
/* ---------------------------------- Loader procedures (LoadProgram*.vb) ------------------ */
CREATE PROCEDURE AddMasterRecord
    @Date datetime,
    @HostName varchar(18) = NULL,
    @DBName varchar(36) = NULL,
    @UpdateLevel smallint = NULL,
    @SnapshotType varchar(12) = NULL,
    @ProgName varchar(50) = NULL,
    @DBNbr bigint OUTPUT
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO MASTER (Mas_Date, Mas_HostName, Mas_DBName, Mas_UpdateLevel, Mas_SnapshotType, Mas_ProgName)
    VALUES (@Date, @HostName, @DBName, @UpdateLevel, @SnapshotType, @ProgName)
    SELECT @Error = @@ERROR
    /* The new snapshot number (plainest portable form of SCOPE_IDENTITY) */
    SELECT @DBNbr = MAX(Mas_DBNbr) FROM MASTER
    RETURN @Error
END
GO

CREATE PROCEDURE AddPopmastRecord
    @Pm_DateTime datetime,
    @Pm_HostName varchar(18) = NULL,
    @Pm_DBName varchar(36) = NULL,
    @Pm_Update_Level smallint = NULL,
    @Pm_SnapShot_Type varchar(12) = NULL,
    @Pm_ProgName varchar(50) = NULL,
    @DBNbr bigint OUTPUT
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO POPMAST (Pm_DateTime, Pm_HostName, Pm_DBName, Pm_Update_Level, Pm_SnapShot_Type, Pm_ProgName)
    VALUES (@Pm_DateTime, @Pm_HostName, @Pm_DBName, @Pm_Update_Level, @Pm_SnapShot_Type, @Pm_ProgName)
    SELECT @Error = @@ERROR
    /* The new snapshot number (plainest portable form of SCOPE_IDENTITY) */
    SELECT @DBNbr = MAX(Pm_DBNbr) FROM POPMAST
    RETURN @Error
END
GO

CREATE PROCEDURE AddSegmastRecord
    @Sg_Date datetime,
    @Sg_HostName varchar(18) = NULL,
    @Sg_DBName varchar(36) = NULL,
    @Sg_Update_Level smallint = NULL,
    @Sg_SnapShot_Type varchar(12) = NULL,
    @Sg_ProgName varchar(50) = NULL,
    @DBNbr bigint OUTPUT
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO SEGMAST (Sg_Date, Sg_HostName, Sg_DBName, Sg_Update_Level, Sg_SnapShot_Type, Sg_ProgName)
    VALUES (@Sg_Date, @Sg_HostName, @Sg_DBName, @Sg_Update_Level, @Sg_SnapShot_Type, @Sg_ProgName)
    SELECT @Error = @@ERROR
    /* The new snapshot number (plainest portable form of SCOPE_IDENTITY) */
    SELECT @DBNbr = MAX(Sg_DBNbr) FROM SEGMAST
    RETURN @Error
END
GO

CREATE PROCEDURE AddLevmastRecord
    @Lm_Date datetime,
    @Lm_HostName varchar(18) = NULL,
    @Lm_DBName varchar(36) = NULL,
    @Lm_Update_Level smallint = NULL,
    @Lm_SnapShot_Type varchar(12) = NULL,
    @Lm_ProgName varchar(50) = NULL,
    @DBNbr bigint OUTPUT
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO LEVMAST (Lm_Date, Lm_HostName, Lm_DBName, Lm_Update_Level, Lm_SnapShot_Type, Lm_ProgName)
    VALUES (@Lm_Date, @Lm_HostName, @Lm_DBName, @Lm_Update_Level, @Lm_SnapShot_Type, @Lm_ProgName)
    SELECT @Error = @@ERROR
    /* The new snapshot number (plainest portable form of SCOPE_IDENTITY) */
    SELECT @DBNbr = MAX(Lm_DBNbr) FROM LEVMAST
    RETURN @Error
END
GO

CREATE PROCEDURE AddLoadmastRecord
    @Ldm_Date datetime,
    @Ldm_HostName varchar(18) = NULL,
    @Ldm_DBName varchar(36) = NULL,
    @Ldm_Update_Level smallint = NULL,
    @Ldm_SnapShot_Type varchar(12) = NULL,
    @Ldm_ProgName varchar(50) = NULL,
    @DBNbr bigint OUTPUT
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO LOADMAST (Ldm_Date, Ldm_HostName, Ldm_DBName, Ldm_Update_Level, Ldm_SnapShot_Type, Ldm_ProgName)
    VALUES (@Ldm_Date, @Ldm_HostName, @Ldm_DBName, @Ldm_Update_Level, @Ldm_SnapShot_Type, @Ldm_ProgName)
    SELECT @Error = @@ERROR
    /* The new snapshot number (plainest portable form of SCOPE_IDENTITY) */
    SELECT @DBNbr = MAX(Ldm_DBNbr) FROM LOADMAST
    RETURN @Error
END
GO

CREATE PROCEDURE AddDiskUtilizationRecord
    @Du_Date datetime,
    @Du_DBHostName varchar(18) = NULL,
    @Du_DBName varchar(36) = NULL,
    @Du_FamilyName varchar(18) = NULL,
    @Du_TotalSegsAvailable bigint = NULL,
    @Du_LargestAreainSegs int = NULL,
    @Du_TotalSmallAreas bigint = NULL,
    @Du_SmallAreaSegs bigint = NULL,
    @Du_TotalLargeAreas bigint = NULL,
    @Du_LargeAreaSegs bigint = NULL,
    @Du_AvailableLargeAreas bigint = NULL,
    @DBNbr bigint OUTPUT
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO DISKUTILIZATION (Du_Date, Du_DBHostName, Du_DBName, Du_FamilyName, Du_TotalSegsAvailable, Du_LargestAreainSegs, Du_TotalSmallAreas, Du_SmallAreaSegs, Du_TotalLargeAreas, Du_LargeAreaSegs, Du_AvailableLargeAreas)
    VALUES (@Du_Date, @Du_DBHostName, @Du_DBName, @Du_FamilyName, @Du_TotalSegsAvailable, @Du_LargestAreainSegs, @Du_TotalSmallAreas, @Du_SmallAreaSegs, @Du_TotalLargeAreas, @Du_LargeAreaSegs, @Du_AvailableLargeAreas)
    SELECT @Error = @@ERROR
    /* The new snapshot number (plainest portable form of SCOPE_IDENTITY) */
    SELECT @DBNbr = MAX(Du_DBNbr) FROM DISKUTILIZATION
    RETURN @Error
END
GO

CREATE PROCEDURE UpdateMasterRecord
    @DBNbr bigint,
    @DBOpenDateTime datetime = NULL,
    @DBHighestStruct smallint = NULL,
    @DBStatsFlag bit = NULL,
    @DBAuditFlag bit = NULL,
    @DBReblockFlag bit = NULL,
    @DBPartFlag bit = NULL,
    @DBRACFlag bit = NULL,
    @DBITRFlag bit = NULL,
    @AddressCheckFlag bit = NULL,
    @KeyCompareFlag bit = NULL,
    @CheckSumFlag bit = NULL,
    @RDSStoreFlag bit = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    /* @CheckSumFlag and @RDSStoreFlag are stored from patch 13.0.0.15 on */
    UPDATE MASTER SET
        Mas_DBOpenDateTime = @DBOpenDateTime,
        Mas_DBHighestStruct = @DBHighestStruct,
        Mas_DBStatsFlag = @DBStatsFlag,
        Mas_DBAuditFlag = @DBAuditFlag,
        Mas_DBReblockFlag = @DBReblockFlag,
        Mas_DBPartFlag = @DBPartFlag,
        Mas_DBRACFlag = @DBRACFlag,
        Mas_DBITRFlag = @DBITRFlag,
        Mas_AddressCheckFlag = @AddressCheckFlag,
        Mas_KeyCompareFlag = @KeyCompareFlag
    WHERE Mas_DBNbr = @DBNbr
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE UpdateMasterRecord1
    @DBNbr bigint,
    @ExtendedFlag bit = NULL,
    @PopWarnFlag bit = NULL,
    @PopWarnNoDisplay bit = NULL,
    @PopWarnVal smallint = NULL,
    @PopIncrementFlag bit = NULL,
    @PopIncrNoDisplay bit = NULL,
    @PopIncrVal smallint = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    UPDATE MASTER SET
        Mas_ExtendedFlag = @ExtendedFlag,
        Mas_PopWarnFlag = @PopWarnFlag,
        Mas_PopWarnNoDisplay = @PopWarnNoDisplay,
        Mas_PopWarnVal = @PopWarnVal,
        Mas_PopIncrementFlag = @PopIncrementFlag,
        Mas_PopIncrNoDisplay = @PopIncrNoDisplay,
        Mas_PopIncrVal = @PopIncrVal
    WHERE Mas_DBNbr = @DBNbr
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE UpdateMasterRecord2
    @DBNbr bigint,
    @DBOpenCount smallint = NULL,
    @DBUpdateCount smallint = NULL,
    @DBOpenState smallint = NULL,
    @MaxBufferSpace bigint = NULL,
    @CurBuffers bigint = NULL,
    @AllowedCore bigint = NULL,
    @OverlayGoal float = NULL,
    @OverlayRate float = NULL,
    @MaxBuffers int = NULL,
    @TotResident bigint = NULL,
    @ResidentLimit bigint = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    UPDATE MASTER SET
        Mas_DBOpenCount = @DBOpenCount,
        Mas_DBUpdateCount = @DBUpdateCount,
        Mas_DBOpenState = @DBOpenState,
        Mas_MaxBufferSpace = @MaxBufferSpace,
        Mas_CurBuffers = @CurBuffers,
        Mas_AllowedCore = @AllowedCore,
        Mas_OverlayGoal = @OverlayGoal,
        Mas_OverlayRate = @OverlayRate,
        Mas_MaxBuffers = @MaxBuffers,
        Mas_TotResident = @TotResident,
        Mas_ResidentLimit = @ResidentLimit
    WHERE Mas_DBNbr = @DBNbr
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE UpdateMasterRecord3
    @DBNbr bigint,
    @StatStartDateTime datetime = NULL,
    @NbrForcedOverlays int = NULL,
    @NbrNormalOverlays int = NULL,
    @StatsElapseTime varchar(50) = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    UPDATE MASTER SET
        Mas_StatsStartDateTime = @StatStartDateTime,
        Mas_NbrForcedOverlays = @NbrForcedOverlays,
        Mas_NbrNormalOverlays = @NbrNormalOverlays,
        Mas_Stats_Elapse_Time = @StatsElapseTime
    WHERE Mas_DBNbr = @DBNbr
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE AddAuditRecord
    @DBNbr bigint,
    @FirstAudit smallint = NULL,
    @SyncPoint bigint = NULL,
    @ControlPoint bigint = NULL,
    @SyncWait bigint = NULL,
    @CurAudit smallint = NULL,
    @StartABSN bigint = NULL,
    @CurABSN bigint = NULL,
    @AvgBlockSize int = NULL,
    @ActualBlockSize int = NULL,
    @NbrAuditIOs bigint = NULL,
    @TotWaitPri bigint = NULL,
    @TotWaitSec bigint = NULL,
    @AuditBuffers int = NULL,
    @AuditSections int = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO AUDIT (DBNbr, FirstAudit, SyncPoint, ControlPoint, SyncWait, CurAudit, StartABSN, CurABSN, AvgBlockSize, ActualBlockSize, NbrAuditIOs, TotWaitPri, TotWaitSec, AuditBuffers, AuditSections)
    VALUES (@DBNbr, @FirstAudit, @SyncPoint, @ControlPoint, @SyncWait, @CurAudit, @StartABSN, @CurABSN, @AvgBlockSize, @ActualBlockSize, @NbrAuditIOs, @TotWaitPri, @TotWaitSec, @AuditBuffers, @AuditSections)
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE UpdateAuditRecord
    @DBNbr bigint,
    @TotTransCount bigint = NULL,
    @TotNbrWaitBTR bigint = NULL,
    @TotTimeWaitBTR bigint = NULL,
    @TotNbrSP bigint = NULL,
    @TotNbrCP bigint = NULL,
    @TotCntrlTime bigint = NULL,
    @SumBufPresCP bigint = NULL,
    @SumBufFlushCP bigint = NULL,
    @NbrForAudSP bigint = NULL,
    @PriWaitforAudSP bigint = NULL,
    @SecWaitforAudSP bigint = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    UPDATE AUDIT SET
        TotTransCount = @TotTransCount,
        TotNbrWaitBTR = @TotNbrWaitBTR,
        TotTimeWaitBTR = @TotTimeWaitBTR,
        TotNbrSP = @TotNbrSP,
        TotNbrCP = @TotNbrCP,
        TotCntrlTime = @TotCntrlTime,
        SumBufPresCP = @SumBufPresCP,
        SumBufFlushCP = @SumBufFlushCP,
        NbrForAudSP = @NbrForAudSP,
        PriWaitforAudSP = @PriWaitforAudSP,
        SecWaitforAudSP = @SecWaitforAudSP
    WHERE DBNbr = @DBNbr
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE UpdateAuditRecord2
    @DBNbr bigint,
    @NbrForAudUncon bigint = NULL,
    @PriWaitforAudUncon bigint = NULL,
    @SecWaitforAudUncon bigint = NULL,
    @NbrOtherForAud bigint = NULL,
    @PriWaitOtherForAud bigint = NULL,
    @SecWaitOtherForAud bigint = NULL,
    @NbrNorAud bigint = NULL,
    @PriNorAud bigint = NULL,
    @SecWaitNorAud bigint = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    UPDATE AUDIT SET
        NbrForAudUncon = @NbrForAudUncon,
        PriWaitforAudUncon = @PriWaitforAudUncon,
        SecWaitforAudUncon = @SecWaitforAudUncon,
        NbrOtherForAud = @NbrOtherForAud,
        PriWaitOtherForAud = @PriWaitOtherForAud,
        SecWaitOtherForAud = @SecWaitOtherForAud,
        NbrNorAud = @NbrNorAud,
        PriNorAud = @PriNorAud,
        SecWaitNorAud = @SecWaitNorAud
    WHERE DBNbr = @DBNbr
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE UpdateAuditRecord3a
    @DBNbr bigint,
    @NbrForAudSP bigint = NULL,
    @SecWaitforAudSP bigint = NULL,
    @PriWaitforAudSP bigint = NULL,
    @SizeForAudSP bigint = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    UPDATE AUDIT SET
        NbrForAudSP = @NbrForAudSP,
        SecWaitforAudSP = @SecWaitforAudSP,
        PriWaitforAudSP = @PriWaitforAudSP,
        SizeForAudSP = @SizeForAudSP
    WHERE DBNbr = @DBNbr
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE UpdateAuditRecord3b
    @DBNbr bigint,
    @NbrForAudUncon bigint = NULL,
    @SecWaitforAudUncon bigint = NULL,
    @PriWaitforAudUncon bigint = NULL,
    @SizeForAudUncon bigint = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    UPDATE AUDIT SET
        NbrForAudUncon = @NbrForAudUncon,
        SecWaitforAudUncon = @SecWaitforAudUncon,
        PriWaitforAudUncon = @PriWaitforAudUncon,
        SizeForAudUncon = @SizeForAudUncon
    WHERE DBNbr = @DBNbr
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE UpdateAuditRecord3c
    @DBNbr bigint,
    @NbrFAEtrRac bigint = NULL,
    @SecFAEtrRac bigint = NULL,
    @PriFAEtrRac bigint = NULL,
    @SizeFAEtrRac bigint = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    UPDATE AUDIT SET
        NbrFAEtrRac = @NbrFAEtrRac,
        SecFAEtrRac = @SecFAEtrRac,
        PriFAEtrRac = @PriFAEtrRac,
        SizeFAEtrRac = @SizeFAEtrRac
    WHERE DBNbr = @DBNbr
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE UpdateAuditRecord3d
    @DBNbr bigint,
    @NbrFABuffOver bigint = NULL,
    @SecFABuffOver bigint = NULL,
    @PriFABuffOver bigint = NULL,
    @SizeFABuffOver bigint = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    UPDATE AUDIT SET
        NbrFABuffOver = @NbrFABuffOver,
        SecFABuffOver = @SecFABuffOver,
        PriFABuffOver = @PriFABuffOver,
        SizeFABuffOver = @SizeFABuffOver
    WHERE DBNbr = @DBNbr
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE UpdateAuditRecord3e
    @DBNbr bigint,
    @NbrFACatchUp bigint = NULL,
    @SecFACatchUp bigint = NULL,
    @PriFACatchUp bigint = NULL,
    @SizeFACatchUp bigint = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    UPDATE AUDIT SET
        NbrFACatchUp = @NbrFACatchUp,
        SecFACatchUp = @SecFACatchUp,
        PriFACatchUp = @PriFACatchUp,
        SizeFACatchUp = @SizeFACatchUp
    WHERE DBNbr = @DBNbr
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE UpdateAuditRecord3f
    @DBNbr bigint,
    @NbrFASwAud bigint = NULL,
    @SecFASwAud bigint = NULL,
    @PriFASwAud bigint = NULL,
    @SizeFASwAud bigint = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    UPDATE AUDIT SET
        NbrFASwAud = @NbrFASwAud,
        SecFASwAud = @SecFASwAud,
        PriFASwAud = @PriFASwAud,
        SizeFASwAud = @SizeFASwAud
    WHERE DBNbr = @DBNbr
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE UpdateAuditRecord3g
    @DBNbr bigint,
    @NbrFAReorgEtr bigint = NULL,
    @SecFAReorgEtr bigint = NULL,
    @PriFAReorgEtr bigint = NULL,
    @SizeFAReorgEtr bigint = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    UPDATE AUDIT SET
        NbrFAReorgEtr = @NbrFAReorgEtr,
        SecFAReorgEtr = @SecFAReorgEtr,
        PriFAReorgEtr = @PriFAReorgEtr,
        SizeFAReorgEtr = @SizeFAReorgEtr
    WHERE DBNbr = @DBNbr
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE UpdateAuditRecord3h
    @DBNbr bigint,
    @NbrFAByWrite bigint = NULL,
    @SecFAByWrite bigint = NULL,
    @PriFAByWrite bigint = NULL,
    @SizeFAByWrite bigint = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    UPDATE AUDIT SET
        NbrFAByWrite = @NbrFAByWrite,
        SecFAByWrite = @SecFAByWrite,
        PriFAByWrite = @PriFAByWrite,
        SizeFAByWrite = @SizeFAByWrite
    WHERE DBNbr = @DBNbr
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE UpdateAuditRecord3i
    @DBNbr bigint,
    @NbrOtherForAud bigint = NULL,
    @SecWaitOtherForAud bigint = NULL,
    @PriWaitOtherForAud bigint = NULL,
    @SizeOtherForAud bigint = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    UPDATE AUDIT SET
        NbrOtherForAud = @NbrOtherForAud,
        SecWaitOtherForAud = @SecWaitOtherForAud,
        PriWaitOtherForAud = @PriWaitOtherForAud,
        SizeOtherForAud = @SizeOtherForAud
    WHERE DBNbr = @DBNbr
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE UpdateAuditRecord3j
    @DBNbr bigint,
    @NbrNorAud bigint = NULL,
    @SecWaitNorAud bigint = NULL,
    @PriNorAud bigint = NULL,
    @SizeNorAud bigint = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    UPDATE AUDIT SET
        NbrNorAud = @NbrNorAud,
        SecWaitNorAud = @SecWaitNorAud,
        PriNorAud = @PriNorAud,
        SizeNorAud = @SizeNorAud
    WHERE DBNbr = @DBNbr
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE UpdateAuditRecord3k
    @DBNbr bigint,
    @NbrBlock0IO bigint = NULL,
    @SecBlock0IO bigint = NULL,
    @PriBlock0IO bigint = NULL,
    @SizeBlock0IO bigint = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    UPDATE AUDIT SET
        NbrBlock0IO = @NbrBlock0IO,
        SecBlock0IO = @SecBlock0IO,
        PriBlock0IO = @PriBlock0IO,
        SizeBlock0IO = @SizeBlock0IO
    WHERE DBNbr = @DBNbr
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE UpdateAuditRecord3l
    @DBNbr bigint,
    @NbrNewRow bigint = NULL,
    @SecNewRow bigint = NULL,
    @PriNewRow bigint = NULL,
    @SizeNewRow bigint = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    UPDATE AUDIT SET
        NbrNewRow = @NbrNewRow,
        SecNewRow = @SecNewRow,
        PriNewRow = @PriNewRow,
        SizeNewRow = @SizeNewRow
    WHERE DBNbr = @DBNbr
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE UpdateAuditRecord3m
    @DBNbr bigint,
    @NbrPrevAud bigint = NULL,
    @SecPrevAud bigint = NULL,
    @PriPrevAud bigint = NULL,
    @SizePrevAud bigint = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    UPDATE AUDIT SET
        NbrPrevAud = @NbrPrevAud,
        SecPrevAud = @SecPrevAud,
        PriPrevAud = @PriPrevAud,
        SizePrevAud = @SizePrevAud
    WHERE DBNbr = @DBNbr
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE AddTaskRecord
    @DBNbr bigint,
    @Mixnbr int = NULL,
    @Priority smallint = NULL,
    @Transstate bit = NULL,
    @Waitsync bit = NULL,
    @Waitingon int = NULL,
    @Stacknbr varchar(10) = NULL,
    @Name varchar(69) = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO TASK (DBNbr, Mixnbr, Priority, Transstate, Waitsync, Waitingon, Stacknbr, Name)
    VALUES (@DBNbr, @Mixnbr, @Priority, @Transstate, @Waitsync, @Waitingon, @Stacknbr, @Name)
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE AddTaskRecord1
    @DBNbr bigint,
    @Mixnbr int = NULL,
    @Type smallint = NULL,
    @msg varchar(100) = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO TASK (DBNbr, Mixnbr, Type, Msg)
    VALUES (@DBNbr, @Mixnbr, @Type, @msg)
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE AddDSLogicRecord
    @Dsl_DBNbr bigint,
    @Dsl_StrNbr smallint = NULL,
    @Dsl_Section smallint = NULL,
    @Dsl_NbrFinds bigint = NULL,
    @Dsl_NbrCreateStores bigint = NULL,
    @Dsl_NbrModifyStores bigint = NULL,
    @Dsl_NbrDeletes bigint = NULL,
    @Dsl_NbrControlChanged bigint = NULL,
    @Dsl_UserFinds bigint = NULL,
    @Dsl_FamilyNbr smallint = NULL,
    @Dsl_StrName varchar(18) = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO DSLOGIC (Dsl_DBNbr, Dsl_StrNbr, Dsl_Section, Dsl_NbrFinds, Dsl_NbrCreateStores, Dsl_NbrModifyStores, Dsl_NbrDeletes, Dsl_NbrControlChanged, Dsl_UserFinds, Dsl_FamilyNbr, Dsl_StrName)
    VALUES (@Dsl_DBNbr, @Dsl_StrNbr, @Dsl_Section, @Dsl_NbrFinds, @Dsl_NbrCreateStores, @Dsl_NbrModifyStores, @Dsl_NbrDeletes, @Dsl_NbrControlChanged, @Dsl_UserFinds, @Dsl_FamilyNbr, @Dsl_StrName)
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE AddSetLogicRecord
    @Sl_DBNbr bigint,
    @Sl_StrNbr smallint = NULL,
    @Sl_Section smallint = NULL,
    @Sl_NbrFinds bigint = NULL,
    @Sl_NbrInserts bigint = NULL,
    @Sl_NbrKeyDataChg bigint = NULL,
    @Sl_NbrKeyDeletes bigint = NULL,
    @Sl_FamilyNbr smallint = NULL,
    @Sl_StrName varchar(18) = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO SETLOGIC (Sl_DBNbr, Sl_StrNbr, Sl_Section, Sl_NbrFinds, Sl_NbrInserts, Sl_NbrKeyDataChg, Sl_NbrKeyDeletes, Sl_FamilyNbr, Sl_StrName)
    VALUES (@Sl_DBNbr, @Sl_StrNbr, @Sl_Section, @Sl_NbrFinds, @Sl_NbrInserts, @Sl_NbrKeyDataChg, @Sl_NbrKeyDeletes, @Sl_FamilyNbr, @Sl_StrName)
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE UpdatePhysicalRecord
    @Phy_DBNbr bigint,
    @Phy_StrNbr smallint = NULL,
    @Phy_Section smallint = NULL,
    @Phy_RandomUsers int = NULL,
    @Phy_SerialUsers int = NULL,
    @Phy_Buffers int = NULL,
    @Phy_BigBuffers int = NULL,
    @Phy_OpenCount int = NULL,
    @Phy_UpdateCount int = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    UPDATE PHYSICAL SET
        Phy_RandomUsers = @Phy_RandomUsers,
        Phy_SerialUsers = @Phy_SerialUsers,
        Phy_Buffers = @Phy_Buffers,
        Phy_BigBuffers = @Phy_BigBuffers,
        Phy_OpenCount = @Phy_OpenCount,
        Phy_UpdateCount = @Phy_UpdateCount
    WHERE Phy_DBNbr = @Phy_DBNbr AND Phy_StrNbr = @Phy_StrNbr AND Phy_Section = @Phy_Section
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE UpdatePhysicalRecord2
    @Phy_DBNbr bigint,
    @Phy_StrNbr smallint = NULL,
    @Phy_Section smallint = NULL,
    @Phy_Extended bit = NULL,
    @Phy_Sectioned bit = NULL,
    @Phy_PhysicallySectioned bit = NULL,
    @Phy_Sections smallint = NULL,
    @Phy_PopWarnNoDisplay bit = NULL,
    @Phy_PopWarnVal int = NULL,
    @Phy_PopIncrNoDisplay bit = NULL,
    @Phy_PopIncrVal int = NULL,
    @Phy_DumpStampSet bit = NULL,
    @Phy_OwnerStruct smallint = NULL,
    @Phy_StrEncrypt bit = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    /* @Phy_StrEncrypt is stored from patch 13.0.0.37 on */
    UPDATE PHYSICAL SET
        Phy_Extended = @Phy_Extended,
        Phy_Sectioned = @Phy_Sectioned,
        Phy_PhysicallySectioned = @Phy_PhysicallySectioned,
        Phy_Sections = @Phy_Sections,
        Phy_PopWarnNoDisplay = @Phy_PopWarnNoDisplay,
        Phy_PopWarnVal = @Phy_PopWarnVal,
        Phy_PopIncrNoDisplay = @Phy_PopIncrNoDisplay,
        Phy_PopIncrVal = @Phy_PopIncrVal,
        Phy_DumpStampSet = @Phy_DumpStampSet,
        Phy_OwnerStruct = @Phy_OwnerStruct
    WHERE Phy_DBNbr = @Phy_DBNbr AND Phy_StrNbr = @Phy_StrNbr AND Phy_Section = @Phy_Section
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE UpdatePhysicalRecord24
    @Phy_DBNbr bigint,
    @Phy_StrNbr smallint = NULL,
    @Phy_Section smallint = NULL,
    @Phy_NbrReads bigint = NULL,
    @Phy_NbrWrites bigint = NULL,
    @Phy_WaitTimeReads float = NULL,
    @Phy_WaitTimeWrites float = NULL,
    @Phy_TotIOTime float = NULL,
    @Phy_NbrReadAheads bigint = NULL,
    @Phy_NbrWriteAheads bigint = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    UPDATE PHYSICAL SET
        Phy_NbrReads = @Phy_NbrReads,
        Phy_NbrWrites = @Phy_NbrWrites,
        Phy_WaitTimeReads = @Phy_WaitTimeReads,
        Phy_WaitTimeWrites = @Phy_WaitTimeWrites,
        Phy_TotIOTime = @Phy_TotIOTime,
        Phy_NbrReadAheads = @Phy_NbrReadAheads,
        Phy_NbrWriteAheads = @Phy_NbrWriteAheads
    WHERE Phy_DBNbr = @Phy_DBNbr AND Phy_StrNbr = @Phy_StrNbr AND Phy_Section = @Phy_Section
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE UpdatePhysicalRecord25
    @Phy_DBNbr bigint,
    @Phy_StrNbr smallint = NULL,
    @Phy_Section smallint = NULL,
    @Phy_BufSpecSys int = NULL,
    @Phy_BufSpecRan int = NULL,
    @Phy_BufSpecSer int = NULL,
    @Phy_BigBlockSize int = NULL,
    @Phy_ReblockFlag bit = NULL,
    @Phy_ReblockFactor int = NULL,
    @Phy_MemoryResident int = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    UPDATE PHYSICAL SET
        Phy_BufSpecSys = @Phy_BufSpecSys,
        Phy_BufSpecRan = @Phy_BufSpecRan,
        Phy_BufSpecSer = @Phy_BufSpecSer,
        Phy_BigBlockSize = @Phy_BigBlockSize,
        Phy_ReblockFlag = @Phy_ReblockFlag,
        Phy_ReblockFactor = @Phy_ReblockFactor,
        Phy_MemoryResident = @Phy_MemoryResident
    WHERE Phy_DBNbr = @Phy_DBNbr AND Phy_StrNbr = @Phy_StrNbr AND Phy_Section = @Phy_Section
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE AddPopstrRecord
    @Ps_DBNbr bigint,
    @Ps_StrNbr smallint = NULL,
    @Ps_Section smallint = NULL,
    @Ps_StrName varchar(18) = NULL,
    @Ps_Structure_Type varchar(1) = NULL,
    @Ps_Structure_Subtype smallint = NULL,
    @Ps_Nesting_Level smallint = NULL,
    @Ps_Record_Size int = NULL,
    @Ps_Block_Size int = NULL,
    @Ps_Blocking_Factor int = NULL,
    @Ps_Area_Size int = NULL,
    @Ps_User_Areas smallint = NULL,
    @Ps_System_Areas smallint = NULL,
    @Ps_Checksum_Flag bit = NULL,
    @Ps_Family_Number smallint = NULL,
    @Ps_PopWarnNoDisplay bit = NULL,
    @Ps_PopWarnVal smallint = NULL,
    @Ps_PopIncrNoDisplay bit = NULL,
    @Ps_PopIncrVal smallint = NULL,
    @Ps_MaxPop bigint = NULL,
    @Ps_Prime_Flag bit = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO POPSTR (Ps_DBNbr, Ps_StrNbr, Ps_Section, Ps_StrName, Ps_Structure_Type, Ps_Structure_Subtype, Ps_Nesting_Level, Ps_Record_Size, Ps_Block_Size, Ps_Blocking_Factor, Ps_Area_Size, Ps_User_Areas, Ps_System_Areas, Ps_Checksum_Flag, Ps_Family_Number, Ps_PopWarnNoDisplay, Ps_PopWarnVal, Ps_PopIncrNoDisplay, Ps_PopIncrVal, Ps_MaxPop, Ps_Prime_Flag)
    VALUES (@Ps_DBNbr, @Ps_StrNbr, @Ps_Section, @Ps_StrName, @Ps_Structure_Type, @Ps_Structure_Subtype, @Ps_Nesting_Level, @Ps_Record_Size, @Ps_Block_Size, @Ps_Blocking_Factor, @Ps_Area_Size, @Ps_User_Areas, @Ps_System_Areas, @Ps_Checksum_Flag, @Ps_Family_Number, @Ps_PopWarnNoDisplay, @Ps_PopWarnVal, @Ps_PopIncrNoDisplay, @Ps_PopIncrVal, @Ps_MaxPop, @Ps_Prime_Flag)
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE AddPopRecord
    @Pop_DBNbr bigint,
    @Pop_StrNbr smallint = NULL,
    @Pop_Section smallint = NULL,
    @Pop_DASDL_Population bigint = NULL,
    @Pop_Current_Population bigint = NULL,
    @Pop_Deleted_Records bigint = NULL,
    @Pop_Unused_Records bigint = NULL,
    @Pop_Unallocated_Records bigint = NULL,
    @Pop_Estimated_Flag smallint = NULL,
    @Pop_Elapse float = NULL,
    @Pop_Inuse_Blocks int = NULL,
    @Pop_Available_Blocks int = NULL,
    @Pop_Unused_Blocks int = NULL,
    @Pop_Quick_Pop_Flag bit = NULL,
    @Pop_Partitionkey varchar(17) = NULL,
    @Pop_PartitionNbr int = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO POP (Pop_DBNbr, Pop_StrNbr, Pop_Section, Pop_DASDL_Population, Pop_Current_Population, Pop_Deleted_Records, Pop_Unused_Records, Pop_Unallocated_Records, Pop_Estimated_Flag, Pop_Elapse, Pop_Inuse_Blocks, Pop_Available_Blocks, Pop_Unused_Blocks, Pop_Quick_Pop_Flag, Pop_Partitionkey, Pop_PartitionNbr)
    VALUES (@Pop_DBNbr, @Pop_StrNbr, @Pop_Section, @Pop_DASDL_Population, @Pop_Current_Population, @Pop_Deleted_Records, @Pop_Unused_Records, @Pop_Unallocated_Records, @Pop_Estimated_Flag, @Pop_Elapse, @Pop_Inuse_Blocks, @Pop_Available_Blocks, @Pop_Unused_Blocks, @Pop_Quick_Pop_Flag, @Pop_Partitionkey, @Pop_PartitionNbr)
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE AddPopVFmastRecord
    @Pvf_DBNbr bigint,
    @Pvf_StrNbr smallint = NULL,
    @Pvf_Section smallint = NULL,
    @Pvf_ActAvgRecsize int = NULL,
    @Pvf_ActMinRecsize int = NULL,
    @Pvf_ActMaxRecsize int = NULL,
    @Pvf_TotAvailWords int = NULL,
    @Pvf_MinAvailWords int = NULL,
    @Pvf_MaxAvailWords int = NULL,
    @Pvf_CurAvailWords int = NULL,
    @Pvf_TableBlocks int = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO POPVFMAST (Pvf_DBNbr, Pvf_StrNbr, Pvf_Section, Pvf_ActAvgRecsize, Pvf_ActMinRecsize, Pvf_ActMaxRecsize, Pvf_TotAvailWords, Pvf_MinAvailWords, Pvf_MaxAvailWords, Pvf_CurAvailWords, Pvf_TableBlocks)
    VALUES (@Pvf_DBNbr, @Pvf_StrNbr, @Pvf_Section, @Pvf_ActAvgRecsize, @Pvf_ActMinRecsize, @Pvf_ActMaxRecsize, @Pvf_TotAvailWords, @Pvf_MinAvailWords, @Pvf_MaxAvailWords, @Pvf_CurAvailWords, @Pvf_TableBlocks)
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE AddPopVFTypeRecord
    @Pvft_DBNbr bigint,
    @Pvft_StrNbr smallint = NULL,
    @Pvft_Section smallint = NULL,
    @Pvft_RecType smallint = NULL,
    @Pvft_Recordsize int = NULL,
    @Pvft_CurrentPop int = NULL,
    @Pvft_AvailableSlots int = NULL,
    @Pvft_TableBlocks int = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO POPVFTYPE (Pvft_DBNbr, Pvft_StrNbr, Pvft_Section, Pvft_RecType, Pvft_Recordsize, Pvft_CurrentPop, Pvft_AvailableSlots, Pvft_TableBlocks)
    VALUES (@Pvft_DBNbr, @Pvft_StrNbr, @Pvft_Section, @Pvft_RecType, @Pvft_Recordsize, @Pvft_CurrentPop, @Pvft_AvailableSlots, @Pvft_TableBlocks)
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE AddPopOrderRecord
    @Po_DBNbr bigint,
    @Po_StrNbr smallint = NULL,
    @Po_Section smallint = NULL,
    @Po_Subblock_Type smallint = NULL,
    @Po_Subblock_Size smallint = NULL,
    @Po_Current_Population int = NULL,
    @Po_Min_Inuse_Slots smallint = NULL,
    @Po_Max_Inuse_Slots smallint = NULL,
    @Po_Inuse_Subblocks bigint = NULL,
    @Po_Available_Subblocks int = NULL,
    @Po_Table_Subblocks int = NULL,
    @Po_Partitionkey varchar(17) = NULL,
    @Po_PartitionNbr int = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO POPORDER (Po_DBNbr, Po_StrNbr, Po_Section, Po_Subblock_Type, Po_Subblock_Size, Po_Current_Population, Po_Min_Inuse_Slots, Po_Max_Inuse_Slots, Po_Inuse_Subblocks, Po_Available_Subblocks, Po_Table_Subblocks, Po_Partitionkey, Po_PartitionNbr)
    VALUES (@Po_DBNbr, @Po_StrNbr, @Po_Section, @Po_Subblock_Type, @Po_Subblock_Size, @Po_Current_Population, @Po_Min_Inuse_Slots, @Po_Max_Inuse_Slots, @Po_Inuse_Subblocks, @Po_Available_Subblocks, @Po_Table_Subblocks, @Po_Partitionkey, @Po_PartitionNbr)
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE AddPopDirectRecord
    @Pd_DBNbr bigint,
    @Pd_StrNbr smallint = NULL,
    @Pd_Section smallint = NULL,
    @Pd_LastInuseSlot int = NULL,
    @Pd_RecordGaps int = NULL,
    @Pd_MinRecordGapSize int = NULL,
    @Pd_MaxRecordGapSize int = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO POPDIRECT (Pd_DBNbr, Pd_StrNbr, Pd_Section, Pd_LastInuseSlot, Pd_RecordGaps, Pd_MinRecordGapSize, Pd_MaxRecordGapSize)
    VALUES (@Pd_DBNbr, @Pd_StrNbr, @Pd_Section, @Pd_LastInuseSlot, @Pd_RecordGaps, @Pd_MinRecordGapSize, @Pd_MaxRecordGapSize)
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE AddPopRandomRecord
    @Pr_DBNbr bigint,
    @Pr_StrNbr smallint = NULL,
    @Pr_Section smallint = NULL,
    @Pr_CurrentHomePop int = NULL,
    @Pr_HomeBlocks int = NULL,
    @Pr_HomeBlocksEmpty int = NULL,
    @Pr_HomeBlocksOflow int = NULL,
    @Pr_MinHomeSlots int = NULL,
    @Pr_MaxHomeSlots int = NULL,
    @Pr_MinOflowBlocks int = NULL,
    @Pr_MaxOflowBlocks int = NULL,
    @Pr_MinInuseOflowSlots int = NULL,
    @Pr_MaxInuseOflowSlots int = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO POPRANDOM (Pr_DBNbr, Pr_StrNbr, Pr_Section, Pr_CurrentHomePop, Pr_HomeBlocks, Pr_HomeBlocksEmpty, Pr_HomeBlocksOflow, Pr_MinHomeSlots, Pr_MaxHomeSlots, Pr_MinOflowBlocks, Pr_MaxOflowBlocks, Pr_MinInuseOflowSlots, Pr_MaxInuseOflowSlots)
    VALUES (@Pr_DBNbr, @Pr_StrNbr, @Pr_Section, @Pr_CurrentHomePop, @Pr_HomeBlocks, @Pr_HomeBlocksEmpty, @Pr_HomeBlocksOflow, @Pr_MinHomeSlots, @Pr_MaxHomeSlots, @Pr_MinOflowBlocks, @Pr_MaxOflowBlocks, @Pr_MinInuseOflowSlots, @Pr_MaxInuseOflowSlots)
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE AddPopCompactRecord
    @Pc_DBNbr bigint,
    @Pc_StrNbr smallint = NULL,
    @Pc_Section smallint = NULL,
    @Pc_Relocated_Records int = NULL,
    @Pc_Avail_Slot_Words int = NULL,
    @Pc_Actual_Avg_Recsize int = NULL,
    @Pc_Actual_Min_Recsize int = NULL,
    @Pc_Actual_Max_Recsize int = NULL,
    @Pc_DASDL_Avg_Recsize int = NULL,
    @Pc_DASDL_Min_Recsize int = NULL,
    @Pc_Wasted_Space int = NULL,
    @Pc_Wasted_Space_Blocks int = NULL,
    @Pc_Total_Available_Space int = NULL,
    @Pc_Min_Available_Space int = NULL,
    @Pc_Max_Available_Space int = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO POPCOMPACT (Pc_DBNbr, Pc_StrNbr, Pc_Section, Pc_Relocated_Records, Pc_Avail_Slot_Words, Pc_Actual_Avg_Recsize, Pc_Actual_Min_Recsize, Pc_Actual_Max_Recsize, Pc_DASDL_Avg_Recsize, Pc_DASDL_Min_Recsize, Pc_Wasted_Space, Pc_Wasted_Space_Blocks, Pc_Total_Available_Space, Pc_Min_Available_Space, Pc_Max_Available_Space)
    VALUES (@Pc_DBNbr, @Pc_StrNbr, @Pc_Section, @Pc_Relocated_Records, @Pc_Avail_Slot_Words, @Pc_Actual_Avg_Recsize, @Pc_Actual_Min_Recsize, @Pc_Actual_Max_Recsize, @Pc_DASDL_Avg_Recsize, @Pc_DASDL_Min_Recsize, @Pc_Wasted_Space, @Pc_Wasted_Space_Blocks, @Pc_Total_Available_Space, @Pc_Min_Available_Space, @Pc_Max_Available_Space)
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE AddSegstrRecord
    @Sgs_DBNbr bigint,
    @Sgs_StrNbr smallint = NULL,
    @Sgs_Section smallint = NULL,
    @Sgs_StrName varchar(18) = NULL,
    @Sgs_StrType varchar(1) = NULL,
    @Sgs_StrSubtype smallint = NULL,
    @Sgs_Nesting_Level smallint = NULL,
    @Sgs_Record_Size int = NULL,
    @Sgs_Block_Size int = NULL,
    @Sgs_Blocking_Factor int = NULL,
    @Sgs_Area_Size int = NULL,
    @Sgs_User_Areas smallint = NULL,
    @Sgs_System_Areas smallint = NULL,
    @Sgs_Checksum_Flag bit = NULL,
    @Sgs_Family_Number smallint = NULL,
    @Sgs_Sectioned bit = NULL,
    @Sgs_PhySectioned bit = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO SEGSTR (Sgs_DBNbr, Sgs_StrNbr, Sgs_Section, Sgs_StrName, Sgs_StrType, Sgs_StrSubtype, Sgs_Nesting_Level, Sgs_Record_Size, Sgs_Block_Size, Sgs_Blocking_Factor, Sgs_Area_Size, Sgs_User_Areas, Sgs_System_Areas, Sgs_Checksum_Flag, Sgs_Family_Number, Sgs_Sectioned, Sgs_PhySectioned)
    VALUES (@Sgs_DBNbr, @Sgs_StrNbr, @Sgs_Section, @Sgs_StrName, @Sgs_StrType, @Sgs_StrSubtype, @Sgs_Nesting_Level, @Sgs_Record_Size, @Sgs_Block_Size, @Sgs_Blocking_Factor, @Sgs_Area_Size, @Sgs_User_Areas, @Sgs_System_Areas, @Sgs_Checksum_Flag, @Sgs_Family_Number, @Sgs_Sectioned, @Sgs_PhySectioned)
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE AddSegsRecord
    @Seg_DBNbr bigint,
    @Seg_StrNbr smallint = NULL,
    @Seg_Section smallint = NULL,
    @Seg_DASDL_Segments int = NULL,
    @Seg_Allocated_Segments int = NULL,
    @Seg_Inuse_Segments int = NULL,
    @Seg_Unused_Segments int = NULL,
    @Seg_Unallocated_Segments int = NULL,
    @Seg_Allocated_UserAreas int = NULL,
    @Seg_Allocated_SystemAreas int = NULL,
    @Seg_Partitionkey varchar(17) = NULL,
    @Seg_PartitionNbr int = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO SEGS (Seg_DBNbr, Seg_StrNbr, Seg_Section, Seg_DASDL_Segments, Seg_Allocated_Segments, Seg_Inuse_Segments, Seg_Unused_Segments, Seg_Unallocated_Segments, Seg_Allocated_UserAreas, Seg_Allocated_SystemAreas, Seg_Partitionkey, Seg_PartitionNbr)
    VALUES (@Seg_DBNbr, @Seg_StrNbr, @Seg_Section, @Seg_DASDL_Segments, @Seg_Allocated_Segments, @Seg_Inuse_Segments, @Seg_Unused_Segments, @Seg_Unallocated_Segments, @Seg_Allocated_UserAreas, @Seg_Allocated_SystemAreas, @Seg_Partitionkey, @Seg_PartitionNbr)
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE AddLevstrRecord
    @Ls_DBNbr bigint,
    @Ls_StrNbr smallint = NULL,
    @Ls_Section smallint = NULL,
    @Ls_StrName varchar(18) = NULL,
    @Ls_Structure_Type varchar(1) = NULL,
    @Ls_Structure_Subtype smallint = NULL,
    @Ls_Nesting_Level smallint = NULL,
    @Ls_Record_Size int = NULL,
    @Ls_Block_Size int = NULL,
    @Ls_Blocking_Factor int = NULL,
    @Ls_Area_Size int = NULL,
    @Ls_User_Areas smallint = NULL,
    @Ls_System_Areas smallint = NULL,
    @Ls_Checksum_Flag bit = NULL,
    @Ls_Family_Number smallint = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO LEVSTR (Ls_DBNbr, Ls_StrNbr, Ls_Section, Ls_StrName, Ls_Structure_Type, Ls_Structure_Subtype, Ls_Nesting_Level, Ls_Record_Size, Ls_Block_Size, Ls_Blocking_Factor, Ls_Area_Size, Ls_User_Areas, Ls_System_Areas, Ls_Checksum_Flag, Ls_Family_Number)
    VALUES (@Ls_DBNbr, @Ls_StrNbr, @Ls_Section, @Ls_StrName, @Ls_Structure_Type, @Ls_Structure_Subtype, @Ls_Nesting_Level, @Ls_Record_Size, @Ls_Block_Size, @Ls_Blocking_Factor, @Ls_Area_Size, @Ls_User_Areas, @Ls_System_Areas, @Ls_Checksum_Flag, @Ls_Family_Number)
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE AddLevelsRecord
    @Lev_DBNbr bigint,
    @Lev_StrNbr smallint = NULL,
    @Lev_Section smallint = NULL,
    @Lev_Current_Levels smallint = NULL,
    @Lev_Best_Case smallint = NULL,
    @Lev_Estimated_Flag bit = NULL,
    @Lev_Elapse bigint = NULL,
    @Lev_DASDL_Loadfactor smallint = NULL,
    @Lev_Root_Entries int = NULL,
    @Lev_Partitionkey varchar(17) = NULL,
    @Lev_PartitionNbr int = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO LEVELS (Lev_DBNbr, Lev_StrNbr, Lev_Section, Lev_Current_Levels, Lev_Best_Case, Lev_Estimated_Flag, Lev_Elapse, Lev_DASDL_Loadfactor, Lev_Root_Entries, Lev_Partitionkey, Lev_PartitionNbr)
    VALUES (@Lev_DBNbr, @Lev_StrNbr, @Lev_Section, @Lev_Current_Levels, @Lev_Best_Case, @Lev_Estimated_Flag, @Lev_Elapse, @Lev_DASDL_Loadfactor, @Lev_Root_Entries, @Lev_Partitionkey, @Lev_PartitionNbr)
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE AddLoadstrRecord
    @Los_DBNbr bigint,
    @Los_StrNbr smallint = NULL,
    @Los_Section smallint = NULL,
    @Los_StrName varchar(18) = NULL,
    @Los_Structure_Type varchar(1) = NULL,
    @Los_Structure_Subtype smallint = NULL,
    @Los_Nesting_Level smallint = NULL,
    @Los_Record_Size int = NULL,
    @Los_Block_Size int = NULL,
    @Los_Blocking_Factor int = NULL,
    @Los_Area_Size int = NULL,
    @Los_User_Areas smallint = NULL,
    @Los_System_Areas smallint = NULL,
    @Los_Checksum_Flag bit = NULL,
    @Los_Family_Number smallint = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO LOADSTR (Los_DBNbr, Los_StrNbr, Los_Section, Los_StrName, Los_Structure_Type, Los_Structure_Subtype, Los_Nesting_Level, Los_Record_Size, Los_Block_Size, Los_Blocking_Factor, Los_Area_Size, Los_User_Areas, Los_System_Areas, Los_Checksum_Flag, Los_Family_Number)
    VALUES (@Los_DBNbr, @Los_StrNbr, @Los_Section, @Los_StrName, @Los_Structure_Type, @Los_Structure_Subtype, @Los_Nesting_Level, @Los_Record_Size, @Los_Block_Size, @Los_Blocking_Factor, @Los_Area_Size, @Los_User_Areas, @Los_System_Areas, @Los_Checksum_Flag, @Los_Family_Number)
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE AddLoadsRecord
    @Load_DBNbr bigint,
    @Load_StrNbr smallint = NULL,
    @Load_Section smallint = NULL,
    @Load_DASDL_Loadfactor smallint = NULL,
    @Load_Overall_Loading float = NULL,
    @Load_Fine_Tbl_Loading float = NULL,
    @Load_Coarse_Tbl_Loading float = NULL,
    @Load_Elapse bigint = NULL,
    @Load_Fine_Tbl_Entries bigint = NULL,
    @Load_Min_Fine_Tbl_Entries int = NULL,
    @Load_Max_Fine_Tbl_Entries int = NULL,
    @Load_Fine_Tbl_Omega_Entries int = NULL,
    @Load_Fine_Tables int = NULL,
    @Load_Min_Coarse_Tbl_Entries int = NULL,
    @Load_Max_Coarse_Tbl_Entries int = NULL,
    @Load_Coarse_Tables int = NULL,
    @Load_Bias_Flag bit = NULL,
    @Load_Record_Bias smallint = NULL,
    @Load_Block_Bias smallint = NULL,
    @Load_Estimated_Flag bit = NULL,
    @Load_Duplicates_Type smallint = NULL,
    @Load_Partitionkey varchar(17) = NULL,
    @Load_PartitionNbr int = NULL
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO LOADS (Load_DBNbr, Load_StrNbr, Load_Section, Load_DASDL_Loadfactor, Load_Overall_Loading, Load_Fine_Tbl_Loading, Load_Coarse_Tbl_Loading, Load_Elapse, Load_Fine_Tbl_Entries, Load_Min_Fine_Tbl_Entries, Load_Max_Fine_Tbl_Entries, Load_Fine_Tbl_Omega_Entries, Load_Fine_Tables, Load_Min_Coarse_Tbl_Entries, Load_Max_Coarse_Tbl_Entries, Load_Coarse_Tables, Load_Bias_Flag, Load_Record_Bias, Load_Block_Bias, Load_Estimated_Flag, Load_Duplicates_Type, Load_Partitionkey, Load_PartitionNbr)
    VALUES (@Load_DBNbr, @Load_StrNbr, @Load_Section, @Load_DASDL_Loadfactor, @Load_Overall_Loading, @Load_Fine_Tbl_Loading, @Load_Coarse_Tbl_Loading, @Load_Elapse, @Load_Fine_Tbl_Entries, @Load_Min_Fine_Tbl_Entries, @Load_Max_Fine_Tbl_Entries, @Load_Fine_Tbl_Omega_Entries, @Load_Fine_Tables, @Load_Min_Coarse_Tbl_Entries, @Load_Max_Coarse_Tbl_Entries, @Load_Coarse_Tables, @Load_Bias_Flag, @Load_Record_Bias, @Load_Block_Bias, @Load_Estimated_Flag, @Load_Duplicates_Type, @Load_Partitionkey, @Load_PartitionNbr)
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO

CREATE PROCEDURE CheckDiskutilizationforDups
    @Du_Date datetime,
    @Du_DBHostName varchar(18) = NULL,
    @Du_DBName varchar(36) = NULL,
    @Du_FamilyName varchar(18) = NULL,
    @RowCount int OUTPUT
AS
BEGIN
    SET NOCOUNT ON
    SELECT @RowCount = COUNT(*) FROM DISKUTILIZATION
    WHERE Du_Date = @Du_Date AND Du_DBHostName = @Du_DBHostName
      AND Du_DBName = @Du_DBName AND Du_FamilyName = @Du_FamilyName
    RETURN @@ERROR
END
GO
/* ---------------------------------- Statistics reports (StatsNbr) ------------------------ */
/* Audit statistics with the audit lock counters (AuditLock is added by patch 13.0.0.24). */
CREATE PROCEDURE RptAudit
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT AUDIT.*,
        AuditLock.NbrAuditLockHld, AuditLock.TotAuditLockHld, AuditLock.NbrAuditLockWait, AuditLock.TotAuditLockWait,
        AuditLock.NbrSyncLockHld, AuditLock.TotSyncLockHld, AuditLock.NbrSyncLockWait, AuditLock.TotSyncLockWait,
        AuditLock.NbrPTimeLockHld, AuditLock.TotPTimeLockHld, AuditLock.NbrPtimeLockWait, AuditLock.TotPtimeLockWait,
        AuditLock.NbrAuditIOCHld, AuditLock.TotAuditIOCHld, AuditLock.NbrAuditIOCWait, AuditLock.TotAuditIOCWait,
        AuditLock.NbrAuditQueHld, AuditLock.TotAuditQueHld, AuditLock.NbrAuditQueWait, AuditLock.TotAuditQueWait,
        AuditLock.NbrAuditCloseHld, AuditLock.TotAuditCloseHld, AuditLock.NbrAuditCloseWait, AuditLock.TotAuditCloseWait,
        AuditLock.NbrAuditWriteHld, AuditLock.TotAuditWriteHld, AuditLock.NbrAuditWriteWait, AuditLock.TotAuditWriteWait,
        AuditLock.NbrAuditAccHld, AuditLock.TotAuditAccHld, AuditLock.NbrAuditAccWait, AuditLock.TotAuditAccWait,
        AuditLock.NbrAuditWaitHld, AuditLock.TotAuditWaitHld, AuditLock.NbrAuditWaitWait, AuditLock.TotAuditWaitWait
    FROM AUDIT LEFT OUTER JOIN AuditLock ON AuditLock.DBNbr = AUDIT.DBNbr
    WHERE AUDIT.DBNbr = @DBNbr
END
GO
CREATE PROCEDURE RptGeneral
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT * FROM MASTER WHERE Mas_DBNbr = @DBNbr
END
GO
/* Buffers and big buffers per structure (ALTERed by patches 13.0.0.20 and 13.0.0.21). */
CREATE PROCEDURE RptAllowedcore
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Phy_StrName, Phy_StrNbr, Phy_Section, Phy_Buffers, Phy_StrType, Phy_StructBlockSize, Phy_BigBuffers,
        (Phy_StructBlockSize + CASE WHEN Phy_StructBlockSize % 30 > 0 THEN (30 - Phy_StructBlockSize % 30) ELSE 0 END)
        * (Phy_ReblockFactor - 1) + Phy_StructBlockSize AS Phy_BigBlockSize, Phy_FamilyNbr
    FROM PHYSICAL
    WHERE Phy_DBNbr = @DBNbr
    ORDER BY Phy_FamilyNbr, Phy_StrType, Phy_StrNbr, Phy_Section
END
GO
/* Structure attributes, grouped by family (owning data set). */
CREATE PROCEDURE RptAttributes
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT PHYSICAL.*, Phy_FamilyNbr AS FamilyNbr
    FROM PHYSICAL
    WHERE Phy_DBNbr = @DBNbr
    ORDER BY Phy_FamilyNbr, Phy_StrType, Phy_StrNbr, Phy_Section
END
GO
/* Data sets with physical I/O; the report works out the average waits. */
CREATE PROCEDURE RptDSAvgWait
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Phy_StrNbr, Phy_Section, Phy_StrName, Phy_StrType,
        ISNULL(Phy_NbrReads, 0) AS Phy_NbrReads, ISNULL(Phy_NbrWrites, 0) AS Phy_NbrWrites,
        ISNULL(Phy_WaitTimeReads, 0) AS Phy_WaitTimeReads, ISNULL(Phy_WaitTimeWrites, 0) AS Phy_WaitTimeWrites,
        ISNULL(Phy_TotIOTime, 0) AS Phy_TotIOTime
    FROM PHYSICAL
    WHERE Phy_DBNbr = @DBNbr AND Phy_StrType = 'D' AND (ISNULL(Phy_NbrReads, 0) + ISNULL(Phy_NbrWrites, 0)) > 0
    ORDER BY Phy_StrName, Phy_Section
END
GO
CREATE PROCEDURE RptSetAvgWait
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Phy_StrNbr, Phy_Section, Phy_StrName, Phy_StrType,
        ISNULL(Phy_NbrReads, 0) AS Phy_NbrReads, ISNULL(Phy_NbrWrites, 0) AS Phy_NbrWrites,
        ISNULL(Phy_WaitTimeReads, 0) AS Phy_WaitTimeReads, ISNULL(Phy_WaitTimeWrites, 0) AS Phy_WaitTimeWrites,
        ISNULL(Phy_TotIOTime, 0) AS Phy_TotIOTime
    FROM PHYSICAL
    WHERE Phy_DBNbr = @DBNbr AND Phy_StrType = 'S' AND (ISNULL(Phy_NbrReads, 0) + ISNULL(Phy_NbrWrites, 0)) > 0
    ORDER BY Phy_StrName, Phy_Section
END
GO
/* Data set logical I/O (ALTERed by patch 13.0.0.13). */
CREATE PROCEDURE RptDSLogIO
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Dsl_DBNbr, Dsl_StrNbr, Dsl_Section, Dsl_NbrFinds, Dsl_UserFinds, Dsl_NbrCreateStores, Dsl_NbrModifyStores,
        Dsl_NbrDeletes, Dsl_NbrControlChanged, Dsl_StrName,
        (Dsl_NbrFinds + Dsl_NbrCreateStores + Dsl_NbrModifyStores + Dsl_NbrDeletes) AS Total_Operations
    FROM DSLOGIC
    WHERE (Dsl_NbrFinds + Dsl_NbrCreateStores + Dsl_NbrModifyStores + Dsl_NbrDeletes + Dsl_UserFinds) > 0
      AND Dsl_DBNbr = @DBNbr
    ORDER BY Total_Operations DESC
END
GO
/* Finds through each data set (NbrFinds2) against finds through each of its sets (NbrFinds1);
   a set belongs to the data set whose number is its family number. */
CREATE PROCEDURE RptDSvsSetFinds
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Dsl_StrNbr AS DsNbr, MAX(Dsl_StrName) AS DsName, SUM(Dsl_NbrFinds) AS DsFinds
    INTO #DSFINDS
    FROM DSLOGIC WHERE Dsl_DBNbr = @DBNbr
    GROUP BY Dsl_StrNbr
    SELECT Sl_StrNbr AS SetNbr, MAX(Sl_StrName) AS SetName, MAX(Sl_FamilyNbr) AS SetFamily, SUM(Sl_NbrFinds) AS SetFinds
    INTO #SETFINDS
    FROM SETLOGIC WHERE Sl_DBNbr = @DBNbr
    GROUP BY Sl_StrNbr
    SELECT DsName AS Dsl_StrName, DsFinds AS NbrFinds2, SetName AS Sl_StrName, SetFinds AS NbrFinds1
    FROM #DSFINDS INNER JOIN #SETFINDS ON SetFamily = DsNbr
    ORDER BY DsName, SetName
    DROP TABLE #DSFINDS
    DROP TABLE #SETFINDS
END
GO
/* Physical against logical I/O per structure. */
CREATE PROCEDURE RptPhyvsLogIO
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Phy_StrNbr, Phy_Section, Phy_StrName, Phy_StrType,
        ISNULL(Phy_NbrReads, 0) AS Phy_NbrReads, ISNULL(Phy_NbrWrites, 0) AS Phy_NbrWrites,
        ISNULL(Dsl_NbrFinds, 0) AS Dsl_NbrFinds,
        ISNULL(Dsl_NbrCreateStores, 0) + ISNULL(Dsl_NbrModifyStores, 0) + ISNULL(Dsl_NbrDeletes, 0) AS DSLogicalUpdates,
        ISNULL(Sl_NbrFinds, 0) AS Sl_NbrFinds,
        ISNULL(Sl_NbrInserts, 0) + ISNULL(Sl_NbrKeyDataChg, 0) + ISNULL(Sl_NbrKeyDeletes, 0) AS SetLogicalUpdates
    FROM PHYSICAL
        LEFT OUTER JOIN DSLOGIC ON Dsl_DBNbr = Phy_DBNbr AND Dsl_StrNbr = Phy_StrNbr AND Dsl_Section = Phy_Section
        LEFT OUTER JOIN SETLOGIC ON Sl_DBNbr = Phy_DBNbr AND Sl_StrNbr = Phy_StrNbr AND Sl_Section = Phy_Section
    WHERE Phy_DBNbr = @DBNbr
    ORDER BY Phy_StrNbr, Phy_Section
END
GO
/* Reblock candidates over a date range (ALTERed by patch 13.0.0.22). */
CREATE PROCEDURE RptReblock
    @Host       varchar(18),
    @DBName     varchar(36),
    @StartDate  datetime,
    @EndDate    datetime
AS
BEGIN
    SET NOCOUNT ON
    SELECT Phy_DBNbr AS DBNbr1, Phy_StrNbr AS StrNbr1, SUM(Phy_SerialUsers) AS SerialUsers, SUM(Phy_Buffers) AS Buffers,
        SUM(Phy_BigBuffers) AS BigBuffers, SUM(Phy_NbrReads) AS NbrReads, SUM(Phy_NbrReadAheads) AS NbrReadAheads
    INTO #REBLOCK1
    FROM PHYSICAL
    GROUP BY Phy_DBNbr, Phy_StrNbr
    SELECT Phy_StrName, Mas_Date, Mas_HostName, Mas_DBName, Phy_StrNbr, Phy_Section, NbrReads, NbrReadAheads, SerialUsers,
        Buffers, BigBuffers,
        (Phy_StructBlockSize + CASE WHEN Phy_StructBlockSize % 30 > 0 THEN (30 - Phy_StructBlockSize % 30) ELSE 0 END)
        * (Phy_ReblockFactor - 1) + Phy_StructBlockSize AS Phy_BigBlockSize,
        Phy_ReblockFactor, Phy_StrType, Phy_StructBlockSize
    FROM MASTER
        INNER JOIN PHYSICAL ON Mas_DBNbr = Phy_DBNbr
        INNER JOIN #REBLOCK1 ON Phy_StrNbr = StrNbr1 AND Phy_DBNbr = DBNbr1
    WHERE Mas_Date BETWEEN @StartDate AND @EndDate AND Mas_HostName = @Host AND Mas_DBName = @DBName
      AND Phy_Section = 0 AND NbrReadAheads > 0 AND Phy_StrType = 'D'
    ORDER BY Phy_StrName, Mas_Date DESC
    DROP TABLE #REBLOCK1
END
GO
CREATE PROCEDURE RptSetLogIO
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Sl_DBNbr, Sl_StrNbr, Sl_Section, Sl_StrName, Sl_NbrFinds, Sl_NbrInserts, Sl_NbrKeyDataChg, Sl_NbrKeyDeletes,
        (Sl_NbrFinds + Sl_NbrInserts + Sl_NbrKeyDataChg + Sl_NbrKeyDeletes) AS TotOps
    FROM SETLOGIC
    WHERE Sl_DBNbr = @DBNbr AND (Sl_NbrFinds + Sl_NbrInserts + Sl_NbrKeyDataChg + Sl_NbrKeyDeletes) > 0
    ORDER BY TotOps DESC
END
GO
CREATE PROCEDURE RptPhyIO
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Phy_StrNbr, Phy_Section, Phy_StrName, Phy_StrType,
        ISNULL(Phy_NbrReads, 0) AS Phy_NbrReads, ISNULL(Phy_NbrWrites, 0) AS Phy_NbrWrites,
        ISNULL(Phy_NbrReadAheads, 0) AS Phy_NbrReadAheads, ISNULL(Phy_NbrWriteAheads, 0) AS Phy_NbrWriteAheads,
        ISNULL(Phy_WaitTimeReads, 0) AS Phy_WaitTimeReads, ISNULL(Phy_WaitTimeWrites, 0) AS Phy_WaitTimeWrites,
        ISNULL(Phy_TotIOTime, 0) AS Phy_TotIOTime
    FROM PHYSICAL
    WHERE Phy_DBNbr = @DBNbr AND (ISNULL(Phy_NbrReads, 0) + ISNULL(Phy_NbrWrites, 0)) > 0
    ORDER BY Phy_StrNbr, Phy_Section
END
GO
/* Active tasks: the message line of each task record (the task name when no message). */
CREATE PROCEDURE RptTask
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT DBNbr, Mixnbr, Priority, Transstate, Waitsync, Waitingon, Stacknbr, Name, Type,
        ISNULL(Msg, Name) AS Msg
    FROM TASK
    WHERE DBNbr = @DBNbr
    ORDER BY Mixnbr, Type
END
GO
/* Wasted space per block of each data set: words left over when whole records are packed into
   a block (block size - record size * records per block), and its share of the block. */
CREATE PROCEDURE RptWasted
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Phy_StrNbr, Phy_Section, Phy_StrName, Phy_StrType, Phy_RecSize, Phy_StructBlockFactor, Phy_StructBlockSize,
        Phy_StructBlockSize - Phy_RecSize * Phy_StructBlockFactor AS WastedWords,
        CAST(Phy_StructBlockSize - Phy_RecSize * Phy_StructBlockFactor AS float) * 100
            / CAST(Phy_StructBlockSize AS float) AS PercentWasted
    FROM PHYSICAL
    WHERE Phy_DBNbr = @DBNbr AND Phy_StrType = 'D' AND Phy_Section = 0 AND Phy_StructBlockSize > 0
      AND Phy_StructBlockSize - Phy_RecSize * Phy_StructBlockFactor > 0
    ORDER BY PercentWasted DESC, Phy_StrName
END
GO

/* ---------------------------------- Population reports (PopsNbr) ------------------------ */
/* Data sets that reach their limit within @PopRptDays at their daily growth (POPGROW). The limit
   is the increment maximum when @PopIgnore (use increments) is set and the set has one, else
   the DASDL population. */
CREATE PROCEDURE RptLimitError
    @DBNbr      bigint,
    @PopRptDays int,
    @PopIgnore  bit
AS
BEGIN
    SET NOCOUNT ON
    SELECT Pm_DBNbr AS GroupName, Pm_HostName, Pm_DBName, Pop_StrNbr, Ps_StrName, Pop_Section,
        Pop_DASDL_Population, Pop_Current_Population, Pop_Estimated_Flag, Ps_User_Areas, Ps_System_Areas,
        Ps_PopIncrVal, Ps_MaxPop, Pg_Growth,
        CASE WHEN @PopIgnore = 1 AND Ps_PopIncrVal > 0 AND Ps_MaxPop > 0 THEN Ps_MaxPop ELSE Pop_DASDL_Population END
            - Pop_Current_Population AS Remaining,
        dbo.PopNbrofDays(Pg_Growth, @PopIgnore, Ps_PopIncrVal, Ps_MaxPop, Pop_Current_Population, Pop_DASDL_Population) AS Days
    FROM POP
        INNER JOIN POPSTR ON Ps_DBNbr = Pop_DBNbr AND Ps_StrNbr = Pop_StrNbr AND Ps_Section = Pop_Section
        INNER JOIN POPMAST ON Pm_DBNbr = Pop_DBNbr
        INNER JOIN POPGROW ON Pg_Hostname = Pm_HostName AND Pg_DBName = Pm_DBName
            AND Pg_StrNbr = Pop_StrNbr AND Pg_Section = Pop_Section
    WHERE Pop_DBNbr = @DBNbr AND Ps_Structure_Type = 'D' AND Pg_Growth > 0
      AND dbo.PopNbrofDays(Pg_Growth, @PopIgnore, Ps_PopIncrVal, Ps_MaxPop, Pop_Current_Population, Pop_DASDL_Population) < @PopRptDays
    ORDER BY Days, Ps_StrName, Pop_Section
END
GO
/* Data sets whose percentage in use is at or above @PopPerLimit (PerUsed, PerDeleted in whole
   percent). */
CREATE PROCEDURE RptPerFull
    @DBNbr          bigint,
    @PopPerLimit    int,
    @UsePopIncr     bit
AS
BEGIN
    SET NOCOUNT ON
    SELECT Pm_HostName, Pm_DBName, Pop_StrNbr, Ps_StrName, Pop_Section, Ps_Section,
        Pop_DASDL_Population, Pop_Current_Population, Pop_Deleted_Records, Pop_Estimated_Flag,
        Ps_PopIncrVal, Ps_MaxPop, Ps_Area_Size, Ps_Block_Size, Ps_Blocking_Factor, Ps_Structure_Type, Ps_Structure_Subtype,
        dbo.FuncPopPerFull(Ps_PopIncrVal, @UsePopIncr, Pop_Current_Population, Ps_MaxPop, Pop_DASDL_Population) AS PerUsed,
        CASE WHEN Pop_Current_Population > 0
             THEN CAST(Pop_Deleted_Records AS float) * 100 / CAST(Pop_Current_Population AS float) ELSE 0 END AS PerDeleted
    FROM POP
        INNER JOIN POPSTR ON Ps_DBNbr = Pop_DBNbr AND Ps_StrNbr = Pop_StrNbr AND Ps_Section = Pop_Section
        INNER JOIN POPMAST ON Pm_DBNbr = Pop_DBNbr
    WHERE Pop_DBNbr = @DBNbr AND Ps_Structure_Type = 'D'
      AND dbo.FuncPopPerFull(Ps_PopIncrVal, @UsePopIncr, Pop_Current_Population, Ps_MaxPop, Pop_DASDL_Population) >= @PopPerLimit
    ORDER BY Ps_StrName, Pop_Section
END
GO
/* Data sets whose deleted records are at or above @PopDelPerLimit percent of the population. */
CREATE PROCEDURE RptPerDeleted
    @DBNbr          bigint,
    @PopDelPerLimit int
AS
BEGIN
    SET NOCOUNT ON
    SELECT Pm_HostName, Pm_DBName, Pop_StrNbr, Ps_StrName, Pop_Section, Ps_Section,
        Pop_DASDL_Population, Pop_Current_Population, Pop_Deleted_Records, Pop_Estimated_Flag,
        Ps_PopIncrVal, Ps_MaxPop, Ps_Structure_Type, Ps_Structure_Subtype,
        dbo.FuncPopPerFull(0, 0, Pop_Current_Population, Ps_MaxPop, Pop_DASDL_Population) AS PerUsed,
        CAST(Pop_Deleted_Records AS float) * 100 / CAST(Pop_Current_Population AS float) AS PerDeleted
    FROM POP
        INNER JOIN POPSTR ON Ps_DBNbr = Pop_DBNbr AND Ps_StrNbr = Pop_StrNbr AND Ps_Section = Pop_Section
        INNER JOIN POPMAST ON Pm_DBNbr = Pop_DBNbr
    WHERE Pop_DBNbr = @DBNbr AND Ps_Structure_Type = 'D' AND Pop_Current_Population > 0
      AND CAST(Pop_Deleted_Records AS float) * 100 / CAST(Pop_Current_Population AS float) >= @PopDelPerLimit
    ORDER BY Ps_StrName, Pop_Section
END
GO
/* Population details of every data set. */
CREATE PROCEDURE RptPopDet
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Pop_DBNbr, Pop_StrNbr, Pop_Section, Ps_StrName, Ps_Section, Ps_Structure_Type, Ps_Structure_Subtype,
        Ps_PopIncrVal, Ps_MaxPop,
        ISNULL(Pop_DASDL_Population, 0) AS Pop_DASDL_Population, ISNULL(Pop_Current_Population, 0) AS Pop_Current_Population,
        ISNULL(Pop_Deleted_Records, 0) AS Pop_Deleted_Records, ISNULL(Pop_Unused_Records, 0) AS Pop_Unused_Records,
        ISNULL(Pop_Unallocated_Records, 0) AS Pop_Unallocated_Records, Pop_Estimated_Flag
    FROM POP
        INNER JOIN POPSTR ON Ps_DBNbr = Pop_DBNbr AND Ps_StrNbr = Pop_StrNbr AND Ps_Section = Pop_Section
    WHERE Pop_DBNbr = @DBNbr AND Ps_Structure_Type = 'D'
    ORDER BY Ps_StrName, Pop_Section
END
GO
/* Direct data set details with their daily growth. */
CREATE PROCEDURE RptDirectDet
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Pd_DBNbr, Pd_StrNbr, Pd_Section, Pd_LastInuseSlot, Pd_RecordGaps, Pd_MinRecordGapSize, Pd_MaxRecordGapSize,
        Ps_StrName, (Ps_User_Areas + Ps_System_Areas) AS Areas,
        ISNULL(Pop_DASDL_Population, 0) AS Pop_DASDL_Population, ISNULL(Pop_Current_Population, 0) AS Pop_Current_Population,
        ISNULL(Pop_Deleted_Records, 0) AS Pop_Deleted_Records, ISNULL(Pop_Unused_Records, 0) AS Pop_Unused_Records,
        ISNULL(Pop_Unallocated_Records, 0) AS Pop_Unallocated_Records, ISNULL(Pg_Growth, 0) AS Pg_Growth
    FROM POPDIRECT
        INNER JOIN POPMAST ON Pm_DBNbr = Pd_DBNbr
        LEFT OUTER JOIN POP ON Pop_DBNbr = Pd_DBNbr AND Pop_StrNbr = Pd_StrNbr AND Pop_Section = Pd_Section
        LEFT OUTER JOIN POPSTR ON Ps_DBNbr = Pd_DBNbr AND Ps_StrNbr = Pd_StrNbr AND Ps_Section = Pd_Section
        LEFT OUTER JOIN POPGROW ON Pg_Hostname = Pm_HostName AND Pg_DBName = Pm_DBName
            AND Pg_StrNbr = Pd_StrNbr AND Pg_Section = Pd_Section
    WHERE Pd_DBNbr = @DBNbr
    ORDER BY Ps_StrName, Pd_Section
END
GO
/* Compact data set details. */
CREATE PROCEDURE RptCompactDet
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Pm_HostName, Pm_DBName, Pc_DBNbr, Pc_StrNbr, Pc_Section, Ps_StrName, (Ps_User_Areas + Ps_System_Areas) AS Areas,
        ISNULL(Pop_DASDL_Population, 0) AS Pop_DASDL_Population, ISNULL(Pop_Current_Population, 0) AS Pop_Current_Population,
        Pc_Relocated_Records, Pc_Avail_Slot_Words, Pc_Actual_Avg_Recsize, Pc_Actual_Min_Recsize, Pc_Actual_Max_Recsize,
        Pc_DASDL_Avg_Recsize, Pc_DASDL_Min_Recsize, Pc_Wasted_Space, Pc_Wasted_Space_Blocks,
        Pc_Total_Available_Space, Pc_Min_Available_Space, Pc_Max_Available_Space
    FROM POPCOMPACT
        INNER JOIN POPMAST ON Pm_DBNbr = Pc_DBNbr
        LEFT OUTER JOIN POP ON Pop_DBNbr = Pc_DBNbr AND Pop_StrNbr = Pc_StrNbr AND Pop_Section = Pc_Section
        LEFT OUTER JOIN POPSTR ON Ps_DBNbr = Pc_DBNbr AND Ps_StrNbr = Pc_StrNbr AND Ps_Section = Pc_Section
    WHERE Pc_DBNbr = @DBNbr
    ORDER BY Ps_StrName, Pc_Section
END
GO
/* Variable-format data set details (ALTERed by patch 13.0.0.33). */
CREATE PROCEDURE RptVFDet
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT DISTINCT Pvf_DBNbr, Pop_DASDL_Population, Pop_Current_Population, Pop_Deleted_Records, Pop_Unused_Records,
        Pop_Unallocated_Records, Pop_Inuse_Blocks, Pop_Available_Blocks, Pop_Unused_Blocks, Pm_HostName,
        Pm_DBName, Pvf_StrNbr, Pvf_Section, Pvf_ActAvgRecsize, Pvf_ActMinRecsize, Pvf_ActMaxRecsize,
        Pvf_MinAvailWords, Pvf_MaxAvailWords, Pvf_CurAvailWords, Pvf_TableBlocks, Ps_Structure_Type, Ps_StrName,
        (Ps_User_Areas + Ps_System_Areas) AS Areas, Ps_MaxPop, Ps_PopIncrVal, Ps_Structure_Subtype
    INTO #POPVFTEMP1
    FROM POPVFMAST
        LEFT OUTER JOIN POP ON Pop_DBNbr = Pvf_DBNbr AND Pop_StrNbr = Pvf_StrNbr AND Pop_Section = Pvf_Section
        LEFT OUTER JOIN POPSTR ON Ps_DBNbr = Pvf_DBNbr AND Ps_StrNbr = Pvf_StrNbr AND Ps_Section = Pvf_Section
        LEFT OUTER JOIN POPMAST ON Pm_DBNbr = Pvf_DBNbr
    WHERE Pvf_DBNbr = @DBNbr
    SELECT DISTINCT Pvf_DBNbr, Pop_DASDL_Population, Pop_Current_Population, Pop_Deleted_Records, Pop_Unused_Records,
        Pop_Unallocated_Records, Pop_Inuse_Blocks, Pop_Available_Blocks, Pop_Unused_Blocks, Pm_HostName, Pm_DBName,
        Pvf_StrNbr, Pvf_Section, Pvf_ActAvgRecsize, Pvf_ActMinRecsize, Pvf_ActMaxRecsize,
        Pvf_MinAvailWords, Pvf_MaxAvailWords, Pvf_CurAvailWords, Pvf_TableBlocks, Ps_Structure_Type, Ps_StrName, Areas,
        Pg_Growth, Pvft_RecType, Pvft_Recordsize, Pvft_CurrentPop, Pvft_AvailableSlots, Pvft_TableBlocks,
        Ps_MaxPop, Ps_PopIncrVal, Ps_Structure_Subtype
    FROM #POPVFTEMP1
        LEFT OUTER JOIN POPVFTYPE ON Pvft_DBNbr = Pvf_DBNbr AND Pvft_StrNbr = Pvf_StrNbr AND Pvft_Section = Pvf_Section
        LEFT OUTER JOIN POPGROW ON Pg_Section = Pvf_Section AND Pg_StrNbr = Pvf_StrNbr AND Pg_DBName = Pm_DBName
            AND Pg_Hostname = Pm_HostName
    ORDER BY Pvf_DBNbr, Ps_StrName, Pvf_Section, Pvft_RecType
    DROP TABLE #POPVFTEMP1
END
GO
/* Ordered data set details. */
CREATE PROCEDURE RptOrderedDet
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Pm_HostName, Pm_DBName, Po_DBNbr, Po_StrNbr, Po_Section, Ps_StrName, (Ps_User_Areas + Ps_System_Areas) AS Areas,
        ISNULL(Pop_DASDL_Population, 0) AS Pop_DASDL_Population, ISNULL(Pop_Current_Population, 0) AS Pop_Current_Population,
        Po_Subblock_Type, Po_Subblock_Size, Po_Current_Population, Po_Min_Inuse_Slots, Po_Max_Inuse_Slots,
        Po_Inuse_Subblocks, Po_Available_Subblocks, Po_Table_Subblocks, Po_Partitionkey, Po_PartitionNbr
    FROM POPORDER
        INNER JOIN POPMAST ON Pm_DBNbr = Po_DBNbr
        LEFT OUTER JOIN POP ON Pop_DBNbr = Po_DBNbr AND Pop_StrNbr = Po_StrNbr AND Pop_Section = Po_Section
        LEFT OUTER JOIN POPSTR ON Ps_DBNbr = Po_DBNbr AND Ps_StrNbr = Po_StrNbr AND Ps_Section = Po_Section
    WHERE Po_DBNbr = @DBNbr
    ORDER BY Ps_StrName, Po_Section, Po_Subblock_Type
END
GO
/* Random data set details (home blocks and overflow). */
CREATE PROCEDURE RptRandomDet
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Pm_HostName, Pm_DBName, Pr_DBNbr, Pr_StrNbr, Pr_Section, Ps_StrName, (Ps_User_Areas + Ps_System_Areas) AS Areas,
        ISNULL(Pop_DASDL_Population, 0) AS Pop_DASDL_Population, ISNULL(Pop_Current_Population, 0) AS Pop_Current_Population,
        Pr_CurrentHomePop, Pr_HomeBlocks, Pr_HomeBlocksEmpty, Pr_HomeBlocksOflow, Pr_MinHomeSlots, Pr_MaxHomeSlots,
        Pr_MinOflowBlocks, Pr_MaxOflowBlocks, Pr_MinInuseOflowSlots, Pr_MaxInuseOflowSlots
    FROM POPRANDOM
        INNER JOIN POPMAST ON Pm_DBNbr = Pr_DBNbr
        LEFT OUTER JOIN POP ON Pop_DBNbr = Pr_DBNbr AND Pop_StrNbr = Pr_StrNbr AND Pop_Section = Pr_Section
        LEFT OUTER JOIN POPSTR ON Ps_DBNbr = Pr_DBNbr AND Ps_StrNbr = Pr_StrNbr AND Ps_Section = Pr_Section
    WHERE Pr_DBNbr = @DBNbr
    ORDER BY Ps_StrName, Pr_Section
END
GO
/* Index sequential sets (set subtype 0) and their population. */
CREATE PROCEDURE RptISPop
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Ps_StrNbr, Ps_Section, Ps_StrName, ISNULL(Pop_DASDL_Population, 0) AS Pop_DASDL_Population,
        ISNULL(Pop_Current_Population, 0) AS Pop_Current_Population, ISNULL(Pop_Deleted_Records, 0) AS Pop_Deleted_Records,
        Pop_Estimated_Flag
    FROM POPSTR
        INNER JOIN POP ON Pop_DBNbr = Ps_DBNbr AND Pop_StrNbr = Ps_StrNbr AND Pop_Section = Ps_Section
    WHERE Ps_DBNbr = @DBNbr AND Ps_Structure_Type = 'S' AND Ps_Structure_Subtype = 0
    ORDER BY Ps_StrName, Ps_Section
END
GO
/* Index random sets (set subtype 1) and their population. */
CREATE PROCEDURE RptIRPop
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Ps_StrNbr, Ps_Section, Ps_StrName, ISNULL(Pop_DASDL_Population, 0) AS Pop_DASDL_Population,
        ISNULL(Pop_Current_Population, 0) AS Pop_Current_Population, ISNULL(Pop_Deleted_Records, 0) AS Pop_Deleted_Records,
        Pop_Estimated_Flag
    FROM POPSTR
        INNER JOIN POP ON Pop_DBNbr = Ps_DBNbr AND Pop_StrNbr = Ps_StrNbr AND Pop_Section = Ps_Section
    WHERE Ps_DBNbr = @DBNbr AND Ps_Structure_Type = 'S' AND Ps_Structure_Subtype = 1
    ORDER BY Ps_StrName, Ps_Section
END
GO

/* ---------------------------------- Level reports (LevelsNbr) ---------------------------- */
/* Sets above @LevelLimit levels with the population of their data set (ALTERed by patches
   13.0.0.12 and 13.0.0.19). */
CREATE PROCEDURE RptLevelAnal
    @DBNbr      bigint,
    @PopDBNbr   bigint,
    @LevelLimit int
AS
BEGIN
    SET NOCOUNT ON
    SELECT Pop_DBNbr, Pop_StrNbr, SUM(CAST(Pop_Current_Population AS bigint)) AS Pop_Current_Population
    INTO #TempPop
    FROM POP
    WHERE Pop_DBNbr = @PopDBNbr
    GROUP BY Pop_DBNbr, Pop_StrNbr
    SELECT LEVELS.Lev_DBNbr, LEVELS.Lev_StrNbr, LEVELS.Lev_Section, LEVELS.Lev_Current_Levels, LEVELS.Lev_Root_Entries,
        LEVSTR.Ls_Blocking_Factor, LEVSTR.Ls_StrName, #TempPop.Pop_Current_Population, #TempPop.Pop_DBNbr
    FROM LEVELS
        INNER JOIN LEVSTR ON LEVSTR.Ls_DBNbr = LEVELS.Lev_DBNbr AND LEVSTR.Ls_StrNbr = LEVELS.Lev_StrNbr
            AND LEVSTR.Ls_Section = LEVELS.Lev_Section
        INNER JOIN #TempPop ON #TempPop.Pop_StrNbr = LEVSTR.Ls_Family_Number
    WHERE LEVELS.Lev_DBNbr = @DBNbr AND LEVELS.Lev_Current_Levels > @LevelLimit
    ORDER BY LEVELS.Lev_Current_Levels, LEVSTR.Ls_StrName, LEVELS.Lev_Section
    DROP TABLE #TempPop
END
GO
CREATE PROCEDURE RptLevelDet
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Ls_StrNbr, Ls_Section, Ls_StrName, Ls_Blocking_Factor, Lev_Current_Levels, Lev_Best_Case, Lev_Root_Entries,
        Lev_DASDL_Loadfactor, Lev_Estimated_Flag
    FROM LEVELS
        INNER JOIN LEVSTR ON Ls_DBNbr = Lev_DBNbr AND Ls_StrNbr = Lev_StrNbr AND Ls_Section = Lev_Section
    WHERE Lev_DBNbr = @DBNbr
    ORDER BY Ls_StrName, Ls_Section
END
GO
/* Index sequential sets at their maximum number of levels whose root table is fuller than
   @PopPerLimit percent (PercentFull in whole percent). */
CREATE PROCEDURE RptMaxLevel
    @LevelNbr       bigint,
    @PopPerLimit    int
AS
BEGIN
    SET NOCOUNT ON
    SELECT Lm_HostName, Lm_DBName, Ls_StrNbr, Ls_Section, Ls_StrName, Ls_Blocking_Factor,
        Lev_Current_Levels, Lev_Root_Entries,
        CAST(Lev_Root_Entries AS float) * 100 / CAST(Ls_Blocking_Factor AS float) AS PercentFull
    FROM LEVELS
        INNER JOIN LEVSTR ON Ls_DBNbr = Lev_DBNbr AND Ls_StrNbr = Lev_StrNbr AND Ls_Section = Lev_Section
        INNER JOIN LEVMAST ON Lm_DBNbr = Lev_DBNbr
    WHERE Lev_DBNbr = @LevelNbr AND Ls_Structure_Type = 'S' AND Ls_Structure_Subtype = 0 AND Ls_Blocking_Factor > 0
      AND Lev_Current_Levels >= dbo.MaxLevels(Ls_Blocking_Factor)
      AND CAST(Lev_Root_Entries AS float) * 100 / CAST(Ls_Blocking_Factor AS float) > @PopPerLimit
    ORDER BY Ls_StrName, Ls_Section
END
GO

/* ---------------------------------- Loading reports (LoadsNbr) --------------------------- */
CREATE PROCEDURE RptSetBias
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Los_StrNbr, Los_Section, Los_StrName, Load_Bias_Flag,
        ISNULL(Load_Record_Bias, 0) AS Load_Record_Bias, ISNULL(Load_Block_Bias, 0) AS Load_Block_Bias
    FROM LOADS
        INNER JOIN LOADSTR ON Los_DBNbr = Load_DBNbr AND Los_StrNbr = Load_StrNbr AND Los_Section = Load_Section
    WHERE Load_DBNbr = @DBNbr AND Load_Bias_Flag = 1
    ORDER BY Los_StrName, Los_Section
END
GO
CREATE PROCEDURE RptSetLoading
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Load_StrNbr, Load_Section, Los_StrName, Los_Block_Size, Load_DASDL_Loadfactor, Load_Overall_Loading,
        Load_Fine_Tbl_Loading, Load_Coarse_Tbl_Loading, ISNULL(Load_Fine_Tables, 0) AS Load_Fine_Tables,
        ISNULL(Load_Coarse_Tables, 0) AS Load_Coarse_Tables
    FROM LOADS
        INNER JOIN LOADSTR ON Los_DBNbr = Load_DBNbr AND Los_StrNbr = Load_StrNbr AND Los_Section = Load_Section
    WHERE Load_DBNbr = @DBNbr
    ORDER BY Los_StrName, Load_Section
END
GO

/* ---------------------------------- Segment reports (SegsNbr) ---------------------------- */
/* Areas allocated against areas declared, for structures at or above @PopPerLimit percent. */
CREATE PROCEDURE RptPerAreasUsed
    @DBNbr          bigint,
    @PopDBNbr       bigint,
    @PopPerLimit    float
AS
BEGIN
    SET NOCOUNT ON
    SELECT Sg_HostName, Sg_DBName, Seg_StrNbr, Seg_Section, Sgs_StrNbr, Sgs_Section, Sgs_StrName, Sgs_StrType,
        Sgs_User_Areas, Sgs_System_Areas, (Sgs_User_Areas + Sgs_System_Areas) AS Total_DASDL,
        Seg_Allocated_UserAreas, Seg_Allocated_SystemAreas,
        (Seg_Allocated_UserAreas + Seg_Allocated_SystemAreas) AS Total_Allocated,
        CAST(Seg_Allocated_UserAreas + Seg_Allocated_SystemAreas AS float) * 100
            / CAST(Sgs_User_Areas + Sgs_System_Areas AS float) AS Percent_Used,
        ISNULL(Ps_PopIncrVal, 0) AS Ps_PopIncrVal
    FROM SEGS
        INNER JOIN SEGSTR ON Sgs_DBNbr = Seg_DBNbr AND Sgs_StrNbr = Seg_StrNbr AND Sgs_Section = Seg_Section
        INNER JOIN SEGMAST ON Sg_DBNbr = Seg_DBNbr
        LEFT OUTER JOIN POPSTR ON Ps_DBNbr = @PopDBNbr AND Ps_StrNbr = Seg_StrNbr AND Ps_Section = Seg_Section
    WHERE Seg_DBNbr = @DBNbr AND (Sgs_User_Areas + Sgs_System_Areas) > 0
      AND CAST(Seg_Allocated_UserAreas + Seg_Allocated_SystemAreas AS float) * 100
            / CAST(Sgs_User_Areas + Sgs_System_Areas AS float) >= @PopPerLimit
    ORDER BY Sgs_StrName, Seg_Section
END
GO
/* Segment use per structure, in family order (the report sums per family). */
CREATE PROCEDURE RptDiskSegUse
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Seg_StrNbr, Seg_Section, Sgs_StrName, Sgs_StrType, Sgs_Family_Number, ISNULL(Sgs_PhySectioned, 0) AS Sgs_PhySectioned,
        ISNULL(Seg_DASDL_Segments, 0) AS Seg_DASDL_Segments, ISNULL(Seg_Allocated_Segments, 0) AS Seg_Allocated_Segments,
        ISNULL(Seg_Inuse_Segments, 0) AS Seg_Inuse_Segments, ISNULL(Seg_Unused_Segments, 0) AS Seg_Unused_Segments,
        ISNULL(Seg_Unallocated_Segments, 0) AS Seg_Unallocated_Segments
    FROM SEGS
        INNER JOIN SEGSTR ON Sgs_DBNbr = Seg_DBNbr AND Sgs_StrNbr = Seg_StrNbr AND Sgs_Section = Seg_Section
    WHERE Seg_DBNbr = @DBNbr
    ORDER BY Sgs_Family_Number, Sgs_StrType, Sgs_StrName, Seg_Section
END
GO
/* Sets whose areas run out (1000 areas) within @PopRptDays at their daily area growth
   (AREAGROW). Column 1 is the structure number (Monitor's garbage-collection screen reads it). */
CREATE PROCEDURE RptSetLimitError
    @DBNbr      bigint,
    @PopRptDays int
AS
BEGIN
    SET NOCOUNT ON
    SELECT Seg_DBNbr, Seg_StrNbr, Seg_Section, Sgs_StrName, Sg_HostName AS Slms_HostName, Sg_DBName AS Slms_DBName,
        Seg_Allocated_UserAreas, Seg_Allocated_SystemAreas, Ag_Growth,
        dbo.SetLimitNbrofDays(Ag_Growth, Seg_Allocated_UserAreas, Seg_Allocated_SystemAreas) AS Days
    FROM SEGS
        INNER JOIN SEGSTR ON Sgs_DBNbr = Seg_DBNbr AND Sgs_StrNbr = Seg_StrNbr AND Sgs_Section = Seg_Section
        INNER JOIN SEGMAST ON Sg_DBNbr = Seg_DBNbr
        INNER JOIN AREAGROW ON Ag_HostName = Sg_HostName AND Ag_DBName = Sg_DBName AND Ag_StrNbr = Seg_StrNbr
    WHERE Seg_DBNbr = @DBNbr AND Seg_Section = 0 AND Sgs_StrType = 'S' AND Ag_Growth > 0
      AND dbo.SetLimitNbrofDays(Ag_Growth, Seg_Allocated_UserAreas, Seg_Allocated_SystemAreas) < @PopRptDays
    ORDER BY Days, Sgs_StrName
END
GO

/* ---------------------------------- Multiple database reports ---------------------------- */
/* Each runs over the newest snapshot of every host and database. */
CREATE PROCEDURE RptLimitErrorM
    @PopRptDays bigint,
    @UsePopIncr bit
AS
BEGIN
    SET NOCOUNT ON
    SELECT Pm_HostName AS Le_HostName, Pm_DBName AS Le_DBName, MAX(Pm_DateTime) AS Le_DateTime
    INTO #LEMST FROM POPMAST GROUP BY Pm_HostName, Pm_DBName
    SELECT Pm_DBNbr, Pm_HostName, Pm_DBName, Pm_DateTime
    INTO #LENBR FROM #LEMST INNER JOIN POPMAST ON Pm_HostName = Le_HostName AND Pm_DBName = Le_DBName AND Pm_DateTime = Le_DateTime
    SELECT #LENBR.Pm_DBNbr AS GroupName, #LENBR.Pm_HostName, #LENBR.Pm_DBName, Pop_StrNbr, Ps_StrName, Pop_Section,
        Pop_DASDL_Population, Pop_Current_Population, Pop_Estimated_Flag, Ps_User_Areas, Ps_System_Areas,
        Ps_PopIncrVal, Ps_MaxPop, Pg_Growth,
        CASE WHEN @UsePopIncr = 1 AND Ps_PopIncrVal > 0 AND Ps_MaxPop > 0 THEN Ps_MaxPop ELSE Pop_DASDL_Population END
            - Pop_Current_Population AS Remaining,
        dbo.PopNbrofDays(Pg_Growth, @UsePopIncr, Ps_PopIncrVal, Ps_MaxPop, Pop_Current_Population, Pop_DASDL_Population) AS Days
    FROM #LENBR
        INNER JOIN POP ON Pop_DBNbr = #LENBR.Pm_DBNbr
        INNER JOIN POPSTR ON Ps_DBNbr = Pop_DBNbr AND Ps_StrNbr = Pop_StrNbr AND Ps_Section = Pop_Section
        INNER JOIN POPGROW ON Pg_Hostname = #LENBR.Pm_HostName AND Pg_DBName = #LENBR.Pm_DBName
            AND Pg_StrNbr = Pop_StrNbr AND Pg_Section = Pop_Section
    WHERE Ps_Structure_Type = 'D' AND Pg_Growth > 0
      AND dbo.PopNbrofDays(Pg_Growth, @UsePopIncr, Ps_PopIncrVal, Ps_MaxPop, Pop_Current_Population, Pop_DASDL_Population) < @PopRptDays
    ORDER BY Pm_DBName, Pm_HostName, Days, Ps_StrName, Pop_Section
    DROP TABLE #LEMST
    DROP TABLE #LENBR
END
GO
CREATE PROCEDURE RptPerFullM
    @PopPerLimit    bigint,
    @UsePopIncr     bit
AS
BEGIN
    SET NOCOUNT ON
    SELECT Pm_HostName AS Le_HostName, Pm_DBName AS Le_DBName, MAX(Pm_DateTime) AS Le_DateTime
    INTO #LEMST FROM POPMAST GROUP BY Pm_HostName, Pm_DBName
    SELECT Pm_DBNbr, Pm_HostName, Pm_DBName
    INTO #LENBR FROM #LEMST INNER JOIN POPMAST ON Pm_HostName = Le_HostName AND Pm_DBName = Le_DBName AND Pm_DateTime = Le_DateTime
    SELECT Pm_HostName, Pm_DBName, Pop_StrNbr, Ps_StrName, Pop_Section, Ps_Section,
        Pop_DASDL_Population, Pop_Current_Population, Pop_Deleted_Records, Pop_Estimated_Flag,
        Ps_PopIncrVal, Ps_MaxPop, Ps_Area_Size, Ps_Block_Size, Ps_Blocking_Factor, Ps_Structure_Type, Ps_Structure_Subtype,
        dbo.FuncPopPerFull(Ps_PopIncrVal, @UsePopIncr, Pop_Current_Population, Ps_MaxPop, Pop_DASDL_Population) AS PerUsed,
        CASE WHEN Pop_Current_Population > 0
             THEN CAST(Pop_Deleted_Records AS float) * 100 / CAST(Pop_Current_Population AS float) ELSE 0 END AS PerDeleted
    FROM #LENBR
        INNER JOIN POP ON Pop_DBNbr = Pm_DBNbr
        INNER JOIN POPSTR ON Ps_DBNbr = Pop_DBNbr AND Ps_StrNbr = Pop_StrNbr AND Ps_Section = Pop_Section
    WHERE Ps_Structure_Type = 'D'
      AND dbo.FuncPopPerFull(Ps_PopIncrVal, @UsePopIncr, Pop_Current_Population, Ps_MaxPop, Pop_DASDL_Population) >= @PopPerLimit
    ORDER BY Pm_DBName, Pm_HostName, Ps_StrName, Pop_Section
    DROP TABLE #LEMST
    DROP TABLE #LENBR
END
GO
CREATE PROCEDURE RptPerDeletedM
    @PopDelPerLimit bigint,
    @UsePopIncr     bit
AS
BEGIN
    SET NOCOUNT ON
    SELECT Pm_HostName AS Le_HostName, Pm_DBName AS Le_DBName, MAX(Pm_DateTime) AS Le_DateTime
    INTO #LEMST FROM POPMAST GROUP BY Pm_HostName, Pm_DBName
    SELECT Pm_DBNbr, Pm_HostName, Pm_DBName
    INTO #LENBR FROM #LEMST INNER JOIN POPMAST ON Pm_HostName = Le_HostName AND Pm_DBName = Le_DBName AND Pm_DateTime = Le_DateTime
    SELECT Pm_HostName, Pm_DBName, Pop_StrNbr, Ps_StrName, Pop_Section, Ps_Section,
        Pop_DASDL_Population, Pop_Current_Population, Pop_Deleted_Records, Pop_Estimated_Flag,
        Ps_PopIncrVal, Ps_MaxPop, Ps_Structure_Type, Ps_Structure_Subtype,
        dbo.FuncPopPerFull(Ps_PopIncrVal, @UsePopIncr, Pop_Current_Population, Ps_MaxPop, Pop_DASDL_Population) AS PerUsed,
        CAST(Pop_Deleted_Records AS float) * 100 / CAST(Pop_Current_Population AS float) AS PerDeleted
    FROM #LENBR
        INNER JOIN POP ON Pop_DBNbr = Pm_DBNbr
        INNER JOIN POPSTR ON Ps_DBNbr = Pop_DBNbr AND Ps_StrNbr = Pop_StrNbr AND Ps_Section = Pop_Section
    WHERE Ps_Structure_Type = 'D' AND Pop_Current_Population > 0
      AND CAST(Pop_Deleted_Records AS float) * 100 / CAST(Pop_Current_Population AS float) >= @PopDelPerLimit
    ORDER BY Pm_DBName, Pm_HostName, Ps_StrName, Pop_Section
    DROP TABLE #LEMST
    DROP TABLE #LENBR
END
GO
CREATE PROCEDURE RptSetLimitErrorM
    @PopRptDays bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Sg_HostName AS Slms_HostName, Sg_DBName AS Slms_DBName, MAX(Sg_Date) AS Slms_DateTime
    INTO #SLMS FROM SEGMAST GROUP BY Sg_HostName, Sg_DBName
    SELECT Sg_DBNbr AS SelectDBNbr, Slms_HostName, Slms_DBName
    INTO #SLE FROM #SLMS INNER JOIN SEGMAST ON Sg_HostName = Slms_HostName AND Sg_DBName = Slms_DBName AND Sg_Date = Slms_DateTime
    SELECT Seg_DBNbr, Seg_StrNbr, Seg_Section, Sgs_StrName, Slms_HostName, Slms_DBName,
        Seg_Allocated_UserAreas, Seg_Allocated_SystemAreas, Ag_Growth,
        dbo.SetLimitNbrofDays(Ag_Growth, Seg_Allocated_UserAreas, Seg_Allocated_SystemAreas) AS Days
    FROM #SLE
        INNER JOIN SEGS ON Seg_DBNbr = SelectDBNbr
        INNER JOIN SEGSTR ON Sgs_DBNbr = Seg_DBNbr AND Sgs_StrNbr = Seg_StrNbr AND Sgs_Section = Seg_Section
        INNER JOIN AREAGROW ON Ag_HostName = Slms_HostName AND Ag_DBName = Slms_DBName AND Ag_StrNbr = Seg_StrNbr
    WHERE Seg_Section = 0 AND Sgs_StrType = 'S' AND Ag_Growth > 0
      AND dbo.SetLimitNbrofDays(Ag_Growth, Seg_Allocated_UserAreas, Seg_Allocated_SystemAreas) < @PopRptDays
    ORDER BY Slms_DBName, Slms_HostName, Days, Sgs_StrName
    DROP TABLE #SLMS
    DROP TABLE #SLE
END
GO
/* Variable-format details of every database (ALTERed by patch 13.0.0.33). */
CREATE PROCEDURE RptVFDetM
AS
BEGIN
    SET NOCOUNT ON
    SELECT Pm_HostName AS Le_HostName, Pm_DBName AS Le_DBName, MAX(Pm_DateTime) AS Le_DateTime
    INTO #LEMST FROM POPMAST GROUP BY Pm_HostName, Pm_DBName
    SELECT Pm_DBNbr AS Le_DBNbr
    INTO #LENBR FROM #LEMST INNER JOIN POPMAST ON Pm_HostName = Le_HostName AND Pm_DBName = Le_DBName AND Pm_DateTime = Le_DateTime
    SELECT DISTINCT Pm_DBName, Pm_HostName, Ps_StrName, Pvf_Section, Pvft_RecType, Pm_DateTime, Pvf_DBNbr,
        Pop_DASDL_Population, Pop_Current_Population, Pop_Deleted_Records, Pop_Unused_Records, Pop_Unallocated_Records,
        Pop_Inuse_Blocks, Pop_Available_Blocks, Pop_Unused_Blocks, Pvf_StrNbr, Pvf_ActAvgRecsize, Pvf_ActMinRecsize,
        Pvf_ActMaxRecsize, Pvf_MinAvailWords, Pvf_MaxAvailWords, Pvf_CurAvailWords, Pvf_TableBlocks, Ps_Structure_Type,
        (Ps_User_Areas + Ps_System_Areas) AS Areas, Pg_Growth, Pvft_Recordsize, Pvft_CurrentPop, Pvft_AvailableSlots,
        Pvft_TableBlocks, Ps_MaxPop, Ps_PopIncrVal, Ps_Structure_Subtype
    FROM #LENBR
        INNER JOIN POPVFMAST ON Pvf_DBNbr = Le_DBNbr
        INNER JOIN POPMAST ON Pm_DBNbr = Pvf_DBNbr
        LEFT OUTER JOIN POP ON Pop_DBNbr = Pvf_DBNbr AND Pop_StrNbr = Pvf_StrNbr AND Pop_Section = Pvf_Section
        LEFT OUTER JOIN POPSTR ON Ps_DBNbr = Pvf_DBNbr AND Ps_StrNbr = Pvf_StrNbr AND Ps_Section = Pvf_Section
        LEFT OUTER JOIN POPGROW ON Pg_Hostname = Pm_HostName AND Pg_DBName = Pm_DBName AND Pg_StrNbr = Pvf_StrNbr
            AND Pg_Section = Pvf_Section
        LEFT OUTER JOIN POPVFTYPE ON Pvft_DBNbr = Pvf_DBNbr AND Pvft_StrNbr = Pvf_StrNbr AND Pvft_Section = Pvf_Section
    ORDER BY Pm_DBName, Pm_HostName, Ps_StrName, Pvf_Section, Pvft_RecType
    DROP TABLE #LEMST
    DROP TABLE #LENBR
END
GO
/* Compact data set details of every database. */
CREATE PROCEDURE RptCompactDetM
AS
BEGIN
    SET NOCOUNT ON
    SELECT Pm_HostName AS Le_HostName, Pm_DBName AS Le_DBName, MAX(Pm_DateTime) AS Le_DateTime
    INTO #LEMST FROM POPMAST GROUP BY Pm_HostName, Pm_DBName
    SELECT Pm_DBNbr AS Le_DBNbr
    INTO #LENBR FROM #LEMST INNER JOIN POPMAST ON Pm_HostName = Le_HostName AND Pm_DBName = Le_DBName AND Pm_DateTime = Le_DateTime
    SELECT Pm_HostName, Pm_DBName, Pm_DateTime, Pc_DBNbr, Pc_StrNbr, Pc_Section, Ps_StrName, (Ps_User_Areas + Ps_System_Areas) AS Areas,
        ISNULL(Pop_DASDL_Population, 0) AS Pop_DASDL_Population, ISNULL(Pop_Current_Population, 0) AS Pop_Current_Population,
        Pc_Relocated_Records, Pc_Avail_Slot_Words, Pc_Actual_Avg_Recsize, Pc_Actual_Min_Recsize, Pc_Actual_Max_Recsize,
        Pc_DASDL_Avg_Recsize, Pc_DASDL_Min_Recsize, Pc_Wasted_Space, Pc_Wasted_Space_Blocks,
        Pc_Total_Available_Space, Pc_Min_Available_Space, Pc_Max_Available_Space
    FROM #LENBR
        INNER JOIN POPCOMPACT ON Pc_DBNbr = Le_DBNbr
        INNER JOIN POPMAST ON Pm_DBNbr = Pc_DBNbr
        LEFT OUTER JOIN POP ON Pop_DBNbr = Pc_DBNbr AND Pop_StrNbr = Pc_StrNbr AND Pop_Section = Pc_Section
        LEFT OUTER JOIN POPSTR ON Ps_DBNbr = Pc_DBNbr AND Ps_StrNbr = Pc_StrNbr AND Ps_Section = Pc_Section
    ORDER BY Pm_DBName, Pm_HostName, Ps_StrName, Pc_Section
    DROP TABLE #LEMST
    DROP TABLE #LENBR
END
GO
/* Size of every database from its newest segment snapshot (ALTERed by patch 13.0.0.26). */
CREATE PROCEDURE RptDBSize
AS
BEGIN
    SET NOCOUNT ON
    SELECT Sg_HostName AS Le_HostName, Sg_DBName AS Le_DBName, MAX(Sg_Date) AS Le_DateTime
    INTO #SGMST FROM SEGMAST GROUP BY Sg_HostName, Sg_DBName
    SELECT Sg_HostName, Sg_DBName, Le_DateTime, Sg_DBNbr
    INTO #SEGTMP1 FROM #SGMST INNER JOIN SEGMAST ON Le_HostName = Sg_HostName AND Le_DBName = Sg_DBName AND Le_DateTime = Sg_Date
    SELECT Sg_HostName, Sg_DBName, Le_DateTime AS Date, Sg_DBNbr,
        SUM(CAST(Seg_DASDL_Segments AS bigint)) AS SumofSeg_DASDL_Segments,
        SUM(CAST(Seg_Allocated_Segments AS bigint)) AS SumofSeg_Allocated_Segments,
        SUM(CAST(Seg_Inuse_Segments AS bigint)) AS SumofSeg_Inuse_Segments,
        SUM(CAST(Seg_Unused_Segments AS bigint)) AS SumofSeg_Unused_Segments,
        SUM(CAST(Seg_Unallocated_Segments AS bigint)) AS SumofSeg_Unallocated_Segments,
        SUM(CAST(Seg_Allocated_UserAreas AS bigint)) AS SumofSeg_Allocated_UserAreas,
        SUM(CAST(Seg_Allocated_SystemAreas AS bigint)) AS SumofSeg_Allocated_SystemAreas
    FROM #SEGTMP1
        INNER JOIN SEGS ON Seg_DBNbr = Sg_DBNbr
        INNER JOIN SEGSTR ON Sgs_DBNbr = Seg_DBNbr AND Sgs_StrNbr = Seg_StrNbr AND Sgs_Section = Seg_Section
    WHERE Sgs_StrType = 'D' OR (Sgs_StrType = 'S' AND (Sgs_Section = 0 OR ISNULL(Sgs_PhySectioned, 0) = 1))
    GROUP BY Sg_HostName, Sg_DBName, Le_DateTime, Sg_DBNbr
    ORDER BY Sg_HostName, Sg_DBName, Le_DateTime
    DROP TABLE #SGMST
    DROP TABLE #SEGTMP1
END
GO
CREATE PROCEDURE RptPerAreasUsedM
    @PopPerLimit    int
AS
BEGIN
    SET NOCOUNT ON
    SELECT Sg_HostName AS Le_HostName, Sg_DBName AS Le_DBName, MAX(Sg_Date) AS Le_DateTime
    INTO #SGMST FROM SEGMAST GROUP BY Sg_HostName, Sg_DBName
    SELECT Sg_DBNbr AS Le_DBNbr
    INTO #SGNBR FROM #SGMST INNER JOIN SEGMAST ON Le_HostName = Sg_HostName AND Le_DBName = Sg_DBName AND Le_DateTime = Sg_Date
    SELECT Sg_HostName, Sg_DBName, Seg_StrNbr, Seg_Section, Sgs_StrNbr, Sgs_Section, Sgs_StrName, Sgs_StrType,
        Sgs_User_Areas, Sgs_System_Areas, (Sgs_User_Areas + Sgs_System_Areas) AS Total_DASDL,
        Seg_Allocated_UserAreas, Seg_Allocated_SystemAreas,
        (Seg_Allocated_UserAreas + Seg_Allocated_SystemAreas) AS Total_Allocated,
        CAST(Seg_Allocated_UserAreas + Seg_Allocated_SystemAreas AS float) * 100
            / CAST(Sgs_User_Areas + Sgs_System_Areas AS float) AS Percent_Used
    FROM #SGNBR
        INNER JOIN SEGS ON Seg_DBNbr = Le_DBNbr
        INNER JOIN SEGSTR ON Sgs_DBNbr = Seg_DBNbr AND Sgs_StrNbr = Seg_StrNbr AND Sgs_Section = Seg_Section
        INNER JOIN SEGMAST ON Sg_DBNbr = Seg_DBNbr
    WHERE (Sgs_User_Areas + Sgs_System_Areas) > 0
      AND CAST(Seg_Allocated_UserAreas + Seg_Allocated_SystemAreas AS float) * 100
            / CAST(Sgs_User_Areas + Sgs_System_Areas AS float) >= @PopPerLimit
    ORDER BY Sg_DBName, Sg_HostName, Sgs_StrName, Seg_Section
    DROP TABLE #SGMST
    DROP TABLE #SGNBR
END
GO
CREATE PROCEDURE RptMaxLevelM
    @PopPerLimit    bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Lm_HostName AS Le_HostName, Lm_DBName AS Le_DBName, MAX(Lm_Date) AS Le_DateTime
    INTO #LVMST FROM LEVMAST GROUP BY Lm_HostName, Lm_DBName
    SELECT Lm_DBNbr AS Le_DBNbr
    INTO #LVNBR FROM #LVMST INNER JOIN LEVMAST ON Le_HostName = Lm_HostName AND Le_DBName = Lm_DBName AND Le_DateTime = Lm_Date
    SELECT Lm_HostName, Lm_DBName, Ls_StrNbr, Ls_Section, Ls_StrName, Ls_Blocking_Factor,
        Lev_Current_Levels, Lev_Root_Entries,
        CAST(Lev_Root_Entries AS float) * 100 / CAST(Ls_Blocking_Factor AS float) AS PercentFull
    FROM #LVNBR
        INNER JOIN LEVELS ON Lev_DBNbr = Le_DBNbr
        INNER JOIN LEVSTR ON Ls_DBNbr = Lev_DBNbr AND Ls_StrNbr = Lev_StrNbr AND Ls_Section = Lev_Section
        INNER JOIN LEVMAST ON Lm_DBNbr = Lev_DBNbr
    WHERE Ls_Structure_Type = 'S' AND Ls_Structure_Subtype = 0 AND Ls_Blocking_Factor > 0
      AND Lev_Current_Levels >= dbo.MaxLevels(Ls_Blocking_Factor)
      AND CAST(Lev_Root_Entries AS float) * 100 / CAST(Ls_Blocking_Factor AS float) > @PopPerLimit
    ORDER BY Lm_DBName, Lm_HostName, Ls_StrName, Ls_Section
    DROP TABLE #LVMST
    DROP TABLE #LVNBR
END
GO
/* ---------------------------------- Structure view --------------------------------------- */
CREATE PROCEDURE GetPhysicalwithDBNbr
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT * FROM PHYSICAL WHERE Phy_DBNbr = @DBNbr ORDER BY Phy_StrName, Phy_Section
END
GO
CREATE PROCEDURE GetPhysicalbyStruct
    @DBNbr  bigint,
    @StrNbr smallint
AS
BEGIN
    SET NOCOUNT ON
    SELECT * FROM PHYSICAL WHERE Phy_DBNbr = @DBNbr AND Phy_StrNbr = @StrNbr ORDER BY Phy_Section
END
GO
CREATE PROCEDURE GetLevelsbyStruct
    @DBNbr  bigint,
    @StrNbr smallint
AS
BEGIN
    SET NOCOUNT ON
    SELECT * FROM LEVELS WHERE Lev_DBNbr = @DBNbr AND Lev_StrNbr = @StrNbr ORDER BY Lev_Section
END
GO
CREATE PROCEDURE GetPopbyStruct
    @DBNbr  bigint,
    @StrNbr smallint
AS
BEGIN
    SET NOCOUNT ON
    SELECT * FROM POP WHERE Pop_DBNbr = @DBNbr AND Pop_StrNbr = @StrNbr ORDER BY Pop_Section
END
GO
/* Population of a structure over all its sections (ALTERed by patch 13.0.0.12). */
CREATE PROCEDURE GetTotalPopbyStruct
    @DBNbr  bigint,
    @StrNbr smallint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Pop_DBNbr, Pop_StrNbr, SUM(CAST(Pop_DASDL_Population AS bigint)) AS Pop_DASDL_Population,
        SUM(CAST(Pop_Current_Population AS bigint)) AS Pop_Current_Population
    FROM POP
    WHERE Pop_DBNbr = @DBNbr AND Pop_StrNbr = @StrNbr
    GROUP BY Pop_DBNbr, Pop_StrNbr
END
GO
CREATE PROCEDURE ViewDataSet1
    @DBNbr      bigint,
    @StrNbr     bigint,
    @Section    int
AS
BEGIN
    SET NOCOUNT ON
    SELECT * FROM PHYSICAL WHERE Phy_DBNbr = @DBNbr AND Phy_StrNbr = @StrNbr AND Phy_Section = @Section
END
GO
CREATE PROCEDURE ViewSet2
    @DBNbr      bigint,
    @StrNbr     bigint,
    @Section    int
AS
BEGIN
    SET NOCOUNT ON
    SELECT * FROM LEVELS WHERE Lev_DBNbr = @DBNbr AND Lev_StrNbr = @StrNbr AND Lev_Section = @Section
END
GO
CREATE PROCEDURE ViewSet3
    @DBNbr      bigint,
    @StrNbr     bigint,
    @Section    int
AS
BEGIN
    SET NOCOUNT ON
    SELECT * FROM LOADS WHERE Load_DBNbr = @DBNbr AND Load_StrNbr = @StrNbr AND Load_Section = @Section
END
GO
CREATE PROCEDURE ViewSet4
    @DBNbr      bigint,
    @StrNbr     bigint,
    @Section    int
AS
BEGIN
    SET NOCOUNT ON
    SELECT * FROM SEGS WHERE Seg_DBNbr = @DBNbr AND Seg_StrNbr = @StrNbr AND Seg_Section = @Section
END
GO

/* ---------------------------------- Growth ----------------------------------------------- */
CREATE PROCEDURE GetPopGrow
    @PGHost     varchar(18),
    @PGDBName   varchar(36)
AS
BEGIN
    SET NOCOUNT ON
    SELECT * FROM POPGROW WHERE Pg_Hostname = @PGHost AND Pg_DBName = @PGDBName ORDER BY Pg_Date DESC
END
GO
CREATE PROCEDURE DeletePopGrow
    @PGHost     varchar(18),
    @PGDBName   varchar(36)
AS
BEGIN
    SET NOCOUNT ON
    DELETE FROM POPGROW WHERE Pg_Hostname = @PGHost AND Pg_DBName = @PGDBName
END
GO
/* Daily population growth of every section: population of snapshot @DBNbr1 less that of the
   same section in the older snapshot @DBNbr2, over @NbrofDays (ALTERed by patch 13.0.0.17). */
CREATE PROCEDURE AddPopGrowth
    @DBNbr1     bigint,
    @DBNbr2     bigint,
    @PopHost    varchar(18),
    @PopDBName  varchar(36),
    @NbrofDays  int,
    @PopDate    datetime,
    @Rowcount   int OUTPUT
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO POPGROW (Pg_Hostname, Pg_DBName, Pg_StrNbr, Pg_Section, Pg_Growth, Pg_Date, Pg_Partitionkey, Pg_PartitionNbr)
    SELECT @PopHost, @PopDBName, P1.Pop_StrNbr, P1.Pop_Section,
        CAST(ISNULL(P1.Pop_Current_Population, 0) - ISNULL(P2.Pop_Current_Population, 0) AS float) / CAST(@NbrofDays AS float),
        @PopDate, P1.Pop_Partitionkey, P1.Pop_PartitionNbr
    FROM POP P1
        LEFT OUTER JOIN POP P2 ON P2.Pop_DBNbr = @DBNbr2 AND P2.Pop_StrNbr = P1.Pop_StrNbr AND P2.Pop_Section = P1.Pop_Section
    WHERE P1.Pop_DBNbr = @DBNbr1
    SET @Rowcount = @@ROWCOUNT
END
GO
CREATE PROCEDURE GetAreaGrow
    @AGHost     varchar(18),
    @AGDBName   varchar(36)
AS
BEGIN
    SET NOCOUNT ON
    SELECT * FROM AREAGROW WHERE Ag_HostName = @AGHost AND Ag_DBName = @AGDBName ORDER BY Ag_Date DESC
END
GO
CREATE PROCEDURE DeleteAreaGrow
    @AGHost     varchar(18),
    @AGDBName   varchar(36)
AS
BEGIN
    SET NOCOUNT ON
    DELETE FROM AREAGROW WHERE Ag_HostName = @AGHost AND Ag_DBName = @AGDBName
END
GO
/* Daily growth in allocated areas (user + system, all sections) of every structure between
   segment snapshot @DBNbr1 and the older @DBNbr2. */
CREATE PROCEDURE AddAreaGrowth
    @DBNbr1     bigint,
    @DBNbr2     bigint,
    @SegHost    varchar(18),
    @SegDBName  varchar(36),
    @NbrofDays  int,
    @SegDate    datetime,
    @Rowcount   int OUTPUT
AS
BEGIN
    SET NOCOUNT ON
    SELECT Seg_StrNbr AS A1Nbr, SUM(ISNULL(Seg_Allocated_UserAreas, 0) + ISNULL(Seg_Allocated_SystemAreas, 0)) AS A1Areas
    INTO #AREA1 FROM SEGS WHERE Seg_DBNbr = @DBNbr1 GROUP BY Seg_StrNbr
    SELECT Seg_StrNbr AS A2Nbr, SUM(ISNULL(Seg_Allocated_UserAreas, 0) + ISNULL(Seg_Allocated_SystemAreas, 0)) AS A2Areas
    INTO #AREA2 FROM SEGS WHERE Seg_DBNbr = @DBNbr2 GROUP BY Seg_StrNbr
    INSERT INTO AREAGROW (Ag_HostName, Ag_DBName, Ag_StrNbr, Ag_Growth, Ag_Date)
    SELECT @SegHost, @SegDBName, A1Nbr, CAST(A1Areas - ISNULL(A2Areas, 0) AS float) / CAST(@NbrofDays AS float), @SegDate
    FROM #AREA1 LEFT OUTER JOIN #AREA2 ON A2Nbr = A1Nbr
    SET @Rowcount = @@ROWCOUNT
    DROP TABLE #AREA1
    DROP TABLE #AREA2
END
GO
/* Population snapshots of a host and database, newest first; @Rows = how many. */
CREATE PROCEDURE GetPopMasterbyHost
    @HostName   varchar(18),
    @DBName     varchar(36),
    @Rows       int OUTPUT
AS
BEGIN
    SET NOCOUNT ON
    SELECT @Rows = COUNT(*) FROM POPMAST WHERE Pm_HostName = @HostName AND Pm_DBName = @DBName
    SELECT Pm_DBNbr, Pm_DateTime FROM POPMAST
    WHERE Pm_HostName = @HostName AND Pm_DBName = @DBName
    ORDER BY Pm_DateTime DESC, Pm_DBNbr DESC
    RETURN 0
END
GO
/* The snapshot to measure growth from: the newest taken on or before @SearchDate, else the
   oldest one. */
CREATE PROCEDURE GetPopMasterStartDate
    @HostName   varchar(18),
    @DBName     varchar(36),
    @SearchDate datetime,
    @DBNbr      bigint OUTPUT,
    @TheDate    datetime OUTPUT
AS
BEGIN
    SET NOCOUNT ON
    SET @DBNbr = NULL
    SELECT TOP 1 @DBNbr = Pm_DBNbr, @TheDate = Pm_DateTime FROM POPMAST
    WHERE Pm_HostName = @HostName AND Pm_DBName = @DBName AND Pm_DateTime <= @SearchDate
    ORDER BY Pm_DateTime DESC
    IF @DBNbr IS NULL
        SELECT TOP 1 @DBNbr = Pm_DBNbr, @TheDate = Pm_DateTime FROM POPMAST
        WHERE Pm_HostName = @HostName AND Pm_DBName = @DBName
        ORDER BY Pm_DateTime
    RETURN 0
END
GO
CREATE PROCEDURE GetSegMastbyHost
    @HostName   varchar(18),
    @DBName     varchar(36),
    @Rows       int OUTPUT
AS
BEGIN
    SET NOCOUNT ON
    SELECT @Rows = COUNT(*) FROM SEGMAST WHERE Sg_HostName = @HostName AND Sg_DBName = @DBName
    SELECT Sg_DBNbr, Sg_Date FROM SEGMAST
    WHERE Sg_HostName = @HostName AND Sg_DBName = @DBName
    ORDER BY Sg_Date DESC, Sg_DBNbr DESC
    RETURN 0
END
GO
CREATE PROCEDURE GetSegMastStartDate
    @HostName   varchar(18),
    @DBName     varchar(36),
    @SearchDate datetime,
    @DBNbr      bigint OUTPUT,
    @TheDate    datetime OUTPUT
AS
BEGIN
    SET NOCOUNT ON
    SET @DBNbr = NULL
    SELECT TOP 1 @DBNbr = Sg_DBNbr, @TheDate = Sg_Date FROM SEGMAST
    WHERE Sg_HostName = @HostName AND Sg_DBName = @DBName AND Sg_Date <= @SearchDate
    ORDER BY Sg_Date DESC
    IF @DBNbr IS NULL
        SELECT TOP 1 @DBNbr = Sg_DBNbr, @TheDate = Sg_Date FROM SEGMAST
        WHERE Sg_HostName = @HostName AND Sg_DBName = @DBName
        ORDER BY Sg_Date
    RETURN 0
END
GO
/* Every host and database holding population snapshots: column 0 host, column 1 database. */
CREATE PROCEDURE GetPopUniqueDBs
AS
BEGIN
    SET NOCOUNT ON
    SELECT DISTINCT Pm_HostName, Pm_DBName FROM POPMAST ORDER BY Pm_HostName, Pm_DBName
END
GO

/* ---------------------------------- Snapshot maintenance --------------------------------- */
CREATE PROCEDURE DeleteAllSnapshots
AS
BEGIN
    SET NOCOUNT ON
    DELETE FROM AUDIT
    DELETE FROM AuditLock
    DELETE FROM TASK
    DELETE FROM DSLOGIC
    DELETE FROM SETLOGIC
    DELETE FROM StructLock
    DELETE FROM PHYSICAL
    DELETE FROM MASTER
    DELETE FROM POP
    DELETE FROM POPSTR
    DELETE FROM POPVFMAST
    DELETE FROM POPVFTYPE
    DELETE FROM POPORDER
    DELETE FROM POPDIRECT
    DELETE FROM POPRANDOM
    DELETE FROM POPCOMPACT
    DELETE FROM POPMAST
    DELETE FROM POPGROW
    DELETE FROM SEGS
    DELETE FROM SEGSTR
    DELETE FROM SEGMAST
    DELETE FROM AREAGROW
    DELETE FROM SEGGROW
    DELETE FROM LEVELS
    DELETE FROM LEVSTR
    DELETE FROM LEVMAST
    DELETE FROM LOADS
    DELETE FROM LOADSTR
    DELETE FROM LOADMAST
    DELETE FROM DISKUTILIZATION
    DELETE FROM CONLIST
    DELETE FROM tmpDeleteSpecific
    RETURN 0
END
GO
/* Fills tmpDeleteSpecific with the snapshots matching the choice: number range, type ('1' stats,
   '2' levels, '3' loads, '4' population, '5' segments, '%' all), host and database (LIKE, so
   '%' matches all) and the days from @BeginDate through @EndDate. */
CREATE PROCEDURE DeleteSpecificSnapshotsPreview
    @BeginNbr   bigint,
    @EndNbr     bigint,
    @TypeNbr    varchar(1),
    @HostName   varchar(18),
    @DBName     varchar(36),
    @BeginDate  datetime,
    @EndDate    datetime
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @EndNext datetime
    SET @EndNext = DATEADD(day, 1, @EndDate)
    DELETE FROM tmpDeleteSpecific
    IF @TypeNbr = '1' OR @TypeNbr = '%'
        INSERT INTO tmpDeleteSpecific (qSnapNbr, qTypeNbr, qHostName, qDBName, qDate)
        SELECT Mas_DBNbr, 1, Mas_HostName, Mas_DBName, Mas_Date FROM MASTER
        WHERE Mas_DBNbr BETWEEN @BeginNbr AND @EndNbr AND Mas_HostName LIKE @HostName AND Mas_DBName LIKE @DBName
          AND Mas_Date >= @BeginDate AND Mas_Date < @EndNext
    IF @TypeNbr = '2' OR @TypeNbr = '%'
        INSERT INTO tmpDeleteSpecific (qSnapNbr, qTypeNbr, qHostName, qDBName, qDate)
        SELECT Lm_DBNbr, 2, Lm_HostName, Lm_DBName, Lm_Date FROM LEVMAST
        WHERE Lm_DBNbr BETWEEN @BeginNbr AND @EndNbr AND Lm_HostName LIKE @HostName AND Lm_DBName LIKE @DBName
          AND Lm_Date >= @BeginDate AND Lm_Date < @EndNext
    IF @TypeNbr = '3' OR @TypeNbr = '%'
        INSERT INTO tmpDeleteSpecific (qSnapNbr, qTypeNbr, qHostName, qDBName, qDate)
        SELECT Ldm_DBNbr, 3, Ldm_HostName, Ldm_DBName, Ldm_Date FROM LOADMAST
        WHERE Ldm_DBNbr BETWEEN @BeginNbr AND @EndNbr AND Ldm_HostName LIKE @HostName AND Ldm_DBName LIKE @DBName
          AND Ldm_Date >= @BeginDate AND Ldm_Date < @EndNext
    IF @TypeNbr = '4' OR @TypeNbr = '%'
        INSERT INTO tmpDeleteSpecific (qSnapNbr, qTypeNbr, qHostName, qDBName, qDate)
        SELECT Pm_DBNbr, 4, Pm_HostName, Pm_DBName, Pm_DateTime FROM POPMAST
        WHERE Pm_DBNbr BETWEEN @BeginNbr AND @EndNbr AND Pm_HostName LIKE @HostName AND Pm_DBName LIKE @DBName
          AND Pm_DateTime >= @BeginDate AND Pm_DateTime < @EndNext
    IF @TypeNbr = '5' OR @TypeNbr = '%'
        INSERT INTO tmpDeleteSpecific (qSnapNbr, qTypeNbr, qHostName, qDBName, qDate)
        SELECT Sg_DBNbr, 5, Sg_HostName, Sg_DBName, Sg_Date FROM SEGMAST
        WHERE Sg_DBNbr BETWEEN @BeginNbr AND @EndNbr AND Sg_HostName LIKE @HostName AND Sg_DBName LIKE @DBName
          AND Sg_Date >= @BeginDate AND Sg_Date < @EndNext
    SELECT COUNT(*) AS SnapCount FROM tmpDeleteSpecific
END
GO
/* The snapshots of a host and database to choose the current one from, newest first. */
CREATE PROCEDURE ChangeStatsSnap
    @Host       varchar(18),
    @DBName     varchar(36)
AS
BEGIN
    SET NOCOUNT ON
    SELECT Mas_Date, Mas_DBNbr, Mas_SnapshotType FROM MASTER
    WHERE Mas_HostName = @Host AND Mas_DBName = @DBName ORDER BY Mas_Date DESC, Mas_DBNbr DESC
END
GO
CREATE PROCEDURE ChangePopSnap
    @Host       varchar(18),
    @DBName     varchar(36)
AS
BEGIN
    SET NOCOUNT ON
    SELECT Pm_DateTime, Pm_DBNbr, Pm_SnapShot_Type FROM POPMAST
    WHERE Pm_HostName = @Host AND Pm_DBName = @DBName ORDER BY Pm_DateTime DESC, Pm_DBNbr DESC
END
GO
CREATE PROCEDURE ChangeLevelSnap
    @Host       varchar(18),
    @DBName     varchar(36)
AS
BEGIN
    SET NOCOUNT ON
    SELECT Lm_Date, Lm_DBNbr, Lm_SnapShot_Type FROM LEVMAST
    WHERE Lm_HostName = @Host AND Lm_DBName = @DBName ORDER BY Lm_Date DESC, Lm_DBNbr DESC
END
GO
CREATE PROCEDURE ChangeLoadsSnap
    @Host       varchar(18),
    @DBName     varchar(36)
AS
BEGIN
    SET NOCOUNT ON
    SELECT Ldm_Date, Ldm_DBNbr, Ldm_SnapShot_Type FROM LOADMAST
    WHERE Ldm_HostName = @Host AND Ldm_DBName = @DBName ORDER BY Ldm_Date DESC, Ldm_DBNbr DESC
END
GO
CREATE PROCEDURE ChangeSegsSnap
    @Host       varchar(18),
    @DBName     varchar(36)
AS
BEGIN
    SET NOCOUNT ON
    SELECT Sg_Date, Sg_DBNbr, Sg_SnapShot_Type FROM SEGMAST
    WHERE Sg_HostName = @Host AND Sg_DBName = @DBName ORDER BY Sg_Date DESC, Sg_DBNbr DESC
END
GO
/* The list of snapshots chosen for consolidation. */
CREATE PROCEDURE DeleteConList
AS
BEGIN
    SET NOCOUNT ON
    DELETE FROM CONLIST
END
GO
CREATE PROCEDURE AddConList
    @DBNbr      bigint,
    @HostName   varchar(18),
    @DBName     varchar(36),
    @SnapDate   datetime
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO CONLIST (Cl_DBNbr, Cl_HostName, Cl_DBName, Cl_SnapDate) VALUES (@DBNbr, @HostName, @DBName, @SnapDate)
END
GO
/* Consolidation: of the snapshots in CONLIST (matched by host, database and date to the second,
   so an ANALYZE list reaches every kind taken at the same time), the newest is kept and dated
   @ConDate; the others are deleted with their detail rows. */
CREATE PROCEDURE ConsolidateStats
    @ConDate    datetime
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Keep bigint
    SELECT Mas_DBNbr AS CNbr INTO #CON
    FROM MASTER INNER JOIN CONLIST ON Mas_HostName = Cl_HostName AND Mas_DBName = Cl_DBName
        AND Mas_Date >= Cl_SnapDate AND Mas_Date < DATEADD(second, 1, Cl_SnapDate)
    SELECT @Keep = MAX(CNbr) FROM #CON
    IF @Keep IS NOT NULL
    BEGIN
        DELETE FROM #CON WHERE CNbr = @Keep
        DELETE FROM AUDIT WHERE DBNbr IN (SELECT CNbr FROM #CON)
        DELETE FROM AuditLock WHERE DBNbr IN (SELECT CNbr FROM #CON)
        DELETE FROM TASK WHERE DBNbr IN (SELECT CNbr FROM #CON)
        DELETE FROM DSLOGIC WHERE Dsl_DBNbr IN (SELECT CNbr FROM #CON)
        DELETE FROM SETLOGIC WHERE Sl_DBNbr IN (SELECT CNbr FROM #CON)
        DELETE FROM StructLock WHERE Sl_DBNbr IN (SELECT CNbr FROM #CON)
        DELETE FROM PHYSICAL WHERE Phy_DBNbr IN (SELECT CNbr FROM #CON)
        DELETE FROM MASTER WHERE Mas_DBNbr IN (SELECT CNbr FROM #CON)
        UPDATE MASTER SET Mas_Date = @ConDate WHERE Mas_DBNbr = @Keep
    END
    DROP TABLE #CON
    RETURN 0
END
GO
CREATE PROCEDURE ConsolidatePops
    @ConDate    datetime
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Keep bigint
    SELECT Pm_DBNbr AS CNbr INTO #CON
    FROM POPMAST INNER JOIN CONLIST ON Pm_HostName = Cl_HostName AND Pm_DBName = Cl_DBName
        AND Pm_DateTime >= Cl_SnapDate AND Pm_DateTime < DATEADD(second, 1, Cl_SnapDate)
    SELECT @Keep = MAX(CNbr) FROM #CON
    IF @Keep IS NOT NULL
    BEGIN
        DELETE FROM #CON WHERE CNbr = @Keep
        DELETE FROM POP WHERE Pop_DBNbr IN (SELECT CNbr FROM #CON)
        DELETE FROM POPSTR WHERE Ps_DBNbr IN (SELECT CNbr FROM #CON)
        DELETE FROM POPVFMAST WHERE Pvf_DBNbr IN (SELECT CNbr FROM #CON)
        DELETE FROM POPVFTYPE WHERE Pvft_DBNbr IN (SELECT CNbr FROM #CON)
        DELETE FROM POPORDER WHERE Po_DBNbr IN (SELECT CNbr FROM #CON)
        DELETE FROM POPDIRECT WHERE Pd_DBNbr IN (SELECT CNbr FROM #CON)
        DELETE FROM POPRANDOM WHERE Pr_DBNbr IN (SELECT CNbr FROM #CON)
        DELETE FROM POPCOMPACT WHERE Pc_DBNbr IN (SELECT CNbr FROM #CON)
        DELETE FROM POPMAST WHERE Pm_DBNbr IN (SELECT CNbr FROM #CON)
        UPDATE POPMAST SET Pm_DateTime = @ConDate WHERE Pm_DBNbr = @Keep
    END
    DROP TABLE #CON
    RETURN 0
END
GO
CREATE PROCEDURE ConsolidateSegs
    @ConDate    datetime
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Keep bigint
    SELECT Sg_DBNbr AS CNbr INTO #CON
    FROM SEGMAST INNER JOIN CONLIST ON Sg_HostName = Cl_HostName AND Sg_DBName = Cl_DBName
        AND Sg_Date >= Cl_SnapDate AND Sg_Date < DATEADD(second, 1, Cl_SnapDate)
    SELECT @Keep = MAX(CNbr) FROM #CON
    IF @Keep IS NOT NULL
    BEGIN
        DELETE FROM #CON WHERE CNbr = @Keep
        DELETE FROM SEGS WHERE Seg_DBNbr IN (SELECT CNbr FROM #CON)
        DELETE FROM SEGSTR WHERE Sgs_DBNbr IN (SELECT CNbr FROM #CON)
        DELETE FROM SEGMAST WHERE Sg_DBNbr IN (SELECT CNbr FROM #CON)
        UPDATE SEGMAST SET Sg_Date = @ConDate WHERE Sg_DBNbr = @Keep
    END
    DROP TABLE #CON
    RETURN 0
END
GO
CREATE PROCEDURE ConsolidateLevels
    @ConDate    datetime
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Keep bigint
    SELECT Lm_DBNbr AS CNbr INTO #CON
    FROM LEVMAST INNER JOIN CONLIST ON Lm_HostName = Cl_HostName AND Lm_DBName = Cl_DBName
        AND Lm_Date >= Cl_SnapDate AND Lm_Date < DATEADD(second, 1, Cl_SnapDate)
    SELECT @Keep = MAX(CNbr) FROM #CON
    IF @Keep IS NOT NULL
    BEGIN
        DELETE FROM #CON WHERE CNbr = @Keep
        DELETE FROM LEVELS WHERE Lev_DBNbr IN (SELECT CNbr FROM #CON)
        DELETE FROM LEVSTR WHERE Ls_DBNbr IN (SELECT CNbr FROM #CON)
        DELETE FROM LEVMAST WHERE Lm_DBNbr IN (SELECT CNbr FROM #CON)
        UPDATE LEVMAST SET Lm_Date = @ConDate WHERE Lm_DBNbr = @Keep
    END
    DROP TABLE #CON
    RETURN 0
END
GO
CREATE PROCEDURE ConsolidateLoads
    @ConDate    datetime
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Keep bigint
    SELECT Ldm_DBNbr AS CNbr INTO #CON
    FROM LOADMAST INNER JOIN CONLIST ON Ldm_HostName = Cl_HostName AND Ldm_DBName = Cl_DBName
        AND Ldm_Date >= Cl_SnapDate AND Ldm_Date < DATEADD(second, 1, Cl_SnapDate)
    SELECT @Keep = MAX(CNbr) FROM #CON
    IF @Keep IS NOT NULL
    BEGIN
        DELETE FROM #CON WHERE CNbr = @Keep
        DELETE FROM LOADS WHERE Load_DBNbr IN (SELECT CNbr FROM #CON)
        DELETE FROM LOADSTR WHERE Los_DBNbr IN (SELECT CNbr FROM #CON)
        DELETE FROM LOADMAST WHERE Ldm_DBNbr IN (SELECT CNbr FROM #CON)
        UPDATE LOADMAST SET Ldm_Date = @ConDate WHERE Ldm_DBNbr = @Keep
    END
    DROP TABLE #CON
    RETURN 0
END
GO

/* ---------------------------------- Print jobs ------------------------------------------- */
CREATE PROCEDURE GetPJNames
AS
BEGIN
    SET NOCOUNT ON
    SELECT PJ_Name FROM PJHEADER ORDER BY PJ_Name
END
GO
/* Columns: 0 name, 1 host, 2 database, 3 printer or format, 4 output directory. */
CREATE PROCEDURE GetPJHeader
    @PJName     varchar(100)
AS
BEGIN
    SET NOCOUNT ON
    SELECT PJ_Name, PJ_Host, PJ_DB, PJ_Printer, PJ_PDFdir FROM PJHEADER WHERE PJ_Name = @PJName
END
GO
/* Columns: 0 name, 1 sequence, 2 report, 3 category index, 4 report index, 5 "type,subtype". */
CREATE PROCEDURE GetPJDetail
    @PJName     varchar(100)
AS
BEGIN
    SET NOCOUNT ON
    SELECT PJD_Name, PJD_Seq, PJD_Report, PJD_Index1, PJD_Index2, PJD_Tag FROM PJDETAIL
    WHERE PJD_Name = @PJName ORDER BY PJD_Seq
END
GO
CREATE PROCEDURE AddPJHeader
    @PJName     varchar(100),
    @PJHost     varchar(18),
    @PJDB       varchar(36),
    @PJPrinter  varchar(255),
    @PJPDFdir   varchar(255)
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO PJHEADER (PJ_Name, PJ_Host, PJ_DB, PJ_Printer, PJ_PDFdir)
    VALUES (@PJName, @PJHost, @PJDB, @PJPrinter, @PJPDFdir)
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO
CREATE PROCEDURE UpdatePJHeader
    @PJName     varchar(100),
    @PJHost     varchar(18),
    @PJDB       varchar(36),
    @PJPrinter  varchar(255),
    @PJPDFdir   varchar(255)
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    UPDATE PJHEADER SET PJ_Host = @PJHost, PJ_DB = @PJDB, PJ_Printer = @PJPrinter, PJ_PDFdir = @PJPDFdir
    WHERE PJ_Name = @PJName
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO
CREATE PROCEDURE DeletePJHeader
    @PJName     varchar(100)
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    DELETE FROM PJDETAIL WHERE PJD_Name = @PJName
    DELETE FROM PJHEADER WHERE PJ_Name = @PJName
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO
CREATE PROCEDURE AddPJDetail
    @PJName     varchar(100),
    @PJSeq      int,
    @PJReport   varchar(255),
    @PJIndex1   int,
    @PJIndex2   int,
    @PJTag      varchar(6)
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    INSERT INTO PJDETAIL (PJD_Name, PJD_Seq, PJD_Report, PJD_Index1, PJD_Index2, PJD_Tag)
    VALUES (@PJName, @PJSeq, @PJReport, @PJIndex1, @PJIndex2, @PJTag)
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO
CREATE PROCEDURE DeletePJDetail
    @PJName     varchar(100)
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @Error int
    DELETE FROM PJDETAIL WHERE PJD_Name = @PJName
    SELECT @Error = @@ERROR
    RETURN @Error
END
GO
/* The number of the job's multiple-database reports (type 6). */
CREATE PROCEDURE PJDetailMuliCount
    @PJName     varchar(100),
    @RowCount   int OUTPUT
AS
BEGIN
    SET NOCOUNT ON
    SELECT @RowCount = COUNT(*) FROM PJDETAIL WHERE PJD_Name = @PJName AND PJD_Tag LIKE '6,%'
END
GO
/* The databases a print job of host "All" and/or database "All" runs for: column 0 host,
   column 1 database. PJDBs1: every database; PJDBs2: those of host @Param1; PJDBs3: every host
   holding database @Param1. */
CREATE PROCEDURE PJDBs1
    @Param1     varchar(100)
AS
BEGIN
    SET NOCOUNT ON
    SELECT Mas_HostName AS HostName, Mas_DBName AS DBName FROM MASTER
    UNION SELECT Pm_HostName, Pm_DBName FROM POPMAST
    UNION SELECT Sg_HostName, Sg_DBName FROM SEGMAST
    UNION SELECT Lm_HostName, Lm_DBName FROM LEVMAST
    UNION SELECT Ldm_HostName, Ldm_DBName FROM LOADMAST
    ORDER BY HostName, DBName
END
GO
CREATE PROCEDURE PJDBs2
    @Param1     varchar(100)
AS
BEGIN
    SET NOCOUNT ON
    SELECT Mas_HostName AS HostName, Mas_DBName AS DBName FROM MASTER WHERE Mas_HostName = @Param1
    UNION SELECT Pm_HostName, Pm_DBName FROM POPMAST WHERE Pm_HostName = @Param1
    UNION SELECT Sg_HostName, Sg_DBName FROM SEGMAST WHERE Sg_HostName = @Param1
    UNION SELECT Lm_HostName, Lm_DBName FROM LEVMAST WHERE Lm_HostName = @Param1
    UNION SELECT Ldm_HostName, Ldm_DBName FROM LOADMAST WHERE Ldm_HostName = @Param1
    ORDER BY HostName, DBName
END
GO
CREATE PROCEDURE PJDBs3
    @Param1     varchar(100)
AS
BEGIN
    SET NOCOUNT ON
    SELECT Mas_HostName AS HostName, Mas_DBName AS DBName FROM MASTER WHERE Mas_DBName = @Param1
    UNION SELECT Pm_HostName, Pm_DBName FROM POPMAST WHERE Pm_DBName = @Param1
    UNION SELECT Sg_HostName, Sg_DBName FROM SEGMAST WHERE Sg_DBName = @Param1
    UNION SELECT Lm_HostName, Lm_DBName FROM LEVMAST WHERE Lm_DBName = @Param1
    UNION SELECT Ldm_HostName, Ldm_DBName FROM LOADMAST WHERE Ldm_DBName = @Param1
    ORDER BY HostName, DBName
END
GO
/* ---------------------------------- Graphs ----------------------------------------------- */
INSERT INTO GRAPHLIST VALUES (1,  'Top 15 Areas Used',                  1, 'Top 15 Structures - Areas Used',            1, 5, 10,  5)
INSERT INTO GRAPHLIST VALUES (2,  'Top 15 Data Sets Percent Deleted',   1, 'Top 15 Data Sets - Percent Deleted',        1, 4, 20,  4)
INSERT INTO GRAPHLIST VALUES (3,  'Top 15 Data Sets Percent Full',      1, 'Top 15 Data Sets - Percent Full',           1, 4, 30,  4)
INSERT INTO GRAPHLIST VALUES (4,  'Top 15 Allowed Core',                1, 'Top 15 Structures - Buffers',               1, 1, 40,  1)
INSERT INTO GRAPHLIST VALUES (5,  'Top 15 Data Set Logical I/O',        1, 'Top 15 Data Sets - Logical I/O',            1, 1, 50,  1)
INSERT INTO GRAPHLIST VALUES (6,  'Top 15 Segment Usage',               1, 'Top 15 Structures - Segments In Use',       1, 5, 60,  5)
INSERT INTO GRAPHLIST VALUES (7,  'Top 15 Population Growth',           1, 'Top 15 Data Sets - Daily Growth',           1, 6, 70,  4)
INSERT INTO GRAPHLIST VALUES (8,  'Top 15 Physical I/O',                1, 'Top 15 Structures - Physical I/O',          1, 1, 80,  1)
INSERT INTO GRAPHLIST VALUES (15, 'Top 15 Set Logical I/O',             1, 'Top 15 Sets - Logical I/O',                 1, 1, 90,  1)
INSERT INTO GRAPHLIST VALUES (16, 'Top 15 Average Read Wait',           1, 'Top 15 Structures - Average Read Wait',     1, 1, 100, 1)
INSERT INTO GRAPHLIST VALUES (17, 'Top 15 Average Write Wait',          1, 'Top 15 Structures - Average Write Wait',    1, 1, 110, 1)
INSERT INTO GRAPHLIST VALUES (21, 'Database Segment Growth',            1, 'Database Segments In Use over Time',        1, 5, 150, 5)
INSERT INTO GRAPHLIST VALUES (26, 'Host Segment Usage',                 1, 'Host Disk Segments by Family',              1, 5, 180, 5)
INSERT INTO GRAPHLIST VALUES (9,  'Physical vs Logical I/O',            2, 'Physical vs Logical I/O',                   2, 1, 10,  1)
INSERT INTO GRAPHLIST VALUES (10, 'Population Growth',                  2, 'Population over Time',                      2, 4, 20,  4)
INSERT INTO GRAPHLIST VALUES (11, 'Structure Buffers',                  2, 'Buffers of the Data Set and its Sets',      2, 1, 30,  1)
INSERT INTO GRAPHLIST VALUES (13, 'Physical I/O over Time',             2, 'Physical I/O over Time',                    2, 1, 40,  1)
INSERT INTO GRAPHLIST VALUES (22, 'Segment Growth',                     2, 'Segments In Use over Time',                 2, 5, 50,  5)
INSERT INTO GRAPHLIST VALUES (12, 'Physical vs Logical I/O',            3, 'Physical vs Logical I/O',                   2, 1, 10,  1)
INSERT INTO GRAPHLIST VALUES (11, 'Structure Buffers',                  3, 'Buffers of the Set',                        2, 1, 20,  1)
INSERT INTO GRAPHLIST VALUES (14, 'Physical I/O over Time',             3, 'Physical I/O over Time',                    2, 1, 30,  1)
INSERT INTO GRAPHLIST VALUES (23, 'Segment Growth',                     3, 'Segments In Use over Time',                 2, 5, 40,  5)
GO
/* The graphs of one kind (@GraphControl 1 database, 2 data set, 3 set) whose snapshot kind is
   present (@List1..@List7 carry their own number or 0). */
CREATE PROCEDURE GetGraphsList
    @List1  int,
    @List2  int,
    @List3  int,
    @List4  int,
    @List5  int,
    @List6  int,
    @List7  int,
    @GraphControl   int
AS
BEGIN
    SET NOCOUNT ON
    SELECT Gl_GraphId, Gl_Name, Gl_Control, Gl_RptHdr, Gl_Source, Gl_ListNbr, Gl_Seq, Gl_SnapSource
    FROM GRAPHLIST
    WHERE Gl_Control = @GraphControl AND Gl_ListNbr IN (@List1, @List2, @List3, @List4, @List5, @List6, @List7)
    ORDER BY Gl_Seq
END
GO
/* 1: columns 0 (number) and Column1 (structure number) are hidden. */
CREATE PROCEDURE GrpAreasUsedTop15
    @SegNbr bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT TOP 15 Seg_DBNbr, Sgs_StrName AS Structure, Seg_StrNbr AS Column1,
        SUM(Seg_Allocated_UserAreas + Seg_Allocated_SystemAreas) AS [Areas Used],
        SUM(Sgs_User_Areas + Sgs_System_Areas) - SUM(Seg_Allocated_UserAreas + Seg_Allocated_SystemAreas) AS [Areas Free]
    FROM SEGS INNER JOIN SEGSTR ON Sgs_DBNbr = Seg_DBNbr AND Sgs_StrNbr = Seg_StrNbr AND Sgs_Section = Seg_Section
    WHERE Seg_DBNbr = @SegNbr
    GROUP BY Seg_DBNbr, Sgs_StrName, Seg_StrNbr
    ORDER BY SUM(Seg_Allocated_UserAreas + Seg_Allocated_SystemAreas) DESC
END
GO
/* 2 (ALTERed by patch 13.0.0.12). */
CREATE PROCEDURE GrpPopDelPerTop15
    @PopNbr bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT TOP 15 Pop_DBNbr, Ps_StrName AS Structure, Ps_Structure_Type,
        SUM(Pop_Deleted_Records) AS Deleted, MAX(Pop_Current_Population) AS [Population]
    FROM POP LEFT JOIN POPSTR ON Pop_StrNbr = Ps_StrNbr AND Pop_DBNbr = Ps_DBNbr AND Pop_Section = Ps_Section
    WHERE Pop_DBNbr = @PopNbr AND Ps_Structure_Type = 'D' AND Pop_Current_Population > 0
    GROUP BY Pop_DBNbr, Ps_StrName, Ps_Structure_Type
    HAVING SUM(Pop_Deleted_Records) > 0
    ORDER BY SUM(CAST(Pop_Deleted_Records AS float) / CAST(Pop_Current_Population AS float) * 100) DESC
END
GO
/* 3 (ALTERed by patches 13.0.0.12, 13.0.0.29 and 13.0.0.30). */
CREATE PROCEDURE GrpPopPerTop15
    @PopNbr bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT TOP 15 Pop_DBNbr, Ps_Structure_Type, Ps_StrName AS Structure,
        SUM(CAST(Pop_Current_Population AS bigint)) AS [Population], SUM(Pop_Deleted_Records) AS Deleted,
        SUM(Pop_DASDL_Population - Pop_Current_Population - Pop_Deleted_Records) AS Allowed
    FROM POP LEFT JOIN POPSTR ON Pop_StrNbr = Ps_StrNbr AND Pop_DBNbr = Ps_DBNbr AND Pop_Section = Ps_Section
    WHERE Pop_DBNbr = @PopNbr AND Ps_Structure_Type = 'D' AND Pop_DASDL_Population > 0
    GROUP BY Pop_DBNbr, Ps_StrName, Ps_Structure_Type
    HAVING SUM(CAST(Pop_Current_Population AS bigint)) > 0
    ORDER BY CAST(SUM(Pop_Current_Population) AS float) / CAST(SUM(Pop_DASDL_Population) AS float) DESC
END
GO
/* 4: no hidden columns. */
CREATE PROCEDURE GrpAllowedCoreTop15
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT TOP 15 Phy_StrName AS Structure, SUM(ISNULL(Phy_Buffers, 0)) AS Buffers, SUM(ISNULL(Phy_BigBuffers, 0)) AS [Big Buffers]
    FROM PHYSICAL WHERE Phy_DBNbr = @DBNbr
    GROUP BY Phy_StrName
    ORDER BY SUM(ISNULL(Phy_Buffers, 0) + ISNULL(Phy_BigBuffers, 0)) DESC
END
GO
/* 5: column 0 hidden. */
CREATE PROCEDURE GrpDSLogicalTop15
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT TOP 15 Dsl_DBNbr, Dsl_StrName AS Structure, SUM(Dsl_NbrFinds) AS Finds, SUM(Dsl_NbrCreateStores) AS Creates,
        SUM(Dsl_NbrModifyStores) AS Modifies, SUM(Dsl_NbrDeletes) AS Deletes
    FROM DSLOGIC WHERE Dsl_DBNbr = @DBNbr
    GROUP BY Dsl_DBNbr, Dsl_StrName
    ORDER BY SUM(Dsl_NbrFinds + Dsl_NbrCreateStores + Dsl_NbrModifyStores + Dsl_NbrDeletes) DESC
END
GO
/* 6: column 0 hidden. */
CREATE PROCEDURE GrpSegUsageTop15
    @SegsNbr bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT TOP 15 Seg_DBNbr, Sgs_StrName AS Structure, SUM(Seg_Inuse_Segments) AS [In Use],
        SUM(Seg_Unused_Segments) AS Unused, SUM(Seg_Unallocated_Segments) AS Unallocated
    FROM SEGS INNER JOIN SEGSTR ON Sgs_DBNbr = Seg_DBNbr AND Sgs_StrNbr = Seg_StrNbr AND Sgs_Section = Seg_Section
    WHERE Seg_DBNbr = @SegsNbr
    GROUP BY Seg_DBNbr, Sgs_StrName
    ORDER BY SUM(Seg_Inuse_Segments) DESC
END
GO
/* 7: columns 0 and 1 hidden. */
CREATE PROCEDURE GrpPopGrowDSTop15
    @PopNbr bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT TOP 15 Pm_DBNbr, Ps_Structure_Type, Ps_StrName AS Structure, SUM(Pg_Growth) AS [Daily Growth]
    FROM POPMAST
        INNER JOIN POPSTR ON Ps_DBNbr = Pm_DBNbr
        INNER JOIN POPGROW ON Pg_Hostname = Pm_HostName AND Pg_DBName = Pm_DBName AND Pg_StrNbr = Ps_StrNbr AND Pg_Section = Ps_Section
    WHERE Pm_DBNbr = @PopNbr AND Ps_Structure_Type = 'D'
    GROUP BY Pm_DBNbr, Ps_Structure_Type, Ps_StrName
    ORDER BY SUM(Pg_Growth) DESC
END
GO
/* 8: columns 0 and 6 hidden. */
CREATE PROCEDURE GrpPhysicalIOTop15
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT TOP 15 Phy_DBNbr, Phy_StrName AS Structure, SUM(ISNULL(Phy_NbrReads, 0)) AS Reads, SUM(ISNULL(Phy_NbrWrites, 0)) AS Writes,
        SUM(ISNULL(Phy_NbrReadAheads, 0)) AS [Read Aheads], SUM(ISNULL(Phy_NbrWriteAheads, 0)) AS [Write Aheads],
        SUM(ISNULL(Phy_NbrReads, 0) + ISNULL(Phy_NbrWrites, 0)) AS Total
    FROM PHYSICAL WHERE Phy_DBNbr = @DBNbr
    GROUP BY Phy_DBNbr, Phy_StrName
    ORDER BY SUM(ISNULL(Phy_NbrReads, 0) + ISNULL(Phy_NbrWrites, 0)) DESC
END
GO
/* 9: a data set over the date range; columns 0 and 2 to 5 hidden, 1 is the date label. */
CREATE PROCEDURE GrpDSPhyvsLog
    @BeginDate  datetime,
    @EndDate    datetime,
    @DBHost     varchar(18),
    @DBName     varchar(36),
    @StrNbr     int,
    @StrSec     int
AS
BEGIN
    SET NOCOUNT ON
    SELECT Mas_DBNbr, CONVERT(varchar(10), Mas_Date, 101) AS Date, Mas_HostName, Mas_DBName, Phy_StrNbr, Phy_Section,
        ISNULL(Phy_NbrReads, 0) AS [Physical Reads], ISNULL(Dsl_NbrFinds, 0) AS [Logical Finds],
        ISNULL(Phy_NbrWrites, 0) AS [Physical Writes],
        ISNULL(Dsl_NbrCreateStores, 0) + ISNULL(Dsl_NbrModifyStores, 0) + ISNULL(Dsl_NbrDeletes, 0) AS [Logical Updates]
    FROM MASTER
        INNER JOIN PHYSICAL ON Phy_DBNbr = Mas_DBNbr
        LEFT OUTER JOIN DSLOGIC ON Dsl_DBNbr = Phy_DBNbr AND Dsl_StrNbr = Phy_StrNbr AND Dsl_Section = Phy_Section
    WHERE Mas_HostName = @DBHost AND Mas_DBName = @DBName AND Mas_Date BETWEEN @BeginDate AND @EndDate
      AND Phy_StrNbr = @StrNbr AND Phy_Section = @StrSec
    ORDER BY Mas_Date
END
GO
/* 10: population of one data set over the date range (ALTERed by patch 13.0.0.12). */
CREATE PROCEDURE GrphPopGrowDSstr
    @BeginDate  datetime,
    @EndDate    datetime,
    @HostName   varchar(18),
    @DBName     varchar(36),
    @StrNbr     smallint
AS
BEGIN
    SET NOCOUNT ON
    SELECT POPMAST.Pm_DateTime AS [Date], POPMAST.Pm_HostName, POPMAST.Pm_DBName, POP.Pop_StrNbr,
        SUM(CAST(POP.Pop_Current_Population AS bigint)) AS Population, SUM(POP.Pop_Deleted_Records) AS Deleted,
        SUM(CAST(POP.Pop_DASDL_Population AS bigint)) AS Allowed
    FROM POPMAST INNER JOIN POP ON POPMAST.Pm_DBNbr = POP.Pop_DBNbr
    WHERE POPMAST.Pm_DateTime BETWEEN @BeginDate AND @EndDate AND POP.Pop_StrNbr = @StrNbr
      AND POPMAST.Pm_HostName = @HostName AND POPMAST.Pm_DBName = @DBName
    GROUP BY POPMAST.Pm_DateTime, POPMAST.Pm_HostName, POPMAST.Pm_DBName, POP.Pop_StrNbr
    ORDER BY POPMAST.Pm_DateTime
END
GO
/* 11: buffers of a structure and of the structures of its family; columns 0, 1 and 5 hidden. */
CREATE PROCEDURE GrpStrAllowedCore
    @DBNbr  bigint,
    @StrNbr int
AS
BEGIN
    SET NOCOUNT ON
    SELECT Phy_DBNbr, Phy_StrNbr, Phy_StrName AS Structure, SUM(ISNULL(Phy_Buffers, 0)) AS Buffers,
        SUM(ISNULL(Phy_BigBuffers, 0)) AS [Big Buffers], MAX(Phy_FamilyNbr) AS Phy_FamilyNbr
    FROM PHYSICAL
    WHERE Phy_DBNbr = @DBNbr AND (Phy_StrNbr = @StrNbr OR Phy_FamilyNbr = @StrNbr)
    GROUP BY Phy_DBNbr, Phy_StrNbr, Phy_StrName
    ORDER BY Phy_StrNbr
END
GO
/* 12: a set over the date range; columns 0 and 2 to 6 hidden, 1 is the date label. */
CREATE PROCEDURE GrpSetPhyvsLog
    @BeginDate  datetime,
    @EndDate    datetime,
    @DBHost     varchar(18),
    @DBName     varchar(36),
    @StrNbr     int,
    @StrSec     int
AS
BEGIN
    SET NOCOUNT ON
    SELECT Mas_DBNbr, CONVERT(varchar(10), Mas_Date, 101) AS Date, Mas_HostName, Mas_DBName, Phy_StrNbr, Phy_Section,
        Phy_StrType, ISNULL(Phy_NbrReads, 0) AS [Physical Reads], ISNULL(Sl_NbrFinds, 0) AS [Logical Finds],
        ISNULL(Phy_NbrWrites, 0) AS [Physical Writes],
        ISNULL(Sl_NbrInserts, 0) + ISNULL(Sl_NbrKeyDataChg, 0) + ISNULL(Sl_NbrKeyDeletes, 0) AS [Logical Updates]
    FROM MASTER
        INNER JOIN PHYSICAL ON Phy_DBNbr = Mas_DBNbr
        LEFT OUTER JOIN SETLOGIC ON Sl_DBNbr = Phy_DBNbr AND Sl_StrNbr = Phy_StrNbr AND Sl_Section = Phy_Section
    WHERE Mas_HostName = @DBHost AND Mas_DBName = @DBName AND Mas_Date BETWEEN @BeginDate AND @EndDate
      AND Phy_StrNbr = @StrNbr AND Phy_Section = @StrSec
    ORDER BY Mas_Date
END
GO
/* 13 and 14: physical I/O of one structure over the date range. */
CREATE PROCEDURE GrpStrPhyIO
    @HostName   varchar(18),
    @DBName     varchar(36),
    @StrNbr     int,
    @SecNbr     int,
    @BeginDate  datetime,
    @EndDate    datetime
AS
BEGIN
    SET NOCOUNT ON
    SELECT CONVERT(varchar(10), Mas_Date, 101) AS Date, ISNULL(Phy_NbrReads, 0) AS Reads, ISNULL(Phy_NbrWrites, 0) AS Writes,
        ISNULL(Phy_NbrReadAheads, 0) AS [Read Aheads], ISNULL(Phy_NbrWriteAheads, 0) AS [Write Aheads]
    FROM MASTER INNER JOIN PHYSICAL ON Phy_DBNbr = Mas_DBNbr
    WHERE Mas_HostName = @HostName AND Mas_DBName = @DBName AND Mas_Date BETWEEN @BeginDate AND @EndDate
      AND Phy_StrNbr = @StrNbr AND Phy_Section = @SecNbr
    ORDER BY Mas_Date
END
GO
/* 15: columns 0 and 6 hidden. */
CREATE PROCEDURE GrpSetLogTop15
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT TOP 15 Sl_DBNbr, Sl_StrName AS Structure, SUM(Sl_NbrFinds) AS Finds, SUM(Sl_NbrInserts) AS Inserts,
        SUM(Sl_NbrKeyDataChg) AS [Key Data Changes], SUM(Sl_NbrKeyDeletes) AS [Key Deletes],
        SUM(Sl_NbrFinds + Sl_NbrInserts + Sl_NbrKeyDataChg + Sl_NbrKeyDeletes) AS Total
    FROM SETLOGIC WHERE Sl_DBNbr = @DBNbr
    GROUP BY Sl_DBNbr, Sl_StrName
    ORDER BY SUM(Sl_NbrFinds + Sl_NbrInserts + Sl_NbrKeyDataChg + Sl_NbrKeyDeletes) DESC
END
GO
/* 16 and 17: average wait per physical read / write. */
CREATE PROCEDURE GrpAvgWaitReadTop15
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT TOP 15 Phy_StrName AS Structure, SUM(Phy_WaitTimeReads) / SUM(Phy_NbrReads) AS [Average Read Wait]
    FROM PHYSICAL WHERE Phy_DBNbr = @DBNbr AND Phy_NbrReads > 0
    GROUP BY Phy_StrName
    ORDER BY SUM(Phy_WaitTimeReads) / SUM(Phy_NbrReads) DESC
END
GO
CREATE PROCEDURE GrpAvgWaitWriteTop15
    @DBNbr  bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT TOP 15 Phy_StrName AS Structure, SUM(Phy_WaitTimeWrites) / SUM(Phy_NbrWrites) AS [Average Write Wait]
    FROM PHYSICAL WHERE Phy_DBNbr = @DBNbr AND Phy_NbrWrites > 0
    GROUP BY Phy_StrName
    ORDER BY SUM(Phy_WaitTimeWrites) / SUM(Phy_NbrWrites) DESC
END
GO
/* 21: segments of the whole database over the date range; columns 1 and 2 hidden. */
CREATE PROCEDURE GrpDiskSegGrowthDB
    @BeginDate  datetime,
    @EndDate    datetime,
    @HostName   varchar(18),
    @DBName     varchar(36)
AS
BEGIN
    SET NOCOUNT ON
    SELECT CONVERT(varchar(10), Sg_Date, 101) AS Date, Sg_HostName, Sg_DBName,
        SUM(CAST(Seg_Inuse_Segments AS bigint)) AS [In Use], SUM(CAST(Seg_Allocated_Segments AS bigint)) AS Allocated
    FROM SEGMAST INNER JOIN SEGS ON Seg_DBNbr = Sg_DBNbr
    WHERE Sg_HostName = @HostName AND Sg_DBName = @DBName AND Sg_Date BETWEEN @BeginDate AND @EndDate
    GROUP BY Sg_Date, Sg_HostName, Sg_DBName
    ORDER BY Sg_Date
END
GO
/* 22 and 23: segments of one structure over the date range (ALTERed by patch 13.0.0.27). */
CREATE PROCEDURE GrpSegGrow
    @BeginDate  datetime,
    @EndDate    datetime,
    @HostName   varchar(18),
    @DBName     varchar(36),
    @StrNbr     smallint
AS
BEGIN
    SET NOCOUNT ON
    SELECT Sg_Date AS Date, Sg_HostName, Sg_DBName, Seg_StrNbr,
        SUM(CAST(Seg_Inuse_Segments AS bigint)) AS [In Use], SUM(CAST(Seg_Allocated_Segments AS bigint)) AS Allocated
    FROM SEGMAST INNER JOIN SEGS ON Seg_DBNbr = Sg_DBNbr
    WHERE Sg_Date BETWEEN @BeginDate AND @EndDate AND Sg_HostName = @HostName AND Sg_DBName = @DBName
      AND Seg_StrNbr = @StrNbr
    GROUP BY Sg_Date, Sg_HostName, Sg_DBName, Seg_StrNbr
    ORDER BY Sg_Date
END
GO
/* 26: the newest disk figures of every family of a host. */
CREATE PROCEDURE GrpHostSegUse
    @HostName   varchar(18)
AS
BEGIN
    SET NOCOUNT ON
    SELECT Du_FamilyName AS Family, Du_TotalSegsAvailable AS [Segments Available], Du_LargestAreainSegs AS [Largest Area],
        Du_SmallAreaSegs AS [Small Area Segments], Du_LargeAreaSegs AS [Large Area Segments]
    FROM DISKUTILIZATION
    WHERE Du_DBHostName = @HostName
      AND Du_Date = (SELECT MAX(Du_Date) FROM DISKUTILIZATION WHERE Du_DBHostName = @HostName)
    ORDER BY Du_FamilyName
END
GO
