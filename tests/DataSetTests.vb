Imports System.IO
Imports System.Reflection

''' <summary>
''' The typed DataSets and TableAdapters on fresh databases (created from their schema files on first open):
''' every adapter's Fill, the named queries with the arguments the forms pass, and rows written through
''' an adapter's Update and read back.
''' </summary>
<TestFixture, NonParallelizable>
Public Class DataSetTests

    ''' <summary>
    ''' Root of the temporary data folder for this fixture. The setup points the data-folder
    ''' environment variable here before any adapter runs, so every test in the fixture works on
    ''' databases created fresh in an empty folder.
    ''' </summary>
    Private _folder As String

    ''' <summary>
    ''' Runs once before the first test. The "N" format writes the GUID as 32 hex digits without
    ''' dashes, so each run gets a folder of its own. The environment variable is process-wide,
    ''' which is why the fixture is NonParallelizable: no other fixture may run while it points
    ''' here.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub UseFreshDataFolder()
        _folder = Path.Combine(Path.GetTempPath(), "salonpilot_ds_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(_folder)
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", _folder)
    End Sub

    ''' <summary>
    ''' The variable is cleared before the folder is deleted, so nothing later in the process
    ''' resolves its databases in a folder that no longer exists. Any error from the recursive
    ''' delete is swallowed, so the teardown itself can never fail the fixture.
    ''' </summary>
    <OneTimeTearDown>
    Public Sub RemoveDataFolder()
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", Nothing)
        Try
            Directory.Delete(_folder, True)
        Catch
        End Try
    End Sub

    <Test>
    Public Sub EveryAdapterFillsItsTable()
        ' The system skr table holds several charts of accounts with the same account numbers; the program
        ' fills it only per chart (FillByAccountFrameAndChosen, below). bool_lu is only created by the forms.
        Dim skip As String() = {"sms_pro_systemDataSetTableAdapters.skrTableAdapter", "sms_pro_systemDataSetTableAdapters.bool_luTableAdapter"}
        ' Holds one "type name: message" entry per adapter whose Fill threw. Every adapter is
        ' tried, so one run reports all broken queries, not only the first one.
        Dim failures As New List(Of String)
        ' Counts the adapters whose Fill ran without an exception. It is checked against 100 at
        ' the end, so a filter that matched nothing fails the test instead of passing with an
        ' empty failure list.
        Dim count As Integer = 0
        ' Every type in the assembly that defines CTableAdapterBase is scanned. Abstract types are
        ' skipped, as are types whose name does not end in "TableAdapter" and types in the global
        ' namespace.
        For Each t As Type In GetType(CTableAdapterBase(Of DataTable)).Assembly.GetTypes()
            If t.IsAbstract OrElse Not t.Name.EndsWith("TableAdapter") OrElse t.Namespace Is Nothing Then Continue For
            ' The skip list is matched on the end of the full name, so it holds "namespace.type"
            ' suffixes rather than whole assembly-qualified names.
            If skip.Any(Function(s) t.FullName.EndsWith(s)) Then Continue For
            ' Only the first public method named Fill is used. An adapter without one is skipped
            ' and is not counted.
            Dim fill As MethodInfo = t.GetMethods().FirstOrDefault(Function(m) m.Name = "Fill")
            If fill Is Nothing Then Continue For
            ' Activator.CreateInstance needs a public parameterless constructor; an adapter
            ' without one throws here and fails the whole test, not only its own entry.
            Dim adapter As Object = Activator.CreateInstance(t)
            ' Fill(table) or, on the statistics adapters, Fill(table, from, until, cash account).
            Dim args As Object() = fill.GetParameters().Select(Function(p) If(GetType(DataTable).IsAssignableFrom(p.ParameterType), Activator.CreateInstance(p.ParameterType),
                                                                              If(p.ParameterType Is GetType(Date?), CObj(New Date?(Date.Today)), CObj(New Integer?(1))))).ToArray()
            ' A parameter that is neither a DataTable nor a Date? receives an Integer? of 1, so
            ' the statistics adapters query cash account 1 from today to today. MethodInfo.Invoke
            ' wraps an exception thrown inside Fill in a TargetInvocationException. Its
            ' InnerException therefore carries the database error. An argument mismatch in the
            ' reflection call itself is not wrapped, so it propagates and fails the test at once.
            Try
                fill.Invoke(adapter, args)
                count += 1
            Catch ex As TargetInvocationException
                failures.Add(t.FullName & ": " & ex.InnerException.Message)
            End Try
        Next
        ' The failure list is asserted first, so a failing run prints every adapter name with its
        ' error message.
        Assert.That(failures, Iz.Empty)
        ' Requiring more than 100 filled adapters guards against the discovery loop silently
        ' skipping almost everything.
        Assert.That(count, Iz.GreaterThan(100))
    End Sub

    ''' <summary>
    ''' Each named query is called with arguments of the types the forms pass. Most calls only have
    ''' to run without throwing. A few also assert a row count that is certain on a fresh database.
    ''' </summary>
    <Test>
    Public Sub NamedQueriesRunWithTheArgumentsTheFormsPass()
        Dim today As Date = Date.Today
        Dim art As New sms_pro_artikelDataSet()
        ' "%" is passed in every pattern argument. The method returns the number of rows filled,
        ' so the check for zero or more only proves that the query executed.
        Assert.That(New sms_pro_artikelDataSetTableAdapters.artikelTableAdapter().FindArticleWithWildcards(art.artikel, "%a%", "%", "%", "%"), Iz.GreaterThanOrEqualTo(0))
        Dim bestellung As New sms_pro_artikelDataSetTableAdapters.bestellungTableAdapter()
        bestellung.FillByDeliveryDateNull(art.bestellung)
        bestellung.FillByOrderDateNull(art.bestellung)
        ' Call New is needed in VB to run a method on a freshly created instance as a statement.
        ' That adapter is discarded after its single query.
        Call New sms_pro_artikelDataSetTableAdapters.inventurTableAdapter().FillByState(art.inventur, False)
        ' ID 0 is passed here and for the delivery positions below. Only the query's execution is
        ' checked, not what it returns.
        Call New sms_pro_artikelDataSetTableAdapters.inventur_positionTableAdapter().FillByInventoryID(art.inventur_position, 0)
        Call New sms_pro_artikelDataSetTableAdapters.lieferungTableAdapter().FillByDeliveryOKFlag(art.lieferung, True)
        Call New sms_pro_artikelDataSetTableAdapters.lieferung_positionTableAdapter().FillByDelivery(art.lieferung_position, 0)
        Call New sms_pro_artikelDataSetTableAdapters.warengruppe_luTableAdapter().FillOrderd(art.warengruppe_lu)

        Dim coupon As New sms_pro_couponDataSet()
        ' A fresh database has no coupons, so a one-year span ending today must fill zero rows.
        Assert.That(New sms_pro_couponDataSetTableAdapters.couponTableAdapter().FillByTimespan(coupon.coupon, today.AddYears(-1), today), Iz.EqualTo(0))

        Dim credit As New sms_pro_creditDataSet()
        ' FillBySingleDate takes the date as a string. CStr formats today's date in the current
        ' culture's short date, followed by register 1.
        Call New sms_pro_creditDataSetTableAdapters.ausgabeTableAdapter().FillBySingleDate(credit.ausgabe, CStr(today), 1)
        Call New sms_pro_creditDataSetTableAdapters.ea_transit_kontoTableAdapter().FillByInterval(credit.ea_transit_konto, today.AddDays(-7), today)
        Dim abschluss As New sms_pro_creditDataSetTableAdapters.kassenabschlussTableAdapter()
        ' The cash closings are queried by single date and by a seven-day span, both for register
        ' 1.
        abschluss.FillByDate(credit.kassenabschluss, today, 1)
        abschluss.FillByTimespan(credit.kassenabschluss, today.AddDays(-7), today, 1)
        Dim kassenbon As New sms_pro_creditDataSetTableAdapters.kassenbonTableAdapter()
        ' This FillByDate takes a nullable Date, unlike the kassenabschluss overload above.
        kassenbon.FillByDate(credit.kassenbon, New Date?(today))
        kassenbon.FillByTimespan(credit.kassenbon, today.AddDays(-7), today)

        ' The second credit DataSet has its own skr adapter. The system skr adapter that the first
        ' test skips is covered by these per-chart queries and by the one on the system DataSet
        ' below.
        Dim credit1 As New sms_pro_creditDataSet1()
        Call New sms_pro_creditDataSet1TableAdapters.CostElementDefinitionsTableAdapter().FillByAll(credit1.CostElementDefinitions)
        Dim skr1 As New sms_pro_creditDataSet1TableAdapters.skrTableAdapter()
        skr1.FillByAccountFrame(credit1.skr, "SKR03")
        ' The same chart is queried once more with the "chosen" flag False; the system DataSet
        ' below passes True.
        skr1.FillByAccountFrameAndChosen(credit1.skr, "SKR03", False)

        Dim cust As New sms_pro_customerDataSet()
        Call New sms_pro_customerDataSetTableAdapters.behandlungTableAdapter().FillSorted(cust.behandlung)
        Call New sms_pro_customerDataSetTableAdapters.behandlung_artikelTableAdapter().FillByBesuch(cust.behandlung_artikel, 1)
        Call New sms_pro_customerDataSetTableAdapters.filter_detailsTableAdapter().FillByFilterID(cust.filter_details, 1)
        Call New sms_pro_customerDataSetTableAdapters.kosmetik_behandlungTableAdapter().FillByIdSorted(cust.kosmetik_behandlung, 1)
        Call New sms_pro_customerDataSetTableAdapters.rezeptur_farbeTableAdapter().FillByIdSorted(cust.rezeptur_farbe, 1)
        Call New sms_pro_customerDataSetTableAdapters.rezeptur_welleTableAdapter().FillByIdSorted(cust.rezeptur_welle, 1)

        Dim empl As New sms_pro_employeeDataSet()
        Call New sms_pro_employeeDataSetTableAdapters.arbeitstagTableAdapter().FillByEmployee(empl.arbeitstag, 1)
        Dim fehlzeit As New sms_pro_employeeDataSetTableAdapters.fehlzeit_mitarbeiterTableAdapter()
        ' FehlzeitenJahr is a scalar query: it takes the year and the employee, needs no table,
        ' and its result is ignored here.
        fehlzeit.FehlzeitenJahr(today.Year, 1)
        fehlzeit.FillBy(empl.fehlzeit_mitarbeiter, today.Year, 1)
        Dim mitarbeiter As New sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter()
        mitarbeiter.FillByActivity(empl.mitarbeiter, 0)
        ' The ID parameter is typed Object, hence CObj; the same applies to the type and group
        ' arguments of the service and planservice queries.
        mitarbeiter.FillByActivityAndID(empl.mitarbeiter, 0, CObj(1))
        Call New sms_pro_employeeDataSetTableAdapters.provisionTableAdapter().FillByEmployee(empl.provision, 1)
        Call New sms_pro_employeeDataSetTableAdapters.time_recordingTableAdapter().FillByTimeSpan(empl.time_recording, today.AddDays(-7), today)
        ' The span covers the first to the last day of the current year for employee 1.
        Call New sms_pro_employeeDataSetTableAdapters.urlaubTableAdapter().FillBy(empl.urlaub, New Date(today.Year, 1, 1), New Date(today.Year, 12, 31), 1)

        Dim prot As New sms_pro_protocolDataSet()
        ' A fresh protocol table is expected to have no entries dated within the last seven days.
        Assert.That(New sms_pro_protocolDataSetTableAdapters.protocolTableAdapter().FillByDateInterval(prot.protocol, today.AddDays(-7), today), Iz.EqualTo(0))

        Dim serv As New sms_pro_serviceDataSet()
        Dim dienstleistung As New sms_pro_serviceDataSetTableAdapters.dienstleistungTableAdapter()
        dienstleistung.FindByWildcard(serv.dienstleistung, "%", "%", "%", CObj(1))
        dienstleistung.FindByWildcard2(serv.dienstleistung, "%", "%", "%")
        dienstleistung.SucheDienstleistungstyp(serv.dienstleistung, CObj(0))
        Call New sms_pro_serviceDataSetTableAdapters.dienstleistung_typ_luTableAdapter().FillSorted(serv.dienstleistung_typ_lu)

        Dim sys As New sms_pro_systemDataSet()
        ' The country code is passed as the string "049", in the form the forms pass it.
        Call New sms_pro_systemDataSetTableAdapters.bundesland_luTableAdapter().FillByCountry(sys.bundesland_lu, "049")
        Call New sms_pro_systemDataSetTableAdapters.mwst_satzTableAdapter().FillByAccountFrame(sys.mwst_satz, "SKR03")
        Call New sms_pro_systemDataSetTableAdapters.skrTableAdapter().FillByAccountFrameAndChosen(sys.skr, "SKR03", True)

        Dim termin As New sms_pro_terminDataSet()
        Dim aufgaben As New sms_pro_terminDataSetTableAdapters.aufgabenTableAdapter()
        ' The end of the day is one second before the next midnight, i.e. 23:59:59 today. It is
        ' formatted with the current culture, because these task queries take their bounds as
        ' strings.
        Dim endOfDay As String = today.AddDays(1).AddSeconds(-1).ToString()
        aufgaben.FillByDate(termin.aufgaben, today.ToString(), endOfDay)
        ' The same end-of-day string fills both date arguments, with the flag set to False.
        aufgaben.FillByDateBefore(termin.aufgaben, endOfDay, False, endOfDay)
        aufgaben.FillByDateBeforeAll(termin.aufgaben, endOfDay, endOfDay)
        Call New sms_pro_terminDataSetTableAdapters.planservice_luTableAdapter().FillByTargetGroup(termin.planservice_lu, CObj(1))
    End Sub

    <Test>
    Public Sub RowChangedThroughUpdateIsReadBackChanged()
        ' Insert, rename and delete go through the adapter's Update. Each step is checked on a
        ' newly filled DataSet, so the results come from the database and not from rows cached in
        ' memory.
        Dim ds As New sms_pro_artikelDataSet()
        Dim adapter As New sms_pro_artikelDataSetTableAdapters.herstellerTableAdapter()
        adapter.Fill(ds.hersteller)
        ' The count before the insert is the baseline, so the test does not depend on rows that
        ' other tests in this fixture left in the shared database.
        Dim before As Integer = ds.hersteller.Count
        ' Only the name column is set; every other column is left to its default.
        Dim row As DataRow = ds.hersteller.NewRow()
        row("herstellername") = "Haarwerk"
        ds.hersteller.Rows.Add(row)
        ' Update returns the number of rows written: exactly 1 for the single added row.
        Assert.That(adapter.Update(ds.hersteller), Iz.EqualTo(1))

        ' A separate DataSet reads the row back with its stored key, so the rename below is an
        ' UPDATE of the stored row and not a second insert.
        Dim again As New sms_pro_artikelDataSet()
        adapter.Fill(again.hersteller)
        ' Single throws on zero or on several matches, so a duplicate name would also fail the
        ' test here.
        Dim stored As DataRow = again.hersteller.Select("herstellername = 'Haarwerk'").Single()
        stored("herstellername") = "Haarwerk Nord"
        ' Only the modified row is sent, so Update again reports 1.
        Assert.That(adapter.Update(again.hersteller), Iz.EqualTo(1))

        Dim third As New sms_pro_artikelDataSet()
        ' A new adapter instance does the read, so the result does not rest on any state of the
        ' adapter that wrote the rows.
        Call New sms_pro_artikelDataSetTableAdapters.herstellerTableAdapter().Fill(third.hersteller)
        ' One insert followed by one rename leaves exactly one extra row; for example a baseline
        ' of 3 gives 4.
        Assert.That(third.hersteller.Count, Iz.EqualTo(before + 1))
        Assert.That(third.hersteller.Select("herstellername = 'Haarwerk Nord'").Length, Iz.EqualTo(1))
        Assert.That(third.hersteller.Select("herstellername = 'Haarwerk'").Length, Iz.EqualTo(0))

        ' Delete only marks the row as deleted. The Update that follows sends the DELETE, and the
        ' refill then brings the count back to the baseline.
        third.hersteller.Select("herstellername = 'Haarwerk Nord'").Single().Delete()
        adapter.Update(third.hersteller)
        ' The typed adapter clears the table before filling by default, so the count reflects the
        ' database alone.
        adapter.Fill(third.hersteller)
        Assert.That(third.hersteller.Count, Iz.EqualTo(before))
    End Sub

    <Test>
    Public Sub ReceiptsOfTheDayOnlyAndClearBeforeFill()
        ' Three receipts are stored: 09:30 and 18:00 on the chosen day, and 08:00 on the next day.
        Dim ds As New sms_pro_creditDataSet()
        Dim adapter As New sms_pro_creditDataSetTableAdapters.kassenbonTableAdapter()
        Dim day As New Date(2024, 5, 17)
        For Each d As Date In {day.AddHours(9.5), day.AddHours(18), day.AddDays(1).AddHours(8)}
            Dim row As DataRow = ds.kassenbon.NewRow()
            row("kassen_id") = 1
            ' Each receipt number is "T" plus the day and hour ("ddHH"). The three times differ in
            ' day or hour, so the numbers stay distinct; for example 09:30 gives the hour part
            ' "09".
            row("belegnummer") = "T" & d.ToString("ddHH")
            row("datum") = d
            row("summe") = 10D
            ds.kassenbon.Rows.Add(row)
        Next
        ' One Update inserts all three added rows.
        adapter.Update(ds.kassenbon)

        Dim read As New sms_pro_creditDataSet()
        ' FillByDate returns only the two receipts of that day. The 08:00 receipt of the next
        ' morning is outside the day, so the result is 2 and not 3.
        Assert.That(adapter.FillByDate(read.kassenbon, New Date?(day)), Iz.EqualTo(2))
        Assert.That(read.kassenbon.Count, Iz.EqualTo(2))
        ' A span of two days starting at the day's midnight takes in all three receipts. The table
        ' holds 3 afterwards, so the earlier two were replaced and not added to.
        Assert.That(adapter.FillByTimespan(read.kassenbon, day, day.AddDays(2)), Iz.EqualTo(3))
        Assert.That(read.kassenbon.Count, Iz.EqualTo(3))

        ' With clearing switched off, every later fill adds to or merges into the rows already in
        ' the table.
        adapter.ClearBeforeFill = False
        ' The next-day receipt is already present from the span query, so filling it again leaves
        ' the count at 3 instead of 4.
        adapter.FillByDate(read.kassenbon, New Date?(day.AddDays(1)))
        Assert.That(read.kassenbon.Count, Iz.EqualTo(3), "the primary key merges the rows filled again")
        ' The table is emptied so that the two fills below accumulate: 2 receipts of the day plus
        ' 1 of the next day gives 3.
        read.kassenbon.Clear()
        adapter.FillByDate(read.kassenbon, New Date?(day))
        adapter.FillByDate(read.kassenbon, New Date?(day.AddDays(1)))
        Assert.That(read.kassenbon.Count, Iz.EqualTo(3))
    End Sub

    <Test>
    Public Sub AbsencesByYearAndEmployee()
        ' Four absences are stored: employee 7 has two in the first year (2.0 and 1.5 days) and
        ' one in the next year (3.0 days); employee 8 has one in the first year (4.0 days).
        Dim ds As New sms_pro_employeeDataSet()
        Dim adapter As New sms_pro_employeeDataSetTableAdapters.fehlzeit_mitarbeiterTableAdapter()
        For Each entry As Object() In {New Object() {7, New Date(2023, 2, 6), 2.0}, New Object() {7, New Date(2023, 11, 20), 1.5},
                                       New Object() {7, New Date(2024, 1, 8), 3.0}, New Object() {8, New Date(2023, 3, 1), 4.0}}
            ' Each absence ends one day after it starts. The day count comes from the entry's
            ' third value, not from the two dates.
            Dim row As DataRow = ds.fehlzeit_mitarbeiter.NewRow()
            row("mitarbeiter_id") = entry(0)
            row("abwesend_von") = entry(1)
            row("abwesend_bis") = CDate(entry(1)).AddDays(1)
            row("tage_abwesend") = entry(2)
            ds.fehlzeit_mitarbeiter.Rows.Add(row)
        Next
        ' All four rows are inserted by one Update.
        adapter.Update(ds.fehlzeit_mitarbeiter)

        Dim read As New sms_pro_employeeDataSet()
        ' Only employee 7's two absences of the first year match the year and the employee.
        Assert.That(adapter.FillBy(read.fehlzeit_mitarbeiter, 2023, 7), Iz.EqualTo(2))
        ' The scalar sums the day counts of the same selection: 2.0 + 1.5 = 3.5. Employee 7's 3.0
        ' from the other year and employee 8's 4.0 are left out.
        Assert.That(CDbl(adapter.FehlzeitenJahr(2023, 7)), Iz.EqualTo(3.5))
        ' Employee 8's only absence lies in the first year, so the second year gives 0 rows.
        Assert.That(adapter.FillBy(read.fehlzeit_mitarbeiter, 2024, 8), Iz.EqualTo(0))
    End Sub

    <Test>
    Public Sub ActiveEmployeesPlusTheOneAssigned()
        ' Two employees are stored, one with status 0 and one with status 1. The queries then
        ' receive status 0, as the forms pass it.
        Dim ds As New sms_pro_employeeDataSet()
        Dim adapter As New sms_pro_employeeDataSetTableAdapters.mitarbeiterTableAdapter()
        For Each person As Object() In {New Object() {"Lena", "Aktiv", 0}, New Object() {"Tom", "Ausgeschieden", 1}}
            Dim row As DataRow = ds.mitarbeiter.NewRow()
            row("vorname") = person(0)
            row("nachname") = person(1)
            ' The status is stored as a Byte.
            row("mitarbeiter_status") = CByte(person(2))
            ds.mitarbeiter.Rows.Add(row)
        Next
        adapter.Update(ds.mitarbeiter)
        ' The refill after Update reads the database-assigned id, which the added row does not
        ' carry locally.
        adapter.Fill(ds.mitarbeiter)
        Dim gone As Integer = CInt(ds.mitarbeiter.Select("nachname = 'Ausgeschieden'").Single()("id"))

        Dim read As New sms_pro_employeeDataSet()
        ' Filtering by status 0 leaves out the employee with status 1.
        adapter.FillByActivity(read.mitarbeiter, 0)
        Assert.That(read.mitarbeiter.Select("nachname = 'Ausgeschieden'"), Iz.Empty)
        ' With the departed employee's id added, the query returns the status-0 employee and that
        ' one employee, so each name appears once.
        adapter.FillByActivityAndID(read.mitarbeiter, 0, CObj(gone))
        Assert.That(read.mitarbeiter.Select("nachname = 'Ausgeschieden'").Length, Iz.EqualTo(1))
        Assert.That(read.mitarbeiter.Select("nachname = 'Aktiv'").Length, Iz.EqualTo(1))
    End Sub
End Class
