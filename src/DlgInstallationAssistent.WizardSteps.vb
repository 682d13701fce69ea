' Runs the steps of the first-run setup wizard: each page is filled from stored settings or
' database records when it is shown, and saved when the user moves forward to the next page.
' SelectedPageChanging runs before a page switch and can cancel the switch or send it to another
' page. SelectedPageChanged runs after the switch: it saves the page just left and fills the new
' one. The fields comp, _currentCashAccountData, caExists and TerminalAPI carry state between
' pages. The company step must run first, because FillCompanyData also makes sure a default cash
' register exists for the company that later steps read.
Imports DevExpress.XtraEditors.Repository

Partial Public Class DlgInstallationAssistent
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Saving depends on e.PrevPage, so data is only written when the user arrives from the page
    ''' just before; going back writes nothing. For example, reaching BackupPage from ECCashPage
    ''' calls saveECCash, while reaching it from CashAccountPage does not.
    ''' </summary>
    Private Sub InstallationAssistent_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardPageChangedEventArgs) Handles InstallationAssistent.SelectedPageChanged

        Select Case e.Page.Name
            Case "CompanyPage"
                ' With no WhoAmI company, an existing company is offered only when the list holds
                ' exactly one. A list with zero or several entries leaves comp unchanged and the
                ' form empty. A Nothing list creates a placeholder company.
                If Me.ExistsCompanyAlready Then
                    FillCompanyData()
                Else
                    Dim clist As List(Of CDbSessionObject) = CCompanyData.retrieveList("")
                    If clist IsNot Nothing Then
                        If clist.Count = 1 Then
                            comp = CType(clist.Item(0), CCompanyData)
                            Dim message = String.Format("Der Salon {0} in {1}, {2} existiert in den Daten. Möchten Sie die Daten des Salons übernehmen?", comp.name, comp.city, comp.street)
                            If MsgBox(message, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                ' Storing the id as "Subsidiary WhoAmI" comes before
                                ' FillCompanyData, which loads the company through
                                ' CCompanyData.WhoAmI.
                                CConfiguration.SysSetProfile(Of Integer)("Subsidiary WhoAmI", comp.id, "")
                                FillCompanyData()
                            End If
                        End If
                    Else
                        ' The placeholder is inserted at once so it has an id and UID, which
                        ' insertEmptyCashAccount needs when FillCompanyData runs.
                        comp = New CCompanyData
                        comp.name = "<Ihr Salon>"
                        ' The new salon starts in Germany, the country whose states Load has filled.
                        comp.country = "049"
                        comp.insert()
                        CConfiguration.SysSetProfile(Of Integer)("Subsidiary WhoAmI", comp.id, "")
                        FillCompanyData()
                    End If

                End If

            Case "EmployeePage"
                If e.PrevPage.Name = "CompanyPage" Then
                    SaveCompanyData()
                End If
                ' The entry fields are cleared on every visit, so a name left there is not carried
                ' over when the user returns to this page.
                clearEmplFields()
                FillEmplGrid()
            Case "PrinterPage"
                If e.PrevPage.Name = "EmployeePage" Then

                    FillPrinterData()
                End If
            Case "PrinterPage2"

            Case "ECCashPage"
                ' PrinterPage is also accepted as the previous page, because the Changing handler
                ' skips PrinterPage2 when no receipt printer is named.
                If e.PrevPage.Name = "PrinterPage2" OrElse e.PrevPage.Name = "PrinterPage" Then
                    SavePrinterData()
                End If
                FillECCash()

            Case "BackupPage"
                If e.PrevPage.Name = "ECCashPage" Then
                    saveECCash()
                End If

            Case "CashAccountPage"
                If e.PrevPage.Name = "BackupPage" Then
                    SaveBackup()
                End If
                FillCashAccountData()
                ' Focus goes to the register name, which is the first field the MiscPage check
                ' tests for emptiness.
                CAName.Focus()

            Case "MiscPage"
                If e.PrevPage.Name = "CashAccountPage" Then
                    ' caExists makes the register save run only once per dialog, even if the user
                    ' passes this page again.
                    If Not caExists Then
                        saveCashAccount()
                        caExists = True
                    End If
                End If
                FillMisc()
            Case "SkinPage"
                If e.PrevPage.Name = "MiscPage" Then
                    SaveMisc()
                End If
                fillSkinList()
            Case "LastPage"
                ' The skin is saved whenever LastPage is reached, whatever the previous page was.
                saveSkin()
        End Select

    End Sub


    ''' <summary>
    ''' Runs before the switch: setting e.Cancel keeps the current page, and assigning e.Page sends
    ''' the wizard to a different page.
    ''' </summary>
    Private Sub InstallationAssistent_SelectedPageChanging(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles InstallationAssistent.SelectedPageChanging
        If e.Page.Name = "EmployeePage" Then
            If e.PrevPage.Name = "CompanyPage" Then
                If BezeichnungTextEdit.Text = "" Then
                    MsgBox("Sie müssen mindestens den Salonnamen eingeben")
                    e.Cancel = True
                End If
            End If
        End If
        If e.Page.Name = "PrinterPage" Then
            If e.PrevPage.Name = "EmployeePage" Then
                ' The question is asked only when both first and last name are filled. Cancel
                ' stays on the page, Yes creates the employee and stays if CreateEmployee returns
                ' False, and No moves on without creating anything.
                If dbVorname.Text <> "" AndAlso dbNachname.Text <> "" Then
                    Dim answer As DialogResult = MsgBox("Möchten Sie den in den Feldern eingetragenen Namen als Mitarbeiter/in anlegen?", MsgBoxStyle.YesNoCancel, "Hinweis")
                    If answer = DialogResult.Cancel Then
                        e.Cancel = True
                    End If
                    If answer = DialogResult.Yes Then
                        If Not CreateEmployee() Then e.Cancel = True
                    End If
                End If
            End If
        End If
        If e.Page.Name = "OOOOOOOOOOOOOOOOOOOOOPPPPSCashAccountPage" Then
            If (e.PrevPage.Name = "MiscPage") Then
                If CCashAccountData.retrieveList("") IsNot Nothing Then
                    e.Page = BackupPage
                End If

            Else
                If caExists OrElse CCashAccountData.retrieveList("") IsNot Nothing Then
                    caExists = True
                    e.Page = MiscPage
                End If
            End If

        End If

        ' With no receipt printer name, going forward from PrinterPage skips PrinterPage2 and goes
        ' straight to ECCashPage.
        If e.Page.Name = "PrinterPage2" Then
            If e.PrevPage.Name = "PrinterPage" Then
                If BonPrinterName.Text = "" Then
                    e.Page = ECCashPage
                End If
            End If
        End If


        ' This mirrors the skip above: going back from ECCashPage with no receipt printer lands on
        ' PrinterPage.
        If e.Page.Name = "PrinterPage2" Then
            If e.PrevPage.Name = "ECCashPage" Then
                If BonPrinterName.Text = "" Then
                    e.Page = PrinterPage
                End If
            End If
        End If


        If e.Page.Name = "MiscPage" Then
            If e.PrevPage.Name = "CashAccountPage" Then
                ' Missing fields are reported in a fixed order: the company first, then the
                ' account frame, then a general message for any other empty field. Each case
                ' cancels the switch.
                If CAName.Text = "" OrElse CADescription.Text = "" OrElse CAAccountFrame.EditValue Is Nothing OrElse CAAccount.Text = "" OrElse CACompany.EditValue Is Nothing Then
                    If CACompany.EditValue Is Nothing Then
                        MsgBox("Sie müssen die Filiale angeben, die dieser Kasse zugewiesen werden soll.")
                        CACompany.Focus()
                        e.Cancel = True
                    ElseIf CAAccountFrame.EditValue Is Nothing Then
                        MsgBox("Sie müssen einen Kontenrahmen angeben. Falls Sie nicht wissen welchen, dann wählen Sie SKR03 für BRD, SKR07 für A, KLV für CH.")
                        CAAccountFrame.Focus()
                        e.Cancel = True
                    Else
                        MsgBox("Bitte füllen Sie alle Felder aus.")
                        e.Cancel = True
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub InstallationAssistent_FinishClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles InstallationAssistent.FinishClick
        ' Writing "done" to the InstallationAssistant profile happens only on Finish; Cancel
        ' writes it only after the user confirms.
        CConfiguration.SysSetProfile(Of String)("InstallationAssistant", "done", "")
    End Sub

    Private Sub InstallationAssistent_CancelClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles InstallationAssistent.CancelClick
        ' Leaving without the checkbox ticked writes nothing, so the stored profile stays as it
        ' was.
        If donotshowagain.Checked Then
            Dim result As DialogResult = MsgBox("Der Installationsassistent erleichtert Ihnen die Einrichtung von calrodex. Möchten Sie ihn wirklich nicht mehr ausführen?", MsgBoxStyle.YesNo)
            If result = DialogResult.Yes Then
                CConfiguration.SysSetProfile(Of String)("InstallationAssistant", "done", "")
            End If
        End If
    End Sub

    Private Sub FillMisc()
        ShowBon.Checked = CConfiguration.SysGetProfile("ShowBon", "")
        Dim farg As Object = CConfiguration.SysGetProfile("Invoice Template Receipt Format", "")
        ' A missing receipt-format setting shows as 0 and a missing number count as 6, because the
        ' editors need a value.
        BonReceiptFormat.EditValue = IIf(farg Is Nothing, 0, farg)
        farg = CConfiguration.SysGetProfile("Invoice Template Receipt Number Count", "")
        BonReceiptNumberCount.Value = IIf(farg Is Nothing, 6, farg)
        BonFreeFormatString.Text = CConfiguration.SysGetProfile("Invoice Template Receipt Free Format", "")

        DefaultEmployeeDiscountType.EditValue = CConfiguration.SysGetProfile("DefaultEmployeeDiscountType", "")
        DefaultEmployeeDiscountValue.EditValue = CConfiguration.SysGetProfile("DefaultEmployeeDiscountValue", "")

    End Sub

    Private Sub SaveMisc()
        ' Each value goes back under the same profile key that FillMisc reads, so a later visit
        ' shows what was saved here.
        CConfiguration.SysSetProfile(Of Boolean)("ShowBon", ShowBon.Checked, "")
        CConfiguration.SysSetProfile("Invoice Template Receipt Format", BonReceiptFormat.EditValue, "")
        CConfiguration.SysSetProfile(Of Decimal)("Invoice Template Receipt Number Count", BonReceiptNumberCount.Value, "")
        CConfiguration.SysSetProfile(Of String)("Invoice Template Receipt Free Format", BonFreeFormatString.Text, "")

        ' An emptied field is stored as 0, as the cash register reads the value as a number.
        Dim farg As Object = DefaultEmployeeDiscountValue.EditValue
        CConfiguration.SysSetProfile("DefaultEmployeeDiscountValue", IIf(farg Is Nothing OrElse CStr(farg) = "", 0, farg), "")
        CConfiguration.SysSetProfile("DefaultEmployeeDiscountType", DefaultEmployeeDiscountType.EditValue, "")

        ' An empty field leaves the storno password unchanged. A password of exactly 6 characters
        ' is stored, and the field is then cleared and disabled so a later pass does not set it
        ' again. Any other length only shows a message, because navigation has already happened
        ' when SaveMisc runs.
        If StornoPW.Text.Length <> 0 Then
            If StornoPW.Text.Length = 6 Then
                CUser.Create.SetStorno(StornoPW.Text)
                StornoPW.Text = ""
                StornoPW.Enabled = False
            Else
                MsgBox("Das Stornopasswort muss 6 Zeichen lang sein. Bitte wiederholen Sie die Eingabe.", , "Hinweis")
            End If
        End If
    End Sub

    Private Sub BonReceiptFormat_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BonReceiptFormat.EditValueChanged
        ' The free-format text box is shown only while the receipt format value is 6.
        If BonReceiptFormat.EditValue = 6 Then
            BonFreeFormatString.Visible = True
        Else
            BonFreeFormatString.Visible = False
        End If
    End Sub

    Private Sub DefaultEmployeeDiscountType_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DefaultEmployeeDiscountType.EditValueChanged
        ' A discount type value of 1 hides both the discount value field and its label.
        If DefaultEmployeeDiscountType.EditValue = 1 Then
            DefaultEmployeeDiscountValue.Visible = False
            DefaultEmployeeDiscountValueL.Visible = False
        Else
            DefaultEmployeeDiscountValue.Visible = True
            DefaultEmployeeDiscountValueL.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the register that FillCashAccountData or insertEmptyCashAccount loaded. When
    ''' _currentCashAccountData is Nothing, nothing is saved.
    ''' </summary>
    Private Sub saveCashAccount()
        If _currentCashAccountData IsNot Nothing Then
            With _currentCashAccountData
                .skrAccount = CAAccount.EditValue
                .companyID = CACompany.EditValue
                .standard = True
                .description = CADescription.EditValue
                .name = CAName.EditValue
                .accountFrame = CAAccountFrame.Text
                ' The transit account is looked up from the chosen account frame, so changing the
                ' frame also changes the transit account.
                Dim transitRecord As CSkrData = CSkrData.retrieveByFunction(.accountFrame, ESkrFunction.TransferAccount)
                .transitSkrAccount = transitRecord.account
                .AES256Key = ""
                ' The id decides between update and insert. It is checked again after saving,
                ' because a failed insert leaves it at 0; in that case no balance is written and
                ' the error text is shown.
                If .id > 0 Then
                    .update()
                Else
                    .insert()
                End If
                If .id > 0 Then
                    setNewBalance(.id, bestand.EditValue)
                Else
                    MsgBox("Es konnte keine Kasse angelegt werden. Grund: " & .errMessage, , "Fehler")
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' The CBalance constructor loads the row for the register. A non-zero CashAccountId means a
    ''' row exists, and it is overwritten only when update is True. Otherwise a new row is inserted
    ''' with BalanceTransferAccount 0. insertEmptyCashAccount passes False, so an existing balance
    ''' is never changed there.
    ''' </summary>
    Private Sub setNewBalance(ByVal cashAcountId As Integer, ByVal balance As Decimal, Optional ByVal update As Boolean = True)
        Dim newBalance As New CBalance(cashAcountId)
        If newBalance.CashAccountId <> 0 Then
            If update Then
                newBalance.Balance = balance
                newBalance.CashAccountId = cashAcountId
                newBalance.Update()
            End If
        Else
            newBalance.Balance = balance
            newBalance.CashAccountId = cashAcountId
            newBalance.BalanceTransferAccount = 0
            newBalance.insert()
        End If
    End Sub

    Private Sub FillCashAccountData()
        If CCashAccountData.existsAny Then
            Dim clist = CCashAccountData.retrieveList("")
            ' Only the first register in the list is edited on this page.
            If clist.Count >= 1 Then
                _currentCashAccountData = clist(0)
            End If
            CAAccountFrame.EditValue = 1
            CAAccount.EditValue = _currentCashAccountData.skrAccount
            CACompany.EditValue = _currentCashAccountData.companyID
            CADescription.EditValue = _currentCashAccountData.description
            CAName.EditValue = _currentCashAccountData.name
            Dim balanceRecord As CBalance = CBalance.retrieveBalance(_currentCashAccountData.id)
            ' A register stored without a balance row leaves the field as it is.
            If balanceRecord IsNot Nothing Then bestand.EditValue = balanceRecord.Balance
            ' Once the opening balance is above 0, the field is locked. Loading a stored balance
            ' of 100, for example, makes it read-only.
            If bestand.EditValue > 0 Then bestand.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' retrieveByUID loads the register for the company UID. An id of 0 afterwards means no
    ''' register was found, and a default one is inserted. An empty compid skips this step entirely.
    ''' </summary>
    Private Sub insertEmptyCashAccount(ByVal compid As String, ByVal compname As String)
        With _currentCashAccountData
            If compid <> "" Then

                .retrieveByUID(compid)

                If .id = 0 Then
                    .name = "Kasse"
                    ' The description is built from the company name. With the placeholder name it
                    ' contains ">", which SaveCompanyData uses to replace it once the real name is
                    ' saved.
                    .description = String.Format("Kasse {0}", compname)
                    .accountFrame = "SKR03"
                    .companyID = compid
                    .standard = True
                    .skrAccount = "01000"
                    .transitSkrAccount = transitAccount
                    .insert()
                    setNewBalance(.id, bestand.EditValue, False)
                End If

            End If
        End With
    End Sub

    Private Sub SaveBackup()
        CConfiguration.SysSetProfile(Of Boolean)("AutoBackupOn", autoBackupToggle.Checked, "")
        ' The backup time and the timer are set only when backups are on; switching them off
        ' stores just the flag.
        If autoBackupToggle.Checked Then
            CConfiguration.SysSetProfile(Of Double)("AutoBackupTime", 1, "")
            ApplicationFrame.Create.setBackupTimer(autoBackupInterval.Value)
        End If
    End Sub

    Private Sub autoBackupToggle_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles autoBackupToggle.CheckedChanged
        If autoBackupToggle.Checked Then
            backupIntervalPanel.Enabled = True
        Else
            backupIntervalPanel.Enabled = False
        End If
    End Sub

    Private Sub saveECCash()
        CConfiguration.SysSetProfile("CC System OnOff", CCPaymentOnOff.EditValue, "")
        ' The terminal settings are written only when card payment is on and a provider is chosen.
        ' The new terminal object is installed on ApplicationFrame, and the test button reads it
        ' from there.
        If CCPaymentOnOff.EditValue = True Then
            If CCProvider.Text <> "" Then
                TerminalAPI = CCashCardTerminalFabric.SetTerminalProvider(CCProvider.Text)
                If TerminalAPI IsNot Nothing Then
                    TerminalAPI.CCProvider = CCProvider.Text
                    TerminalAPI.CCCurrencyID = CCCurrencyID.EditValue
                    TerminalAPI.CCConnection = CCConnection.Text
                    TerminalAPI.CCTerminalID = CCTerminalID.Text
                    TerminalAPI.CCManufacturer = CCManufacturer.Text
                    TerminalAPI.CCDevice = CCDevice.Text
                    TerminalAPI.CCPass = CCPass.Text
                    TerminalAPI.WriteRegistry()
                    TerminalAPI.WriteTerminalProfile("", False)
                    ApplicationFrame.Create.CCTerminal = TerminalAPI
                End If
            End If
        End If
    End Sub

    Private Sub FillECCash()
        Dim farg As Object = CConfiguration.SysGetProfile("CC System OnOff", "")
        CCPaymentOnOff.EditValue = IIf(Not farg Is Nothing, farg, False)
        ' With card payment off, the provider and terminal fields keep whatever they held before,
        ' and only the panels are disabled.
        If CCPaymentOnOff.EditValue = True Then
            CCSetupPanel.Enabled = True
            CCProviderPanel.Enabled = True
            CCProvider.Text = CConfiguration.SysGetProfile("CC System Provider", "")
            TerminalAPI = CCashCardTerminalFabric.SetTerminalProvider(CCProvider.Text)
            If TerminalAPI IsNot Nothing Then
                TerminalAPI.ReadRegistry()
                CCCurrencyID.EditValue = TerminalAPI.CCCurrencyID
                ' The connection editor stores an item index, so the saved connection text is
                ' matched against each item's Description. If nothing matches, the editor keeps
                ' its previous value.
                With CCConnection.Properties.Items
                    For i = 0 To .Count - 1
                        If .Item(i).Description = TerminalAPI.CCConnection Then
                            CCConnection.EditValue = i
                            Exit For
                        End If
                    Next
                End With
                CCTerminalID.Text = TerminalAPI.CCTerminalID
                CCManufacturer.Text = TerminalAPI.CCManufacturer
                CCDevice.Text = TerminalAPI.CCDevice
                CCPass.Text = TerminalAPI.CCPass
                TerminalAPI.WriteTerminalProfile("", False)
            End If
        Else
            CCSetupPanel.Enabled = False
            CCProviderPanel.Enabled = False
        End If
    End Sub

    Private Sub CCPaymentOnOff_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CCPaymentOnOff.SelectedIndexChanged
        ' The on/off editor's value drives visibility and the enabled state of the panels, so it
        ' is used as a Boolean.
        PanelECControl.Visible = CCPaymentOnOff.EditValue
        CCSetupPanel.Enabled = CCPaymentOnOff.EditValue
        CCProviderPanel.Enabled = CCPaymentOnOff.EditValue
    End Sub

    Private Sub SimpleButton11_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton11.Click
        ' The settings are saved first, so the connection test uses the values currently in the
        ' fields rather than older ones.
        Me.saveECCash()
        Dim CCDev As CCashCardGeneric = ApplicationFrame.Create.CCTerminal
        If CCDev IsNot Nothing Then
            ' A successful connection is closed right away; this only checks that the terminal can
            ' be reached.
            If CCDev.Connect() = CCashCardGeneric.ECode.OK Then
                CCDev.Disconnect()
                MsgBox("Verbindung zum EC-Terminal wurde aufgebaut", , "Hinweis")
            Else
                MsgBox("Verbindung zum EC-Terminal konnte nicht aufgebaut werden. Fehlercode: " & CCDev.errMessage, , "Hinweis")
            End If
        End If
    End Sub
    Private Sub FillCompanyData()
        ' WhoAmI takes priority. When it returns Nothing, the comp set by the CompanyPage branch
        ' is used, and when comp is also Nothing the form stays empty.
        If CCompanyData.WhoAmI IsNot Nothing Then
            comp = CCompanyData.WhoAmI
        End If
        If comp IsNot Nothing Then
            BezeichnungTextEdit.Text = comp.name
            StrasseTextEdit.Text = comp.street
            PlzTextEdit.Text = comp.zipcode
            OrtTextEdit.Text = comp.city
            LandLookUpEdit.EditValue = comp.country
            BundeslandLookUpEdit.EditValue = comp.state
            TelefonTextEdit.Text = comp.fon
            FaxTextEdit.Text = comp.fax
            EmailTextEdit.Text = comp.email
            SteuernummerTextEdit.Text = comp.taxnumber
            BetriebsnummerTextEdit.Text = comp.companynumber
            Inhaber_vornameTextEdit.Text = comp.owner_firstname
            Inhaber_nameTextEdit.Text = comp.owner_name
            WwwTextEdit.Text = comp.www
            CompHeadquarter.EditValue = comp.headquarter
            ' Filling the company also makes sure it has a cash register, so
            ' _currentCashAccountData is loaded before it is used on later pages.
            insertEmptyCashAccount(comp.UID, comp.name)
        End If
    End Sub
    Private Sub SaveCompanyData()
        ' An empty name stops the save. The Changing handler blocks moving forward in that case,
        ' so this branch only adds a message.
        If BezeichnungTextEdit.Text <> "" Then
            If comp Is Nothing Then
                comp = New CCompanyData
            End If
            comp.name = BezeichnungTextEdit.Text
            comp.street = StrasseTextEdit.Text
            comp.zipcode = PlzTextEdit.Text
            comp.city = OrtTextEdit.Text
            comp.country = LandLookUpEdit.EditValue
            comp.state = BundeslandLookUpEdit.EditValue
            comp.fon = TelefonTextEdit.Text
            comp.fax = FaxTextEdit.Text
            comp.email = EmailTextEdit.Text
            comp.taxnumber = SteuernummerTextEdit.Text
            comp.companynumber = BetriebsnummerTextEdit.Text
            comp.owner_firstname = Inhaber_vornameTextEdit.Text
            comp.owner_name = Inhaber_nameTextEdit.Text
            comp.www = WwwTextEdit.Text
            ' A UID is created only for a company not yet stored, so a saved company keeps the UID
            ' its cash register is linked to.
            If comp.id = 0 Then
                comp.UID = CCompanyData.CreateUID
            End If
            comp.headquarter = CompHeadquarter.EditValue
            If comp.id = 0 Then
                comp.insert()
            Else
                comp.update()
            End If

            If comp.hasError Then
                MsgBox("Beim Speichern der Betriebsdaten ist ein Fehler aufgetreten. " & vbNewLine & comp.errMessage, , "Fehler")
            Else
                CConfiguration.SysSetProfile(Of Integer)("Subsidiary WhoAmI", comp.id, "")
                ' A description holding ">" still has the placeholder name. For example, "Kasse
                ' <Ihr Salon>" becomes "Kasse " followed by the saved company name.
                With _currentCashAccountData
                    If .description.Contains(">") Then
                        .description = String.Format("Kasse {0}", comp.name)
                        .update()
                    End If
                End With
            End If

            ' The dataset's company table is reloaded after every save attempt, whether the save
            ' failed or not.
            CompanyTableAdapter.Fill(Sms_pro_pabDataSet.company)
        Else
            MsgBox("Sie müssen mindestens den Salonnamen eingeben")
        End If
    End Sub
    Private Function ExistsCompanyAlready() As Boolean
        Dim rv As Boolean = False
        ' The company counts as existing when WhoAmI returns an object; the stored record itself
        ' is not checked.
        If CCompanyData.WhoAmI IsNot Nothing Then
            rv = True
        End If
        Return rv
    End Function
    Private Sub cmdInsertEmployee_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdInsertEmployee.Click
        ' The button ignores the result of CreateEmployee. Only the Changing handler uses it, to
        ' stay on the employee page when creation fails.
        CreateEmployee()
    End Sub

End Class
