' Lets the user pick premiums for a customer to redeem against their bonus credits. The
' constructor passes the agency ID and today's date to load premium actions, collects every
' action's premiums into one list and builds the grid. The Load handler then shows the customer's
' name and credits and fills the grid. Ticking a check cell recalculates the totals of the
' selected credits and surcharges.
Imports DevExpress.XtraEditors

Public Class DlgPremiumExchange

    Private currentCustomer As CCustomerData
    Private ps As CPremiumSystem
    Private palist As List(Of CDbSessionObject) = Nothing
    Private plist As New List(Of CDbSessionObject)
    Private premiumGrid As CMultiColumnDataGrid

    Sub New(ByVal agencyUID As String, ByVal customer As CCustomerData)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.currentCustomer = customer
        ps = CPremiumSystem._retrieve(agencyUID)
        palist = CPremiumAction.retrieveList(agencyUID, Today.Date, "")
        If palist IsNot Nothing Then
            ' Collects the premiums of all actions into one flat list, so the grid shows them
            ' together without grouping by action.
            plist.Clear()
            For Each pa As CPremiumAction In palist
                Dim pl As List(Of CDbSessionObject) = pa.retrievePremiums
                If pl IsNot Nothing Then
                    For Each p As CPremium In pl
                        plist.Add(p)
                    Next
                End If
            Next
            ' The grid is only built when the action list is not Nothing; otherwise premiumGrid
            ' stays Nothing and FillGrid shows nothing.
            InitPremiumGrid()
        End If
    End Sub

    Private Sub DlgPremiumExchange_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        edLabelCustomerName.Text = Me.currentCustomer.vorname + " " + Me.currentCustomer.nachname
        Me.edBonusCredits.EditValue = Me.currentCustomer.bonus_credits
        Me.edXchangedCredits.EditValue = 0
        FillGrid()
    End Sub

    Private Sub InitPremiumGrid()
        Dim columns As New List(Of String)
        Dim captions As New List(Of String)
        Dim formats As New List(Of String)

        columns.Add("check")
        columns.Add("id")
        columns.Add("bezeichnung")
        columns.Add("credits")
        columns.Add("addPrice")

        captions.Add(" ")
        captions.Add("ID")
        captions.Add("Artikel/DL")
        captions.Add("Punkte")
        captions.Add("Zuzahlung")

        formats.Add("")
        formats.Add("")
        formats.Add("")
        formats.Add("")
        formats.Add("{0:C}")

        ' The column, caption and format lists are matched by index, so a new column needs an
        ' entry in all three. The first column is the check box with a blank caption, and only
        ' addPrice is formatted as currency.
        premiumGrid = New CMultiColumnDataGrid(edPremiums, columns, captions, formats, True, Nothing)
        premiumGrid.VisibilityColumn("id", False)
        premiumGrid.AllowEditColumn("bezeichnung", False)
        premiumGrid.AllowEditColumn("credits", False)
        premiumGrid.AllowEditColumn("addPrice", False)

        premiumGrid.WidthColumn("credits", 100)
        premiumGrid.WidthColumn("addPrice", 100)
        premiumGrid.SetAlignment("credits", DevExpress.Utils.HorzAlignment.Far)
        premiumGrid.SetAlignment("addPrice", DevExpress.Utils.HorzAlignment.Far)

    End Sub

    Private Sub FillGrid()
        If plist IsNot Nothing AndAlso premiumGrid IsNot Nothing Then
            premiumGrid.FillData(plist)
        End If
    End Sub

    Private Sub GridView1_CellValueChanging(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanging
        If e.Column.FieldName = "check" Then
            ' Commits the pending check edit first, so CalculateSum reads the new tick state
            ' rather than the old one.
            GridView1.PostEditor()
            CalculateSum()
        End If
    End Sub

    Private Sub CalculateSum()
        Dim sum As Decimal = Nothing
        Dim addPrice As Decimal = Nothing
        ' For example, if two ticked rows have 50 and 30 credits with surcharges 2.00 and 0, the
        ' dialog shows 80 credits and 2.00. With a balance of 70, the warning shows 70.
        For i As Integer = 0 To premiumGrid.RowCount - 1
            If premiumGrid.checked(i) Then
                sum = sum + premiumGrid.GetRowColumnValue(i, "credits")
                addPrice = addPrice + premiumGrid.GetRowColumnValue(i, "addPrice")
            End If
        Next
        Me.edXchangedCredits.EditValue = sum
        Me.edAddPrice.EditValue = addPrice
        ' Only a message is shown. The rows stay ticked, and the totals that exceed the balance
        ' stay displayed.
        If Me.edBonusCredits.EditValue < sum Then
            Dim msg As String = String.Format("Es können maximal {0} Treuepunkte eingelöst werden. Bitte wählen Sie eine andere Prämie", Me.edBonusCredits.EditValue)
            MsgBox(msg)
        End If
    End Sub

End Class
