-- The tables of a DalvaBex data file (*.gmd) and of the templates tlmbas.emp, tlmsdy.emp and
-- tlmchk.emp, as SQLite SQL. Columns are in the order that the code's INSERT ... VALUES
-- statements bind them. Types follow what the code reads back through the Jet stand-in
-- (stubs/Jet): BOOLEAN is Jet's Yes/No (-1 or 0, read as Boolean), INTEGER is Jet's Long (read as
-- Integer), DOUBLE is read as Double, VARCHAR(n) and TEXT (Jet's Memo) are read as String, BLOB
-- as bytes. Dates and times are kept as text (yyyyMMdd, yyyyMMddHHmm, HH:mm). Text compares and
-- sorts without regard to case, as in Jet.

CREATE TABLE DBInfoTable (
    DBNo            INTEGER PRIMARY KEY,
    DBVer           VARCHAR(10) COLLATE NOCASE,
    DBPassword      TEXT COLLATE NOCASE,
    DBPassHint      VARCHAR(255) COLLATE NOCASE,
    AskPassword     BOOLEAN,
    HidePrivate     BOOLEAN,
    EvrJnalPassChk  BOOLEAN,
    FTPAdd          VARCHAR(255) COLLATE NOCASE,
    FTPID           VARCHAR(100) COLLATE NOCASE,
    FTPPass         TEXT COLLATE NOCASE
);

-- Categories (LkCatID GE, CO, NT, SM) and contexts (AT). LkNo 1 to 10 are the fixed "Unfiled"
-- rows, 11 to 13 the fixed contexts; user categories start at 14.
CREATE TABLE LookUpTable (
    LkNo            INTEGER PRIMARY KEY,
    LkCatID         VARCHAR(10) COLLATE NOCASE,
    LkCatName       VARCHAR(100) COLLATE NOCASE
);

CREATE TABLE ActionTable (
    NaNo            INTEGER PRIMARY KEY,
    NaTitle         VARCHAR(200) COLLATE NOCASE,
    NaPriority      INTEGER,
    NaMemo          TEXT COLLATE NOCASE,
    NaMemoRTF       TEXT COLLATE NOCASE,
    NaPrjLinkNo     INTEGER,
    NaCat           INTEGER,
    NaContext       INTEGER,
    NaCompleteChk   BOOLEAN,
    NaCreateDate    VARCHAR(8) COLLATE NOCASE,
    NaDatedChk      BOOLEAN,
    NaDueDate       VARCHAR(8) COLLATE NOCASE,
    NaTimedChk      BOOLEAN,
    NaStartTime     VARCHAR(8) COLLATE NOCASE,
    NaEndTime       VARCHAR(8) COLLATE NOCASE,
    NaAlarmChk      BOOLEAN,
    NaAlarmDate     VARCHAR(8) COLLATE NOCASE,
    NaAlarmTime     VARCHAR(5) COLLATE NOCASE,
    NaAlarmSound    VARCHAR(30) COLLATE NOCASE,
    NaContLink      TEXT COLLATE NOCASE,
    NaWFChk         BOOLEAN,
    NaWFTitle       VARCHAR(200) COLLATE NOCASE,
    NaWFDate        VARCHAR(8) COLLATE NOCASE,
    NaWFTimeChk     BOOLEAN,
    NaWFTime        VARCHAR(5) COLLATE NOCASE,
    NaWFCompleteChk BOOLEAN,
    NaRepChk        BOOLEAN,
    NaRepEndDate    VARCHAR(8) COLLATE NOCASE,
    NaRepFNo        INTEGER,
    NaRepType       INTEGER,
    NaAttachLink    TEXT COLLATE NOCASE,
    NaCheckList     TEXT COLLATE NOCASE,
    NaOrder         DOUBLE,
    NaPrivateChk    BOOLEAN
);

CREATE TABLE ProjectTable (
    PrNo            INTEGER PRIMARY KEY,
    PrCreateDate    VARCHAR(8) COLLATE NOCASE,
    PrTitle         VARCHAR(200) COLLATE NOCASE,
    PrParent        INTEGER,
    PrStatus        INTEGER,
    PrProgress      INTEGER,
    PrAutoCalc      BOOLEAN,
    PrMemo          TEXT COLLATE NOCASE,
    PrMemoRTF       TEXT COLLATE NOCASE,
    PrOutcome       TEXT COLLATE NOCASE,
    PrOutcomeRTF    TEXT COLLATE NOCASE,
    PrCat           INTEGER,
    PrStartDate     VARCHAR(8) COLLATE NOCASE,
    PrEndDate       VARCHAR(8) COLLATE NOCASE,
    PrOrder         DOUBLE,
    PrColor         INTEGER,
    PrContLink      TEXT COLLATE NOCASE,
    PrAttachLink    TEXT COLLATE NOCASE,
    PrPrivateChk    BOOLEAN,
    PrActTotal      INTEGER,
    PrActCompleted  INTEGER
);

CREATE TABLE ContactTable (
    CoNo            INTEGER PRIMARY KEY,
    CoCreateDate    VARCHAR(8) COLLATE NOCASE,
    CoCat           INTEGER,
    CoMemo          TEXT COLLATE NOCASE,
    CoMemoRTF       TEXT COLLATE NOCASE,
    CoName1         VARCHAR(100) COLLATE NOCASE,
    CoName2         VARCHAR(100) COLLATE NOCASE,
    CoTitle         VARCHAR(100) COLLATE NOCASE,
    CoPosition      VARCHAR(100) COLLATE NOCASE,
    CoCompany       VARCHAR(100) COLLATE NOCASE,
    CoShownName     VARCHAR(255) COLLATE NOCASE,
    CoAddHome       VARCHAR(255) COLLATE NOCASE,
    CoAddCompany    VARCHAR(255) COLLATE NOCASE,
    CoAddOther      VARCHAR(255) COLLATE NOCASE,
    CoSday1_Chk     BOOLEAN,
    CoSday1_Title   VARCHAR(50) COLLATE NOCASE,
    CoSday1_Date    VARCHAR(8) COLLATE NOCASE,
    CoSday1_Lun     BOOLEAN,
    CoSday1_Cal     BOOLEAN,
    CoSday2_Chk     BOOLEAN,
    CoSday2_Title   VARCHAR(50) COLLATE NOCASE,
    CoSday2_Date    VARCHAR(8) COLLATE NOCASE,
    CoSday2_Lun     BOOLEAN,
    CoSday2_Cal     BOOLEAN,
    CoSday3_Chk     BOOLEAN,
    CoSday3_Title   VARCHAR(50) COLLATE NOCASE,
    CoSday3_Date    VARCHAR(8) COLLATE NOCASE,
    CoSday3_Lun     BOOLEAN,
    CoSday3_Cal     BOOLEAN,
    CoSday4_Chk     BOOLEAN,
    CoSday4_Title   VARCHAR(50) COLLATE NOCASE,
    CoSday4_Date    VARCHAR(8) COLLATE NOCASE,
    CoSday4_Lun     BOOLEAN,
    CoSday4_Cal     BOOLEAN,
    CoCall1_Title   INTEGER,
    CoCall1_No      VARCHAR(100) COLLATE NOCASE,
    CoCall2_Title   INTEGER,
    CoCall2_No      VARCHAR(100) COLLATE NOCASE,
    CoCall3_Title   INTEGER,
    CoCall3_No      VARCHAR(100) COLLATE NOCASE,
    CoCall4_Title   INTEGER,
    CoCall4_No      VARCHAR(100) COLLATE NOCASE,
    CoCall5_Title   INTEGER,
    CoCall5_No      VARCHAR(100) COLLATE NOCASE,
    CoCall6_Title   INTEGER,
    CoCall6_No      VARCHAR(100) COLLATE NOCASE,
    CoCall7_Title   INTEGER,
    CoCall7_No      VARCHAR(100) COLLATE NOCASE,
    CoCall8_Title   INTEGER,
    CoCall8_No      VARCHAR(100) COLLATE NOCASE,
    CoCall9_Title   INTEGER,
    CoCall9_No      VARCHAR(100) COLLATE NOCASE,
    CoPicture       BOOLEAN,
    CoPrivateChk    BOOLEAN
);

-- A contact's picture (JPEG bytes), keyed by the contact's CoNo.
CREATE TABLE PhotoTable (
    PhNo            INTEGER PRIMARY KEY,
    PhData          BLOB
);

CREATE TABLE InboxTable (
    IbNo            INTEGER PRIMARY KEY,
    IbCollectDate   VARCHAR(8) COLLATE NOCASE,
    IbMemo          TEXT COLLATE NOCASE,
    IbMemoRTF       TEXT COLLATE NOCASE,
    IbAttachLink    TEXT COLLATE NOCASE,
    IbPrivateChk    BOOLEAN
);

CREATE TABLE SMaybeTable (
    SmNo            INTEGER PRIMARY KEY,
    SmCreateDate    VARCHAR(8) COLLATE NOCASE,
    SmCat           INTEGER,
    SmMemo          TEXT COLLATE NOCASE,
    SmMemoRTF       TEXT COLLATE NOCASE,
    SmRemindChk     BOOLEAN,
    SmRemindDate    VARCHAR(8) COLLATE NOCASE,
    SmAttachLink    TEXT COLLATE NOCASE,
    SmPrivateChk    BOOLEAN
);

CREATE TABLE NoteTable (
    NtNo            INTEGER PRIMARY KEY,
    NtCreateDate    VARCHAR(8) COLLATE NOCASE,
    NtModifiedDate  VARCHAR(12) COLLATE NOCASE,
    NtMemo          TEXT COLLATE NOCASE,
    NtMemoRTF       TEXT COLLATE NOCASE,
    NtCat           INTEGER,
    NtAttachLink    TEXT COLLATE NOCASE,
    NtPrivateChk    BOOLEAN
);

CREATE TABLE CalMemoTable (
    CmNo            INTEGER PRIMARY KEY,
    CmCreateDate    VARCHAR(8) COLLATE NOCASE,
    CmMemo          TEXT COLLATE NOCASE,
    CmMemoRTF       TEXT COLLATE NOCASE,
    CmCat           INTEGER,
    CmDate          VARCHAR(8) COLLATE NOCASE,
    CmRepChk        BOOLEAN,
    CmRepEndDate    VARCHAR(8) COLLATE NOCASE,
    CmRepFNo        INTEGER,
    CmRepType       INTEGER,
    CmPrivateChk    BOOLEAN
);

CREATE TABLE JournalTable (
    JoDate          VARCHAR(8) COLLATE NOCASE,
    JoMemo          TEXT COLLATE NOCASE
);

-- Checklist templates.
CREATE TABLE ChkTempTable (
    CtNo            INTEGER PRIMARY KEY,
    CtTitle         VARCHAR(200) COLLATE NOCASE,
    CtList          TEXT COLLATE NOCASE,
    CtCat           INTEGER
);

-- Habits, and one row per habit item and day (HiLinkNo is the habit's HbNo).
CREATE TABLE HabitTable (
    HbNo            INTEGER PRIMARY KEY,
    HbCreateDate    VARCHAR(8) COLLATE NOCASE,
    HbTitle         VARCHAR(200) COLLATE NOCASE,
    HbItem          TEXT COLLATE NOCASE,
    HbStartDate     VARCHAR(8) COLLATE NOCASE,
    HbEndDate       VARCHAR(8) COLLATE NOCASE,
    HbWeek          VARCHAR(20) COLLATE NOCASE,
    HbShowInCal     BOOLEAN,
    HbMemo          TEXT COLLATE NOCASE,
    HbPrivateChk    BOOLEAN,
    HbCat           INTEGER
);

CREATE TABLE HabitItemTable (
    HiLinkNo        INTEGER,
    HiTitleNo       INTEGER,
    HiDate          VARCHAR(8) COLLATE NOCASE,
    HiCheck         BOOLEAN
);

-- Special days: categories, and their items (SiLinkNo is the category's SdNo). These two are
-- what a special-day export file (*.lms, from tlmsdy.emp) holds.
CREATE TABLE SDayTable (
    SdNo            INTEGER PRIMARY KEY,
    SdTitle         VARCHAR(200) COLLATE NOCASE,
    SdMemo          TEXT COLLATE NOCASE,
    SdShowCal       BOOLEAN
);

CREATE TABLE SDayItemTable (
    SiNo            INTEGER PRIMARY KEY,
    SiLinkNo        INTEGER,
    SiTitle         VARCHAR(200) COLLATE NOCASE,
    SiByDate        BOOLEAN,
    SiMonth         INTEGER,
    SiDay           INTEGER,
    SiLunar         BOOLEAN,
    SiLunarType     INTEGER,
    SiWeekNo        INTEGER,
    SiWeekName      INTEGER,
    SiHday          BOOLEAN
);

-- A checklist-template export file (*.lck, from tlmchk.emp): one title row (CkNo 1) and its
-- items.
CREATE TABLE ChkListTable (
    CkNo            INTEGER PRIMARY KEY,
    CkTitle         VARCHAR(200) COLLATE NOCASE
);

CREATE TABLE ChkListItemTable (
    CiNo            INTEGER PRIMARY KEY,
    CiTitle         VARCHAR(200) COLLATE NOCASE,
    CiMemo          VARCHAR(255) COLLATE NOCASE
);
