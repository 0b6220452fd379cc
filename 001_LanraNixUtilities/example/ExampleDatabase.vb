' The caller's side of QueryBuilder: the tables its scripts expect to exist already, in their
' plainest form (only the columns the scripts name), and a few rows for the scripts to work on.
Public Module ExampleDatabase
    Public Sub Execute(conn As SqliteConnection, sql As String)
        Using cmd = conn.CreateCommand()
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' Runs a query and returns its first value; the values are bound in order as $p0, $p1, ...
    Public Function Scalar(conn As SqliteConnection, sql As String, ParamArray values As Object()) As Object
        Using cmd = conn.CreateCommand()
            cmd.CommandText = sql
            AddParameters(cmd, values)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Sub AddParameters(cmd As SqliteCommand, values As Object())
        For i = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("$p" & i, values(i))
        Next
    End Sub

    Public Sub CreateTables(conn As SqliteConnection)
        Execute(conn, "CREATE TABLE SoftwareProductKey (Id INTEGER PRIMARY KEY AUTOINCREMENT, CodeNumber, PartnerName, PartnerSite, SoftwareTitle);
            CREATE TABLE Setting (Id INTEGER PRIMARY KEY NOT NULL, SoftwareId, SoftwareTitle, PriorVersion_DirectoryName, Status);
            CREATE TABLE IrsFormData1099Misc (IsStateFiling1, IsStateFiling2, StateCode01, StateCode02);
            CREATE TABLE IrsFormDataW2 (IsStateFiling1, IsStateFiling2, StateCode1, StateCode2);
            CREATE TABLE Preparer (Id INTEGER PRIMARY KEY AUTOINCREMENT, PreparerEntityId, ProductKey, SoftwareTitle, ProductName,
                PreparerFirstName, PreparerLastName, PreparerName2, PreparerAddress1, PreparerAddress2, PreparerCity, PreparerState,
                PreparerZipCode, PreparerPhone, PreparerPhoneExt, PreparerFax, PreparerEmail, UserId, PartnerWebsite, IsAccountCreated,
                hasTutorials, IsEfileGuide, IsTestPrint, showEFileMessage, isCorrectMessage, IsEfilePromoted, IsRegistered, InstallGuid,
                IsUsed, ErrorLink, IsEfilePopUp);
            CREATE TABLE FilingDeadlines (Id INTEGER PRIMARY KEY AUTOINCREMENT, FormType, RecipientCopy, PaperFiling, ElectronicFiling, SoftwareVersion);")
    End Sub

    ' Adds one row of the given values to a table, the values passed as parameters.
    Public Sub Insert(conn As SqliteConnection, table As String, columns As String, ParamArray values As Object())
        Using cmd = conn.CreateCommand()
            Dim names = Enumerable.Range(0, values.Length).Select(Function(i) "$p" & i).ToArray()
            cmd.CommandText = $"INSERT INTO {table} ({columns}) VALUES ({String.Join(", ", names)});"
            AddParameters(cmd, values)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub AddSampleRows(conn As SqliteConnection)
        Insert(conn, "SoftwareProductKey", "CodeNumber, PartnerName, PartnerSite, SoftwareTitle", "0000 0000 OLD1", "Old partner", "old.example", "LSL")
        Insert(conn, "Setting", "Id, SoftwareId, SoftwareTitle, PriorVersion_DirectoryName, Status", 1, 7, "LSL", "C:\Prior", "Active")
        Insert(conn, "IrsFormData1099Misc", "IsStateFiling1, IsStateFiling2, StateCode01, StateCode02", 1, 1, "DE", "PA")
        Insert(conn, "IrsFormDataW2", "IsStateFiling1, IsStateFiling2, StateCode1, StateCode2", 1, 1, "NY", "DE")
        Insert(conn, "Preparer", "Id, ProductKey, PartnerWebsite, ErrorLink", 3, "1762 1395 EF22", "store-k.portal.example", "err.example")
    End Sub
End Module
