Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns


Partial Public Class MdiMitarbeiter
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

    ''' <summary>
    ''' Chooses what the split panel shows from a view tag: 1 shows only the chart, 2 only the list,
    ''' and 3 both. Any other tag is still stored in charttag but changes nothing else.
    ''' </summary>
    Private Sub setChartVisiblility(ByVal _tag As Integer)
        ' Because charttag is updated before any Checked assignment, a re-entrant call with the
        ' same tag fails this test and returns at once.
        If charttag <> _tag Then
            charttag = _tag
            ' avoid double calls...will cause by checkButtonGroup.Checked = ...
            Select Case _tag
                Case 1 'viewChart.Tag
                    viewChart.Checked = True
                    ' The chart sits in Panel2, so chart-only mode hides Panel1.
                    totalDataChartSPLIT.PanelVisibility = SplitPanelVisibility.Panel2
                    ' The chart is rebuilt only in the modes where it is visible (tags 1 and 3),
                    ' never for the list-only view.
                    Me.InitChart()
                Case 2 ' viewList.Tag
                    viewList.Checked = True
                    totalDataChartSPLIT.PanelVisibility = SplitPanelVisibility.Panel1
                Case 3 'viewBoth.Tag
                    viewBoth.Checked = True
                    totalDataChartSPLIT.PanelVisibility = SplitPanelVisibility.Both
                    ' Puts the splitter at half the panel height; for example, a height of 600
                    ' gives 300, and 601 gives 300.5, which CInt rounds to the even value 300.
                    totalDataChartSPLIT.SplitterPosition = CInt(totalDataChartSPLIT.Size.Height() / 2)
                    Me.InitChart()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Returns a weighted brightness of (4·R + 5·G + B) / 10, which falls in the range 0 to 255.
    ''' For example, pure red gives 1020/10 = 102, and white gives 2550/10 = 255.
    ''' </summary>
    Private Function grey(ByVal c As Color) As Integer
        Dim r As Single = CType(c.R * 4, Single)
        Dim g As Single = CType(c.G * 5, Single)
        Dim b As Single = CType(c.B, Single)
        Dim f As Single = 10

        ' Converting to Integer rounds the quotient: pure green gives 127.5, which becomes 128.
        Return CType((r + g + b) / f, Integer)
    End Function
    ''' <summary>
    ''' Makes the palette with the given name the chart palette, then colours the four summary
    ''' labels to match its first four entries. The palette must therefore contain at least four
    ''' items.
    ''' </summary>
    Private Sub setPalette(ByVal name As String)
        MonthlyChart.PaletteName = name
        Dim p As Palette = MonthlyChart.PaletteRepository.Item(name)

        ' Index 0 = Neukunden
        ' Index 1 = Chancekunden
        ' Indey 2 = Stammkunden
        ' Index 3 = Gesamt

        newCustomers.Appearance.BackColor = p.Item(0).Color
        newCustomers.Appearance.BackColor2 = p.Item(0).Color2
        ' A brightness of 148 or less gets white text and anything brighter gets black. For
        ' example, red at 102 gets white, while yellow (255,255,0) at 229.5 → 230 gets black.
        If (Me.grey(p.Item(0).Color) <= 148) Then
            newCustomers.Appearance.ForeColor = Color.White
        Else
            newCustomers.Appearance.ForeColor = Color.Black
        End If

        chanceCustomers.Appearance.BackColor = p.Item(1).Color
        chanceCustomers.Appearance.BackColor2 = p.Item(1).Color2
        If (Me.grey(p.Item(1).Color) <= 148) Then
            chanceCustomers.Appearance.ForeColor = Color.White
        Else
            chanceCustomers.Appearance.ForeColor = Color.Black
        End If


        regularCustomers.Appearance.BackColor = p.Item(2).Color
        regularCustomers.Appearance.BackColor2 = p.Item(2).Color2
        If (Me.grey(p.Item(2).Color) <= 148) Then
            regularCustomers.Appearance.ForeColor = Color.White
        Else
            regularCustomers.Appearance.ForeColor = Color.Black
        End If

        totalCustomers.Appearance.BackColor = p.Item(3).Color
        totalCustomers.Appearance.BackColor2 = p.Item(3).Color2
        If (Me.grey(p.Item(3).Color) <= 148) Then
            totalCustomers.Appearance.ForeColor = Color.White
        Else
            totalCustomers.Appearance.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Draws the absence-list title, built from the first and last name fields, centred in a band
    ''' 50 units high across the full printable page width.
    ''' </summary>
    Private Sub PrintableComponentLinkFehlzeit_CreateReportHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs) Handles PrintableComponentLinkFehlzeit.CreateReportHeaderArea
        Dim reportHeader As String = "Fehlzeitliste " & Me.strVornameGross.Text & " " & Me.strNachnameGross.Text
        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 14, FontStyle.Bold)
        Dim rec As RectangleF = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(reportHeader, Color.Black, rec, DevExpress.XtraPrinting.BorderSide.None)
    End Sub

    ''' <summary>
    ''' Does the same as the absence header, but titles the report as the holiday list.
    ''' </summary>
    Private Sub PrintableComponentLinkUrlaub_CreateReportHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs) Handles PrintableComponentLinkUrlaub.CreateReportHeaderArea
        Dim reportHeader As String = "Urlaubsliste " & Me.strVornameGross.Text & " " & Me.strNachnameGross.Text
        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 14, FontStyle.Bold)
        Dim rec As RectangleF = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(reportHeader, Color.Black, rec, DevExpress.XtraPrinting.BorderSide.None)
    End Sub

    Private Sub printAbsence()
        ' The document is built before the preview opens, so the header handler runs and the
        ' preview reflects the data at the time of the call.
        Me.PrintableComponentLinkFehlzeit.CreateDocument()
        Me.PrintableComponentLinkFehlzeit.ShowPreview()
    End Sub
    Private Sub printHolidays()
        Me.PrintableComponentLinkUrlaub.CreateDocument()
        Me.PrintableComponentLinkUrlaub.ShowPreview()
    End Sub
    Private Sub MdiMitarbeiter_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Each activation of this window switches the application ribbon to the staff page.
        ApplicationFrame.Create().RibbonApplicationControl.SelectedPage = Me.RibbonPageStaff
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        dbGeburtsdatum.EditValue = Nothing
    End Sub

    Private Sub dbKonfession_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles dbKonfessionHelper.ButtonClick
        ' Only the button at index 1 opens the lookup editor; other button presses are ignored.
        If e.Button.Index = 1 Then
            ' Lets the user extend the confession_lu lookup table through its bezeichnung column;
            ' the Using block disposes the dialog once it closes.
            Using dlg As New DlgLookupEdit("Konfession oder Religion erweitern", "confession_lu", CEmployee.Create, "bezeichnung")
                dlg.ShowDialog()
            End Using
        End If
    End Sub

    Private Sub editCustomerNumber_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles editCustomerNumber.CheckedChanged
        ' Both ID fields can be edited only while the checkbox is checked; unchecking it makes
        ' them read-only again.
        dbAusweisnummer.Properties.ReadOnly = Not editCustomerNumber.Checked
        dbPassportSerial.Properties.ReadOnly = Not editCustomerNumber.Checked
    End Sub


