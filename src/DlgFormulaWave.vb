''' <summary>
''' Edits one perm-wave formula (CWaveData). The caller sets waveTreatment before ShowDialog and
''' reads it back after OK.
''' </summary>
Public Class DlgFormulaWave

    ''' <summary>
    ''' OK writes into this same object, so the instance the caller passed in is changed directly.
    ''' Cancel leaves it untouched.
    ''' </summary>
    Private _wave As CWaveData

    Friend Property waveTreatment() As CWaveData
        Get
            Return _wave
        End Get
        Set(ByVal value As CWaveData)
            _wave = value
            ' Assigning Nothing does not clear the controls; they keep their previous values.
            If value IsNot Nothing Then ShowData()
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
        ' The combos are filled here in the constructor, before waveTreatment can be set. This
        ' order matters because ShowData can only select items that already exist.
        FillCombo(dlgMA, CEmployee.Create().GetAllEmployeesLU())
        FillCombo(dlgType, New CDbSession("system").GetLookupList("welle_typ_lu", "id", "bezeichnung", "bezeichnung"))
        ' The technique combo gets only the description text, without the id, so the technique is
        ' handled as free text.
        For Each l As CLookup In CWaveData._session.GetLookupList("welltechnik_lu", "id", "bezeichnung", "bezeichnung")
            dlgTechnique.Properties.Items.Add(l.description)
        Next
    End Sub

    Private Shared Sub FillCombo(ByVal combo As DevExpress.XtraEditors.ImageComboBoxEdit, ByVal list As List(Of CLookup))
        If list Is Nothing Then Return
        For Each l As CLookup In list
            ' The lookup id is the edit value, so assigning employeeID or typ to EditValue selects
            ' the matching item.
            combo.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(l.description, l.id, -1))
        Next
    End Sub

    Private Sub ShowData()
        With _wave
            dlgDate.EditValue = .treatmentDate
            dlgMA.EditValue = .employeeID
            dlgType.EditValue = .typ
            dlgTechnique.Text = .technique
            dlgProduct.Text = .product
            dlgFixation.Text = .fixation
            dlgPretreatment.Text = .pretreatment
            dlgIntertreatment.Text = .intertreatment
            dlgAftertreatment.Text = .aftertreatment
            dlgUpperhead.Text = .upperhead
            dlgBackhead.Text = .backhead
            dlgSidehead.Text = .sidehead
            dlgCowlicks.Text = .cowlicks
            dlgTime.Value = .time
            dlgPrice.Value = .price
            dlgHeat.Checked = .heat
            dlgRemark.Text = .remark
        End With
    End Sub

    Private Sub Ok_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        ' Without a preset formula, OK creates a new CWaveData, so the caller gets a non-Nothing
        ' object after OK.
        If _wave Is Nothing Then _wave = New CWaveData()
        With _wave
            ' An empty date, employee or type keeps the object's previous value rather than
            ' clearing it.
            If dlgDate.EditValue IsNot Nothing Then .treatmentDate = CDate(dlgDate.EditValue)
            If dlgMA.EditValue IsNot Nothing Then .employeeID = CInt(dlgMA.EditValue)
            If dlgType.EditValue IsNot Nothing Then .typ = CInt(dlgType.EditValue)
            .technique = dlgTechnique.Text
            .product = dlgProduct.Text
            .fixation = dlgFixation.Text
            .pretreatment = dlgPretreatment.Text
            .intertreatment = dlgIntertreatment.Text
            .aftertreatment = dlgAftertreatment.Text
            .upperhead = dlgUpperhead.Text
            .backhead = dlgBackhead.Text
            .sidehead = dlgSidehead.Text
            .cowlicks = dlgCowlicks.Text
            ' CInt rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4.
            .time = CInt(dlgTime.Value)
            .price = dlgPrice.Value
            .heat = dlgHeat.Checked
            .remark = dlgRemark.Text
        End With
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
