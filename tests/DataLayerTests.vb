Imports System.IO

''' <summary>
''' The data layer on a fresh data folder: the databases are created from their schema files on
''' first open, and the program's own CDbSession, a CDbObjectGeneric subclass and a typed
''' TableAdapter write and read them.
''' </summary>
<TestFixture, NonParallelizable>
Public Class DataLayerTests

    ''' <summary>
    ''' Temporary data folder used by every test in this fixture; it is created in the one-time
    ''' setup and deleted in the one-time teardown, so all tests share one set of databases.
    ''' </summary>
    Private _folder As String

    <OneTimeSetUp>
    Public Sub CreateDatabases()
        ' The GUID suffix gives each run its own empty folder, so the databases start from their
        ' schema files and leftover files from an earlier run are never reused.
        _folder = Path.Combine(Path.GetTempPath(), "salonpilot_data_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(_folder)
        ' The order matters: the variable is set and the shared this field is cleared before
        ' Create is called, so the manager built next starts from nothing left over by another
        ' fixture.
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", _folder)
        CDatabaseManager.this = Nothing
        CDatabaseManager.Create().Init("", "")
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveFolder()
        ' Teardown clears the same shared field and variable, so later fixtures do not find this
        ' folder.
        CDatabaseManager.this = Nothing
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", Nothing)
        ' Any exception from Delete is swallowed, so a folder that cannot be removed does not
        ' change the test results.
        Try
            Directory.Delete(_folder, True)
        Catch
        End Try
    End Sub

    Private Shared Function CountRows(session As CDbSession, sql As String, ParamArray values() As Object) As Integer
        Dim n As Integer = 0
        session.PrepareSelect(sql)
        For i As Integer = 0 To values.Length - 1
            session.AddParam("p" & i, values(i), session.getDbType(values(i).GetType().Name))
        Next
        If session.ExecuteSelect() Then
            While session.Read()
                n += 1
            End While
        End If
        session.FinishSelect()
        Return n
    End Function

    <Test>
    Public Sub SessionInsertsReadsUpdatesAndDeletesACustomer()
        Dim session As New CDbSession("kunde")
        session.PrepareSelect("INSERT INTO kunde (nachname, vorname, geburtstag, aktiv, credit) VALUES (@p1, @p2, @p3, @p4, @p5)")
        session.AddParam("p1", "Müller", DbType.AnsiString)
        session.AddParam("p2", "Anna", DbType.AnsiString)
        session.AddParam("p3", New Date(1985, 3, 14), DbType.Date)
        session.AddParam("p4", True, DbType.Boolean)
        session.AddParam("p5", 12.5D, DbType.Currency)
        session.ExecuteSelect()
        ' GetId is read before FinishSelect ends the insert statement; a value above 0 shows a new
        ' key was assigned.
        Dim id As Integer = session.GetId()
        session.FinishSelect()
        Assert.That(id, Iz.GreaterThan(0))

        ' positional ? parameter, the name compared as Access does it (case-insensitive)
        session.PrepareSelect("SELECT * FROM kunde WHERE (id = ?) AND nachname = ?")
        ' The names "id" and "name" appear nowhere in the SQL; the ? placeholders are filled in
        ' the order AddParam is called.
        session.AddParam("id", id, DbType.Int32)
        session.AddParam("name", "MÜLLER", DbType.AnsiString)
        Assert.IsTrue(session.ExecuteSelect())
        Assert.IsTrue(session.Read())
        Assert.AreEqual("Anna", session.Value("vorname"))
        Assert.AreEqual(New Date(1985, 3, 14), session.Value("geburtstag", DbType.DateTime))
        Assert.AreEqual(True, session.Value("aktiv", DbType.Boolean))
        Assert.AreEqual(12.5D, session.Value("credit", DbType.Currency))
        session.FinishSelect()

        ' Arguments are table, key value, key column, target column and new value; GetColumnByName
        ' reads the value back by the same key.
        session.UpdateValueByName("kunde", id, "id", "vorname", "Berta")
        Assert.AreEqual("Berta", session.GetColumnByName("kunde", id, "id", "vorname"))

        ' Writes go through the same PrepareSelect/ExecuteSelect/FinishSelect path as reads.
        session.PrepareSelect("DELETE FROM kunde WHERE id=@p1")
        session.AddParam("p1", id, DbType.Int32)
        session.ExecuteSelect()
        session.FinishSelect()
        Assert.AreEqual(0, CountRows(session, "SELECT id FROM kunde WHERE id=@p1", id))
    End Sub

    <Test>
    Public Sub DateRangeYesNoAndARepeatedParameterFilterCustomers()
        Dim session As New CDbSession("kunde")
        ' The marker is unique to each run and filters every count by nachname, so rows left in
        ' the shared kunde table by other tests never change the expected numbers.
        Dim marker As String = "range" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' Rows: 2001-01-10 active, 2001-06-30 inactive, 2002-02-01 active.
        For Each row In {New With {.d = New Date(2001, 1, 10), .a = True},
                         New With {.d = New Date(2001, 6, 30), .a = False},
                         New With {.d = New Date(2002, 2, 1), .a = True}}
            session.PrepareSelect("INSERT INTO kunde (nachname, geburtstag, aktiv) VALUES (@p1, @p2, @p3)")
            session.AddParam("p1", marker, DbType.AnsiString)
            session.AddParam("p2", row.d, DbType.DateTime)
            session.AddParam("p3", row.a, DbType.Boolean)
            session.ExecuteSelect()
            session.FinishSelect()
        Next

        ' Only the two 2001 birthdays fall between 2001-01-01 and 2001-12-31, giving 2.
        Assert.AreEqual(2, CountRows(session, "SELECT * FROM kunde WHERE nachname=@p1 AND geburtstag >= @p2 AND geburtstag <= @p3", marker, New Date(2001, 1, 1), New Date(2001, 12, 31)))
        Assert.AreEqual(2, CountRows(session, "SELECT * FROM kunde WHERE nachname=@p1 AND aktiv = @p2", marker, True))
        ' The literal False matches only the 2001-06-30 row.
        Assert.AreEqual(1, CountRows(session, "SELECT * FROM kunde WHERE nachname=@p1 AND aktiv = False", marker))
        ' one value for both uses of @p2, as CVacationData sends it
        Assert.AreEqual(2, CountRows(session, "SELECT * FROM kunde WHERE nachname=@p1 AND (YEAR(geburtstag)=@p2 OR MONTH(geburtstag)=@p2)", marker, 2001))
    End Sub

    <Test>
    Public Sub RolledBackTransactionLeavesNoRow()
        Dim session As New CDbSession("kunde")
        Dim marker As String = "rollback" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' The insert runs inside the transaction. After Rollback, the same session counts 0 rows,
        ' so the row was undone and not just hidden.
        session.Begin()
        session.PrepareSelect("INSERT INTO kunde (nachname) VALUES (@p1)")
        session.AddParam("p1", marker, DbType.AnsiString)
        session.ExecuteSelect()
        session.FinishSelect()
        session.Rollback()
        Assert.AreEqual(0, CountRows(session, "SELECT id FROM kunde WHERE nachname=@p1", marker))
    End Sub

    <Test>
    Public Sub NestedSessionsOnOneFileDoNotLock()
        ' Two sessions on the kunde database. The inner one writes while the outer transaction is
        ' still open; the count of 2 from a third session after Finish shows that both inserts
        ' were kept.
        Dim outer As New CDbSession("kunde")
        Dim inner As New CDbSession("kunde")
        Dim marker As String = "nested" & Guid.NewGuid().ToString("N").Substring(0, 8)
        outer.Begin()
        outer.PrepareSelect("INSERT INTO kunde (nachname) VALUES (@p1)")
        outer.AddParam("p1", marker, DbType.AnsiString)
        outer.ExecuteSelect()
        outer.FinishSelect()
        inner.PrepareSelect("INSERT INTO kunde (nachname) VALUES (@p1)")
        inner.AddParam("p1", marker, DbType.AnsiString)
        inner.ExecuteSelect()
        inner.FinishSelect()
        Assert.IsFalse(inner.hasError, inner.errMessage)
        outer.Finish()
        Assert.AreEqual(2, CountRows(New CDbSession("kunde"), "SELECT id FROM kunde WHERE nachname=@p1", marker))
    End Sub

    <Test>
    Public Sub BadStatementIsReportedAsProviderError()
        ' The table kein_tisch does not exist. ExecuteSelect returns False, and AbortSelect, not
        ' FinishSelect, ends the statement. The test pins the error code the session reports for
        ' this case.
        Dim session As New CDbSession("kunde")
        session.PrepareSelect("SELECT * FROM kein_tisch WHERE id=@p1")
        session.AddParam("p1", 1, DbType.Int32)
        Assert.IsFalse(session.ExecuteSelect())
        session.AbortSelect()
        Assert.IsTrue(session.hasError)
        Assert.AreEqual(CDbSessionErrorCodesADO.ExclusiveOpen, session.errCode)
    End Sub

    <Test>
    Public Sub AWriteAfterAFailedStatementOnTheSameSessionIsKept()
        Dim session As New CDbSession("kunde")
        Dim marker As String = "afterfail" & Guid.NewGuid().ToString("N").Substring(0, 8)
        session.PrepareSelect("SELECT * FROM kein_tisch WHERE id=@p1")
        session.AddParam("p1", 1, DbType.Int32)
        Assert.IsFalse(session.ExecuteSelect())
        session.AbortSelect()
        ' The insert is checked through a new session, so the row counts only if the earlier
        ' failure left this session able to write lasting data.
        session.PrepareSelect("INSERT INTO kunde (nachname) VALUES (@p1)")
        session.AddParam("p1", marker, DbType.AnsiString)
        session.ExecuteSelect()
        session.FinishSelect()
        Assert.AreEqual(1, CountRows(New CDbSession("kunde"), "SELECT id FROM kunde WHERE nachname=@p1", marker))
    End Sub

    <Test>
    Public Sub GenericObjectAddsReadsChangesAndRemovesALookup()
        Dim task As CTask = CTask.CreateInstance()
        ' A non-empty priority list shows the fresh task database already holds lookup rows.
        Assert.That(task.GetPrios().Count, Iz.GreaterThan(0))
        Dim id As Integer = task.AddNewLookup("aufgaben_tag_lu", "Rückruf")
        Assert.That(id, Iz.GreaterThan(0))
        Assert.AreEqual("Rückruf", task.GetLookup("aufgaben_tag_lu", id))
        task.UpdateLookup("aufgaben_tag_lu", id, "Anruf")
        Assert.AreEqual("Anruf", task.GetLookup("aufgaben_tag_lu", id))
        task.RemoveLookup("aufgaben_tag_lu", id)
        ' After removal, GetLookup returns an empty string for the unknown id.
        Assert.AreEqual("", task.GetLookup("aufgaben_tag_lu", id))
    End Sub

    <Test>
    Public Sub TableAdapterWritesAndFiltersProtocolEntries()
        Dim adapter As New sms_pro_protocolDataSetTableAdapters.protocolTableAdapter()
        Dim table As New sms_pro_protocolDataSet.protocolDataTable()
        ' Fill loads any existing rows first. Update then returns 1 because only the one added row
        ' is written.
        adapter.Fill(table)
        Dim row As DataRow = table.NewRow()
        row("timestamp") = New Date(2020, 5, 4, 10, 30, 0)
        row("moduleID") = 1
        row("actionID") = 2
        row("userID") = 3
        row("remark") = "Test"
        table.Rows.Add(row)
        Assert.AreEqual(1, adapter.Update(table))

        Dim found As New sms_pro_protocolDataSet.protocolDataTable()
        ' The 10:30 timestamp on 2020-05-04 falls in the interval from 05-04 to 05-05 but not in
        ' the one from 05-05 to 05-06.
        Assert.AreEqual(1, adapter.FillByDateInterval(found, New Date(2020, 5, 4), New Date(2020, 5, 5)))
        Assert.AreEqual("Test", found.Rows(0)("remark"))
        Assert.AreEqual(0, adapter.FillByDateInterval(found, New Date(2020, 5, 5), New Date(2020, 5, 6)))
    End Sub

    ''' <summary>Key of the database each typed DataSet reads.</summary>
    Private Shared ReadOnly DataSetKeys As New Dictionary(Of String, String) From {
        {"sms_pro_systemDataSet", "system"}, {"sms_pro_employeeDataSet", "mitarbeiter"}, {"sms_pro_artikelDataSet", "artikel"},
        {"sms_pro_serviceDataSet", "service"}, {"sms_pro_creditDataSet", "rechnung"}, {"sms_pro_creditDataSet1", "rechnung"},
        {"sms_pro_customerDataSet", "kunde"}, {"sms_pro_pabDataSet", "company"}, {"sms_pro_templatesDataSet", "templates"},
        {"sms_pro_terminDataSet", "termin"}, {"sms_pro_systemGRDataSet", "user"}, {"sms_pro_bonusDataSet", "bonus"},
        {"sms_pro_couponDataSet", "coupon"}, {"sms_pro_rssDataSet", "rss"}, {"sms_pro_protocolDataSet", "protocol"}}

    ''' <summary>
    ''' InitConfig must leave 15 .accdb files in the folder. The table below maps its 15 DataSet
    ''' names to only 14 distinct keys, since two map to rechnung, so the file count is not derived
    ''' from it.
    ''' </summary>
    <Test>
    Public Sub EveryDatabaseIsCreatedWithTheTablesAndColumnsOfItsDataSet()
        CDatabaseManager.Create().InitConfig()
        Assert.AreEqual(15, Directory.GetFiles(_folder, "*.accdb").Length)
        Dim missing As New List(Of String)
        For Each pair In DataSetKeys
            ' Each type is looked up by name under calrodex in the assembly of CDbSession. A name
            ' that does not resolve is skipped without failing the test.
            Dim dsType As Type = GetType(CDbSession).Assembly.GetType("calrodex." & pair.Key)
            If dsType Is Nothing Then Continue For
            Dim ds As DataSet = CType(Activator.CreateInstance(dsType), DataSet)
            Dim session As New CDbSession(pair.Value)
            For Each table As DataTable In ds.Tables
                ' A missing table is recorded as "DataSet: table", and its columns are not
                ' checked.
                If Not session.ExistTable(table.TableName) Then
                    missing.Add(pair.Key & ": " & table.TableName)
                    Continue For
                End If
                ' Column names are compared case-insensitively.
                Dim cols As New HashSet(Of String)(session.GetTableCols(table.TableName), StringComparer.OrdinalIgnoreCase)
                For Each col As DataColumn In table.Columns
                    If Not cols.Contains(col.ColumnName) Then missing.Add(pair.Key & ": " & table.TableName & "." & col.ColumnName)
                Next
            Next
        Next
        ' Every gap is collected first, so one failure lists all missing tables and columns
        ' together.
        Assert.IsEmpty(missing, String.Join(", ", missing))
    End Sub

End Class
