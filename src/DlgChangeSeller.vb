''' <summary>
''' Lets the user reassign the cashier of one receipt and the assistant and employee of each of its
''' positions. The constructor stores the receipt id. Load builds the income object and its position
''' list, fills the cashier combo, and hands the positions to a grid controller. OK writes the
''' header employee and then each position whose grid values differ back through their update
''' methods.
''' </summary>
Public Class DlgChangeSeller
    Private MyCreditList As CReceiptPositionController
    Private _bonId As String
    Private incomeID As Integer
    Private income As CIncomeValue
    Private poslist As List(Of CDbSessionObject)

    ''' <summary>
    ''' Only stores the id; nothing is loaded until the Load event.
    ''' </summary>
    Sub New(ByVal theBonId As Integer)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        incomeID = theBonId

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub
    ''' <summary>
    ''' Load reads this id once, so setting it after the form has loaded does not reload the
    ''' receipt.
    ''' </summary>
    Friend Property BonID As Integer
        Get
            Return incomeID
        End Get
        Set(ByVal value As Integer)
            incomeID = value
        End Set
    End Property

    Private Sub DlgChangeSeller_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' --- Kassierer ---
        Dim li As List(Of String) = CEmployee.Create.GetAllEmployeesByActivityKind(0)
        For Each item As String In li
            CashierLookUp.Properties.Items.Add(item)
        Next

        ' --- Umsatz als Collection ---
        income = New CIncomeValue(incomeID)
        poslist = income.positionList()

        ' --- Set Employee (KÜRZEL MODE) ---
        Dim EmployeeKuerzel As String = CEmployee.Create.GetEmployeeShortNameById(income.EmployeeId)
        CashierLookUp.Text = EmployeeKuerzel

        ' --- poslist als Eingabe ---
        MyCreditList = New CReceiptPositionController(CreditListGrid)
        ' Lookup combos are created before FillData so the grid has them when the positions
        ' arrive.
        MyCreditList.createLookupCombos()
        MyCreditList.FillData(poslist)
    End Sub

    Private Sub Ok_Button_Click(sender As Object, e As EventArgs) Handles Ok_Button.Click
        ' Turns the short name in the combo back into an employee id.
        Dim employeeId As Integer = CEmployee.Create.GetEmployeeIdByKuerzel(CashierLookUp.Text)

        Dim pos As CIncomePositionValue = New CIncomePositionValue()


        ' --- Header aktualisieren ---
        income.EmployeeId = employeeId
        income.update

        '--- Positionen aktualisieren --- 
        With MyCreditList
            Dim SelectedRow As Integer = 0
            Dim posRow As Data.DataRow = Nothing
            Dim assistent As String = ""
            Dim mitarbeiter As String = ""
            Dim changed As Boolean = False

            If .positions IsNot Nothing Then
                For Each pos In .positions

                    changed = False

                    ' Each position's Tag carries its grid row, which holds the edited short
                    ' names.
                    posRow = TryCast(pos.Tag, Data.DataRow)
                    assistent = posRow("assistent")
                    mitarbeiter = posRow("mitarbeiter")

                    ' If the grid shows a short name other than the one the position holds, both
                    ' the name and its looked-up id are replaced.
                    If assistent <> pos.Assistent Then
                        pos.Assistent = assistent
                        pos.AssistentId = CEmployee.Create.GetEmployeeIdByKuerzel(assistent)
                        changed = True
                    End If

                    If mitarbeiter <> pos.Employee Then
                        pos.Employee = mitarbeiter
                        pos.EmployeeId = CEmployee.Create.GetEmployeeIdByKuerzel(mitarbeiter)
                        changed = True
                    End If

                    ' Only positions with a changed name are written; unchanged ones are never
                    ' updated.
                    If changed Then
                        pos.update()
                    End If
                Next
            End If
        End With
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close
    End Sub
End Class
