' Covers three setup areas of the installation assistant: creating employees from the entry
' fields, editing receipt ("Bon") printer settings, and choosing the skin, the country-dependent
' state list and bank accounts. Printer settings move through the system profile. FillPrinterData
' reads each "Invoice ..." key into a control, and SavePrinterData writes the same keys back. The
' alignment properties translate between radio-button groups and the integers 0 (left), 1 (middle)
' and 2 (right) stored in the profile. The code shares the class fields comp, emplID, emplList and
' transitAccount.
Imports DevExpress.Utils
Imports System.IO
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraCharts
Imports System.Drawing.Printing

Partial Public Class DlgInstallationAssistent
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Employee Management"

    ''' <summary>
    ''' Returns True only when every required field is filled and the employee has been stored.
    ''' Otherwise it shows a message and returns False without writing anything.
    ''' </summary>
    Private Function CreateEmployee() As Boolean

        Dim success As Boolean = False

        ' Required fields are first name, last name, abbreviation, birth date, position and
        ' colour, while the entry date is optional. Text fields are rejected only when exactly
        ' empty.
        If dbVorname.Text <> "" AndAlso dbNachname.Text <> "" AndAlso dbKuerzel.Text <> "" AndAlso Not dbGeburtsdatum.EditValue Is Nothing AndAlso Not dbGeburtsdatum.EditValue.Equals(Nothing) AndAlso Not PositionLookUpEdit.EditValue Is Nothing AndAlso Not CpickPanel.EditValue Is Nothing Then

            Dim emp As New CEmployeeData
            With emp
                .christianName = dbVorname.Text
                .familyName = dbNachname.Text
                .nickname = dbKuerzel.Text
                .birthday = CDate(dbGeburtsdatum.EditValue)
                ' The entry date is assigned only when one was entered, so otherwise the employee
                ' object keeps whatever entryDate it already holds.
                If Not dbEinstellungsdatum.EditValue Is Nothing AndAlso Not dbEinstellungsdatum.EditValue.Equals(Nothing) Then .entryDate = CDate(dbEinstellungsdatum.EditValue)
                .position = CInt(PositionLookUpEdit.EditValue)
                .appointmentColor = CpickPanel.EditValue
                .companyID = comp.id

                .CalculatePassport(1)

                ' The steps run in this order after all properties are set. The resource record is
                ' built from the employee's id only after insert and insertWorkWeek have run.
                .insert()
                .insertWorkWeek()

                Dim res As CResourceData = CResourceData.newByRID(.id)
                res.AssignResource(emp)

                ' Clearing the fields and reloading the grid afterwards lets the user enter the
                ' next employee straight away and see the new one in the list.
                clearEmplFields()
                FillEmplGrid()

            End With

            success = True

        Else
            MsgBox("Bitte füllen Sie alle Felder aus.")
        End If

        Return success
    End Function

    Private Sub clearEmplFields()
        dbVorname.Text = ""
        dbNachname.Text = ""
        dbKuerzel.Text = ""
        dbGeburtsdatum.EditValue = Nothing
        dbEinstellungsdatum.EditValue = Nothing
        PositionLookUpEdit.EditValue = Nothing
        CpickPanel.EditValue = Nothing

        ' Resets emplID together with the visible fields so no previously selected employee id
        ' lingers after clearing.
        emplID = 0
    End Sub

    Private Sub FillEmplGrid()
        ' Reloads the whole list into the shared emplList before binding it, so the field and the
        ' grid show the same data.
        emplList = CEmployeeData.retrieveList("nachname")
        myGrid.FillData(emplList)
    End Sub

    Private Sub cmdEmtpy_Click(sender As Object, e As EventArgs) Handles cmdEmtpy.Click
        clearEmplFields()
    End Sub

#End Region

#Region "Bon-Printer"

    Private Sub BonPrinterType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BonPrinterType.SelectedIndexChanged
        ' Only printer type 2 shows the expert settings group, and any other value hides it.
        If BonPrinterType.EditValue = 2 Then
            BonExpertGrp.Visible = True
        Else
            BonExpertGrp.Visible = False
        End If
    End Sub

