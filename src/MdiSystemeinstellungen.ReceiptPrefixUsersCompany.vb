' Builds the receipt number format from stored settings and drives user management and company
' display on the system settings form. The format property reads three profile values and maps a
' preset index to a prefix pattern followed by a number placeholder. The user handlers share
' dbIDUser and the form fields with clearUserForm and FillUserliste. Creating a user may first set
' up an Administrator account and demand a login as it, and removing users refuses to delete
' Administrator directly. ReadCompany copies one company record into the edit controls.
Imports DevExpress.XtraGrid.Columns
Imports System.IO
Imports System.Xml.Serialization
Imports DevExpress.Utils
Partial Public Class MdiSystemeinstellungen
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Rechnungsvorlagen-Bonformat"

    ''' <summary>
    ''' Returns a pattern such as "(K)/(Y)(N6)" for index 4 with length 6; a length of 0 or less
    ''' falls back to four digits, giving "(N4)".
    ''' </summary>
    Friend ReadOnly Property BonPrefixFormat() As String
        Get
            Dim strPrefixFormat As String = ""
            ' Both settings are read as numbers; an empty or non-numeric value counts as 0.
            Dim intSelectIndex As Integer = CInt(Val(CConfiguration.SysGetProfile("Invoice Template Receipt Format", "")))
            Dim intNumberLength As Integer = CInt(Val(CConfiguration.SysGetProfile("Invoice Template Receipt Number Length", "")))
            Dim strFreePrefixFormat As String = CStr(CConfiguration.SysGetProfile("Invoice Template Receipt Free Format", ""))

            ' Indexes 0 to 5 are fixed presets, and 6 uses the free-format setting exactly as
            ' stored; any other index leaves the prefix empty.
            Select Case intSelectIndex
                Case 0
                    strPrefixFormat = ""
                Case 1
                    strPrefixFormat = "(Y)"
                Case 2
                    strPrefixFormat = "(M)(Y)"
                Case 3
                    strPrefixFormat = "(K)/"
                Case 4
                    strPrefixFormat = "(K)/(Y)"
                Case 5
                    strPrefixFormat = "(K)/(M)(Y)"
                Case 6
                    strPrefixFormat = strFreePrefixFormat
            End Select

            ' Any index up to 6, including a negative one, gets the number placeholder, so a
            ' negative index yields only "(N4)" or "(N" plus the length; an index above 6 returns
            ' an empty string.
            If intSelectIndex <= 6 Then
                strPrefixFormat += "(N" + IIf(intNumberLength > 0, intNumberLength.ToString, "4") + ")"
            End If

            Return strPrefixFormat
        End Get
    End Property
#End Region

#Region "Benutzer"

    ''' <summary>
    ''' Resetting dbIDUser to 0 means no stored user is loaded in the form.
    ''' </summary>
    Private Sub clearUserForm()
        dbIDUser = 0
        dbUser.Text = ""
        dbUsername.Text = ""
        dbUserGroupCombo.Text = ""
    End Sub

    Private Sub RBarUserRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarUserRemove.ItemClick
        ' Nothing happens while no stored user is loaded, for example right after a new user has
        ' been prepared with id 0.
        If dbIDUser <> 0 Then
            Dim intDeleteId As Integer = dbIDUser

            If dbUsername.Text = "Administrator" Then
                MsgBox("Das Administratorenkonto kann nicht gelöscht werden")
                Return
            End If

            CUser.Create.RemoveUser(intDeleteId)
            clearUserForm()

            PanelUser.Enabled = False

            FillUserliste()

            ' When only one user remains, it is selected, and if it is Administrator it is deleted
            ' too, so Administrator is not kept as the sole account. The check reads dbIDUser and
            ' dbUsername after the selection, so it depends on selecting a list item loading that
            ' user into the form.
            If UserList.Items.Count = 1 Then
                UserList.SelectedIndex = 0
                intDeleteId = dbIDUser
                If dbUsername.Text = "Administrator" Then
                    CUser.Create.RemoveUser(intDeleteId)
                    FillUserliste()
                    clearUserForm()
                End If
            End If
        End If
    End Sub

    Private Sub RBarUserNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarUserNew.ItemClick
        ' A result of 0 or less counts as no employee chosen, and the form stays unchanged.
        Dim intEmployeeID As Integer = CEmployee.Create.GetEmployeeIdByDialog
        If intEmployeeID > 0 Then
            ' Index 1 with no Administrator account yet first saves one and then requires a login
            ' as that account. If the user cancels, the handler returns before any employee user
            ' is prepared, but the Administrator account stays saved.
            If dbUserAdministration.SelectedIndex = 1 AndAlso Not CUser.Create.ExistUsername("Administrator") Then
                Dim cbUser As New CUser.CUserData
                cbUser.group = 1
                cbUser.name = "Administrator"
                cbUser.user = "Administrator"
                Dim myID As Integer = CUser.Create.SaveUser(cbUser)
                MsgBox("Es wurde als erster Benutzer ein Administratoren Konto eingerichtet. Bitte vergeben Sie für dieses Konto ein Passwort und vergessen Sie es nicht!", MsgBoxStyle.OkOnly)
                ' The loop repeats until the login returns the id of the Administrator account
                ' just saved.
                While myID <> CUser.Create.LoginUser(cbUser.user, True)
                    If MsgBox("Bitte melden Sie sich als Administrator an!", MsgBoxStyle.RetryCancel) = MsgBoxResult.Cancel Then
                        Return
                    End If
                End While
            End If

            ' The employee's short name becomes the display name and the passport number becomes
            ' the login user name.
            dbUsername.Text = CEmployee.Create.GetEmployeeShortNameById(intEmployeeID)
            dbUser.Text = CEmployee.Create.GetEmployeePassportNoById(intEmployeeID)
            PanelUser.Enabled = True
            RBarUserRemove.Enabled = False
            dbUserGroupCombo.SelectedIndex = 2 'Bediensteter
            changedUserFlag = True
            changeUser.Visible = True
            ' An id of 0 marks the form as holding a user that is not yet saved, which is why
            ' removing was disabled above.
            dbIDUser = 0
        End If
    End Sub

#End Region

    Private Sub XtraTabControlSystem_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControlSystem.SelectedPageChanged
        TabChange()
    End Sub


    Private Sub ReadCompany(ByVal cid As Integer)
        ' Ids of 0 or less leave every company field as it was.
        If cid > 0 Then
            'Read data from table
            Dim comp As New CCompanyData(cid)

            Bezeichnung.Text = comp.name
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
            CompSyncAdr.Text = comp.sync_email
            CompGuid.Text = comp.UID
            CompHeadquarter.EditValue = comp.headquarter
            SmallBusiness.Checked = comp.smallBusiness
        End If
    End Sub

End Class
