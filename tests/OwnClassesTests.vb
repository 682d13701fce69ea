Imports System.IO

''' <summary>
''' The fixture changes a process-wide environment variable and the shared CDatabaseManager.this, so
''' it must not run beside other fixtures.
''' </summary>
<TestFixture, NonParallelizable>
Public Class OwnClassesTests

    Private _folder As String

    ' CWorkTimeData opens its session to the databases when the class is first used.
    <OneTimeSetUp>
    Public Sub CreateDatabases()
        ' A fresh GUID per run keeps this folder apart from the folders of earlier runs.
        _folder = Path.Combine(Path.GetTempPath(), "salonpilot_own_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(_folder)
        ' The variable is set before the shared manager is cleared and initialised, so Init runs
        ' with this folder in place.
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", _folder)
        CDatabaseManager.this = Nothing
        CDatabaseManager.Create().Init("", "")
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveFolder()
        CDatabaseManager.this = Nothing
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", Nothing)
        Try
            Directory.Delete(_folder, True)
        Catch
        End Try
    End Sub

    <Test>
    Public Sub BarCodeCompletesAndCorrectsTheEan13CheckDigit()
        ' Weights 1 and 3 alternate over the twelve digits, giving a sum of 89, and (10 - 89 mod
        ' 10) mod 10 = 1 becomes the thirteenth digit; for 409900700123 the sum is 61, which gives
        ' 9.
        Assert.AreEqual("4006381333931", New CBarCode("400638133393").FullNumber)
        ' A wrong last digit still counts as a barcode; the correct digit and the corrected EAN
        ' come from the first twelve digits.
        Dim wrong As New CBarCode("4006381333932")
        Assert.IsTrue(wrong.IsBarcode)
        Assert.AreEqual("1", wrong.GetCorrectCheckSum())
        Assert.AreEqual("4006381333931", wrong.EAN)
        Assert.AreEqual("4099007001239", New CBarCode("409900700123").generateEAN13())
    End Sub

    <Test>
    Public Sub BarCodeRejectsWhatIsNoEan()
        ' With a letter in it the input is no barcode: FullNumber keeps it unchanged and the font
        ' text stays empty.
        Dim bc As New CBarCode("12345A789012")
        Assert.IsFalse(bc.IsBarcode)
        Assert.AreEqual("12345A789012", bc.FullNumber)
        Assert.AreEqual("", bc.Code)
        Assert.IsFalse(New CBarCode("1234567").IsBarcode)
    End Sub

    <Test>
    Public Sub BarCodeEan13FontTextFollowsTheParityOfTheFirstDigit()
        ' First digit 4: parity ABAABB for digits 2 to 7.
        Assert.AreEqual("4AKGDSL*dddjdb+", New CBarCode("4006381333931").Code)
    End Sub

    ''' <summary>
    ''' Symbol values appear as characters: 12, 34, 82 and 33 as ChrW(value + 32) (",", "B", "r",
    ''' "A"), and start and stop as ChrW(value + 100).
    ''' </summary>
    <Test>
    Public Sub BarCodeCode128UsesSetCForEvenDigitsWithCheckSymbol()
        ' Start C (105), 12, 34; check (105 + 12 + 2 * 34) mod 103 = 82; stop (106).
        Assert.AreEqual(ChrW(205) & ",Br" & ChrW(206), New CBarCode("1234").GetCode128())
        ' Start B (104), "A" (33); check (104 + 33) mod 103 = 34.
        Assert.AreEqual(ChrW(204) & "AB" & ChrW(206), New CBarCode("A").GetCode128())
    End Sub

    <Test>
    Public Sub ScannerReturnsTheCodeOnEnterOnly()
        ' Key presses are buffered and Shift adds nothing; only Enter returns the buffer and
        ' empties it, so a second Enter gives "".
        Dim scan As New CScan
        Assert.AreEqual("", scan.GetCode(Keys.D4))
        Assert.AreEqual("", scan.GetCode(Keys.NumPad2))
        Assert.AreEqual("", scan.GetCode(Keys.A))
        Assert.AreEqual("", scan.GetCode(Keys.Shift))
        Assert.AreEqual("42A", scan.GetCode(Keys.Enter))
        Assert.AreEqual("", scan.GetCode(Keys.Enter))
        scan.GetCode(Keys.D1)
        ' Init discards the pending "1".
        scan.Init()
        Assert.AreEqual("", scan.GetCode(Keys.Enter))
    End Sub

    <Test>
    Public Sub IniFileWritesAndReadsKeysBySection()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "own_" & Guid.NewGuid().ToString("N") & ".ini")
        Try
            Dim ini As New CIniFile(path, True)
            ini.AddKey("fav1", "Shampoo;4006381333931;", "quickbuttons", False, Nothing)
            ini.AddKey("fav2", "Gel;;", "quickbuttons", False, Nothing)
            ini.AddKey("ComPort", "COM1", "Port", False, Nothing)
            ' Re-adding fav1 replaces its value in place: the section keeps two keys, with fav1
            ' still first.
            ini.AddKey("fav1", "Spülung;;", "quickbuttons", False, Nothing)
            ini.Save(path)

            Dim read As New CIniFile(path, False)
            Dim keys As ArrayList = read.GetKeys("quickbuttons")
            Assert.AreEqual(2, keys.Count)
            Assert.AreEqual("fav1", CType(keys(0), Key).Name)
            Assert.AreEqual("Spülung;;", CType(keys(0), Key).Value)
            Assert.AreEqual("COM1", CType(read.GetKeys("Port")(0), Key).Value)

            read.DeleteSection("quickbuttons")
            read.Save(path)
            Assert.AreEqual(0, New CIniFile(path, False).GetKeys("quickbuttons").Count)
            ' "port" finds the section that was written as "Port", and deleting one section leaves
            ' the others in place.
            Assert.AreEqual(1, New CIniFile(path, False).GetKeys("port").Count)
        Finally
            File.Delete(path)
        End Try
    End Sub

    <Test>
    Public Sub CornersKeepOneRadiusOrEachTheirOwn()
        Dim one As New CornersProperty(8S)
        Assert.AreEqual(8, one.All)
        one.IncRadius(2S)
        Assert.AreEqual(10, one.All)
        Assert.AreEqual(10, one.UpperLeft)
        Dim mixed As New CornersProperty(0S, 0S, 8S, 8S)
        ' All is -1 once the corners differ; DecRadius(5) stops the zero corners at 0 instead of
        ' going negative, and brings the corners at 8 down to 3.
        Assert.AreEqual(-1, mixed.All)
        mixed.DecRadius(5S)
        Assert.AreEqual(0, mixed.LowerLeft)
        Assert.AreEqual(3, mixed.UpperRight)
    End Sub

    <Test>
    Public Sub WeekRunsFromMondayToSunday()
        ' A Wednesday's week, number 10, runs from the Monday two days before to the Sunday four
        ' days after.
        Dim week As New CMyWeek(#3/5/2025#)
        Assert.AreEqual(10, week.number)
        Assert.AreEqual(#3/3/2025#, week.monday)
        Assert.AreEqual(#3/9/2025#, week.sunday)
    End Sub

    <Test>
    Public Sub WorkdayHoursAreSpanLessPause()
        ' 9:00 to 18:00 is 9 hours, and taking off the 1-hour pause gives 8; with no times set the
        ' result is 0.
        Dim wt As New CWorkTimeData With {.from = #9:00:00 AM#, .until = #6:00:00 PM#, .pauseFrom = #12:00:00 PM#, .pauseUntil = #1:00:00 PM#}
        Assert.AreEqual(8.0, wt.HoursPerDay(), 0.0001)
        Assert.AreEqual(0.0, New CWorkTimeData().HoursPerDay(), 0.0001)
    End Sub

End Class
