' A modal dialog for editing one filter criterion: an operator picked from eight localized
' entries, plus one or two constraint strings, all read and set through Friend properties. The
' constructor fills the operator list. Choosing an operator value of 6 or more shows the second
' constraint panel. OK closes with DialogResult.OK only once the required fields are filled in,
' and Cancel closes with Cancel.
Imports System.Windows.Forms
Public Class DlgFreeFilterEdit


    ''' <summary>
    ''' Maps to the combo's EditValue, which holds an item value from 0 to 7 as set in TranslateMe;
    ''' when nothing is selected, CInt turns Nothing into 0.
    ''' </summary>
    Friend Property Operand As Integer
        Get
            Return CInt(edCritOperand.EditValue)
        End Get
        Set(value As Integer)
            edCritOperand.EditValue = value
        End Set
    End Property

    Friend Property Contraint1 As String
        Get
            Return edCritConstraint1.Text
        End Get
        Set(value As String)
            edCritConstraint1.Text = value
        End Set
    End Property


    Friend Property Contraint2 As String
        Get
            Return edCritConstraint2.Text
        End Get
        Set(value As String)
            edCritConstraint2.Text = value
        End Set
    End Property


    Sub New()
        InitializeComponent()
        TranslateMe()
    End Sub
    Private TFile As String
    Private Sub TranslateMe()
        TFile = "customer.cfg"

        LocalizationManager.translateComponents(Me, TFile)
        edCritOperand.Properties.Items.Clear()

        ' Each item shows localized string id 10+i but stores i as its value, so the item with
        ' value 6 shows string 16; the -1 means no image.
        For i As Integer = 0 To 7
            edCritOperand.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(translate(CStr(10 + i)), i, -1))
        Next

    End Sub


    Private Function translate(index As String) As String
        Return LocalizationManager.GetLocalizedString(TFile, CType(index, Integer))
    End Function

    Private Sub edCritOperand_SelectedIndexChanged(sender As Object, e As EventArgs) Handles edCritOperand.SelectedIndexChanged
        ' Operator values 6 and 7 are the ones that need a second constraint, and the same
        ' threshold is checked in Ok_Button_Click.
        If edCritOperand.EditValue >= 6 Then
            panelConstraint2.Visible = True
        Else
            panelConstraint2.Visible = False
        End If
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub Ok_Button_Click(sender As Object, e As EventArgs) Handles Ok_Button.Click
        ' Setting None keeps the dialog open when a validation check returns early.
        DialogResult = Windows.Forms.DialogResult.None
        If edCritConstraint1.Text = "" Then
            MsgBox("Bitte geben Sie einen Wert für die Bedingung(en) ein.")
            Return
        End If
        ' An empty first constraint was already rejected above, so this check only adds the
        ' second-constraint requirement for operator values 6 and 7.
        If edCritOperand.EditValue >= 6 AndAlso (edCritConstraint2.Text = "" OrElse edCritConstraint1.Text = "") Then
            MsgBox("Bitte geben Sie einen Wert für die Bedingung(en) ein.")
            Return
        End If

        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
