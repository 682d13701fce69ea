''' <summary>
''' Edits commission settings for a salary in a dialog whose outcome is reported through
''' DialogResult. Loading fills the kind and model lookup tables, then the current model decides
''' whether the factor field is shown. The factor, absolute amount and percent handlers derive
''' values from the salary so that these fields stay consistent with each other.
''' </summary>
Public Class DlgProvision

    Dim minProvAbs As Decimal

    Private Sub DlgProvision_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Provisionsart_luTableAdapter.Fill(Sms_pro_systemDataSet.provisionsart_lu)
        Provisionsmodell_luTableAdapter1.Fill(Sms_pro_systemDataSet.provisionsmodell_lu)


        ' Model 1 shows the factor unless the kind is 2, models 2 and 3 hide it, and any other
        ' value leaves visibility unchanged.
        Select Case provModell.EditValue
            Case 1
                If provKind.EditValue = 2 Then
                    provFactor.Visible = False
                    provFactorLabel.Visible = False
                Else
                    provFactor.Visible = True
                    provFactorLabel.Visible = True
                End If
            Case 2
                provFactor.Visible = False
                provFactorLabel.Visible = False
            Case 3
                provFactor.Visible = False
                provFactorLabel.Visible = False
                provPercentLabel.Text = "Provisionsgehalt in %"
                minProvAbs = 0

        End Select
        provFactor.Focus()
    End Sub

    Private Sub provFactor_EditValueChanged(sender As Object, e As EventArgs) Handles provFactor.EditValueChanged
        Dim sal As Decimal = provSalery.EditValue

        ' Amount is salary times factor: for example, salary 2000 and factor 3 give 6000. It is
        ' computed only for a positive salary while the factor is shown.
        If sal > 0 And provFactor.Visible Then provAbs.EditValue = sal * provFactor.EditValue

    End Sub


    Private Sub provAbs_EditValueChanged(sender As Object, e As EventArgs)
        Dim sal As Decimal = provSalery.EditValue

        ' This inverts the factor rule, so 6000 over 2000 gives 3; the positive-salary check also
        ' prevents division by zero.
        If sal > 0 And provFactor.Visible Then provFactor.EditValue = provAbs.EditValue / sal
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        ' Cancel tells the caller to discard the edits.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub provPercent_EditValueChanged(sender As Object, e As EventArgs)
        ' Only model 2 enforces a minimum, and a positive percent avoids division by zero.
        If provModell.EditValue = 2 AndAlso provPercent.EditValue > 0 Then
            ' Example: salary 2000 and 10 percent give a minimum of 20000.
            Dim minABs As Decimal = provSalery.EditValue * 100 / provPercent.EditValue
            ' A lower amount is raised to the minimum, while a higher amount is left unchanged.
            If provAbs.EditValue < minABs Then
                MsgBox("Bei diesem Prozentwert der Provision muss der Mindestumsatz " & Format(minABs, "c2") & " sein. Es wird automatisch auf diesen Wert angepasst.", 0, "Provisionsgrenzen")
                provAbs.EditValue = minABs
            End If
        End If
    End Sub

End Class
