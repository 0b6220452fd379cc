' Builds SQL script text for the application's local SQLite database. Every method is a shared
' function that only returns a string, so the caller must execute it on its own connection. A
' plain SELECT probe usually pairs with a script that creates or refills what the probe looks for.
' Probing a table or column that is missing raises an SQLite error, and an empty table yields no
' rows. Multi-statement scripts wrap their work in BEGIN TRANSACTION and COMMIT, so they must be
' run through a call that executes every statement in the string. The product-key reload writes
' the column that AddQaColumn adds, and two table rebuilds reuse one scratch table name.
Partial Public Class QueryBuilder
    ''' <summary>
    ''' SQLite's ADD COLUMN gives every existing row the default 'No' without rewriting the table.
    ''' The statement fails if the column already exists, so the script can succeed only once per
    ''' database. SQLite does not enforce the NCHAR(3) length, so longer text would still be stored.
    ''' </summary>
    Public Shared Function AddQaColumn() As String
        ' The $ prefix makes this an interpolated string, so any literal brace added to the SQL
        ' here or in the other $ strings must be doubled or it will be read as a placeholder.
        Return $"BEGIN TRANSACTION;
                ALTER TABLE SoftwareProductKey ADD COLUMN IsAvailableQA NCHAR(3) DEFAULT 'No';
                COMMIT;"
    End Function
    ''' <summary>
    ''' Replaces the whole product-key list instead of merging, so any key rows added to the table
    ''' by other means are lost each time this runs. Every insert names IsAvailableQA, so
    ''' AddQaColumn must have been applied first or each insert fails with a no-such-column error.
    ''' </summary>
    Public Shared Function InsertNewProductKeys() As String
        ' Ids are given explicitly and run 1 to 35 in three blocks by SoftwareTitle: 1–14 are LSL,
        ' 15–29 are TR and 30–35 are ACA, and each block ends with a TEST key row. Every row sets
        ' IsAvailableQA to 'Yes'. If the table's Id is AUTOINCREMENT, clearing its sqlite_sequence
        ' entry resets the counter, and the explicit Ids then move it to 35, so the next generated
        ' Id would be 36.
        Return $"BEGIN TRANSACTION;
               DELETE FROM SoftwareProductKey;
               DELETE from sqlite_sequence where name='SoftwareProductKey';
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (1, '1762 1395 DM22', 'Harbor Paper Mart', 'store-a.portal.example', 'LSL', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (2, '1762 1395 TX22', 'FormHelp/Norvale', 'store-b.portal.example', 'LSL', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (3, '1762 1395 DD22', 'FormHelp/Norvale Digital Download', 'store-b.portal.example', 'LSL', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (4, '1762 1395 DX22', 'Crestline Print', 'store-c.portal.example', 'LSL', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (5, '1762 1395 EF22', 'Submit Pro', 'store-d.portal.example', 'LSL', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (6, '1762 1395 FB22', 'StaffLine Supply', 'store-e.example', 'LSL', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (7, '1762 1395 SG22', 'Shieldwell', 'store-f.portal.example', 'LSL', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (8, '1762 1395 CD22', 'LanraNix/QFS/Zenith', 'store-g.portal.example', 'LSL', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (9, '1762 1395 SS22', 'Cornerstone Supply Forms', 'store-h.portal.example', 'LSL', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (10, '1762 1395 TEST', 'Testsite LSL', 'testsite.portal.example', 'LSL', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (11, '3581 7246 AM22', 'Rivermarket', 'store-g.portal.example', 'LSL', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (12, '3581 7246 DD22', 'Formhelp/Norvale Digital Download', 'store-b.portal.example', 'LSL', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (13, '3581 7246 SA22', 'LanraNix/TR/Zenith/Formhelp', 'store-g.portal.example', 'LSL', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (14, '3581 7246 TEST', 'Testsite LLXL', 'testsite.portal.example', 'LSL', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (15, '6184 5972 DM22', 'Harbor Paper Mart', 'store-a.portal.example', 'TR', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (16, '6184 5972 TX22', 'FormHelp/Norvale', 'store-b.portal.example', 'TR', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (17, '6184 5972 TV22', 'Norvale/Solid Worth brand', 'store-b.portal.example', 'TR', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (18, '6184 5972 DL22', 'Norvale Solid Worth Download', 'store-b.portal.example', 'TR', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (19, '6184 5972 DT22', 'Digital Download Solid Worth', 'store-b.portal.example', 'TR', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (20, '6184 5972 DD22', 'Formhelp/Norvale Digital Download', 'store-b.portal.example', 'TR', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (21, '6184 5972 DX22', 'Crestline Print', 'store-c.portal.example', 'TR', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (22, '6184 5972 EF22', 'Submit Pro', 'store-d.portal.example', 'TR', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (23, '6184 5972 FB22', 'StaffLine Supply', 'store-e.example', 'TR', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (24, '6184 5972 SG22', 'Shieldwell', 'store-f.portal.example', 'TR', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (25, '6184 5972 CD22', 'LanraNix/QFS/Zenith', 'store-g.portal.example', 'TR', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (26, '6184 5972 SS22', 'Cornerstone Supply Forms', 'store-h.portal.example', 'TR', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (27, '6184 5972 AM22', 'Rivermarket', 'store-g.portal.example', 'TR', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (28, '6184 5972 BS22', 'Redpeakgoods', 'store-i.portal.example', 'TR', 'Yes');     
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (29, '6184 5972 TEST', 'Testsite TR', 'testsite.portal.example', 'TR', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (30, '8496 3241 AC22', 'LanraNix/QFS/Zenith', 'store-g.portal.example', 'ACA', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (31, '8496 3241 CD22', 'LedgerHouse', 'store-g.portal.example', 'ACA', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (32, '8496 3241 DM22', 'Harbor Paper Mart', 'store-a.portal.example', 'ACA', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (33, '8496 3241 ST22', 'Cornerstone Supply', 'store-j.portal.example', 'ACA', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (34, '8496 3241 AM22', 'Rivermarket', 'store-g.portal.example', 'ACA', 'Yes');
               INSERT Into SoftwareProductKey (Id, CodeNumber, PartnerName, PartnerSite, SoftwareTitle, IsAvailableQA) values (35, '8496 3241 TEST', 'Testsite ACA', 'testsite.portal.example', 'ACA', 'Yes');
               COMMIT;"
    End Function
    ''' <summary>
    ''' Selecting a column that Setting lacks raises SQLite's no-such-column error, so running this
    ''' query shows whether CreateTitleVersionInSetting has already been applied. The SQL is
    ''' identical to GetTitleVersion's.
    ''' </summary>
    Public Shared Function IsExistedVersion() As String
        Return "Select TitleVersion from Setting;"
    End Function
    ''' <summary>
    ''' Adds TitleVersion by copying Setting's rows aside, dropping the table, declaring it again
    ''' with the new column and copying the rows back. Every existing row receives the same fixed
    ''' TitleVersion literal. The old table must already have the five other columns named in the
    ''' INSERT...SELECT. No table called sqlitestudio_temp_table may exist beforehand, because this
    ''' script creates it without dropping a leftover first.
    ''' </summary>
    Public Shared Function CreateTitleVersionInSetting() As String
        ' CREATE TABLE ... AS SELECT keeps only column names and values, not keys or collations.
        ' That is why the rows go back into a freshly declared Setting instead of the scratch
        ' table being kept. Id is an INTEGER PRIMARY KEY, so the copied Id values become the
        ' rowids unchanged.
        Return $"BEGIN TRANSACTION;
			PRAGMA foreign_keys = 0;
			CREATE TABLE sqlitestudio_temp_table AS SELECT * FROM Setting;
			DROP TABLE Setting;
			CREATE TABLE Setting (
				Id                         INTEGER       PRIMARY KEY NOT NULL,
				SoftwareId                 INT,
				SoftwareTitle              VARCHAR (50)  COLLATE NOCASE,
				PriorVersion_DirectoryName VARCHAR (300) COLLATE NOCASE,
				Status                     VARCHAR (20)  COLLATE NOCASE,
				TitleVersion               VARCHAR (10)  COLLATE NOCASE);
			INSERT INTO Setting (Id, SoftwareId, SoftwareTitle, PriorVersion_DirectoryName, Status, TitleVersion)
								SELECT Id, SoftwareId, SoftwareTitle, PriorVersion_DirectoryName, Status, '21.1.0.0'
								  FROM sqlitestudio_temp_table;
			DROP TABLE sqlitestudio_temp_table;
			PRAGMA foreign_keys = 1;
			COMMIT;"
    End Function
    ''' <summary>
    ''' Returns one TitleVersion per Setting row with no WHERE or LIMIT, so a caller wanting a
    ''' single value must pick a row itself. After CreateTitleVersionInSetting, all rows hold the
    ''' same literal.
    ''' </summary>
    Public Shared Function GetTitleVersion() As String
        Return "Select TitleVersion from Setting;"
    End Function

    ''' <summary>
    ''' Clears the state-filing flag on W-2 and 1099-MISC records whose first or second state slot
    ''' holds StateCode, leaving every other field untouched. Each slot is tested on its own. A
    ''' record with the code only in slot 2 keeps IsStateFiling1 as it was and loses only
    ''' IsStateFiling2. Running the script again changes nothing further.
    ''' </summary>
    Public Shared Function RemoveDirectStateFiling() As String
        ' This local alone decides which state is affected. Its value is pasted inside single
        ' quotes as is, so it must not contain a quote character.
        Dim StateCode As String = "DE"
        ' The two tables spell their state columns differently. IrsFormData1099Misc uses two-digit
        ' suffixes (StateCode01, StateCode02), while IrsFormDataW2 uses one digit (StateCode1,
        ' StateCode2). Any form table added here needs its own spelling checked.
        Return $"BEGIN TRANSACTION;
                    UPDATE IrsFormData1099Misc SET IsStateFiling1 = 0 WHERE StateCode01 = '{StateCode}';
                    UPDATE IrsFormData1099Misc SET IsStateFiling2 = 0 WHERE StateCode02 = '{StateCode}';
                    UPDATE IrsFormDataW2 SET IsStateFiling1 = 0 WHERE StateCode1 = '{StateCode}';
                    UPDATE IrsFormDataW2 SET IsStateFiling2 = 0 WHERE StateCode2 = '{StateCode}';
                    COMMIT;"
    End Function

    ''' <summary>
    ''' Rewrites PartnerWebsite on Preparer rows that hold one old site value to a new one, inside a
    ''' single transaction, and clears ErrorLink on those rows first. Rows holding any other
    ''' PartnerWebsite value are not touched.
    ''' </summary>
    Public Shared Function UpdateEfile4Biz() As String
        Return $"BEGIN TRANSACTION;
                UPDATE Preparer SET ErrorLink = '' WHERE PartnerWebsite = 'store-k.portal.example';
                UPDATE Preparer SET PartnerWebsite = 'store-e.example' WHERE PartnerWebsite = 'store-k.portal.example';
                COMMIT;"
    End Function

    ''' <summary>
    ''' Like IsExistedVersion, this raises a no-such-column error while Preparer lacks
    ''' OptionToEfile, so running it tells whether CreateOptionToEfilePreparer has been applied.
    ''' </summary>
    Public Shared Function IsExistedOptionToEfile() As String
        Return "Select OptionToEfile from Preparer;"
    End Function
    ''' <summary>
    ''' Rebuilds Preparer with an added OptionToEfile column, using the same copy, drop and recreate
    ''' steps as CreateTitleVersionInSetting. This script first drops any leftover
    ''' sqlitestudio_temp_table, so scratch data from an earlier failed run does not block it.
    ''' Thirty-one columns are copied, and every existing row gets OptionToEfile 'NotNow'. The old
    ''' table must have all thirty-one copied columns. No old row may hold a NULL ProductKey,
    ''' because the new declaration makes that column NOT NULL.
    ''' </summary>
    Public Shared Function CreateOptionToEfilePreparer() As String
        ' The INSERT column list and the SELECT list pair values by position. Adding or renaming a
        ' Preparer column therefore means changing the CREATE, the INSERT list and the SELECT list
        ' together, in the same order. Ids are copied explicitly, so each preparer keeps its Id.
        ' Because the new Id is AUTOINCREMENT, later generated Ids continue above the largest
        ' copied one.
        Return $"BEGIN TRANSACTION;
				DROP TABLE IF EXISTS sqlitestudio_temp_table;
                PRAGMA foreign_keys = 0;
                CREATE TABLE sqlitestudio_temp_table AS SELECT * FROM Preparer;
                DROP TABLE Preparer;
                CREATE TABLE Preparer (
                    Id                INTEGER       PRIMARY KEY AUTOINCREMENT NOT NULL,
                    PreparerEntityId  INT,
                    ProductKey        VARCHAR (14)  NOT NULL COLLATE NOCASE,
                    SoftwareTitle     VARCHAR (50)  COLLATE NOCASE,
                    ProductName       VARCHAR (4)   COLLATE NOCASE,
                    PreparerFirstName VARCHAR (50)  COLLATE NOCASE,
                    PreparerLastName  VARCHAR (50)  COLLATE NOCASE,
                    PreparerName2     VARCHAR (50)  COLLATE NOCASE,
                    PreparerAddress1  VARCHAR (50)  COLLATE NOCASE,
                    PreparerAddress2  VARCHAR (50)  COLLATE NOCASE,
                    PreparerCity      VARCHAR (50)  COLLATE NOCASE,
                    PreparerState     VARCHAR (2)   COLLATE NOCASE,
                    PreparerZipCode   VARCHAR (10)  COLLATE NOCASE,
                    PreparerPhone     VARCHAR (15)  COLLATE NOCASE,
                    PreparerPhoneExt  VARCHAR (10)  COLLATE NOCASE,
                    PreparerFax       VARCHAR (15)  COLLATE NOCASE,
                    PreparerEmail     VARCHAR (50)  COLLATE NOCASE,
                    UserId            VARCHAR (40)  COLLATE NOCASE,
                    PartnerWebsite    VARCHAR (200) COLLATE NOCASE,
                    IsAccountCreated  BIT,
                    hasTutorials      BIT,
                    IsEfileGuide      BIT,
                    IsTestPrint       BIT,
                    showEFileMessage  BIT,
                    isCorrectMessage  BIT,
                    IsEfilePromoted   BIT,
                    IsRegistered      BIT,
                    InstallGuid       VARCHAR (50)  COLLATE NOCASE,
                    IsUsed            BIT,
                    ErrorLink         VARCHAR (200) COLLATE NOCASE,
                    IsEfilePopUp      BIT,
                    OptionToEfile     VARCHAR (10)  COLLATE NOCASE);

            INSERT INTO Preparer (Id, PreparerEntityId, ProductKey, SoftwareTitle, ProductName,
                         PreparerFirstName, PreparerLastName, PreparerName2, PreparerAddress1, PreparerAddress2,
                         PreparerCity, PreparerState, PreparerZipCode, PreparerPhone, PreparerPhoneExt, PreparerFax, PreparerEmail,
                         UserId, PartnerWebsite, IsAccountCreated, hasTutorials, IsEfileGuide, IsTestPrint, showEFileMessage,
                         isCorrectMessage, IsEfilePromoted, IsRegistered, InstallGuid, IsUsed, ErrorLink, IsEfilePopUp, OptionToEfile)
            SELECT Id, PreparerEntityId, ProductKey, SoftwareTitle, ProductName, PreparerFirstName, PreparerLastName, PreparerName2,
                            PreparerAddress1, PreparerAddress2, PreparerCity, PreparerState, PreparerZipCode, PreparerPhone,
                            PreparerPhoneExt, PreparerFax, PreparerEmail, UserId, PartnerWebsite, IsAccountCreated, hasTutorials,
                            IsEfileGuide, IsTestPrint, showEFileMessage, isCorrectMessage, IsEfilePromoted, IsRegistered,
                            InstallGuid, IsUsed, ErrorLink, IsEfilePopUp, 'NotNow' FROM sqlitestudio_temp_table;
            DROP TABLE IF EXISTS sqlitestudio_temp_table;
            PRAGMA foreign_keys = 1;
			COMMIT;"
    End Function

    ''' <summary>
    ''' Errors if FilingDeadlines does not exist, and nothing in these scripts creates it. An empty
    ''' result means the table exists but has no rows, which FillUpDeadLines fixes.
    ''' </summary>
    Public Shared Function CheckDeadlineTable() As String
        Return "Select * from FilingDeadlines;"
    End Function
    ''' <summary>
    ''' Replaces the whole deadline list with 32 rows, one per form type. Running it again
    ''' reproduces the same content instead of adding duplicates.
    ''' </summary>
    Public Shared Function FillUpDeadLines() As String
        ' No Id is supplied, so row numbers come from the table itself. If that Id is
        ' AUTOINCREMENT, clearing its sqlite_sequence entry lets numbering restart at 1. All
        ' deadline values are display text, not dates: some read 'N/A' and some carry one or two
        ' asterisks. Code reading these columns must therefore not parse them as dates.
        ' SoftwareVersion is likewise stored as quoted text.
        Return $"BEGIN TRANSACTION;
               DELETE FROM FilingDeadlines;
               DELETE from sqlite_sequence where name='FilingDeadlines';
			   INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1094-B', 'N/A', 'February 28', 'March 31', '13');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1094-C', 'N/A', 'February 28', 'March 31', '13');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1095-B', 'March 2', 'February 28', 'March 31', '13');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1095-C', 'January 31', 'February 28', 'March 31', '13');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1096', 'N/A', 'February 28', 'March 31', '12');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1098', 'January 31', 'February 28', 'March 31', '12');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1098-E', 'January 31', 'February 28', 'March 31', '1');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1098-T', 'January 31', 'February 28', 'March 31', '12');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1099-A', 'January 31', 'February 28', 'March 31', '1');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1099-B', 'February 15', 'February 28', 'March 31', '12');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1099-C', 'January 31', 'February 28', 'March 31', '12');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1099-CAP', 'January 31', 'February 28', 'March 31', '1');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1099-DIV', 'January 31', 'February 28', 'March 31', '12');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1099-G', 'January 31', 'February 28', 'March 31', '1');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1099-INT', 'January 31', 'February 28', 'March 31', '12');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1099-LTC', 'January 31', 'February 28', 'March 31', '1');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1099-MISC', 'January 31*', 'February 28', 'March 31', '12');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1099-NEC', 'January 31', 'January 31', 'January 31', '12');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1099-OID', 'January 31', 'February 28', 'March 31', '1');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1099-PATR', 'January 31', 'February 28', 'March 31', '1');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1099-Q', 'January 31', 'February 28', 'March 31', '1');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1099-R', 'January 31', 'February 28', 'March 31', '12');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1099-S', 'February 15*', 'February 28', 'March 31', '12');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('1099-SA', 'January 31', 'February 28', 'March 31', '1');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('3921', 'January 31', 'February 28', 'March 31', '1');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('3922', 'January 31', 'February 28', 'March 31', '1');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('5498', 'May 31**', 'May 31', 'May 31', '1');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('5498-ESA', 'May 1', 'May 31', 'May 31', '1');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('5498-SA', 'May 31', 'May 31', 'May 31', '1');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('W-2G', 'January 31', 'February 28', 'March 31', '1');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('W-2', 'January 31', 'January 31', 'January 31', '12');
               INSERT into FilingDeadlines (FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion) values ('W-3', 'N/A', 'January 31', 'January 31', '12');
			   COMMIT;"
    End Function

    ''' <summary>
    ''' Errors when TopDomainList does not exist. Right after CreateTopDomainListTable runs, it
    ''' returns no rows, because that script creates the table empty.
    ''' </summary>
    Public Shared Function ChecktopDomainTable() As String
        Return "Select * from TopDomainList;"
    End Function
    ''' <summary>
    ''' Creates TopDomainList from scratch with Id, Domain and Other columns and no rows. Any
    ''' existing TopDomainList is dropped first, so running it again erases every stored domain. It
    ''' also removes any sqlitestudio_temp_table left by the rebuild scripts. SQLite does not
    ''' enforce the VARCHAR lengths, so longer values are stored in full.
    ''' </summary>
    Public Shared Function CreateTopDomainListTable() As String
        Return $"BEGIN TRANSACTION;
				DROP TABLE IF EXISTS sqlitestudio_temp_table;
                PRAGMA foreign_keys = 0;
                DROP TABLE IF EXISTS TopDomainList;
				CREATE TABLE TopDomainList (
					Id        INTEGER      PRIMARY KEY AUTOINCREMENT NOT NULL,
					Domain    VARCHAR (25),
					Other     VARCHAR (20));
				COMMIT;"
    End Function



End Class
