' Shows employee attendance records for a chosen date range in a grid, as one statistics module
' that a host drives through IStatisticModule. The host sets DateFrom and DateUntil, then calls
' FillData or TimespanChanged to reload time_recording rows for that range and refresh the grid.
' Register docks the control onto a host panel. PDF and Excel export are handed to the parent
' MdiStatisticsMain form, so the control must sit inside that form before exporting or mailing.
' Mail exports a PDF first and only opens the mail dialog if the file then exists.
Imports DevExpress.XtraPrinting
Imports System.IO

Public Class ModStatAttendence
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IStatisticModule

#Region "Properties - Implementation of Interface"

    '- Datum Von
    '- Datum Bis
    '- Module Name
    '- Employee Name
    '- List of Employees
    '- Variable for Client Account???
    '- Period (Time Range which employees can choose)

    Private _fromDate As DateTime
    Property DateFrom() As DateTime Implements IStatisticModule.DateFrom
        Get
            Return _fromDate
        End Get
        Set(ByVal value As DateTime)
            _fromDate = value
        End Set
    End Property
    Private _untilDate As DateTime
    Property DateUntil() As DateTime Implements IStatisticModule.DateUntil
        Get
            Return _untilDate
        End Get
        Set(ByVal value As DateTime)
            _untilDate = value
        End Set
    End Property


    Private _name As String
    Property ModuleName() As String Implements IStatisticModule.ModuleName
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            _name = value
        End Set
    End Property

    Private _acc As Integer

    Private _uid As Integer
    Property UID() As Integer Implements IStatisticModule.UID
        Get
            Return _uid
        End Get
        Set(ByVal value As Integer)
            _uid = value
        End Set
    End Property

    Private _employee As String
    Property Employee() As String Implements IStatisticModule.Employee
        Get
            Return _employee
        End Get
        Set(ByVal value As String)
            _employee = value
        End Set
    End Property

    Private _period As Byte
    Property Period() As Byte Implements IStatisticModule.Period
        Get
            Return _period
        End Get
        Set(ByVal value As Byte)
            _period = value
        End Set
    End Property

    ReadOnly Property PrintableControl() As DevExpress.XtraPrinting.IPrintable Implements IStatisticModule.PrintableControl
        Get
            ' Printing uses the grid itself as the IPrintable, since HasPrintMethod is False and
            ' Print does nothing.
            Return AttendenceGrid
        End Get
    End Property

    ReadOnly Property HasPrintMethod() As Boolean Implements IStatisticModule.HasPrintMethod
        Get
            Return False
        End Get
    End Property

    ReadOnly Property ReportHeader() As String Implements IStatisticModule.ReportHeader
        Get
            Return ""
        End Get
    End Property

    Public Sub Print() Implements IStatisticModule.Print
    End Sub

