Imports System.IO
Imports System.Reflection

''' <summary>
''' The main window's module handling: a module window closed by the user is opened anew by the next
''' menu click, run on a fresh data folder through the main window's own handler.
''' </summary>
<TestFixture, NonParallelizable>
Public Class ShellJobTests

    Private Const Instance As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private _folder As String
    Private _currentDir As String

    <OneTimeSetUp>
    Public Sub CreateDatabases()
        _currentDir = Environment.CurrentDirectory
        _folder = Path.Combine(Path.GetTempPath(), "salonpilot_shell_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(_folder)
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", _folder)
        CDatabaseManager.this = Nothing
        CDatabaseManager.Create().InitConfig()
        CDatabaseManager.Create().Init("", "")
        ForgetMainWindow()
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveFolder()
        ForgetMainWindow()
        CDatabaseManager.this = Nothing
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", Nothing)
        Environment.CurrentDirectory = _currentDir
        Try
            Directory.Delete(_folder, True)
        Catch
        End Try
    End Sub

    ''' <summary>No main window, and none of the global switches its constructor registers.</summary>
    Private Shared Sub ForgetMainWindow()
        GetType(ApplicationFrame).GetField("_this", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
        For Each name As String In {"CashCheckWithPwd", "OpenDailyIncomeWithPwd", "TicketsVisible", "TicketsWithPwd", "OpenDrawerWithPwd"}
            CGlobalVariables.Remove(name)
        Next
    End Sub

    ' The customer file (Kundenkartei) closed by the user: the next click on its ribbon button opens a
    ' new window instead of showing the disposed one.
    <Test>
    Public Sub CustomerFileOpensAgainAfterClose()
        Dim frame As ApplicationFrame = Nothing
        Try
            frame = ApplicationFrame.Create()
        Catch ex As InvalidOperationException
            frame = CType(GetType(ApplicationFrame).GetField("_this", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), ApplicationFrame)
        End Try
        Dim click As MethodInfo = GetType(ApplicationFrame).GetMethod("RibBarCustomer_ItemClick", Instance)
        Dim opened As FieldInfo = GetType(ApplicationFrame).GetField("kundenVerwN", Instance)

        click.Invoke(frame, {Nothing, Nothing})
        Dim first = CType(opened.GetValue(frame), MdiKundenverwaltungNeu)
        Assert.IsNotNull(first)
        first.Close()
        Assert.IsNull(opened.GetValue(frame))

        click.Invoke(frame, {Nothing, Nothing})
        Dim second = CType(opened.GetValue(frame), MdiKundenverwaltungNeu)
        Assert.IsNotNull(second)
        Assert.AreNotSame(first, second)
        Assert.IsFalse(second.IsDisposed)
        second.Close()
    End Sub

    ' The daily takings (Tageseinnahmen): the buttons anchored in the split's lower panel stay inside it
    ' once the window is shown, so Drucken, E-Mail and OK can be clicked.
    <Test>
    Public Sub DailyIncomeButtonsStayInsideTheirPanel()
        Using dlg As New DlgDailyIncomes()
            dlg.Show()
            For Each name As String In {"OK_Button", "PrintButton", "EMailButton"}
                Dim b = CType(GetType(DlgDailyIncomes).GetProperty(name, Instance).GetValue(dlg), Control)
                Assert.IsTrue(b.Parent.ClientRectangle.Contains(b.Bounds), name & " at " & b.Bounds.ToString())
            Next
            dlg.Close()
        End Using
    End Sub

End Class
