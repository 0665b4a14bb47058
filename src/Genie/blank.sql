-- The database a new user file is made from (built into the resource Dalvivia.Genie.blank.spt).
-- Every table and column the program's SQL and readers use; BOOLEAN and DATETIME columns are
-- read back as Boolean and Date. AUTOINCREMENT keeps Jet's never-reused IDs, and the first
-- VisionFrame and Movie rows get ID 1, which SetUserDefaults takes as the defaults.
-- WAL lets one connection write while another's reader is open; the mode stays in the file.
PRAGMA journal_mode=WAL;

CREATE TABLE UserSettings (
  ID                       INTEGER PRIMARY KEY,
  FirstName                TEXT,
  LastName                 TEXT,
  Drowssap                 TEXT,
  Tpyrcetad                TEXT,
  IconKey                  INTEGER,
  TaskSort                 INTEGER,
  TaskSortDirection        INTEGER,
  TaskView                 INTEGER,
  TodaySort                INTEGER,
  TodaySortDirection       INTEGER,
  TodayView                INTEGER,
  CalendarFirstDOW         INTEGER,
  CalendarDateMask         TEXT,
  CalIsSundayWeekend       BOOLEAN,
  CalIsMondayWeekend       BOOLEAN,
  CalIsTuesdayWeekend      BOOLEAN,
  CalIsWednesdayWeekend    BOOLEAN,
  CalIsThursdayWeekend     BOOLEAN,
  CalIsFridayWeekend       BOOLEAN,
  CalIsSaturdayWeekend     BOOLEAN,
  DefaultVisionID          INTEGER,
  DefaultMovieID           INTEGER,
  JournalFontName          TEXT,
  JournalFontSize          REAL,
  JournalFontBold          BOOLEAN,
  JournalFontItalic        BOOLEAN,
  JournalFontUnderline     BOOLEAN,
  JournalR                 INTEGER,
  JournalG                 INTEGER,
  JournalB                 INTEGER,
  MainRemWinPosition       BOOLEAN,
  MainWinState             INTEGER,
  MainWinTop               INTEGER,
  MainWinLeft              INTEGER,
  MainWinHeigh             INTEGER,
  MainWinWidth             INTEGER,
  MainSkinColorSelected    BOOLEAN,
  MainSkinColorHint        INTEGER,
  MainSkinStyle            INTEGER,
  TaskDetailsWinTop        INTEGER,
  TaskDetailsWinLeft       INTEGER,
  TaskDetailsWinHeigh      INTEGER,
  TaskDetailsWinWidth      INTEGER,
  HelpWinTop               INTEGER,
  HelpWinLeft              INTEGER,
  HelpWinHeigh             INTEGER,
  HelpWinWidth             INTEGER,
  EmailAddress             TEXT,
  EmailServer              TEXT,
  EmailLogin               BOOLEAN,
  LoginUserName            TEXT,
  LoginPassword            TEXT,
  EmailConnection          INTEGER,
  EmailPort                TEXT,
  PnlRightWidth            INTEGER,
  PnlQuiteHeigh            INTEGER,
  PnlWishWidth             INTEGER,
  PnlWishOtherHeigh        INTEGER,
  SplitWishOtherExpandable BOOLEAN,
  PnlQuestionWidth         INTEGER
);

CREATE TABLE Logins (
  ID                INTEGER PRIMARY KEY AUTOINCREMENT,
  LoginDate         DATETIME,
  ItemsReviewed     INTEGER,
  HistoryMotivation INTEGER
);

CREATE TABLE GoalCategories (
  ID            INTEGER PRIMARY KEY AUTOINCREMENT,
  ItemTitle     TEXT,
  ItemPriority  TEXT,
  CreateDate    DATETIME,
  ModifiedDate  DATETIME,
  ItemsReviewed INTEGER,
  IconKey       INTEGER
);

CREATE TABLE GoalTasks (
  ID            INTEGER PRIMARY KEY AUTOINCREMENT,
  ItemTitle     TEXT,
  ItemDetails   TEXT,
  CreateDate    DATETIME,
  StartDate     DATETIME,
  HasEndDate    BOOLEAN,
  EndDate       DATETIME,
  ActualEndDate DATETIME,
  IsRecurrence  BOOLEAN,
  CurStatus     INTEGER,
  ParentSubID   INTEGER,
  ParentGoalID  INTEGER,
  GoalCatID     INTEGER,
  ItemPriority  TEXT,
  IsArchived    BOOLEAN,
  IsFavorate    BOOLEAN,
  IsExpand      BOOLEAN,
  Completed     INTEGER
);

