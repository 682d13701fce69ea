''' <summary>
''' Edits one task-plan record in place: the caller assigns data, Load fills the lookup tables and
''' copies the record into the editors, and reading data later writes the editor values back into
''' that same object. The OK and Close handlers set DialogResult so the caller knows whether to read
''' data.
''' </summary>
Public Class DlgPlanningDetail
    Private currentTaskPlan As CTaskPlanningData

    Public Property data As CTaskPlanningData
        Get
            ' Each read overwrites the stored object's fields, so the caller's instance is changed
            ' too.
            With currentTaskPlan
                .appLabelId = CInt(edAppLabel.EditValue)
                .comment = edComment.Text
                .duration = CInt(edDuration.EditValue)
                .type = CInt(edTyp.EditValue)
                .who = CInt(edWho.EditValue)
            End With
            Return currentTaskPlan
        End Get
        Set(ByVal value As CTaskPlanningData)
            currentTaskPlan = value
            With currentTaskPlan
                edAppLabel.EditValue = .appLabelId
                edComment.Text = .comment
                edDuration.EditValue = .duration
                edTyp.EditValue = .type
                edWho.EditValue = .who
            End With
        End Set
    End Property

    Private Sub DlgPlanning_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Tables are filled before fillDialog so the editors' values are set after their lookup
        ' sources hold rows.
        Service_task_perform_luTableAdapter.Fill(Sms_pro_systemDataSet.service_task_perform_lu)
        LabelsTableAdapter.Fill(Sms_pro_terminDataSet.labels)
        Service_task_typTableAdapter.Fill(Sms_pro_systemDataSet.service_task_typ)

        fillDialog()
    End Sub

    Private Sub fillDialog()
        ' Assigning the field back through the property pushes it into the editors; data must be
        ' set before Load, or the setter dereferences Nothing.
        data = currentTaskPlan
    End Sub

    ''' <summary>
    ''' This runs on any change of the checked state, not only a click.
    ''' </summary>
    Private Sub cmdOK_CheckedChanged(sender As Object, e As EventArgs) Handles cmdOK.CheckedChanged
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