#End Region

    Sub New()
        InitializeComponent()
        ' Only DateFrom gets a start value here; DateUntil keeps the DateTime default until the
        ' host sets it.
        DateFrom = DateTime.Today
        ModuleName = "Anwesenheitsliste"
    End Sub

    Public Shared Function Create(ByVal account_id As Integer) As IStatisticModule
        ' account_id plays no part in building the module; every call returns a fresh, unfilled
        ' instance.
        Return New ModStatAttendence
    End Function

    Friend Shared Function NeedsUser() As Boolean
        Return True
    End Function

    Friend Shared Function UserGroup() As Integer
        Return 2
    End Function

    Public Sub TimespanChanged() Implements IStatisticModule.TimespanChanged
        ' Reloads only the time_recording table for the current DateFrom–DateUntil range, then
        ' refreshes the view so its grouping and sorting apply to the new rows.
        Time_recordingTableAdapter.FillByTimeSpan(Sms_pro_employeeDataSet.time_recording, DateFrom, DateUntil)
        AttendenceGridView.RefreshData()
    End Sub

    Public Sub FillData() Implements IStatisticModule.FillData
        TimespanChanged()
    End Sub

    ''' <summary>
    ''' Inits used TableAdpaters
    ''' </summary>
    Public Sub Init() Implements IStatisticModule.Init
        ' Loads the employee table that the grid can use for its employee_id column; the Load
        ' handler fills the same table again.
        MitarbeiterTableAdapter.Fill(Sms_pro_employeeDataSet.mitarbeiter)
    End Sub


    Public Sub Register(ByVal dockingControl As DevExpress.XtraEditors.PanelControl) Implements IStatisticModule.Register
        ' Put this Control on Panel dockingControl
        MyBase.Parent = dockingControl
        ' Fill docking makes the control take up the whole host panel and resize with it.
        Me.Dock = DockStyle.Fill
    End Sub

    Sub ExportPDF() Implements IStatisticModule.ExportPDF
        ' The path is the export directory, a backslash, and ExportFileName with ".pdf" appended;
        ' ExportExcel builds it the same way with ".xlsx".
        ExportPDF(String.Format("{0}\{1}.pdf", CApplicationManager.ExportDirectory, ExportFileName))
    End Sub

    Sub ExportExcel() Implements IStatisticModule.ExportExcel
        ExportExcel(String.Format("{0}\{1}.xlsx", CApplicationManager.ExportDirectory, ExportFileName))
    End Sub

    ''' <summary>
    ''' Exceptional case - ModStatAttendence == XtraUserControl
    ''' + needs a workarround  Cast the required "ParentForm" to the requested class.
    ''' </summary>
    Public Sub ExportExcel(ByVal path As String) Implements IStatisticModule.ExportExcel
        ' DirectCast throws if ParentForm is a different form type, and p is Nothing if the
        ' control has no parent form yet. Export therefore needs Register to have placed the
        ' control inside an MdiStatisticsMain.
        Dim p As calrodex.MdiStatisticsMain = DirectCast(MyBase.ParentForm, MdiStatisticsMain)
        p.DefaultExportExcel(path)
    End Sub

    Public Sub ExportPDF(ByVal path As String) Implements IStatisticModule.ExportPDF
        Dim p As calrodex.MdiStatisticsMain = DirectCast(MyBase.ParentForm, MdiStatisticsMain)
        p.DefaultExportPDF(path)
    End Sub

    Sub Mail() Implements IStatisticModule.Mail
        ' Like ExportPDF(), this path gets a ".pdf" suffix, and the export and the File.Exists
        ' check use the same string.
        Dim targetPath As String = String.Format("{0}\{1}.pdf", CApplicationManager.ExportDirectory, ExportFileName)

        ' After Exports we have the pdf
        ExportPDF(targetPath)

        ' The dialog opens only when the export actually wrote the file, so nothing happens if the
        ' export left no file at targetPath.
        If File.Exists(targetPath) Then
            Using dlg As New DlgSendNewEmail()
                dlg.AddAttachmentToMail(targetPath)
                dlg.MailSubject = ExportFileName
                dlg.ShowDialog()
            End Using
        End If

    End Sub

    Private Sub EmployeeCheckButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeCheckButton.CheckedChanged
        ' Grouping by employee removes the day grouping, so only one grouping level is active at a
        ' time.
        AttendenceGridView.Columns("employee_id").GroupIndex = 0
        AttendenceGridView.Columns("work_day").GroupIndex = -1
    End Sub

    Private Sub DayCheckButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DayCheckButton.CheckedChanged
        AttendenceGridView.Columns("employee_id").GroupIndex = -1
        ' A grouped column is hidden from the data rows by default, so after ungrouping,
        ' employee_id is shown again as the first column.
        AttendenceGridView.Columns("employee_id").Visible = True
        AttendenceGridView.Columns("employee_id").VisibleIndex = 0
        AttendenceGridView.Columns("work_day").GroupIndex = 0
    End Sub

    Private Sub OpenCloseCheckButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenCloseCheckButton.CheckedChanged
        ' The option only affects groups created later. When the button is unchecked, the groups
        ' that are already open are collapsed explicitly, and the image index switches to the
        ' closed icon.
        AttendenceGridView.OptionsBehavior.AutoExpandAllGroups = OpenCloseCheckButton.Checked
        If OpenCloseCheckButton.Checked Then
            OpenCloseCheckButton.ImageIndex = 1
        Else
            OpenCloseCheckButton.ImageIndex = 0
            AttendenceGridView.CollapseAllGroups()
        End If
    End Sub

    Private Sub ModStatAttendence_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the work-time-kind lookup table and the employee table when the control loads,
        ' before any time_recording rows are fetched.
        Me.Worktime_kind_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.worktime_kind_lu)

        Me.MitarbeiterTableAdapter.Fill(Me.Sms_pro_employeeDataSet.mitarbeiter)

    End Sub

    Private Sub AttendenceGridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttendenceGridView.DoubleClick
        ' Double-clicking a row only shows this fixed message and changes no data.
        MsgBox("Das Verändern der Arbeitszeiten ist nicht gestattet.")
    End Sub

    ReadOnly Property ExportFileName() As String Implements IStatisticModule.ExportFileName
        Get
            ' Both dates use the dd.MM.yyyy format, so the name stays the same for the same range.
            ' It serves as the export file name and as the mail subject.
            Return String.Format("Anwesenheitsliste {0:dd.MM.yyyy}-{1:dd.MM.yyyy}", DateFrom, DateUntil)
        End Get
    End Property
End Class
