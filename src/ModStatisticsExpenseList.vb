' Shows one cash account's expense entries for a date range in a grid, and lets that grid be
' exported, mailed or docked into a host panel. The account id is fixed when the module is
' constructed. The caller sets DateFrom and DateUntil, then calls FillData or TimespanChanged,
' which reloads the list and rebinds the grid. Every export reads from ExpenseGrid, so data has to
' be loaded first for files to contain rows. The parameterless export methods ask for a target
' file and pass it to the path overloads, and Mail builds on the PDF export.
Imports DevExpress.XtraPrinting
Imports System.IO


Public Class ModStatisticsExpenseList
    Implements IStatisticModule
    ''' <summary>
    ''' Cash account whose expenses are loaded; it is set once in the constructor and passed to
    ''' every retrieval.
    ''' </summary>
    Private _acc As Integer
    Public Property DateFrom As Date Implements IStatisticModule.DateFrom
    Public Property DateUntil As Date Implements IStatisticModule.DateUntil
    Public Property ModuleName As String Implements IStatisticModule.ModuleName
    Public Property UID As Integer Implements IStatisticModule.UID
    Public Property Employee As String Implements IStatisticModule.Employee
    Public Property Period As Byte Implements IStatisticModule.Period
    ''' <summary>
    ''' Returns the grid control itself, so printing uses whatever rows and layout the grid
    ''' currently shows.
    ''' </summary>
    Public ReadOnly Property PrintableControl As IPrintable Implements IStatisticModule.PrintableControl
        Get
            Return ExpenseGrid
        End Get
    End Property
    ''' <summary>
    ''' Print has an empty body, and this property reports that the module has no print method of
    ''' its own.
    ''' </summary>
    Public ReadOnly Property HasPrintMethod As Boolean Implements IStatisticModule.HasPrintMethod
        Get
            Return False
        End Get
    End Property
    Public ReadOnly Property ReportHeader As String Implements IStatisticModule.ReportHeader
        Get
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' DateFrom starts at today, while DateUntil keeps its default value until it is assigned.
    ''' </summary>
    Public Sub New(ByVal myCashAccountId As Integer)
        Me.InitializeComponent()
        Me.DateFrom = Date.Today
        Me.ModuleName = "Ausgaben"
        _acc = myCashAccountId
    End Sub

    ''' <summary>
    ''' Builds the module for whichever cash account is current at call time, read from
    ''' CCashAccount.CurrentCashAccount.
    ''' </summary>
    Public Shared Function Create(ByVal id As Integer) As IStatisticModule
        Return New ModStatisticsExpenseList(CCashAccount.CurrentCashAccount.id)
    End Function

    Friend Shared Function NeedsUser() As Boolean
        Return True
    End Function


    ''' <summary>
    ''' The group number comes from the user rights entry named "lists".
    ''' </summary>
    Friend Shared Function UserGroup() As Integer
        Dim r As New CUserRightsData("lists")
        Return r.group
    End Function



    Protected Property ExpenseList As List(Of CExpenseData)

    ''' <summary>
    ''' Replaces the whole list and assigns it as the binding source's data, so the grid shows only
    ''' the newly retrieved range.
    ''' </summary>
    Public Sub TimespanChanged() Implements IStatisticModule.TimespanChanged
        If Me.DateFrom = Me.DateUntil Then
            ExpenseList = CExpenseData.retrieveListCash(Me.DateFrom, Me.DateUntil, _acc)
        Else
            ExpenseList = CExpenseData.retrieveListCash(Me.DateFrom, Me.DateUntil, _acc)
        End If
        CExpenseDataBindingSource.DataSource = ExpenseList
    End Sub

    Public Sub FillData() Implements IStatisticModule.FillData
        Me.TimespanChanged()
    End Sub

    Public Sub Init() Implements IStatisticModule.Init
    End Sub


    Public Sub ExportPDF() Implements IStatisticModule.ExportPDF
        ' Only the name part of this path is used, as the dialog's suggested file name; the dialog
        ' opens in the common app data path.
        Dim filename As String = String.Format("{0}\{1}.pdf", CApplicationManager.ExportDirectory, ExportFileName)
        Dim file As New FileInfo(filename)
        With Me.SaveFileDialog
            .DefaultExt = "pdf"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "PDF Dateien (*.pdf)|*.pdf"
            .FileName = file.Name
            .FilterIndex = 1
            .RestoreDirectory = True
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Me.ExportPDF(.FileName)
            End If
        End With
    End Sub
    Public Sub ExportExcel() Implements IStatisticModule.ExportExcel
        Dim filename As String = String.Format("{0}\{1}.xlsx", CApplicationManager.ExportDirectory, ExportFileName)
        Dim file As New FileInfo(filename)
        With Me.SaveFileDialog
            .DefaultExt = "xlsx"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "Excel 97-2003 Dateien (*.xls)|*.xls|Excel ab 2005 Dateien (*.xlsx)|*.xlsx"
            .FileName = file.Name
            ' Index 2 preselects the xlsx filter, matching the default extension set above.
            .FilterIndex = 2
            .RestoreDirectory = True
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Me.ExportExcel(.FileName)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Creates a missing target folder first, because the grid export writes straight to the given
    ''' path.
    ''' </summary>
    Public Sub ExportExcel(ByVal path As String) Implements IStatisticModule.ExportExcel
        Dim file As New FileInfo(path)
        If Not Directory.Exists(file.DirectoryName) Then
            Directory.CreateDirectory(file.DirectoryName)
        End If
        ' The extension check ignores case, so ".XLS" is exported as xls too.
        If String.Equals(file.Extension, ".xls", StringComparison.OrdinalIgnoreCase) Then
            Me.ExpenseGrid.ExportToXls(path)
        Else
            Me.ExpenseGrid.ExportToXlsx(path)
        End If
    End Sub

    Public Sub ExportPDF(ByVal path As String) Implements IStatisticModule.ExportPDF
        Dim file As New FileInfo(path)
        If Not Directory.Exists(file.DirectoryName) Then
            Directory.CreateDirectory(file.DirectoryName)
        End If

        ' The folder is prepared the same way as in the Excel overload before the grid writes the
        ' PDF.
        Me.ExpenseGrid.ExportToPdf(path)
    End Sub

    Public Sub Mail() Implements IStatisticModule.Mail
        ' The PDF goes straight to the export directory without a dialog, and the mail dialog
        ' opens only if the file exists afterwards.
        Dim filename As String = String.Format("{0}\{1}.pdf", CApplicationManager.ExportDirectory, ExportFileName)
        Me.ExportPDF(filename)

        If File.Exists(filename) Then
            Using form As New DlgSendNewEmail
                form.AddAttachmentToMail(filename)
                form.MailSubject = Me.ExportFileName
                form.ShowDialog()
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Makes the module a child of the given panel and fills it completely, which places it in the
    ''' host layout.
    ''' </summary>
    Public Sub Register(ByVal dockingControl As DevExpress.XtraEditors.PanelControl) Implements IStatisticModule.Register
        Me.Parent = dockingControl
        Me.Dock = DockStyle.Fill
    End Sub

    Public Sub Print() Implements IStatisticModule.Print
    End Sub

    Public ReadOnly Property ExportFileName As String Implements IStatisticModule.ExportFileName
        Get
            ' The dates use a fixed pattern without path separators, and this text serves
            ' as both the file name and the mail subject.
            Return String.Format("Ausgabenliste {0:dd.MM.yyyy}-{1:dd.MM.yyyy}", Me.DateFrom, Me.DateUntil)
        End Get
    End Property
End Class
