' Each test runs a QueryBuilder script on an in-memory database laid out as the example lays it out.
Public Class QueryBuilderTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own instance and so its own in-memory database, which vanishes when
    ''' Dispose closes the connection.
    ''' </summary>
    Private ReadOnly conn As New SqliteConnection("Data Source=:memory:")

    Public Sub New()
        conn.Open()
        ' Only the empty tables are made; each test inserts the rows it checks.
        CreateTables(conn)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        conn.Dispose()
    End Sub

    ''' <summary>
    ''' Also used to read a single Id, as the SQLite integer comes back as a Long.
    ''' </summary>
    Private Function Count(sql As String, ParamArray values As Object()) As Long
        Return CLng(Scalar(conn, sql, values))
    End Function

    <Fact>
    Public Sub AddQaColumn_GivesExistingRowsNo_AndFailsASecondTime()
        ' A row must exist beforehand to show the value given to existing rows.
        Insert(conn, "SoftwareProductKey", "CodeNumber", "A")
        Execute(conn, QueryBuilder.AddQaColumn())
        Assert.Equal("No", CStr(Scalar(conn, "SELECT IsAvailableQA FROM SoftwareProductKey;")))
        ' Adding the same column again raises.
        Assert.Throws(Of SqliteException)(Sub() Execute(conn, QueryBuilder.AddQaColumn()))
    End Sub

    <Fact>
    Public Sub InsertNewProductKeys_ReplacesAllKeys_AndRestartsTheIdCounter()
        ' The explicit Id 90 advances the AUTOINCREMENT counter, so a new row would get 91 unless
        ' the script resets it.
        Insert(conn, "SoftwareProductKey", "Id, CodeNumber", 90, "old")
        ' Without the IsAvailableQA column the script fails.
        Assert.Throws(Of SqliteException)(Sub() Execute(conn, QueryBuilder.InsertNewProductKeys()))
        ' The failed script leaves its transaction open; without this ROLLBACK the later scripts
        ' would run inside it.
        Execute(conn, "ROLLBACK;")
        Execute(conn, QueryBuilder.AddQaColumn())
        Execute(conn, QueryBuilder.InsertNewProductKeys())
        Assert.Equal(35L, Count("SELECT COUNT(*) FROM SoftwareProductKey WHERE IsAvailableQA = $p0;", "Yes"))
        Assert.Equal(0L, Count("SELECT COUNT(*) FROM SoftwareProductKey WHERE CodeNumber = $p0;", "old"))
        ' Six of the 35 keys carry the ACA title.
        Assert.Equal(6L, Count("SELECT COUNT(*) FROM SoftwareProductKey WHERE SoftwareTitle = $p0;", "ACA"))
        Insert(conn, "SoftwareProductKey", "CodeNumber", "new")
        ' 36 rather than 91 shows the counter restarted after the 35 new keys.
        Assert.Equal(36L, Count("SELECT Id FROM SoftwareProductKey WHERE CodeNumber = $p0;", "new"))
    End Sub

    <Fact>
    Public Sub CreateTitleVersionInSetting_KeepsRows_AndAddsTheVersion()
        Insert(conn, "Setting", "Id, SoftwareTitle, Status", 4, "LSL", "Active")
        ' The version column does not exist yet, so the check raises.
        Assert.Throws(Of SqliteException)(Sub() Scalar(conn, QueryBuilder.IsExistedVersion()))
        Execute(conn, QueryBuilder.CreateTitleVersionInSetting())
        Assert.Equal("21.1.0.0", CStr(Scalar(conn, QueryBuilder.GetTitleVersion())))
        Assert.Equal(1L, Count("SELECT COUNT(*) FROM Setting WHERE Id = $p0 AND SoftwareTitle = $p1 AND Status = $p2;", 4, "LSL", "Active"))
        ' The script leaves behind no table of this name.
        Assert.Equal(0L, Count("SELECT COUNT(*) FROM sqlite_master WHERE name = $p0;", "sqlitestudio_temp_table"))
    End Sub

    <Fact>
    Public Sub RemoveDirectStateFiling_ClearsOnlyDelawareSlots()
        ' DE sits in the second slot here, so only IsStateFiling2 should drop to 0.
        Insert(conn, "IrsFormData1099Misc", "IsStateFiling1, IsStateFiling2, StateCode01, StateCode02", 1, 1, "PA", "DE")
        ' Here DE is first, so only IsStateFiling1 clears.
        Insert(conn, "IrsFormDataW2", "IsStateFiling1, IsStateFiling2, StateCode1, StateCode2", 1, 1, "DE", "NY")
        Execute(conn, QueryBuilder.RemoveDirectStateFiling())
        Assert.Equal(1L, Count("SELECT COUNT(*) FROM IrsFormData1099Misc WHERE IsStateFiling1 = 1 AND IsStateFiling2 = 0;"))
        Assert.Equal(1L, Count("SELECT COUNT(*) FROM IrsFormDataW2 WHERE IsStateFiling1 = 0 AND IsStateFiling2 = 1;"))
    End Sub

    <Fact>
    Public Sub UpdateEfile4Biz_MovesOnlyTheOldWebsite_AndClearsItsErrorLink()
        Insert(conn, "Preparer", "ProductKey, PartnerWebsite, ErrorLink", "K1", "store-k.portal.example", "err.example")
        ' K2 has a different website and must come out unchanged.
        Insert(conn, "Preparer", "ProductKey, PartnerWebsite, ErrorLink", "K2", "other.example", "err.example")
        Execute(conn, QueryBuilder.UpdateEfile4Biz())
        ' ErrorLink must equal an empty string; a NULL would not match this comparison.
        Assert.Equal(1L, Count("SELECT COUNT(*) FROM Preparer WHERE ProductKey = $p0 AND PartnerWebsite = $p1 AND ErrorLink = $p2;", "K1", "store-e.example", ""))
        Assert.Equal(1L, Count("SELECT COUNT(*) FROM Preparer WHERE ProductKey = $p0 AND PartnerWebsite = $p1 AND ErrorLink = $p2;", "K2", "other.example", "err.example"))
    End Sub

    <Fact>
    Public Sub CreateOptionToEfilePreparer_KeepsPreparers_AndSetsNotNow()
        Insert(conn, "Preparer", "Id, ProductKey, PreparerCity", 7, "K7", "Dover")
        ' Before the script the column is absent and the check raises.
        Assert.Throws(Of SqliteException)(Sub() Scalar(conn, QueryBuilder.IsExistedOptionToEfile()))
        Execute(conn, QueryBuilder.CreateOptionToEfilePreparer())
        Assert.Equal("NotNow", CStr(Scalar(conn, QueryBuilder.IsExistedOptionToEfile())))
        Assert.Equal(1L, Count("SELECT COUNT(*) FROM Preparer WHERE Id = $p0 AND ProductKey = $p1 AND PreparerCity = $p2;", 7, "K7", "Dover"))
        Insert(conn, "Preparer", "ProductKey", "K8")
        ' Id 8 shows the AUTOINCREMENT counter kept its place after Id 7.
        Assert.Equal(8L, Count("SELECT Id FROM Preparer WHERE ProductKey = $p0;", "K8"))
    End Sub

    <Fact>
    Public Sub FillUpDeadLines_RefillsFromId1()
        Insert(conn, "FilingDeadlines", "FormType", "old")
        ' The trailing semicolon is trimmed so the check can sit inside a subquery; one row means
        ' the table already holds data.
        Assert.Equal(1L, Count("SELECT COUNT(*) FROM (" & QueryBuilder.CheckDeadlineTable().TrimEnd(";"c) & ");"))
        Execute(conn, QueryBuilder.FillUpDeadLines())
        ' The old row is gone and 32 deadlines replace it.
        Assert.Equal(32L, Count("SELECT COUNT(*) FROM FilingDeadlines;"))
        ' 1095-B with March 2 gets Id 3, which holds only if numbering restarted at 1 rather than
        ' after the old row's Id 1.
        Assert.Equal(3L, Count("SELECT Id FROM FilingDeadlines WHERE FormType = $p0 AND RecipientCopy = $p1;", "1095-B", "March 2"))
    End Sub

    <Fact>
    Public Sub CreateTopDomainListTable_CreatesAnEmptyTable_AndDropsOldRows()
        ' The table does not exist yet, so the check raises.
        Assert.Throws(Of SqliteException)(Sub() Scalar(conn, QueryBuilder.ChecktopDomainTable()))
        Execute(conn, QueryBuilder.CreateTopDomainListTable())
        Insert(conn, "TopDomainList", "Domain", "example")
        ' Running the script again drops the row inserted above.
        Execute(conn, QueryBuilder.CreateTopDomainListTable())
        ' ExecuteScalar gives Nothing only when no row comes back, so the re-created table is
        ' empty.
        Assert.Null(Scalar(conn, QueryBuilder.ChecktopDomainTable()))
    End Sub
End Class
