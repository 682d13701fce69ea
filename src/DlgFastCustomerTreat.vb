''' <summary>
''' A dialog for entering a treatment remark and two checkbox choices. A caller can prefill the
''' remark through TreatmentRemark, then read the remark and the SameColor and SameWave states after
''' the dialog closes. The OK and Cancel buttons set DialogResult before closing.
''' </summary>
Public Class DlgFastCustomerTreat

    Public Property TreatmentRemark() As String
        Get
            Return Me.remark.Text
        End Get
        Set(ByVal Value As String)
            Me.remark.Text = Value
        End Set
    End Property


    Public ReadOnly Property SameColor() As Boolean
        Get
            Return Me.color.Checked
        End Get
    End Property

    Public ReadOnly Property SameWave() As Boolean
        Get
            Return Me.wave.Checked
        End Get
    End Property

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


End Class