#Region "Sync"
    Private Sub RBarSyncSend1Employee_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSyncSend1Employee.ItemClick
        Dim sEmail As String = ""

        ' Nothing is sent unless the subsidiary dialog closes with OK.
        Using dlg As New DlgSubsidiary("", "", 0)

            If dlg.ShowDialog = DialogResult.OK Then             'when wahl wasnt aborted, than send email 
                ' A Value of 0 means no branch was chosen, so the shared recipient list in
                ' CSync.allEmails is used instead of the branch's own sync address.
                If dlg.Value <> 0 Then                                       'wenn eine Filiale in Drop down menü ausgewühlt wurde
                    Dim firma As New CCompanyData(dlg.Value)
                    sEmail = firma.sync_email                                        'dann den in den firmendaten hinterlegten emfänger senden.
                Else
                    sEmail = CSync.allEmails                                     'ansonsten wird der im Templayer definierten  Liste an Emfängern ausgesandt
                End If
                ' Sends only the employee currently loaded in the form.
                _currentEmployee.SendByEmail(sEmail)                                 'verschicken
            End If

        End Using


    End Sub

    Private Sub RBarSyncRequest1Employee_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSyncRequest1Employee.ItemClick
        MsgBox("Funktion noch nicht implementiert", MsgBoxStyle.OkOnly, "Hinweis")
    End Sub

    Private Sub RBarSyncSendAllEmployees_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSyncSendAllEmployees.ItemClick
        Dim sEmail As String = ""
        ' Picks the recipient in the same way as the single-employee send: a chosen branch's
        ' sync_email, or CSync.allEmails when Value is 0.
        Using dlg As New DlgSubsidiary("", "", 0)
            If dlg.ShowDialog = DialogResult.OK Then             'when wahl wasnt aborted, than send email 
                If dlg.Value <> 0 Then                                       'wenn eine Filiale in Drop down menü ausgewühlt wurde
                    Dim firma As New CCompanyData(dlg.Value)
                    sEmail = firma.sync_email                                        'dann den in den firmendaten hinterlegten emfänger senden.
                Else
                    sEmail = CSync.allEmails                                     'ansonsten wird der im Templayer definierten  Liste an Emfängern ausgesandt
                End If

                ' Sends every employee through the shared method, not just the one currently
                ' loaded in the form.
                CEmployeeData.SendAllByEmail(sEmail)
            End If

        End Using
    End Sub

    Private Sub RBarSyncRequestAllEmployees_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSyncRequestAllEmployees.ItemClick
        MsgBox("Funktion noch nicht implementiert", MsgBoxStyle.OkOnly, "Hinweis")
    End Sub
#End Region

End Class
