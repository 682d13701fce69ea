''' <summary>
''' Dialog for entering a cash register's starting balance and choosing the register. On load it
''' fills the company and register lists and, if no register exists, offers to create a default one.
''' OK keeps the dialog open until the balance is not negative and a register is chosen; Cancel
''' closes it with Cancel.
''' </summary>
Public Class dlgKassenstartbestand

   Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
      If bestand.EditValue < 0 Then
         MsgBox("Der Starbestand der Kasse darf nicht negativ sein!", MsgBoxStyle.OkOnly, "ACHTUNG")
         ' Setting DialogResult to None stops the dialog from closing, so the user can correct the
         ' input.
         Me.DialogResult = Windows.Forms.DialogResult.None
         Return
      End If
      If kassenid.EditValue Is Nothing Then
         MsgBox("Bitte wählen Sie eine Kasse aus.", MsgBoxStyle.OkOnly, "ACHTUNG")
         Me.DialogResult = Windows.Forms.DialogResult.None
         Return
      End If
      Me.DialogResult = Windows.Forms.DialogResult.OK
      Me.Close()
   End Sub

   Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
      Me.DialogResult = Windows.Forms.DialogResult.Cancel
      Me.Close()
   End Sub

   Private Sub dlgKassenstartbestand_Load(sender As Object, e As EventArgs) Handles MyBase.Load
      Me.CompanyTableAdapter.Fill(Me.Sms_pro_pabDataSet.company)
      Me.KasseTableAdapter.Fill(Me.Sms_pro_creditDataSet.kasse)
      ' The create offer appears only when no register exists at all.
      If Not (CCashAccountData.existsAny()) Then
         If MsgBox("Es ist noch keine Kasse angelegt. Möchten Sie das nun tun?", MsgBoxStyle.YesNo, "Kassenbestand") = vbYes Then
            Dim Company As CCompanyData = CCompanyData.WhoAmI
            Dim newKasse As CCashAccount = CCashAccount.Create()
            Dim neueKasse As New CCashAccountData
            With neueKasse
               ' The company ID is an empty string when WhoAmI returns Nothing.
               If (Not (Company Is Nothing)) Then
                  .companyID = Company.UID
               Else
                  .companyID = ""
               End If
               .description = "Hauptkasse"
               .name = "Hauptkasse"
               .standard = True
               .accountFrame = "SKR03"
               ' Both account numbers come from the SKR03 frame by function: first main cash, then
               ' the transit account.
               Dim skr As CSkrData = CSkrData.retrieveByFunction(.accountFrame, ESkrFunction.MainCash)
               .skrAccount = skr.account
               skr = CSkrData.retrieveByFunction(.accountFrame, ESkrFunction.TransferAccount)
               .transitSkrAccount = skr.account
               .insert()
            End With
            Dim standardKasse As CCashAccountData = CCashAccount.GetStandardCashAccount
            ' The standard register becomes the current register after the insert.
            CCashAccount.CurrentCashAccount = standardKasse
            ' The list is refilled so the new register can be selected.
            Me.KasseTableAdapter.Fill(Me.Sms_pro_creditDataSet.kasse)

            newKasse = Nothing
         Else
            MsgBox("Wenn Sie keine Kasse anlegen, dann können Sie keine Kassiervorgänge durchführen.", MsgBoxStyle.OkOnly, "Hinweis")
            ' Declining closes the dialog with Cancel, but Load still runs its final selection
            ' step afterwards.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
         End If

      End If
      ' Kasse selbst auswählen, unless the caller's register is already in the list
      If Me.kassenid.GetSelectedDataRow() Is Nothing Then Me.kassenid.ItemIndex = 0

   End Sub
End Class
