' Drives a TeleCash card terminal through the CCardTerm calls behind the CCashCardGeneric
' overrides, and adds a shared holder that picks the terminal implementation by provider name.
' Connect and Disconnect keep a login count in _CCOpenCount, which IsConnected, IsAlive and Clear
' read or drain. Booking, cancellation and the cash close each log in, make one terminal call,
' turn its TCS_ERR result into an ECode with hasError, errNumber and errMessage set, and on the
' normal path log off again unless the login failed. WriteTerminalProfile writes a cardterm.ini
' profile from the CC settings and does not touch the login count.
Imports System.IO

Public Class CCashCardTeleCash
	Inherits CCashCardGeneric

	''' <summary>
	''' Number of successful logins not yet released, where zero means logged off; Connect raises it
	''' by one and Disconnect lowers it by one.
	''' </summary>
	Private _CCOpenCount As Integer

	''' <summary>
	''' Gives the same answer as IsConnected, from the same count.
	''' </summary>
	Friend ReadOnly Property CCIsOpen As Boolean
		Get
			Return IIf(_CCOpenCount > 0, True, False)
		End Get
	End Property

	Public Sub New()
		' An empty profile value falls back to the fixed code below, which booking and
		' cancellation pass to the terminal.
		Me.CurrencyID = CConfiguration.SysGetProfile("CC System Currency ID", "")
		If Me.CurrencyID = "" Then
			Me.CurrencyID = "0978"
		End If
		Me.CCProvider = "TeleCash"
	End Sub

	Friend Overrides Sub Clear()
		MyBase.Clear()
		' Releases every open count so the terminal ends up logged off before the base state is
		' reused; stops when a logoff does not succeed.
		While _CCOpenCount > 0
			If Disconnect() <> ECode.OK Then Exit While
		End While
	End Sub
	Friend Overrides Function IsAlive() As Boolean
		' A held login is taken as proof that the terminal responds, so no terminal call is made.
		If IsConnected() Then
			Return True
		Else
			' Kurz garnicht mit Terminal verbunden
			' Dann Reconnect und gleich wieder disconnect
			If Connect() = ECode.OK Then
				If Disconnect() = ECode.OK Then
					Return True
				End If
			End If
			Return False
		End If
	End Function
	Friend Overrides Function IsConnected() As Boolean
		Return IIf(_CCOpenCount > 0, True, False)
	End Function
	Friend Overrides Function Connect() As ECode
		Dim result As ECode = ECode.OK
		Dim iRet As CCardTerm.TCS_ERR
		Dim iRetCode As Short

		' iRetCode is filled by the terminal call and only shows up in the text of non-timeout
		' errors.
		iRet = CCardTerm.tcs_anmeld_wkz(iRetCode)
		If iRet = CCardTerm.TCS_ERR.TCS_OK Then
			' Each successful login adds one, so repeated Connect calls need as many Disconnect
			' calls; errMessage keeps its previous text on success.
			_CCOpenCount += 1
			hasError = False
			errNumber = 0
		Else
			If iRet = CCardTerm.TCS_ERR.TCS_COMTIMEOUT Then
				hasError = True
				errNumber = iRet
				errMessage = "Terminal konnte nicht erreicht werden - Timeout"
				result = ECode.TIMEOUT
			Else
				errNumber = iRet
				errMessage = String.Format("Initialisierung des Terminals hat nicht funktioniert. " & vbNewLine &
																		  "Fehlercode:{0}" & vbNewLine &
																		  "ReturnCode:{1}", iRet, iRetCode)
				hasError = True
				result = ECode.MISC
			End If
		End If
		Return result
	End Function
	Friend Overrides Function Disconnect() As ECode
		Dim result As ECode = ECode.OK
		Dim iRetCode As Short
		Dim iRet As CCardTerm.TCS_ERR

		' The terminal logoff tcs_abmeld is only called when the last login is released; for any
		' other count it is skipped.
		If _CCOpenCount = 1 Then
			iRet = CCardTerm.tcs_abmeld(iRetCode)
		Else
			' Nicht gleich abmelden, es könnten weitere Dienste noch aktiv sein
		End If
		If iRet = CCardTerm.TCS_ERR.TCS_OK Then
			' The guard keeps the count from going below zero when nothing is open.
			If _CCOpenCount > 0 Then
				_CCOpenCount -= 1
				hasError = False
				errNumber = 0
			End If
		Else
			If iRet = CCardTerm.TCS_ERR.TCS_COMTIMEOUT Then
				hasError = True
				errNumber = iRet
				errMessage = "Terminal konnte nicht erreicht werden - Timeout"
				result = ECode.TIMEOUT
			Else
				errNumber = iRet
				errMessage = String.Format("Das Abmelden des Terminals hat nicht funktioniert. " & vbNewLine &
																		  "Fehlercode:{0}" & vbNewLine &
																		  "ReturnCode:{1}", iRet, iRetCode)
				hasError = True
				result = ECode.MISC
			End If
		End If
		Return result
	End Function
	Friend Overrides Function StornoValue(receiptNumber As String, value As Decimal) As ECode
		Dim ReturnCode As ECode = ECode.OK

		Try
			Dim iRet As CCardTerm.TCS_ERR
			Dim iRetCode As Short
			Dim sValue As String

			' Releasing and re-acquiring the login before the cancellation; when the count was 1,
			' this forces a real logoff followed by a fresh login.
			If IsConnected() Then
				Disconnect()
			End If
			If IsConnected() = False Then
				Connect()
			End If
			' Amounts end up without grouping as e.g. 1234,50 whether the culture writes 1234,50 or 1234.50.
			sValue = String.Format("{0:F2}", value)
			If sValue.Contains(".") Then
				' Format sieht euro gleich XXXX,XX nur tausender trennzeichen(.), für 
				' das Terminal Tausendertrennzeichen löschen und Punkt durch Komma ersetzen
				sValue = sValue.Replace(".", ",")
			End If
			' Checked again because Connect reports failure only through its ECode and the error
			' fields, which are ignored above.
			If IsConnected() Then
				iRet = CCardTerm.tcs_storno_wkz(receiptNumber, sValue, CurrencyID, iRetCode)
				If iRet = CCardTerm.TCS_ERR.TCS_OK Then
					hasError = False
					errNumber = 0
				Else
					' Mapping: an abort at the terminal gives ABORTED, a timeout gives TIMEOUT,
					' and any other code gives CANCELLED with both codes in the message.
					If iRet = CCardTerm.TCS_ERR.TCS_ABBRUCH Then
						errNumber = iRet
						errMessage = "Abbruch des Vorgangs am Terminal"
						hasError = True
						ReturnCode = ECode.ABORTED
					Else
						If iRet = CCardTerm.TCS_ERR.TCS_COMTIMEOUT Then
							hasError = True
							errNumber = iRet
							errMessage = "Terminal konnte nicht erreicht werden - Timeout"
							ReturnCode = ECode.TIMEOUT
						Else
							errNumber = iRet
							errMessage = String.Format("Das Stornieren am Terminal hat nicht funktioniert. " & vbNewLine &
																						  "Fehlercode: {0}" & vbNewLine &
																						  "ReturnCode: {1}", iRet, iRetCode)
							hasError = True
							ReturnCode = ECode.CANCELLED
						End If
					End If
				End If
			Else
				' After a failed login, errNumber still holds Connect's code, but its message is
				' replaced here.
				errMessage = "Verbindungsfehler"
				hasError = True
				ReturnCode = ECode.NOTCONNECTED
			End If

			' Logs off only when this call logged in, so a failed login does not lower the count.
			If Not ReturnCode = ECode.NOTCONNECTED Then
				Disconnect()
			End If
		Catch ex As Exception
			errMessage = ("Unbekannter Fehler beim Stornieren aufgetreten.")
			hasError = True
			ReturnCode = ECode.UNKNOWN
		End Try
		Return ReturnCode
	End Function
	Friend Overrides Function BookValue(value As Decimal) As ECode
		Dim ReturnCode As ECode = ECode.OK
		Try
			Dim iRet As CCardTerm.TCS_ERR
			Dim iRetCode As Short
			Dim sValue As String

			' Unlike StornoValue, an existing login is reused rather than renewed.
			If Not IsConnected() Then
				Connect()
			End If
			If IsConnected() Then
				' F uses the culture's number of decimal digits; the terminal receives the amount
				' as text with a comma.
				sValue = String.Format("{0:F}", value)
				If sValue.Contains(".") Then
					' Format sieht euro gleich XXXX,XX nur tausender trennzeichen(.), für 
					' das Terminal Tausendertrennzeichen löschen und Punkt durch Komma ersetzen
					sValue = sValue.Replace(".", ",")
				End If
				' Sends the amount text, the currency code and the fixed CC_LIMIT flag; the
				' results map to ECodes as in StornoValue.
				iRet = CCardTerm.tcs_buch_wkz(sValue, CurrencyID, CCardTerm.CC_BITMAP.CC_LIMIT, iRetCode)
				If iRet = CCardTerm.TCS_ERR.TCS_OK Then
					hasError = False
					errNumber = 0
				Else
					If iRet = CCardTerm.TCS_ERR.TCS_ABBRUCH Then
						errNumber = iRet
						errMessage = "Abbruch des Vorgangs am Terminal"
						hasError = True
						ReturnCode = ECode.ABORTED
					Else
						If iRet = CCardTerm.TCS_ERR.TCS_COMTIMEOUT Then
							hasError = True
							errNumber = iRet
							errMessage = "Terminal konnte nicht erreicht werden - Timeout"
							ReturnCode = ECode.TIMEOUT
						Else
							errNumber = iRet
							errMessage = String.Format("Das Buchen am Terminal hat nicht funktioniert. " & vbNewLine &
																						 "Fehlercode: {0}" & vbNewLine &
																						 "ReturnCode: {1}", iRet, iRetCode)
							hasError = True
							ReturnCode = ECode.CANCELLED
						End If
					End If
				End If
				' Logoff follows every terminal result, including aborts and timeouts.
				Disconnect()
			Else
				hasError = True
				errMessage = "Verbindungsfehler"
				ReturnCode = ECode.NOTCONNECTED
			End If
		Catch ex As Exception
			errMessage = ("Unbekannter Fehler beim Buchen aufgetreten.")
			hasError = True
			ReturnCode = ECode.UNKNOWN
		End Try
		Return ReturnCode
	End Function
	Friend Overrides Function WriteTerminalProfile(Optional iniFile As String = "", Optional toRegistry As Boolean = False) As Boolean
		Dim result As Boolean
		Dim programIniPath As String

		' Registry output is not supported, so the method just reports False.
		If toRegistry = True Then
			result = False
		Else
			programIniPath = ""
			' With no file given, the profile is written to the common application data folder and
			' then moved into the program directory; a file named by the caller is written in
			' place and not moved.
			If iniFile = "" Then
				' Find Configuration file
				programIniPath = CApplicationManager.ProgramDirectory + "\cardterm.ini"
				iniFile = String.Format("{0}\cardterm.ini", CApplicationManager.CommonAppDataPath)
			End If
			If iniFile <> "" Then
				Dim iniDictionary As New CIniFile(iniFile, True)

				iniDictionary.AddKey("ComPort", CCConnection, "Port", False, Nothing)
				iniDictionary.AddKey("Timeout", "180", "Port", False, Nothing)
				iniDictionary.AddKey("Passwort1", CCPass, "Haendler", False, Nothing) '(NNNN wenn er keins hat)
				iniDictionary.AddKey("Terminal-ID", CCTerminalID, "Haendler", False, Nothing)
				iniDictionary.AddKey("Terminal", CCDevice, "Haendler", False, Nothing)
				' Year and month are joined without padding, so a month below 10 adds a single
				' digit to the log file name.
				Dim logFile As String = String.Format("{0}\{1}{2}_cardterm.log", CApplicationManager.SystemDataDirectory, Now.Year, Now.Month)
				iniDictionary.AddKey("Logfile", logFile, "Logging", False, Nothing)
				iniDictionary.AddKey("WKZ", CCCurrencyID, "Logging", False, Nothing)
				iniDictionary.AddKey("cc", "16", "Logging", False, Nothing)
				iniDictionary.AddKey("Version", "V 3.5.0", "Printing", False, Nothing)
				iniDictionary.AddKey("Printfile", CApplicationManager.SystemDataDirectory + "\cardterm.prn", "Printing", False, Nothing)
				iniDictionary.Save(iniFile)

				If programIniPath <> "" Then
				Try
					' Nutzerrechte haben oft zuwenig Rechte - einfach die Datei im ProgramDirectory löschen und diejenige im User 
					' Temporary Verzeichnis dahinverschieben
					Dim fiIni As New FileInfo(iniFile)
					' An existing copy in the program directory is deleted first, because
					' FileInfo.MoveTo fails when the target exists.
					If File.Exists(programIniPath) Then
						System.IO.File.Delete(programIniPath)
					End If
					fiIni.MoveTo(programIniPath)
				Catch ex As Exception
					' {3} is the line break, {0} the file name, and {1} and {2} fixed folder names
					' shown to the user; the saved profile stays at the path it was written to.
					MsgBox(String.Format("Die Profildatei für das EC-Terminal konnte nicht geschrieben werden. " +
																			 "Dies liegt an den eingeschränkten Rechten Ihres Windows-Benutzerskontos. " +
																			 "Bitte kopieren Sie manuell die Datei {3}" +
																			 "{3}" +
																			 "{0} {3}" +
																			 "aus dem Verzeichnis{3}" +
																			 "{1}{3}" +
																			 "in das Verzeichnis {3}" +
																			 "{2}.", "cardterm.ini", "c:\Example Vendor\salonpilot", "c:\Programme(86x)\Example Vendor\salonpilot", vbNewLine
							 ))
					result = False
					' Returns the False set just above.
					Exit Function
				End Try
				End If
				' Reached only after the save and, when required, the move.
				result = True
			Else
				result = False
			End If
		End If
		Return result
	End Function
	Friend Overrides Function TerminalCashClose() As ECode
		Dim ReturnCode As ECode = ECode.OK
		Dim iRet As CCardTerm.TCS_ERR
		Dim iRetCode As Short

		Try
			' Abschalten damit eine neue Verbindung immer die letzte Version genutzt wird
			If IsConnected() Then
				Disconnect()
			End If
			If IsConnected() = False Then
				Connect()
			End If

			If IsConnected() Then
				' The cash close is the management function INSTR_KAS_ABSCH with empty string
				' arguments; results map to ECodes as in BookValue and StornoValue.
				iRet = CCardTerm.tcs_verwaltung(CCardTerm.TCS_MANAGMENT_FUNCTION.INSTR_KAS_ABSCH, "", "", iRetCode)

				If iRet = CCardTerm.TCS_ERR.TCS_OK Then
					hasError = False
					errNumber = 0
				Else
					If iRet = CCardTerm.TCS_ERR.TCS_ABBRUCH Then
						errNumber = iRet
						errMessage = "Abbruch des Vorgangs am Terminal"
						hasError = True
						ReturnCode = ECode.ABORTED
					Else
						If iRet = CCardTerm.TCS_ERR.TCS_COMTIMEOUT Then
							hasError = True
							errNumber = iRet
							errMessage = "Terminal konnte nicht erreicht werden - Timeout"
							ReturnCode = ECode.TIMEOUT
						Else
							errNumber = iRet
							errMessage = String.Format("Das Drucken des Kassenabschlusses hat nicht funktioniert. " & vbNewLine &
																						 "Fehlercode: {0}" & vbNewLine &
																						 "ReturnCode: {1}", iRet, iRetCode)
							hasError = True
							ReturnCode = ECode.CANCELLED
						End If
					End If
				End If
			Else
				errMessage = "Verbindungsfehler"
				hasError = True
				ReturnCode = ECode.NOTCONNECTED
			End If
			If Not ReturnCode = ECode.NOTCONNECTED Then
				Disconnect()
			End If
		Catch ex As Exception
			' Unlike the other operations, an exception here shows a message box and leaves
			' errMessage and errNumber unchanged.
			MsgBox("Der Kassenabschnitt am EC Terminal konnte nicht durchgeführt werden.")
			hasError = True
			Return ECode.UNKNOWN
		End Try

		Return ReturnCode
	End Function
End Class

Public Class CCashCardTerminalFabric
	''' <summary>
	''' One terminal instance for the whole process, replaced through SetTerminalProvider or the
	''' Terminal setter.
	''' </summary>
	Private Shared _terminal As CCashCardGeneric

	Public Shared Property Terminal As CCashCardGeneric
		Get
			Return _terminal
		End Get
		Set(value As CCashCardGeneric)
			_terminal = value
		End Set
	End Property

	Public Shared Function SetTerminalProvider(name As String) As CCashCardGeneric
		' Cleared first so that an unknown provider name leaves Terminal as Nothing, which is also
		' what gets returned; matching ignores case, and name must not be Nothing because ToLower
		' is called on it.
		Terminal = Nothing
		Select Case name.ToLower()
			Case "telecash"
				Terminal = New CCashCardTeleCash()
			Case Else
		End Select
		Return Terminal
	End Function
End Class
