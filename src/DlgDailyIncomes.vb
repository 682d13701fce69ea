''' <summary>
''' Shows the cash receipts of one day in a grid, with reference tables for positions, payment types
''' and employees loaded alongside. The date comes from the constructor (today's cached date or a
''' given day), and Load and every later date change refill the receipts for that date. Two toggle
''' buttons switch the grouping between payment type and employee. The grid can be printed, with a
''' PDF fallback on failure, or exported to PDF and mailed.
''' </summary>
Public Class DlgDailyIncomes

    Private Sub DlgDailyIncomes_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.PositionTableAdapter.Fill(Me.Sms_pro_creditDataSet.position)
        Me.ZahlungsartTableAdapter.Fill(Me.Sms_pro_creditDataSet.zahlungsart)
        Me.MitarbeiterTableAdapter.Fill(Me.Sms_pro_employeeDataSet.mitarbeiter)

        ' Constructors set edDate before Load runs, so the first fill uses the chosen day.
        Me.KassenbonTableAdapter.FillByDate(Me.Sms_pro_creditDataSet.kassenbon, Me.edDate.EditValue)
    End Sub

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        'Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        edDate.EditValue = Global.calrodex.GlobalCache.Today

    End Sub
    Public Sub New(ByVal day As DateTime)
        MyBase.New()

        'Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        'Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        edDate.EditValue = day

    End Sub

    Private Sub edDate_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles edDate.EditValueChanged
        Me.KassenbonTableAdapter.FillByDate(Me.Sms_pro_creditDataSet.kassenbon, Me.edDate.EditValue)
    End Sub

    Private Sub CheckButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckButton1.CheckedChanged
        ' Only one column is grouped at a time: index 0 groups it and -1 removes the other.
        Me.kassenbonView.Columns("zahlungsart").GroupIndex = 0
        Me.kassenbonView.Columns("mitarbeiter_id").GroupIndex = -1
    End Sub

    Private Sub CheckButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckButton2.CheckedChanged
        Me.kassenbonView.Columns("zahlungsart").GroupIndex = -1
        Me.kassenbonView.Columns("mitarbeiter_id").GroupIndex = 0
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub PrintButton_Click(sender As System.Object, e As System.EventArgs) Handles PrintButton.Click
        Try
            Me.WaitText.Visible = True
            Me.IncomeGrid.Print()
            Me.WaitText.Visible = False
        Catch ex As Exception
            Dim fn As String = CApplicationManager.UserDataDirectory & "\" & CDate(Me.edDate.EditValue).ToShortDateString() & ".pdf"
            Me.IncomeGrid.ExportToPdf(fn)
            Me.WaitText.Visible = False
            MsgBox("Das Drucken ist fehlgeschlagen. Das Dokument wurde unter folgendem Dateinamen gespeichert: " & fn, vbOKOnly, "Achtung")

        End Try
    End Sub

    Private Sub EMailButton_Click(sender As System.Object, e As System.EventArgs) Handles EMailButton.Click
        ' Uses the same path as the print fallback, so a PDF for this day saved there is
        ' overwritten.
        Dim FileName As String = CApplicationManager.UserDataDirectory + "\" + CDate(Me.edDate.EditValue).ToShortDateString() + ".pdf"

        Me.WaitText.Visible = True
        Me.WaitText.Refresh()

        Me.IncomeGrid.ExportToPdf(FileName)

        Using Dlg = New DlgSendNewEmail()
            Dlg.AddAttachmentToMail(FileName)
            Dlg.edSubject.Text = "Tageseinnahmen " + CDate(Me.edDate.EditValue).ToShortDateString()
            Dlg.ShowDialog()
        End Using

        ' The PDF is deleted whatever the mail dialog returned, and this dialog then closes
        ' without setting DialogResult.
        System.IO.File.Delete(FileName)
        Me.Close()
    End Sub
End Class
