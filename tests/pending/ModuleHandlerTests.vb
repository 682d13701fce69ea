Imports System.Reflection

<TestFixture>
Public Class ModuleHandlerTests

    Private Const Instance As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>A click on the control, as the user gives it.</summary>
    Private Shared Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared Function NewEmployeeModule(employeeId As Integer) As MdiMitarbeiter
        Dim frm As New MdiMitarbeiter()
        CType(GetType(MdiMitarbeiter).GetField("_currentEmployee", Instance).GetValue(frm), CEmployeeData).id = employeeId
        Return frm
    End Function

    Private Shared Function AddDay(t As DataTable, employee As Integer, week As KW, day As Integer, fromHour As Integer, untilHour As Integer) As DataRow
        Dim r As DataRow = t.NewRow()
        r("mitarbeiterId") = employee
        r("evenodd") = CByte(week)
        r("wochentag") = day
        r("von") = New Date(1899, 12, 30, fromHour, 0, 0)
        r("bis") = New Date(1899, 12, 30, untilHour, 0, 0)
        r("stunden") = CDbl(untilHour - fromHour)
        r("arbeitstag") = True
        t.Rows.Add(r)
        Return r
    End Function

    ' The employee module's copy-week button: the working days of the even week go onto the odd week.
    <Test>
    Public Sub CopyEvenToOddCopiesTheWorkingTimes()
        Using frm As MdiMitarbeiter = NewEmployeeModule(5)
            Dim t As DataTable = frm.sms_pro_employeeDataSet.arbeitstag
            AddDay(t, 5, KW.even, 1, 9, 17)

            Click(frm.CopyEvenToOdd)

            Dim odd() As DataRow = t.Select("mitarbeiterId=5 AND evenodd=2 AND wochentag=1")
            Assert.AreEqual(1, odd.Length)
            Assert.AreEqual(New Date(1899, 12, 30, 9, 0, 0), CDate(odd(0)("von")))
            Assert.AreEqual(8.0, CDbl(odd(0)("stunden")))
        End Using
    End Sub

    ' A day the other week already has is overwritten, not doubled; other employees stay as they are.
    <Test>
    Public Sub CopyOddToEvenOverwritesTheDayAndKeepsOtherEmployees()
        Using frm As MdiMitarbeiter = NewEmployeeModule(5)
            Dim t As DataTable = frm.sms_pro_employeeDataSet.arbeitstag
            AddDay(t, 5, KW.odd, 2, 10, 14)
            AddDay(t, 5, KW.even, 2, 8, 18)
            AddDay(t, 6, KW.odd, 2, 7, 9)

            Click(frm.CopyOddToEven)

            Dim even() As DataRow = t.Select("mitarbeiterId=5 AND evenodd=1 AND wochentag=2")
            Assert.AreEqual(1, even.Length)
            Assert.AreEqual(4.0, CDbl(even(0)("stunden")))
            Assert.AreEqual(0, t.Select("mitarbeiterId=6 AND evenodd=1").Length)
        End Using
    End Sub

    ' Without a current employee nothing is copied.
    <Test>
    Public Sub CopyWeekWithoutEmployeeDoesNothing()
        Using frm As MdiMitarbeiter = NewEmployeeModule(0)
            Dim t As DataTable = frm.sms_pro_employeeDataSet.arbeitstag
            AddDay(t, 0, KW.even, 1, 9, 17)

            Click(frm.CopyEvenToOdd)

            Assert.AreEqual(0, t.Select("evenodd=2").Length)
        End Using
    End Sub

    ' The customer file: an edit in a customer field marks the customer as changed.
    <Test>
    Public Sub EditingACustomerFieldMarksTheCustomerChanged()
        Using frm As New MdiKundenverwaltungNeu()
            Dim changed As FieldInfo = GetType(MdiKundenverwaltungNeu).GetField("_changedCustomer", Instance)
            Assert.IsFalse(CBool(changed.GetValue(frm)))

            frm.dbVorname.EditValue = "Anna"

            Assert.IsTrue(CBool(changed.GetValue(frm)))
        End Using
    End Sub

    ' While the customer is being loaded, the values shown are no edit.
    <Test>
    Public Sub LoadingACustomerIsNoEdit()
        Using frm As New MdiKundenverwaltungNeu()
            GetType(MdiKundenverwaltungNeu).GetField("loading", Instance).SetValue(frm, True)

            frm.dbVorname.EditValue = "Anna"

            Assert.IsFalse(CBool(GetType(MdiKundenverwaltungNeu).GetField("_changedCustomer", Instance).GetValue(frm)))
        End Using
    End Sub

End Class
