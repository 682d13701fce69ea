' Edits one receipt position: amount, price, and a stylist and an assistant picked by employee
' from two image combo boxes. The constructor fills both combos with active employees, so a caller
' can then assign the properties, show the dialog and read them back after OK. Each property reads
' and writes its editor control directly.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils

Public Class DlgReceiptPositionChange

    Friend Property Amount() As Single
        Get
            Return edAmount.Value
        End Get
        Set(value As Single)
            edAmount.Value = value
        End Set
    End Property

    Friend Property Stylist() As String
        Get
            Return edStylistCombo.Text
        End Get
        Set(value As String)
            edStylistCombo.Text = value
        End Set
    End Property

    Friend Property Assistent() As String
        Get
            Return edAssistCombo.Text
        End Get
        Set(value As String)
            edAssistCombo.Text = value
        End Set
    End Property

    Friend Property StylistID() As Integer
        Get
            ' The selected item's value is the employee id, or 0 for the leading blank item.
            Return edStylistCombo.EditValue
        End Get
        Set(value As Integer)
            edStylistCombo.EditValue = value
        End Set
    End Property

    Friend Property AssistentID() As Integer
        Get
            Return edAssistCombo.EditValue
        End Get
        Set(value As Integer)
            edAssistCombo.EditValue = value
        End Set
    End Property

    Friend Property Price() As Decimal
        Get
            Return edPrice.EditValue
        End Get
        Set(value As Decimal)
            edPrice.EditValue = value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Must run after InitializeComponent, since it fills the combo controls, and before
        ' callers set StylistID or AssistentID, so those ids can match an item.
        Fill_Combos()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub Fill_Combos()
        Dim employees = CEmployee.Create().GetAllEmployeesByActivityKind(CEmployee.EmployeeState.Active)
        Dim lsa = CEmployeeData.retrieveByEmployeeStatus(CEmployee.EmployeeState.Active, "")

        Dim i As Integer = 1

        edStylistCombo.Properties.Items.Clear()
        edAssistCombo.Properties.Items.Clear()
        ' A blank entry with value 0 lets an id of 0 mean no stylist or assistant.
        edStylistCombo.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 0))
        edAssistCombo.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 0))
        ' Image indices for employees restart at 0, so three employees get indices 0, 1 and 2.
        i = 0
        For Each item In lsa
            Dim emp As CEmployeeData = item
            edStylistCombo.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(emp.nickname, emp.id, i))
            ' Both combos get the same employees, so one person can be picked as stylist or
            ' assistant.
            edAssistCombo.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(emp.nickname, emp.id, i))
            i = i + 1
        Next

    End Sub


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Setting DialogResult ends ShowDialog with OK, telling the caller to read the properties.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
