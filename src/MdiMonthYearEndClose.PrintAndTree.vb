' Form that shows each cash account's month-end closings as a tree grouped by year, and prints or
' emails a report for the closing held in currentClose. Load hides the data panel and then builds
' the tree through FillTree. The print and email handlers share the same guard and fill the same
' report parameters from currentClose, the cash account and the company. Only the email path
' exports a PDF into the application's export directory and hands it to a mail dialog.
' MonthIsClosed switches two indicators, and a rate handler recalculates the employer contribution
' and the salary total.
Partial Public Class MdiMonthYearEndClose
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

    ''' <summary>
    ''' Starts as a fresh object, so print and email show the message until a closing with a
    ''' positive id and data is held here.
    ''' </summary>
    Private currentClose As New CMonthEndClosing()

    Public Shared ReadOnly Property [this]() As MdiMonthYearEndClose
        Get
            Return _this
        End Get
    End Property

    ''' <summary>
    ''' Reads the visibility of MonthClosed only; the setter always sets MonthNotClosed to the
    ''' opposite, so exactly one indicator shows.
    ''' </summary>
    Private Property MonthIsClosed() As Boolean
        Get
            Return MonthClosed.Visible
        End Get
        Set(ByVal value As Boolean)
            MonthClosed.Visible = Value
            MonthNotClosed.Visible = Not value
        End Set
    End Property

    Public Sub New(ByVal userID As Integer)
        InitializeComponent()
        currentUserId = userID
    End Sub

    Private Sub MdiMonthYearEndClose_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DataPanel.Visible = False
        Dim standardCashAccount As CCashAccountData = CCashAccount.GetStandardCashAccount
        FillTree()
    End Sub

    Public Sub ActivateRibbon() Implements INormModule.ActivateRibbon

    End Sub

    Public Function ValidateAndClose() As Boolean Implements INormModule.ValidateAndClose

    End Function

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Me.Close()
    End Sub

    Private Sub RBarPrint_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarPrint.ItemClick
        ' Both conditions must hold, so an empty closing or one with an id of zero or less is
        ' never reported.
        If ((Not currentClose.isEmpty) AndAlso currentClose.id > 0) Then
            Dim rpt = New RepMonthlyCloseN()
            Dim cashAccountSD As New CCashAccountData(currentClose.cashAccountID)
            Dim companyID As String = ""
            If (Not (cashAccountSD Is Nothing)) Then
                If cashAccountSD.companyID = "" Then
                End If
                companyID = cashAccountSD.companyID
            End If
            ' The company is built from the cash account's companyID, and its address with both
            ' flags False becomes the report's MyCompany text.
            Dim companySD As New CCompanyData(companyID)
            Dim sCompany As String = companySD.Address(False, False)
            ' These parameter names must match the ones defined in RepMonthlyCloseN; ParFirst and
            ' ParLast come from the closing's first and last fields.
            rpt.Parameters("MonthlyCloseID").Value = currentClose.id
            rpt.Parameters("MyCompany").Value = sCompany
            rpt.Parameters("CashAccountName").Value = cashAccountSD.name
            rpt.Parameters("ParMonth").Value = currentClose.month
            rpt.Parameters("ParYear").Value = currentClose.year
            rpt.Parameters("ParFirst").Value = currentClose.first
            rpt.Parameters("ParLast").Value = currentClose.last
            ' Builds the pages before the preview opens.
            rpt.CreateDocument()
            rpt.ShowPreview()
        Else
            MsgBox("Es können nur abgeschlossene Monate ausgedruckt werden.")
        End If

    End Sub

    Private Sub RBarSendAsEmail_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSendAsEmail.ItemClick
        If ((Not currentClose.isEmpty) AndAlso currentClose.id > 0) Then
            Dim rpt = New RepMonthlyCloseN()
            Dim cashAccountSD As New CCashAccountData(currentClose.cashAccountID)
            Dim companyID As String = ""
            If (Not (cashAccountSD Is Nothing)) Then
                If cashAccountSD.companyID = "" Then
                End If
                companyID = cashAccountSD.companyID
            End If
            Dim companySD As New CCompanyData(companyID)
            Dim sCompany As String = companySD.Address(False, False)
            rpt.Parameters("MonthlyCloseID").Value = currentClose.id
            rpt.Parameters("MyCompany").Value = sCompany
            rpt.Parameters("CashAccountName").Value = cashAccountSD.name
            rpt.Parameters("ParMonth").Value = currentClose.month
            rpt.Parameters("ParYear").Value = currentClose.year
            rpt.Parameters("ParFirst").Value = currentClose.first
            rpt.Parameters("ParLast").Value = currentClose.last
            rpt.CreateDocument()

            ' Month and year are inserted without padding, so month 3 gives "Monatsabschluss 3_"
            ' followed by the year and ".pdf" inside the export directory.
            Dim fn = String.Format("{0}\Monatsabschluss {1}_{2}.pdf", CApplicationManager.ExportDirectory, currentClose.month, currentClose.year)
            rpt.ExportToPdf(fn)

            ' The mail dialog opens only if the export actually left a file; Using disposes the
            ' dialog once ShowDialog returns.
            If System.IO.File.Exists(fn) Then
                Using frm = New DlgSendNewEmail()
                    frm.AddAttachmentToMail(fn)
                    frm.MailSubject = String.Format("Monatsabschluss {0}/{1}", currentClose.month, currentClose.year)
                    frm.ShowDialog()
                End Using
            End If
        Else
            MsgBox("Es können nur abgeschlossene Monate ausgedruckt werden.")
        End If

    End Sub

    Private Sub EmplAEORel_EditValueChanged(sender As Object, e As EventArgs) Handles EmplECRel.EditValueChanged
        ' Contribution is salaries times the percentage rate, rounded to two decimals; for
        ' example, 2000 at 20 gives 400.00 and a total of 2400.
        EmplEmployersContribution.EditValue = Math.Round(EmplSaleriesWithoutEC.EditValue * EmplECRel.EditValue / 100, 2)
        EmplSalerySum.EditValue = EmplSaleriesWithoutEC.EditValue + EmplEmployersContribution.EditValue
    End Sub

    Private Sub FillTree()
        ' All accounts and all closings are loaded once and matched in memory; ordering by year
        ' and month makes year nodes appear ascending and months in order under each year.
        Dim list As List(Of CDbSessionObject) = CCashAccountData.retrieveList("")
        Dim yearMonthList As List(Of CDbSessionObject) = CMonthEndClosing.retrieveList("jahr, monat")
        NavigationTree.Nodes.Clear()
        Dim yearNode As System.Windows.Forms.TreeNode = Nothing
        Dim monthNode As System.Windows.Forms.TreeNode = Nothing
        For Each dbo As CCashAccountData In list
            Dim tnCashAccount As New System.Windows.Forms.TreeNode(dbo.name & " - " & dbo.description)
            tnCashAccount.Tag = dbo.id
            NavigationTree.Nodes.Add(tnCashAccount)
            If (Not yearMonthList Is Nothing) Then
                For Each mec As CMonthEndClosing In yearMonthList
                    ' Skips closings that belong to another cash account.
                    If mec.cashAccountID <> dbo.id Then Continue For
                    yearNode = Nothing
                    ' Reuses an existing year node by comparing its text, so each year appears
                    ' once per account.
                    For Each yn As System.Windows.Forms.TreeNode In tnCashAccount.Nodes
                        If yn.Text = mec.year.ToString Then
                            yearNode = yn
                            Exit For
                        End If
                        yearNode = Nothing
                    Next
                    If yearNode Is Nothing Then
                        yearNode = New System.Windows.Forms.TreeNode(mec.year)
                        tnCashAccount.Nodes.Add(yearNode)
                        ' Years other than the current year, judged by GlobalCache.Today, start
                        ' collapsed.
                        If yearNode.Text <> GlobalCache.Today.Year.ToString Then yearNode.Collapse()
                    End If
                    ' Shows the full month name; the node's Tag holds the closing id, while
                    ' account nodes hold the account id and year nodes have no Tag.
                    monthNode = New System.Windows.Forms.TreeNode(Microsoft.VisualBasic.MonthName(mec.month, False))
                    monthNode.Tag = mec.id
                    yearNode.Nodes.Add(monthNode)
                Next
            End If
            ' Expands the account and then the year node assigned last in the loop.
            tnCashAccount.Expand()
            If yearNode IsNot Nothing Then
                yearNode.Expand()
            End If
        Next

    End Sub
End Class
