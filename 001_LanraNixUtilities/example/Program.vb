' Runs each QueryBuilder script in turn on a fresh SQLite database file and prints what it read back.
' Usage: dotnet run --project 001_LanraNixUtilities/example [database file]
Public Module Program
    Public Sub Main(args As String())
        Dim path = If(args.Length > 0, args(0), "lanranix-example.db")
        ' A new file is needed each run: CreateTables and AddQaColumn both raise when their tables
        ' or column already exist.
        If IO.File.Exists(path) Then IO.File.Delete(path)
        ' With pooling off, disposing the connection closes the file.
        Using conn As New SqliteConnection("Data Source=" & path & ";Pooling=False")
            conn.Open()
            CreateTables(conn)
            AddSampleRows(conn)

            ' This must run before InsertNewProductKeys, which raises until the IsAvailableQA
            ' column has been added; the sample key already present reads "No".
            Execute(conn, QueryBuilder.AddQaColumn())
            Console.WriteLine("1. IsAvailableQA of the existing key: " & Scalar(conn, "SELECT IsAvailableQA FROM SoftwareProductKey;"))

            Execute(conn, QueryBuilder.InsertNewProductKeys())
            Console.WriteLine("2. Product keys: " & Scalar(conn, "SELECT COUNT(*) FROM SoftwareProductKey;"))

            ' Probe, not Scalar, because the version column does not exist yet and the query
            ' raises a SqliteException.
            Console.WriteLine("3. TitleVersion before: " & Probe(conn, QueryBuilder.IsExistedVersion()))
            Execute(conn, QueryBuilder.CreateTitleVersionInSetting())
            Console.WriteLine("   TitleVersion after: " & Scalar(conn, QueryBuilder.GetTitleVersion()))

            Execute(conn, QueryBuilder.RemoveDirectStateFiling())
            ' Only Delaware slots drop to 0, so 1099-MISC (DE, PA) should read 0, 1 and W-2 (NY,
            ' DE) 1, 0.
            Console.WriteLine("4. 1099-MISC state filing (DE, PA): " & Scalar(conn, "SELECT IsStateFiling1 || ', ' || IsStateFiling2 FROM IrsFormData1099Misc;") &
                              "; W-2 state filing (NY, DE): " & Scalar(conn, "SELECT IsStateFiling1 || ', ' || IsStateFiling2 FROM IrsFormDataW2;"))

            Execute(conn, QueryBuilder.UpdateEfile4Biz())
            ' The sample row holds the old store-k.portal.example website, so the script rewrites
            ' it.
            Console.WriteLine("5. Preparer PartnerWebsite: " & Scalar(conn, "SELECT PartnerWebsite FROM Preparer;"))

            Console.WriteLine("6. OptionToEfile before: " & Probe(conn, QueryBuilder.IsExistedOptionToEfile()))
            Execute(conn, QueryBuilder.CreateOptionToEfilePreparer())
            ' Once the column exists Scalar is enough; the sample row reads NotNow.
            Console.WriteLine("   OptionToEfile after: " & Scalar(conn, QueryBuilder.IsExistedOptionToEfile()))

            Console.WriteLine("7. Deadlines before: " & Probe(conn, QueryBuilder.CheckDeadlineTable()))
            Execute(conn, QueryBuilder.FillUpDeadLines())
            Console.WriteLine("   Deadlines after: " & Scalar(conn, "SELECT COUNT(*) FROM FilingDeadlines;") & " rows")

            Console.WriteLine("8. TopDomainList before: " & Probe(conn, QueryBuilder.ChecktopDomainTable()))
            Execute(conn, QueryBuilder.CreateTopDomainListTable())
            ' The new table is empty, so this reports "no rows".
            Console.WriteLine("   TopDomainList after: " & Probe(conn, QueryBuilder.ChecktopDomainTable()))
        End Using
        ' Runs after the Using block, once the file is closed.
        Console.WriteLine("Database written to " & IO.Path.GetFullPath(path))
    End Sub

    ' Runs a probe query: what its first row holds, "no rows", or the SQLite error it raised.
    Private Function Probe(conn As SqliteConnection, sql As String) As String
        Try
            Using cmd = conn.CreateCommand()
                cmd.CommandText = sql
                Using reader = cmd.ExecuteReader()
                    If Not reader.Read() Then Return "no rows"
                    ' A NULL column prints empty, since DBNull converts to an empty string.
                    Return String.Join(", ", Enumerable.Range(0, reader.FieldCount).Select(Function(i) reader.GetValue(i).ToString()))
                End Using
            End Using
        Catch ex As SqliteException
            ' Only SQLite errors are caught, so the failing "before" probes print their message
            ' and the run goes on.
            Return "error: " & ex.Message
        End Try
    End Function
End Module