CREATE TABLE Occurrences (
  ID                 INTEGER PRIMARY KEY AUTOINCREMENT,
  GoalTaskID         INTEGER,
  RecurrenceID       INTEGER,
  IsException        BOOLEAN,
  IsDeleted          BOOLEAN,
  IsArchived         BOOLEAN,
  IsNextOccurrence   BOOLEAN,
  ItemTitle          TEXT,
  CreateDate         DATETIME,
  StartDate          DATETIME,
  EndDate            DATETIME,
  OrigEndDate        DATETIME,
  ActualEndDate      DATETIME,
  ArchiveDate        DATETIME,
  CurStatus          INTEGER,
  IsPerformance      BOOLEAN,
  PerformanceGoal    REAL,
  PerformanceActual  REAL,
  PerformanceEntered BOOLEAN,
  ItemPriority       TEXT
);

CREATE TABLE Recurrences (
  ID                           INTEGER PRIMARY KEY AUTOINCREMENT,
  GoalTaskID                   INTEGER,
  RecFrequency                 INTEGER,
  RecFrequencyStyle            INTEGER,
  RecDailyEvery                INTEGER,
  RecWeeklyEvery               INTEGER,
  RecWeeklyDoSun               BOOLEAN,
  RecWeeklyDoMon               BOOLEAN,
  RecWeeklyDoTue               BOOLEAN,
  RecWeeklyDoWed               BOOLEAN,
  RecWeeklyDoThu               BOOLEAN,
  RecWeeklyDoFri               BOOLEAN,
  RecWeeklyDoSat               BOOLEAN,
  RecMonthlyEvery              INTEGER,
  RecMonthlyDays               TEXT,
  RecMonthlyWOM                INTEGER,
  RecMonthlyDOW                INTEGER,
  RecMonthlyTheEvery           INTEGER,
  RecYearlyMOY                 INTEGER,
  RecYearlyDOM                 INTEGER,
  RecYearlyWOM                 INTEGER,
  RecYearlyDOW                 INTEGER,
  RecYearlyTheMOY              INTEGER,
  RecStartDate                 DATETIME,
  RecEndStyle                  INTEGER,
  RecEndDate                   DATETIME,
  RecNumOccs                   INTEGER,
  RecDaysNotice                INTEGER,
  IsPerformance                BOOLEAN,
  PerformanceQuestion          TEXT,
  PerformanceNumStyle          INTEGER,
  PerformanceDestinationGoal   REAL,
  PerformanceContributionGoal  REAL,
  PerformanceContributionStyle INTEGER,
  PerformanceIncreaseStyle     INTEGER,
  PerformanceIncreaseRate      REAL,
  PerformanceIncreaseFrom      INTEGER,
  PerformanceMax               REAL,
  PerformanceMin               REAL
);

CREATE TABLE Affirmations (
  ID        INTEGER PRIMARY KEY AUTOINCREMENT,
  ItemTitle TEXT,
  IsActive  BOOLEAN,
  ParentID  INTEGER
);

CREATE TABLE Blockers (
  ID                  INTEGER PRIMARY KEY AUTOINCREMENT,
  BlockingAffirmation TEXT,
  ClearingAffirmation TEXT,
  IsActive            BOOLEAN,
  ParentID            INTEGER
);

CREATE TABLE Wishes (
  ID        INTEGER PRIMARY KEY AUTOINCREMENT,
  WishTitle TEXT,
  IsActive  BOOLEAN,
  ParentID  INTEGER
);

CREATE TABLE SPQuotes (
  ID         INTEGER PRIMARY KEY AUTOINCREMENT,
  ItemTitle  TEXT,
  ItemAuthor TEXT,
  IsActive   BOOLEAN
);

CREATE TABLE AddressBook (
  ID           INTEGER PRIMARY KEY AUTOINCREMENT,
  FirstName    TEXT,
  LastName     TEXT,
  PhoneNumber  TEXT,
  EmailAddress TEXT
);

CREATE TABLE Comment (
  ID          INTEGER PRIMARY KEY AUTOINCREMENT,
  CommentDate DATETIME
);

CREATE TABLE Journal (
  ID          INTEGER PRIMARY KEY AUTOINCREMENT,
  JournalDate DATETIME
);