#Region "Allgemein"

    Private Sub BonScaleOnOff_CheckedChanged(sender As Object, e As EventArgs) Handles BonLogoScaleOnOff.CheckedChanged
        ' The scale-rate panel is shown only while logo scaling is switched on.
        PanelScale.Visible = BonLogoScaleOnOff.Checked
    End Sub

    Private Sub BonLogoLoad_Click(sender As Object, e As EventArgs) Handles BonLogoLoad.Click

        With OpenFile_Dialog
            .DefaultExt = "jpg"
            .InitialDirectory = CApplicationManager.ImageDirectory + "System\"
            .Filter = "Bild Dateien (*.bmp;*.jpg;*.gif;*.png)|*.bmp;*.jpg;*.gif;*.png"
            .FilterIndex = 1
            .RestoreDirectory = True
            .FileName = ""

            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                BonLogoPath.Text = .FileName

                ' The previous image is kept so it can be disposed after the new one is shown.
                ' Image.FromFile keeps its file open while the image lives, so disposing the old
                ' image releases it, and assigning first means the picture box never holds a
                ' disposed image.
                Dim oldImage As System.Drawing.Image = BonLogoPic.Image
                BonLogoPic.Image = System.Drawing.Image.FromFile(BonLogoPath.Text)
                If oldImage IsNot Nothing Then oldImage.Dispose()

            End If
        End With
    End Sub

    Private Sub Testdruck_Click(sender As Object, e As EventArgs) Handles Testdruck.Click

        ' Saves the form values to the profile first, so the test print runs after the current
        ' settings are stored.
        SavePrinterData()

        Dim prtText As String = vbCrLf
        prtText += vbCrLf
        prtText += vbCrLf
        prtText += LocalizationManager.GetLocalizedString("system.cfg", EConstString._TestPrint)
        prtText += vbCrLf
        prtText += vbCrLf
        prtText += vbCrLf

        Using pr As New CPrintText
            ' Nothing is printed, and no message is shown, when Initialize returns False.
            If pr.Initialize Then
                pr.DocumentName = "Druckertest"
                pr.PrintTheFooter = True
                pr.Print(prtText)
            End If
        End Using
    End Sub

    Private ReadOnly Property CompanyAddress As String
        Get
            Dim erg As String = comp.address
            ' An empty company address is replaced by a prompt text, so the header box is never
            ' blank.
            If erg = "" Then erg = "<Bitte hier Ihre Adresse eingeben>"
            Return erg
        End Get
    End Property

    Private ReadOnly Property CompanyFooter As String
        Get
            Dim erg As String = _
                "Inh.: " & comp.owner_firstname & " " & _
                comp.owner_name & vbCrLf & _
                "Steuernummer: " & _
                comp.taxnumber

            ' The prompt replaces the footer only when owner first name, owner name and tax number
            ' are all empty. With only the tax number missing, the footer still reads "Inh.: first
            ' last" followed by an empty "Steuernummer: " line.
            If comp.owner_firstname = "" And comp.owner_name = "" And comp.taxnumber = "" _
                Then erg = "<Bitte hier den Beleg-Fußtext eingeben>"
            Return erg
        End Get
    End Property

    Private Sub FillPrinterData()
        ' Default text size for header and footer when the profile yields no value.
        Const vorgabe As Decimal = 2.5

        Dim res = Nothing

        ' Printer Data
        res = CConfiguration.SysGetProfile("Invoice Template Logo Path", "")
        ' An empty stored path becomes "c:\". File.Exists returns False for a directory, so the
        ' check below then clears the path again and no logo is loaded.
        BonLogoPath.Text = IIf(res <> "", res, "c:\")

        LogoAlign = CConfiguration.SysGetProfile("Invoice Template Logo Align", "")

        If BonLogoPath.Text <> String.Empty Then
            If File.Exists(BonLogoPath.Text) Then
                Dim oldImage As Image = BonLogoPic.Image
                ' Same swap-then-dispose order as when loading a logo by hand, so the previously
                ' shown image's file is released.
                BonLogoPic.Image = Image.FromFile(BonLogoPath.Text)
                If oldImage IsNot Nothing Then oldImage.Dispose()
            Else
                BonLogoPath.Text = ""
            End If
        End If

        ' Each fallback below applies only when SysGetProfile returns Nothing. Any other result,
        ' including an empty string, is converted directly.
        res = CConfiguration.SysGetProfile("Invoice Template Header Text Size", "")
        BonHeaderTextSize.Value = CType(IIf(Not res Is Nothing, res, vorgabe), Decimal)

        res = CConfiguration.SysGetProfile("Invoice Template Logo Scaling", "")
        BonLogoScaleOnOff.Checked = CBool(IIf(res Is Nothing, True, res))

        res = CConfiguration.SysGetProfile("Invoice Template Logo Scalerate", "")
        BonLogoScaleRate.Value = CType(IIf(res Is Nothing, 0, res), Decimal)

        res = CConfiguration.SysGetProfile("Invoice Template Address Data", "")
        ' IIf evaluates both arguments, so CompanyAddress is read on every call even when a stored
        ' value is used.
        BonHeaderText.Text = CStr(IIf((Not res Is Nothing), res, CompanyAddress))

        res = CConfiguration.SysGetProfile("Invoice Template Header Align", "")
        ' Header and footer alignment default to 1, which checks the middle radio button.
        HeaderAlign = CType(IIf(Not res Is Nothing, res, 1), Integer)

        BonReceiptPrefix.EditValue = CConfiguration.SysGetProfile("Invoice Template Receipt Prefix", "")

        res = CConfiguration.SysGetProfile("Invoice Template Logo Header SideBySide", "")
        BonLogoHeaderSideBySide.Checked = CBool(IIf(Not res Is Nothing, res, False))

        res = CConfiguration.SysGetProfile("Invoice Template Footer", "")
        ' As with the address, CompanyFooter is evaluated here even when a stored footer exists.
        BonFooterText.Text = CStr(IIf(Not res Is Nothing, res, CompanyFooter))

        res = CConfiguration.SysGetProfile("Invoice Template Footer Text Size", "")
        BonFooterTextSize.Value = CType(IIf(Not res Is Nothing, res, vorgabe), Decimal)

        res = CConfiguration.SysGetProfile("Invoice Template Footer Align", "")
        FooterAlign = CType(IIf(Not res Is Nothing, res, 1), Integer)

        res = CConfiguration.SysGetProfile("Invoice Template Footer Thankyou", "")
        BonFooterThankYou.Checked = CBool(IIf(Not res Is Nothing, res, True))

        BonIssueDate.Text = CConfiguration.SysGetProfile("Invoice Template Issue Date", "")

        res = CConfiguration.SysGetProfile("Invoice Template Margin left", "")
        ' Default margins are 2 left, 8 right, 2 top and 2 bottom.
        BonMarginLeft.Value = IIf(res Is Nothing, 2, res)

        res = CConfiguration.SysGetProfile("Invoice Template Margin right", "")
        BonMarginRight.Value = IIf(res Is Nothing, 8, res)

        res = CConfiguration.SysGetProfile("Invoice Template Margin top", "")
        BonMarginTop.Value = IIf(res Is Nothing, 2, res)

        res = CConfiguration.SysGetProfile("Invoice Template Margin bottom", "")
        BonMarginBottom.Value = IIf(res Is Nothing, 2, res)

        BonPrinterName.Text = CConfiguration.SysGetProfile("Invoice Ticket Printer", "")

        res = CConfiguration.SysGetProfile("Invoice Printer Type", "")
        ' Printer type defaults to 1, a value for which the expert group is hidden.
        BonPrinterType.EditValue = IIf(res Is Nothing, 1, res)

        res = CConfiguration.SysGetProfile("Invoice Ticket Column Count", "")
        BonColumns.EditValue = IIf(res Is Nothing, 2, res)

        BonPaperSize.EditValue = CConfiguration.SysGetProfile("Invoice Paper Size", "")

        res = CConfiguration.SysGetProfile("Invoice POS Printer Font", "")
        BonPOSFont.EditValue = IIf(res Is Nothing, 1, res)

        res = CConfiguration.SysGetProfile("Invoice POS Printer Cpl", "")
        ' Defaults to 42 characters per line for the POS printer.
        BonPOSCpl.Value = IIf(res Is Nothing, 42, res)

        ' add all installed printers 
        BonPrinterName.Properties.Items.Clear()
        ' The list is cleared first so repeated calls do not add duplicates. It is filled after
        ' the stored printer name has been placed in the text.
        For Each printer As String In PrinterSettings.InstalledPrinters
            BonPrinterName.Properties.Items.Add(printer)
        Next
    End Sub

    ''' <summary>
    ''' Writes back exactly the keys FillPrinterData reads, plus several fixed values that have no
    ''' control on this form.
    ''' </summary>
    Private Sub SavePrinterData()
        CConfiguration.SysSetProfile("Invoice Template Logo Path", BonLogoPath.Text, "")
        CConfiguration.SysSetProfile("Invoice Template Logo Align", LogoAlign, "")
        CConfiguration.SysSetProfile("Invoice Template Logo Scaling", BonLogoScaleOnOff.Checked, "")
        CConfiguration.SysSetProfile("Invoice Template Logo Scalerate", CType(BonLogoScaleRate.Value, Decimal), "")
        CConfiguration.SysSetProfile("Invoice Template Address Data", BonHeaderText.Text, "")
        CConfiguration.SysSetProfile("Invoice Template Header Text Size", CType(BonHeaderTextSize.Value, Decimal), "")
        CConfiguration.SysSetProfile("Invoice Template Header Align", HeaderAlign, "")
        ' A missing receipt prefix is stored as an empty string and a missing paper size as 0, so
        ' neither key is written as Nothing.
        CConfiguration.SysSetProfile("Invoice Template Receipt Prefix", IIf(BonReceiptPrefix.EditValue Is Nothing, "", BonReceiptPrefix.EditValue), "")
        CConfiguration.SysSetProfile("Invoice Template Logo Header SideBySide", BonLogoHeaderSideBySide.Checked, "")
        CConfiguration.SysSetProfile("Invoice Template Footer", BonFooterText.Text, "")
        CConfiguration.SysSetProfile("Invoice Template Footer Text Size", CType(BonFooterTextSize.Value, Decimal), "")
        CConfiguration.SysSetProfile("Invoice Template Footer Align", FooterAlign, "")
        CConfiguration.SysSetProfile("Invoice Template Footer Thankyou", BonFooterThankYou.Checked, "")
        CConfiguration.SysSetProfile("Invoice Template Issue Date", BonIssueDate.Text, "")
        CConfiguration.SysSetProfile("Invoice Template Margin left", BonMarginLeft.Value, "")
        CConfiguration.SysSetProfile("Invoice Template Margin right", BonMarginRight.Value, "")
        CConfiguration.SysSetProfile("Invoice Template Margin top", BonMarginTop.Value, "")
        CConfiguration.SysSetProfile("Invoice Template Margin bottom", BonMarginBottom.Value, "")

        'Invoice POS Printer Tab
        CConfiguration.SysSetProfile("Invoice Ticket Printer", BonPrinterName.Text, "")
        CConfiguration.SysSetProfile("Invoice Printer Type", BonPrinterType.EditValue, "")
        CConfiguration.SysSetProfile("Invoice Ticket Column Count", BonColumns.EditValue, "")

        'common for Laser and Dot Matrix
        CConfiguration.SysSetProfile("Invoice Paper Size", IIf(BonPaperSize.EditValue Is Nothing, 0, BonPaperSize.EditValue), "")

        'POS Ticket Text Setting only
        CConfiguration.SysSetProfile("Invoice POS Printer Font", BonPOSFont.EditValue, "")
        CConfiguration.SysSetProfile("Invoice POS Printer Cpl", BonPOSCpl.Value, "")
        ' This key always gets the same literal value, whatever the form shows.
        CConfiguration.SysSetProfile("Invoice POS DOWP", "roman ", "")

        'Connector Tab (Optional)
        CConfiguration.SysSetProfile("Drawer Connector Pin", "Pin 2 (0)", "")
        ' The drawer pin, both pulse times (50) and the open point (0) are fixed constants,
        ' written on every save. Any values stored earlier under these keys are overwritten.
        CConfiguration.SysSetProfile("Drawer Impuls T1", 50, "")
        CConfiguration.SysSetProfile("Drawer Impuls T2", 50, "")
        CConfiguration.SysSetProfile("Drawer Open Point", 0, "")


    End Sub

    ''' <summary>
    ''' The getter checks right before middle and returns 0 when neither is checked, even if no
    ''' button is checked at all. The setter ignores values outside 0–2 and leaves the current
    ''' selection unchanged.
    ''' </summary>
    Friend Property HeaderAlign As Integer
        Get
            If BonHeaderTextRight.Checked Then
                Return 2
            ElseIf BonHeaderTextMiddle.Checked Then
                Return 1
            Else
                Return 0
            End If
        End Get
        Set(value As Integer)
            Select Case value
                Case 0
                    BonHeaderTextLeft.Checked = True
                Case 1
                    BonHeaderTextMiddle.Checked = True
                Case 2
                    BonHeaderTextRight.Checked = True
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Same mapping as HeaderAlign, applied to the footer radio buttons.
    ''' </summary>
    Friend Property FooterAlign As Integer
        Get
            If BonFooterTextRight.Checked Then
                Return 2
            ElseIf BonFooterTextMiddle.Checked Then
                Return 1
            Else
                Return 0
            End If
        End Get
        Set(value As Integer)
            Select Case value
                Case 0
                    BonFooterTextLeft.Checked = True
                Case 1
                    BonFooterTextMiddle.Checked = True
                Case 2
                    BonFooterTextRight.Checked = True
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Same mapping as HeaderAlign, applied to the logo radio buttons and stored under "Invoice
    ''' Template Logo Align".
    ''' </summary>
    Friend Property LogoAlign As Integer
        Get
            If BonLogoRight.Checked Then
                Return 2
            ElseIf BonLogoMiddle.Checked Then
                Return 1
            Else
                Return 0
            End If
        End Get
        Set(value As Integer)
            Select Case value
                Case 0
                    BonLogoLeft.Checked = True
                Case 1
                    BonLogoMiddle.Checked = True
                Case 2
                    BonLogoRight.Checked = True
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Builds a receipt-number pattern from three profile keys: the format choice, the number
    ''' length and a free-form text used by format 6.
    ''' </summary>
    Friend ReadOnly Property BonPrefixFormat As String
        Get
            Dim result As String = ""
            Dim format As Integer = CConfiguration.SysGetProfile("Invoice Template Receipt Format", "")
            Dim digits As Integer = CConfiguration.SysGetProfile("Invoice Template Receipt Number Length", "")
            Dim free As String = CConfiguration.SysGetProfile("Invoice Template Receipt Free Format", "")

            ' A format value outside 0–6 matches no case and leaves result empty.
            Select Case format
                Case 0
                    result = ""
                Case 1
                    result = "(Y)"
                Case 2
                    result = "(M)(Y)"
                Case 3
                    result = "(K)/"
                Case 4
                    result = "(K)/(Y)"
                Case 5
                    result = "(K)/(M)(Y)"
                Case 6
                    result = free
            End Select

            ' Every format up to 6 gets a number suffix, using 4 digits when the stored length is
            ' 0 or less. For example, format 4 with length 6 gives "(K)/(Y)(N6)". Format 7 returns
            ' "", and format -1 returns just "(N4)".
            If format <= 6 Then
                result += "(N" + IIf(digits > 0, digits.ToString(), "4") + ")"
            End If
            Return result
        End Get
    End Property

#End Region

#End Region

#Region "Sonstiges"

    Private Sub saveSkin()
        ' Falls back to "Black" when nothing is selected. The choice is saved to the profile and
        ' then applied to the application-wide default look and feel.
        Dim skin As String = "Black"
        If Not SkinList.SelectedItem Is Nothing Then
            skin = SkinList.SelectedItem.ToString
        End If
        CConfiguration.SysSetProfile("UsedSkin", skin, "")
        DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(skin)
    End Sub

    Private Sub fillSkinList()
        ' The active skin name is read before the list is cleared so it can be reselected once all
        ' registered skins are added.
        Dim lastSkin As String = LookAndFeel.ActiveSkinName

        SkinList.Items.Clear()
        For Each container As DevExpress.Skins.SkinContainer In DevExpress.Skins.SkinManager.Default.Skins
            SkinList.Items.Add(container.SkinName)
        Next
        SkinList.SelectedItem = lastSkin
    End Sub

    Private Sub SkinList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SkinList.SelectedIndexChanged
        ' Changing the selection previews the skin on this form's own LookAndFeel only. The global
        ' default changes only in saveSkin.
        If Not SkinList.SelectedItem Is Nothing Then LookAndFeel.SetSkinStyle(SkinList.SelectedItem.ToString)
    End Sub

    'Landesauswahl
    Private Sub LandLookUpEdit_EditValueChanged(sender As Object, e As EventArgs) Handles LandLookUpEdit.EditValueChanged
        ' Reloads the state table filtered by the newly selected country code, so the state lookup
        ' offers only that country's entries.
        Me.Bundesland_luTableAdapter.FillByCountry(Me.Sms_pro_systemDataSet.bundesland_lu, CStr(LandLookUpEdit.EditValue))
    End Sub

    'Bankverbindung
    Private Sub CAAccountFrame_EditValueChanged(sender As Object, e As EventArgs) Handles CAAccountFrame.EditValueChanged
        ' Retrieve bank account
        Dim act As CSkrData = CSkrData.retrieveByFunction(CAAccountFrame.Text, ESkrFunction.Bank)

        ' When the chart of accounts in CAAccountFrame has no bank account, the frame is reset to
        ' "SKR03". The "1000" set here is always replaced by the transfer-account lookup below.
        If Not act Is Nothing Then
            CAAccount.EditValue = act.account
        Else
            transitAccount = "1000"
            CAAccountFrame.EditValue = "SKR03"
        End If

        ' Retrieve Transfer Account
        act = CSkrData.retrieveByFunction(CAAccountFrame.Text, ESkrFunction.TransferAccount)

        ' The transfer account comes from the frame's text as it stands after any reset above,
        ' falling back to "1360" when no transfer account is found.
        If Not act Is Nothing Then
            transitAccount = act.account
        Else
            transitAccount = "1360"
        End If

    End Sub

#End Region

End Class
