''' <summary>
''' Edits the name and description of a CPlanServiceData. The data setter copies the object's fields
''' into edName and edComment. The getter writes the control values back into that same object and
''' returns it. data must be assigned before the form loads, because Load reapplies it.
''' </summary>
Public Class DlgPlanning

    Private currentPlanservice As CPlanServiceData


    Public Property data As CPlanServiceData
        Get
            With currentPlanservice
                .name = edName.EditValue
                .description = edComment.Text
            End With

            Return currentPlanservice
        End Get
        Set(value As CPlanServiceData)
            currentPlanservice = value

            With currentPlanservice
                edName.EditValue = .name
                edComment.Text = .description
            End With

        End Set
    End Property


    Private Sub DlgPlanning_Load(sender As Object, e As EventArgs) Handles Me.Load
        fillDialog()
    End Sub
    Private Sub fillDialog()

        ' Reassigning the field through the setter refreshes the controls from the current object.
        data = currentPlanservice

    End Sub

    Private Sub cmdOK_CheckedChanged(sender As Object, e As EventArgs) Handles cmdOK.CheckedChanged
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