CREATE TABLE Question (
  ID            INTEGER PRIMARY KEY AUTOINCREMENT,
  QuestionDate  DATETIME,
  QuestionEntry TEXT
);

CREATE TABLE RTF (
  ID          INTEGER PRIMARY KEY AUTOINCREMENT,
  GSize       INTEGER,
  GDocument   BLOB,
  GParentID   INTEGER,
  GParentType INTEGER
);

CREATE TABLE Gallery (
  ID             INTEGER PRIMARY KEY AUTOINCREMENT,
  GFileName      TEXT,
  GCreateDate    DATETIME,
  GModified      DATETIME,
  GPath          TEXT,
  GTitle         TEXT,
  GDescription   TEXT,
  GSize          INTEGER,
  GCompressed    BOOLEAN,
  GThumbnail     BLOB,
  GDocument      BLOB,
  GUploadPending BOOLEAN,
  GIsLink        BOOLEAN,
  GIsUrl         BOOLEAN,
  GIsWeb         BOOLEAN,
  GParentID      INTEGER,
  GParentType    INTEGER
);

CREATE TABLE VisionFrame (
  ID            INTEGER PRIMARY KEY AUTOINCREMENT,
  ItemTitle     TEXT,
  R             INTEGER,
  G             INTEGER,
  B             INTEGER,
  Width         INTEGER,
  Height        INTEGER,
  CreateDate    DATETIME,
  LoginDate     DATETIME,
  ItemsReviewed INTEGER,
  Locked        BOOLEAN
);

CREATE TABLE VisionPictures (
  ID        INTEGER PRIMARY KEY AUTOINCREMENT,
  ImageLink TEXT,
  PosX      INTEGER,
  PosY      INTEGER,
  Width     INTEGER,
  Height    INTEGER,
  ParentID  INTEGER
);

CREATE TABLE VisionTexts (
  ID            INTEGER PRIMARY KEY AUTOINCREMENT,
  Caption       TEXT,
  R             INTEGER,
  G             INTEGER,
  B             INTEGER,
  PosX          INTEGER,
  PosY          INTEGER,
  FontName      TEXT,
  FontSize      REAL,
  FontBold      BOOLEAN,
  FontItalic    BOOLEAN,
  FontUnderline BOOLEAN,
  FontStrikeout BOOLEAN,
  ParentID      INTEGER
);

CREATE TABLE Movie (
  ID            INTEGER PRIMARY KEY AUTOINCREMENT,
  ItemTitle     TEXT,
  Width         INTEGER,
  Height        INTEGER,
  CreateDate    DATETIME,
  LoginDate     DATETIME,
  ItemsReviewed INTEGER,
  Locked        BOOLEAN
);

CREATE TABLE MovieFrame (
  ID         INTEGER PRIMARY KEY AUTOINCREMENT,
  ImageLink  TEXT,
  R          INTEGER,
  G          INTEGER,
  B          INTEGER,
  Transition INTEGER,
  Duration   INTEGER,
  Aligen     INTEGER,
  SortIndex  INTEGER,
  ParentID   INTEGER
);

CREATE TABLE MovieTexts (
  ID            INTEGER PRIMARY KEY AUTOINCREMENT,
  Caption       TEXT,
  R             INTEGER,
  G             INTEGER,
  B             INTEGER,
  PosX          INTEGER,
  PosY          INTEGER,
  FontName      TEXT,
  FontSize      REAL,
  FontBold      BOOLEAN,
  FontItalic    BOOLEAN,
  FontUnderline BOOLEAN,
  FontStrikeout BOOLEAN,
  ParentID      INTEGER
);

-- The one settings row, which the program only ever updates: the values SetUserDefaults and
-- SaveToDB write (both passwords empty, as EncryptTripleDES("", "kcol") gives them); Tpyrcetad
-- is written when a file is created.
INSERT INTO UserSettings VALUES (1,
  'مـن', 'غول چراغ شخصی خودتان', 'nc+pKzAl2Bs=', NULL, 10,
  1, 1, 0, 1, 1, 0,
  7, 'MMM dd yyyy',
  0, 0, 0, 0, 0, 1, 0,
  1, 1,
  'tahoma', 8.0, 1, 0, 0, 0, 0, 0,
  1, 0, 250, 250, 600, 1000,
  0, -32944, 6,
  250, 250, 425, 550,
  250, 250, 500, 700,
  '', 'smtp.mail.yahoo.com', 0, '', 'nc+pKzAl2Bs=', 1, '465',
  245, 165, 200, 125, 1, 200);
