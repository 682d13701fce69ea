' Lets the user pick a subsidiary from a company list and returns its id. The constructor applies
' an optional title and question text, then fills the combo box. An entry matching the "Subsidiary
' WhoAmI" profile value is preselected. The buttons only set the dialog result, so callers read
' Value after ShowDialog.
Imports DevExpress.XtraEditors.Controls


Public Class DlgSubsidiary

    Friend ReadOnly Property Value() As Integer
        Get
            ' Returns the id stored on the chosen item, so the placeholder entries yield 0.
            Return txAgency.EditValue
        End Get
    End Property

    Private Sub FillSubsidiaryCombo()

        Dim tpUnion As List(Of CDbSessionObject)
        Dim tp As CCompanyData
        Dim i As Integer

        tpUnion = CCompanyData.retrieveList("")

        ' A profile value of 0 or less preselects nothing.
        Dim iWhoAmI As Integer = CConfiguration.SysGetProfile("Subsidiary WhoAmI", "")

        i = 1
        If Not tpUnion Is Nothing Then
            txAgency.Properties.Items.Clear()
            ' The placeholder takes image index 0, so companies get 1, 2, 3 in list order.
            txAgency.Properties.Items.Add(New ImageComboBoxItem("<Alle>", 0, 0))
            For Each tp In tpUnion
                txAgency.Properties.Items.Add(New ImageComboBoxItem(tp.name, tp.id, i))
                i = i + 1
                If (iWhoAmI > 0) And (iWhoAmI = tp.id) Then
                    txAgency.EditValue = tp.id
                End If
            Next
        Else
            ' Without a company list, only this single local entry exists and is preselected.
            txAgency.Properties.Items.Add(New ImageComboBoxItem("<Hier>", 0, 0))
            txAgency.EditValue = 0
        End If
    End Sub

    Sub New(Optional headerText As String = "", Optional optionText As String = "", Optional maxLength As Integer = 0)

        ' This call is required by the designer.
        InitializeComponent()

        ' bei gesetztem HeaderText überschreiben wir den Titeltext
        If headerText Is Nothing Then
        ElseIf headerText = String.Empty Then
        Else
            Me.Text = headerText
        End If

        ' Add any initialization after the InitializeComponent() call.
        ' bei gesetztem OptionText überschreiben wir den Fragetext
        If optionText Is Nothing Then
        ElseIf optionText = String.Empty Then
        Else
            QText.Text = optionText
        End If

        ' Runs after InitializeComponent because it needs txAgency to exist.
        FillSubsidiaryCombo()

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


End Class
