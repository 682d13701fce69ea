''' <summary>
''' Shows the money-transfer account entries for one month or one whole year, and lets the user book
''' transfers between bank and cash. The ribbon's year and month editors and the month/year toggle
''' feed timeSpan_changed, which stores the inclusive period in dateFrom and dateTo and refills the
''' transit-account table for that period. Printing, PDF and Excel export, and e-mail all read those
''' two fields, so they always use the period last computed. Load sets the editors to today and then
''' computes the period, so the fields are filled before any ribbon action can run.
''' </summary>
Public Class MdiBank
    Implements INormModule

    ''' <summary>
    ''' Shared period bounds, written only by timeSpan_changed and read by the reports, the exports
    ''' and the generated file names.
    ''' </summary>
    Private dateFrom As Date
    Private dateTo As Date

    Public Sub ActivateRibbon() Implements INormModule.ActivateRibbon
    End Sub

    ''' <summary>
    ''' Returns True unconditionally, so this module never blocks its own closing.
    ''' </summary>
    Public Function ValidateAndClose() As Boolean Implements INormModule.ValidateAndClose
        Return True
    End Function

    ''' <summary>
    ''' Returns Nothing when access is refused, so callers must check the result. Access is granted
    ''' for any positive code or exactly -111; for example, a code of 0 yields Nothing.
    ''' </summary>
    Public Shared Function Open(ByVal parent As System.Windows.Forms.Form) As INormModule
        Dim child As MdiBank = Nothing
        Dim user As CUser = CUser.Create()
        Dim rc As Integer = user.CheckModulAccess("cashier")
        If rc > 0 Or rc = -111 Then
            child = New MdiBank
            child.MdiParent = parent
            child.WindowState = System.Windows.Forms.FormWindowState.Maximized
        End If
        Return child
    End Function

    Private Sub MdiBank_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RBarYearValue.EditValue = Today.Year
        RBarMonthValue.EditValue = Today.Month
        ' The cash table is filled once here and is not refilled anywhere else in this class.
        KasseTableAdapter.Fill(Sms_pro_creditDataSet.kasse)
        ' Called explicitly so the period fields and the table are set as soon as the form loads.
        timeSpan_changed()
    End Sub

    ''' <summary>
    ''' CInt fails on a null or non-numeric editor value, and the Date constructor throws for a
    ''' month outside 1–12.
    ''' </summary>
    Private Sub timeSpan_changed()

        If RBarMonth.Down Then
            ' In month mode, year 2024 and month 2 give 1 Feb 2024 to 29 Feb 2024, because
            ' DaysInMonth returns 29 for that leap year.
            dateFrom = New Date(CInt(RBarYearValue.EditValue), CInt(RBarMonthValue.EditValue), 1)
            dateTo = New Date(CInt(RBarYearValue.EditValue), CInt(RBarMonthValue.EditValue), Date.DaysInMonth(CInt(RBarYearValue.EditValue), CInt(RBarMonthValue.EditValue)))
        Else
            ' In year mode the month editor is ignored and the whole calendar year is used.
            dateFrom = New Date(CInt(RBarYearValue.EditValue), 1, 1)
            dateTo = New Date(CInt(RBarYearValue.EditValue), 12, 31)

        End If
        ' Each change of period reloads the table with the new interval.
        Ea_transit_kontoTableAdapter.FillByInterval(Sms_pro_creditDataSet.ea_transit_konto, dateFrom, dateTo)

    End Sub
    Private Sub RBarClose_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarClose.ItemClick
        Close()
    End Sub
    Private Sub RBarPrint_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarPrint.ItemClick
        ' The preview is built from the period as it stands at the moment of the click.
        Dim report As New RepTransferAccount(dateFrom, dateTo)
        report.ShowPreview()
    End Sub

    Private Sub RBarMonth_EditValueChanged(sender As Object, e As EventArgs) Handles RBarMonthValue.EditValueChanged
        timeSpan_changed()
    End Sub
    Private Sub RBarYear_EditValueChanged(sender As Object, e As EventArgs) Handles RBarYearValue.EditValueChanged
        timeSpan_changed()
    End Sub

    Private Sub RBarMonth_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarMonth.ItemClick
        ' The two toggle buttons act as a radio pair: pressing one releases the other, then the
        ' month editor's visibility and the period follow.
        RBarYear.Down = False
        SetRadioButton()
        timeSpan_changed()
    End Sub
    Private Sub RBarYear_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarYear.ItemClick
        RBarMonth.Down = False
        SetRadioButton()
        timeSpan_changed()
    End Sub
    Private Sub SetRadioButton()
        ' The month picker is shown only in month mode, because year mode does not use it.
        If RBarMonth.Down Then
            RBarMonthValue.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Else
            RBarMonthValue.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

    End Sub

    Private Sub RBarFromBank_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarFromBank.ItemClick
        Using dlgGoLive As New DlgBookTransfer(EXfer.fromBank, _
                                               CSkrBusinessLogic.theSkrAccountByFunction(ESkrFunction.Bank), _
                                               "Geldtransfer von Bank",
                                               0)
            dlgGoLive.ShowDialog()
            ' The table is reloaded after the dialog closes, whatever its result, so a new booking
            ' shows up at once.
            timeSpan_changed()
        End Using
    End Sub

    Private Sub RBarToBank_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarToBank.ItemClick
        Using dlgGoLive As New DlgBookTransfer(EXfer.toBank, _
                                               CSkrBusinessLogic.theSkrAccountByFunction(ESkrFunction.Bank), _
                                               "Geldtransfer zur Bank",
                                               0)
            dlgGoLive.ShowDialog()
            timeSpan_changed()
        End Using

    End Sub

    Private Sub RBarToCash_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarToCash.ItemClick
        ' A cash deposit is offered only while today's cash session is open and not yet closed.
        If IsCashOpen() Then
            Using dlgGoLive As New DlgBookTransfer(EXfer.toCash, _
                                                   CSkrBusinessLogic.theSkrAccountByFunction(ESkrFunction.MainCash), _
                                                   "Kasseneinlage",
                                                   0)
                dlgGoLive.ShowDialog()
                timeSpan_changed()
            End Using
        End If

    End Sub
    Private Function IsCashOpen() As Boolean
        ' Looks up today's opening cash-close record for the current cash account. Nothing means
        ' the register was not opened today.
        Dim ccdData As CCashCloseData = CCashCloseData.findStartCashCloseForInterval(Today, Today, CCashAccount.CurrentCashAccount.id)
        If ccdData Is Nothing Then
            MsgBox("Bitte öffnen Sie zuerst die Kasse")
            Return False
        End If
        ' A record with ok set to True means the day's cash is already closed.
        If Not ccdData Is Nothing AndAlso ccdData.ok Then
            MsgBox(String.Format("Die Kasse ist bereits abgeschlossen. Eine Buchung ist heute nicht mehr möglich.", Today.ToShortDateString))
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns the chosen path, or an empty string if the user cancels. The suggested file name is
    ''' built from the period using the culture's short-date format.
    ''' </summary>
    Public Function ExportPDF() As String
        Dim fullPath As String = CApplicationManager.ExportDirectory + String.Format("\Geldtransferkonto {0:d}-{1:d}.pdf", dateFrom, dateTo)
        Dim fInfo As New System.IO.FileInfo(fullPath)
        Dim docPath As String = ""


        With SaveFileDialog
            .DefaultExt = "pdf"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "PDF Dateien (*.pdf)|*.pdf"
            .FileName = fInfo.Name
            .FilterIndex = 1
            .RestoreDirectory = True

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim newInfo As New System.IO.FileInfo(.FileName)
                If Not .CheckPathExists Then
                    System.IO.Directory.CreateDirectory(newInfo.DirectoryName)
                End If
                Using report As New RepTransferAccount(dateFrom, dateTo)
                    ' The document must be created before it can be exported.
                    report.CreateDocument()
                    report.ExportToPdf(.FileName)
                    docPath = .FileName
                End Using

            End If
        End With
        Return docPath

    End Function

    ''' <summary>
    ''' Exports the grid's current contents, not the report. Returns the chosen path, or an empty
    ''' string if the user cancels.
    ''' </summary>
    Public Function ExportExcel() As String
        Dim fullPath As String = CApplicationManager.ExportDirectory + String.Format("\Geldtransferkonto {0:d}-{1:d}.xlsx", dateFrom, dateTo)
        Dim fInfo As New System.IO.FileInfo(fullPath)
        Dim docPath As String = ""

        With SaveFileDialog
            .DefaultExt = "xlsx"
            .InitialDirectory = CApplicationManager.CommonAppDataPath
            .Filter = "Excel 97-2003 Dateien (*.xls)|*.xls|Excel ab 2005 Dateien (*.xlsx)|*.xlsx"
            .FileName = fInfo.Name
            ' Index 2 preselects the .xlsx filter.
            .FilterIndex = 2
            .RestoreDirectory = True

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim newInfo As New System.IO.FileInfo(.FileName)
                If Not .CheckPathExists Then
                    System.IO.Directory.CreateDirectory(newInfo.DirectoryName)
                End If
                ' The output format follows the chosen extension, compared case-insensitively, so
                ' ".XLS" also yields the older format.
                If String.Equals(newInfo.Extension, ".xls", StringComparison.OrdinalIgnoreCase) Then
                    GeldTransferGrid.ExportToXls(.FileName)
                Else
                    GeldTransferGrid.ExportToXlsx(.FileName)
                End If
                docPath = .FileName
            End If
        End With
        Return docPath

    End Function


    Private Sub RBarSendEmail_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSendEmail.ItemClick
        Dim report As New RepTransferAccount(dateFrom, dateTo)

        report.CreateDocument()
        ' Writes the PDF straight to the common application-data folder without asking the user,
        ' so the attachment's name depends only on the period.
        Dim fullpath As String = CApplicationManager.CommonAppDataPath + String.Format("\Geldtransferkonto {0:d}-{1:d}.pdf", dateFrom, dateTo)
        report.ExportToPdf(fullpath)
        report.Dispose()

        ' The mail dialog opens only if the export actually produced a file.
        If System.IO.File.Exists(fullpath) Then
            Using dlg As New DlgSendNewEmail()
                dlg.AddAttachmentToMail(fullpath)
                dlg.MailSubject = String.Format("Geldtransferkonto {0:d}-{1:d}", dateFrom, dateTo)
                dlg.ShowDialog()
            End Using
        End If

    End Sub
    Private Sub RBarSaveAsPDF_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSaveAsPDF.ItemClick
        ' The returned path is discarded; only the save itself matters here.
        ExportPDF()
    End Sub

    Private Sub RBarSaveAsExcel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSaveAsExcel.ItemClick
        ' The returned path is discarded here too.
        ExportExcel()
    End Sub


End Class
