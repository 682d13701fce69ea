' Dialog for entering one employee's vacation period. The constructor loads the employee's
' company, the company's state, the even- and odd-week work time lists and the vacation year's
' available days; those days seed both the displayed remaining days and the fixed pool. Changing
' either date recomputes the working days through HolidayCalculator and writes them into
' VacationDays, whose change handler sets remaining days to the pool minus the days unless special
' leave is checked. OK checks the pool and the date order, stores days, and closes with
' DialogResult.OK so the caller can read start, until, days, daysToSylvester and specialLeave.
Imports DevExpress.XtraEditors.Controls

Public Class DlgNewVacation
	Public changeFlag As Boolean
	Private _check As Boolean
	Public employee As CEmployeeData


	Private _poolOfAvailableDays As Decimal

	''' <summary>
	''' Company must load before state because state comes from company.state. state stays Nothing
	''' until then, so date change events fired during InitializeComponent are ignored by
	''' Urlaub_ValueChanged.
	''' </summary>
	Sub New(_employee As CEmployeeData, year As Integer, Optional checkRemainingVacation As Boolean = True)
		' This call is required by the designer.
		InitializeComponent()
		Me.employee = _employee
		company = New CCompanyData(employee.companyID)
		state = New CStateData(company.state)
		wtEven = CWorkTimeData.retrieveList(employee.id, KW.even, "wochentag")
		wtOdd = CWorkTimeData.retrieveList(employee.id, KW.odd, "wochentag")
		vacationYear = CVacationYearData.retrieveLocal(employee.id, year)
		Me.remainingDays = vacationYear.availableVacation
		' The pool copies the value just shown in edRemainingDays and stays fixed afterwards,
		' while remainingDays is recalculated from it.
		Me.poolOfAvailableDays = Me.remainingDays
		_check = checkRemainingVacation
		' With the check off, the limit panel is hidden and OK skips the pool test.
		If Not _check Then
			MaxPanel.Visible = False
		End If
	End Sub

	''' <summary>
	''' Setting the dates fires Urlaub_ValueChanged, which recalculates VacationDays; days is
	''' assigned last, so the stored value overrides the calculated one.
	''' </summary>
	Friend WriteOnly Property vacation As CVacation
		Set(value As CVacation)
			Urlaubsbeginn.EditValue = value.vacationFrom
			Urlaubsende.EditValue = value.vacationTo
			VacationDays.EditValue = value.days
			Sonderurlaub.Checked = value.vacationSepcial
		End Set
	End Property

	Friend Property start As DateTime
		Get
			Return Me.Urlaubsbeginn.EditValue
		End Get
		Set(value As DateTime)
			Me.Urlaubsbeginn.EditValue = value
		End Set
	End Property

	Friend Property until As DateTime
		Get
			Return Me.Urlaubsende.EditValue
		End Get
		Set(value As DateTime)
			Me.Urlaubsende.EditValue = value
		End Set
	End Property


	Friend Property days As Double
	''' <summary>
	''' -1 marks a range within one year; otherwise it holds the working days from start through Dec
	''' 31 of the start year.
	''' </summary>
	Friend Property daysToSylvester As Decimal = -1D

	Friend Property specialLeave As Boolean
		Get
			Return Sonderurlaub.Checked
		End Get
		Set(value As Boolean)
			Sonderurlaub.Checked = value
		End Set
	End Property

	Friend Property remainingDays As Decimal
		Get
			Return Me.edRemainingDays.EditValue
		End Get
		Set(value As Decimal)
			Me.edRemainingDays.EditValue = value
		End Set
	End Property

	Friend Property poolOfAvailableDays As Decimal
		Get
			Return Me._poolOfAvailableDays
		End Get
		Set(value As Decimal)
			Me._poolOfAvailableDays = value
		End Set
	End Property

	Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
		' Special leave bypasses the pool limit; Val reads the editor text, not EditValue.
		If _check AndAlso Val(VacationDays.Text) > Me.poolOfAvailableDays And Sonderurlaub.Checked = False Then
			MsgBox("Der Mitarbeiter hat nur noch " + Me.poolOfAvailableDays.ToString() + " Tage Urlaub zur Verfügung. Bitte korrigieren Sie die Zeitspanne", MsgBoxStyle.OkOnly, "Achtung")
		Else
			If Me.until >= Me.start Then
				' Taken from the editor, so a manual edit wins over the calculated count.
				days = Me.VacationDays.EditValue
				DialogResult = System.Windows.Forms.DialogResult.OK
				Me.Close()
			Else
				MsgBox("Sie haben einen ungültigen Zeitabschnitt definiert.", MsgBoxStyle.OkOnly, "Hinweis")
			End If
		End If
	End Sub

	Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
		DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Close()
	End Sub

	Private company As CCompanyData
	Private state As CStateData

	Private wtEven As List(Of CWorkTimeData)
	Private wtOdd As List(Of CWorkTimeData)
	Private vacationYear As CVacationYearData

	Private Sub Urlaub_ValueChanged(sender As Object, e As EventArgs) Handles Urlaubsbeginn.EditValueChanged, Urlaubsende.EditValueChanged
		If Not state Is Nothing Then
			If Me.until >= Me.start Then
				Dim hc = New HolidayCalculator(state, wtEven, wtOdd)
				' Example: if calcUrlaub gives 5 for Dec 28 to Jan 3 and 2 up to Dec 31,
				' edNewHoliday shows the 3 days falling in the next year.
				If Me.start.Year <> Me.until.Year Then
					Me.daysToSylvester = hc.calcUrlaub(start, New Date(Me.start.Year, 12, 31))
					days = hc.calcUrlaub(start, until)
					Me.edNewHoliday.EditValue = days - Me.daysToSylvester
				Else
					Me.daysToSylvester = -1D
					days = hc.calcUrlaub(start, until)
					Me.edNewHoliday.EditValue = 0
				End If

				Me.VacationDays.Value = days
				Me._error.Visible = False
			Else
				' Reversed dates only show the error; days and VacationDays keep their previous
				' values.
				Me._error.Visible = True
			End If
		End If
	End Sub

	Private Sub Tage_EditValueChanged(sender As Object, e As EventArgs) Handles VacationDays.EditValueChanged
		' Wenn Sonderurlaub aktiviert ist, wird der Resturlaub nicht um den gewählten Urlaub reduziert,
		' wenn er nicht aktiviert ist, wird der Urlaub vom Resturlaub abgezogen.
		Me.remainingDays = IIf(Me.Sonderurlaub.Checked, Me.poolOfAvailableDays, Me.poolOfAvailableDays - Me.VacationDays.EditValue)

		' A negative remainder, which is possible under special leave or with the check off, is
		' highlighted.
		If Me.remainingDays < 0 Then
			Me.edRemainingDays.BackColor = System.Drawing.Color.Coral
		Else
			Me.edRemainingDays.BackColor = System.Drawing.Color.Empty
		End If
	End Sub

	''' <summary>
	''' Cancels a proposed value above the pool or below zero.
	''' </summary>
	Private Sub Tage_EditValueChanging(sender As Object, e As ChangingEventArgs)
		If e.NewValue > Me.Poolofavailabledays Or e.NewValue < 0 Then
			e.Cancel = True
		End If
	End Sub

	Private Sub Sonderurlaub_CheckedChanged(sender As Object, e As EventArgs) Handles Sonderurlaub.CheckedChanged
		' Wenn Sonderurlaub aktiviert ist, wird der Resturlaub nicht um den gewählten Urlaub reduziert,
		Me.remainingDays = IIf(Me.specialLeave, Me.poolOfAvailableDays, Me.poolOfAvailableDays - Me.VacationDays.EditValue)
	End Sub

	''' <summary>
	''' Entering the end field overwrites any end date with the start date, which yields a one-day
	''' span until the user changes it.
	''' </summary>
	Private Sub Urlaubsende_Enter(sender As Object, e As EventArgs) Handles Urlaubsende.Enter
		If Not Urlaubsbeginn.EditValue Is Nothing Then
			Urlaubsende.EditValue = Urlaubsbeginn.EditValue
		End If
	End Sub
End Class
