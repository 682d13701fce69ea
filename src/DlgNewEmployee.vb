''' <summary>
''' Collects a new employee's names, birthday, entry date and holiday entitlement in a modal dialog.
''' The value property builds a new CEmployeeData from the controls on each read, and the OK handler
''' checks that copy before closing with DialogResult.OK. Whenever the entry date or the annual
''' holiday changes, this year's holiday is recalculated pro rata and written back into its field.
''' </summary>
Public Class DlgNewEmployee

	Public WriteOnly Property explanationText As String
		Set(ByVal value As String)
			Me.explanationLabel.Text = value
		End Set
	End Property

	Public Sub New()
		Me.InitializeComponent()
		Me.dlgEntryDate.EditValue = Today
	End Sub

	Friend ReadOnly Property value As CEmployeeData
		Get
			Dim data As New CEmployeeData
			data.familyName = Me.dlgName.Text
			data.christianName = Me.dlgChristianName.Text
			' The nickname has no input of its own and takes the christian name.
			data.nickname = data.christianName
			data.birthday = Me.dlgBirthday.EditValue
			data.entryDate = Me.dlgEntryDate.EditValue
			data.anualVacation = Me.dlgAnualHoliday.EditValue
			data.oldVacation = Me.dlgHolidayThisYear.EditValue

			Return data
		End Get
	End Property

	Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
		Dim data As CEmployeeData = Me.value

		' Dates still at Date.MinValue count as missing, and the two holiday values are not
		' checked.
		If data.familyName <> "" AndAlso _
		 data.christianName <> "" AndAlso _
		 Not data.birthday.Equals(Date.MinValue) AndAlso _
		 Not data.entryDate.Equals(Date.MinValue) Then
			Me.DialogResult = System.Windows.Forms.DialogResult.OK
			Me.Close()
		Else
			MsgBox("Bitte geben Sie alle Werte ein, um den Mitarbeiter anzulegen.", , "Hinweis")
		End If
	End Sub

	Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
		Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Close()
	End Sub

	Private Sub dlgAnualHoliday_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dlgEntryDate.EditValueChanged, dlgAnualHoliday.EditValueChanged
		Dim entrydate As Date = Me.dlgEntryDate.EditValue
		' Days from the entry date through 31 December, both included: entry on 1 July in a
		' non-leap year gives 365 - 182 + 1 = 184.
		Dim tage As Decimal = New Date(entrydate.Year, 12, 31).DayOfYear - entrydate.DayOfYear + 1
		' Rounds to the nearest half day: 30 annual days and 184 days give 30 / 365 * 184 * 2 ≈
		' 30.25, which rounds to 30 and then halves to 15.
		Dim holidayThisYear As Decimal = Math.Round(Me.dlgAnualHoliday.EditValue / 365 * tage * 2) / 2
		Me.dlgHolidayThisYear.EditValue = holidayThisYear
	End Sub
End Class
