' Reads and updates till receipts (kassenbon) and their positions (position) in the "rechnung"
' database, builds per-day sums for cash registers, and runs the full cancellation (storno) of a
' receipt. Every query follows the inherited sequence PrepareSelect, AddParam, ExecuteSelect,
' Read/Value, then FinishSelect, or AbortSelect on error, so one instance must not run two of
' these at the same time. A cancellation goes from CancellationOfIncome to GetStornoInfo for the
' user's choices. It then opens the shared CIncomeValue session and flags the original receipt. It
' writes a negated copy under a freshly drawn receipt number, and WriteStorno does the card
' reversal, storno record, stock return, treatment removal and customer adjustments. Cash balance
' and coupons follow before the session is finished.
Imports calrodex.CIncomeValue
Imports salonpilot.CConfiguration


Partial Public Class CIncome
    Inherits CDbObjectGeneric

    ''' <summary>
    ''' Shared instance handed out by Create; it stays Nothing while no connection can be obtained.
    ''' </summary>
    Protected Shared [this] As CIncome
    ''' <summary>
    ''' Note attached to every stock movement booked by RetransferProducts.
    ''' </summary>
    Protected Const retransfertext As String = "Warenstorno"


    ''' <summary>
    ''' Lazily builds the shared instance. If CreateInstance returns Nothing, the field stays
    ''' Nothing and the next call tries again, so callers must allow a Nothing result.
    ''' </summary>
    Public Shared Function Create() As CIncome
        If ([this] Is Nothing) Then

            [this] = CreateInstance()

        End If

        Return [this]
    End Function

    ''' <summary>
    ''' Returns Nothing when the database manager yields no "rechnung" connection; otherwise a new
    ''' instance not tied to any transaction.
    ''' </summary>
    Public Shared Function CreateInstance() As CIncome
        Dim conn As System.Data.OleDb.OleDbConnection = Nothing
        Dim room As CIncome = Nothing

        conn = CDatabaseManager.Create().GetConnection("rechnung", "")
        If Not (conn Is Nothing) Then

            room = New CIncome(conn)

        End If

        Return room
    End Function

    ''' <summary>
    ''' Connection and optional transaction are what the inherited command helpers run on; without a
    ''' transaction each statement stands alone.
    ''' </summary>
    Public Sub New(ByVal _connection As System.Data.OleDb.OleDbConnection, Optional _transaction As System.Data.OleDb.OleDbTransaction = Nothing)
        Me.connection = _connection
        Me.transaction = _transaction
    End Sub


    ''' <summary>
    ''' Writes one column of one kassenbon row chosen by id. The column name is placed into the SQL
    ''' text itself, so a null, empty or non-word name makes the method return without any update.
    ''' </summary>
    Public Sub UpdateIncomeValue(ByVal id As Integer, ByVal name As String, _
                                 ByVal value As Object, ByVal myDbType As System.Data.DbType)
        ' Nur einfache Spaltennamen zulassen
        If Not System.Text.RegularExpressions.Regex.IsMatch(If(name, ""), "^\w+$") Then
            Return
        End If

        Dim strStatement As String = "UPDATE kassenbon SET " & name & "=@param1 WHERE (id=@param2)"

        ' OleDb binds parameters by position, so the value must be added before the id to match
        ' @param1 and @param2; the names given to AddParam do not matter for binding.
        Me.PrepareSelect(strStatement)
        Me.AddParam(name, value, myDbType, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        Me.AddParam("id", id, System.Data.DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        ' ExecuteSelect also runs the UPDATE; its result is ignored, so an unknown id changes
        ' nothing without any notice.
        Me.ExecuteSelect()
        Me.FinishSelect()
    End Sub

    Friend Function GetIncomeByReceiptNo(ByVal _receiptNo As String) As Integer
        Dim _income As CIncomeValue = CIncomeValue.retrieveByReceiptNo(_receiptNo)

        Return _income.id
    End Function

    ''' <summary>
    ''' Resolves the receipt number to its row, then loads that receipt's positions as session
    ''' objects.
    ''' </summary>
    Public Function GetPositionsAsObjects(ByVal _receiptNo As String) As List(Of CDbSessionObject)
        Dim _income As CIncomeValue = CIncomeValue.retrieveByReceiptNo(_receiptNo)
        Return CIncomePositionValue.retrieveListGeneric(_income.id)

    End Function

    ''' <summary>
    ''' Builds the receipt from the id and passes its id on to the same position lookup as the
    ''' receipt-number overload.
    ''' </summary>
    Public Function GetPositionsAsObjects(ByVal _incomeId As Integer) As List(Of CDbSessionObject)

        Dim _income As CIncomeValue = New CIncomeValue(_incomeId)
        Return CIncomePositionValue.retrieveListGeneric(_income.id)

    End Function

    ''' <summary>
    ''' Sums position amounts per account, register, date and bar value for receipts with a non-zero
    ''' bar column, in the inclusive date range, ordered by account then date. Because bar is part
    ''' of the grouping, two receipts with different bar values give two rows for the same account
    ''' and date. For example, with 30 and 20 on account 8400 and equal bar values, the result is
    ''' one row of 50.
    ''' </summary>
    Friend Function GetCumulativeIncome(ByVal from As DateTime, ByVal until As DateTime, ByVal cashAccountId As Integer) As List(Of CCumulatedData)
        Dim SQL_String As String = _
            "SELECT SUM([position].summe) AS [sum], [position].konto, kassenbon.kassen_id, " & _
            "kassenbon.datum, kassenbon.bar FROM(kassenbon INNER JOIN [position] ON " & _
            "kassenbon.id = [position].id_kassenbon) GROUP BY [position].konto, " & _
            "kassenbon.kassen_id, kassenbon.datum, kassenbon.bar HAVING " & _
            "(kassenbon.bar <> 0) AND (kassenbon.kassen_id = @p1) AND " & _
            "(kassenbon.datum >= @p2) AND (kassenbon.datum <= @p3)" & _
            "ORDER BY [position].konto, kassenbon.datum"
        ' Stays Nothing unless ExecuteSelect succeeds, so a failed query (Nothing) can be told
        ' apart from a day without receipts (empty list).
        Dim _incomeGroups As List(Of CCumulatedData) = Nothing
        Dim _incomegroup As CCumulatedData = Nothing

        Try
            Me.PrepareSelect(SQL_String)
            Me.AddParam("p1", cashAccountId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            Me.AddParam("p2", from, DbType.DateTime, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            Me.AddParam("p3", until, DbType.DateTime, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            If Me.ExecuteSelect() Then
                _incomeGroups = New List(Of CCumulatedData)
                While Me.Read()
                    _incomegroup = New CCumulatedData
                    With _incomegroup
                        .expenseDate = Value("datum", "Date")
                        .sum = Value("sum", "Decimal")
                        ' Taken from the argument rather than the row; the HAVING clause
                        ' guarantees they match.
                        .cashAccountId = cashAccountId
                        .contraAccount = Value("konto", "String")
                    End With
                    _incomeGroups.Add(_incomegroup)
                End While
            End If
            Me.FinishSelect()

        Catch ex As Exception
            ' On an exception the command is aborted and the list built so far, or Nothing, is
            ' returned without raising the error.
            Me.AbortSelect()
        End Try

        Return _incomeGroups

    End Function

    '
    ' Gibt eine Liste von kumulierten Gutscheincodes zurück, die während eines Zeitraums
    ' eingelöst wurden, wobei jeweils der Gesamtgutscheinwert pro Datum einer Kasse angegeben ist.
    ' @return   Liste mit kumulierten Gutscheincodes und deren kumulierten Gutscheinwert.
    '
    Friend Function GetCumulativeDiscount(ByVal from As DateTime, ByVal until As DateTime, ByVal cashAccountId As Integer) As List(Of CCumulatedData)

        ' Counts every receipt of the register and day regardless of payment kind, because there
        ' is no bar filter here.
        Dim SQL_String As String = _
            "SELECT SUM(kassenbon.rabatt) AS [sum], kassenbon.kassen_id, kassenbon.datum " & _
            "FROM kassenbon GROUP BY " & _
            "kassenbon.kassen_id, kassenbon.datum " & _
            "HAVING (kassenbon.kassen_id = @p1) " & _
            "AND (kassenbon.datum >= @p2) AND (kassenbon.datum <= @p3)"
        Dim _incomeGroups As List(Of CCumulatedData) = Nothing
        Dim _incomegroup As CCumulatedData = Nothing

        Try
            Me.PrepareSelect(SQL_String)
            Me.AddParam("p1", cashAccountId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            Me.AddParam("p2", from, DbType.DateTime, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            Me.AddParam("p3", until, DbType.DateTime, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)

            If Me.ExecuteSelect() Then

                _incomeGroups = New List(Of CCumulatedData)
                While Me.Read()
                    _incomegroup = New CCumulatedData
                    With _incomegroup
                        .expenseDate = Value("datum", "Date")
                        .sum = Value("sum", "Decimal")
                        .cashAccountId = cashAccountId
                        .contraAccount = ""     ' Wert hat keinen Konto
                    End With
                    _incomeGroups.Add(_incomegroup)
                End While

            End If
            Me.FinishSelect()

        Catch ex As Exception
            Me.AbortSelect()
        End Try

        Return _incomeGroups


    End Function

    ''' <summary>
    ''' Converts the receipt number to its id and delegates to the integer overload.
    ''' </summary>
    Public Function GetPositions(ByVal _receiptNo As String) As List(Of String)
        Dim _income As CIncomeValue = CIncomeValue.retrieveByReceiptNo(_receiptNo)
        Return Me.GetPositions(_income.id)
    End Function

    Public Function GetPositions(ByVal _incomeId As Integer) As List(Of String)

        Return CIncomePositionValue.retrieveListAsString(_incomeId)

    End Function

    ''' <summary>
    ''' Bei Stornierung von Kassenvorgängen: Retouren Waren in Lager zurückbuchen
    ''' </summary>
    ''' <param name="_incomeId"></param>
    ''' <remarks></remarks>
    Protected Sub RetransferProducts(ByVal _incomeId As Integer, ByVal _employeeId As Integer)
        ' Books each position of the receipt back into stock as incoming goods with its quantity,
        ' the employee, movement code 99 and retransfertext. Exceptions are caught and end in
        ' AbortSelect, so a failed return does not abort the surrounding cancellation.
        Dim _oldIncomes As New List(Of String)
        Dim _articleCount As Integer
        Dim _articleNo As String

        Try
            PrepareSelect("SELECT anzahl, artikelnummer FROM [position] WHERE (id_kassenbon = @param)")
            ' The parameter name differs from the @param placeholder; it is bound by position.
            AddParam("id_kassenbon", _incomeId, DbType.Int32, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            ' keine Codespeicherung auf Sessiontransaktionsebene
            If ExecuteSelect() = True Then
                While Read()
                    _articleCount = Value("anzahl")
                    _articleNo = Value("artikelnummer")
                    ' Runs once per row while the reader is still open; the dated movement uses
                    ' GlobalCache.Now rather than the receipt date.
                    CDbObjectManager.Create().InwardGoodsMovement(_articleNo, _articleCount, GlobalCache.Now(), _employeeId, 99, retransfertext)
                End While
            End If
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try

    End Sub

    ''' <summary>
    ''' Stornierung der Kassentransaktion mit Eintragungen in Storno, gutschein, Preisanpassung Lager, Kundenaufschreibungen 
    ''' Kundenbonuspunkte ausbuchen, Stornogegenbuchung aufnehmen, ggf. Add kasse
    ''' Eine Aufwendige Transaktion. Wenn bei den Aktionen ein Fehler auftritt werden keine Daten geschrieben
    ''' Kassenbon ist die ursprüngliche Einnahme, die jetzt storniert wird.
    ''' Sie wird auf storno = true gesetzt. Ein neuer Kassenbon wird erzeugt, der den Stornovorgang kennzeichnet
    ''' Ablauf:
    ''' -Geschäfte/Aufträge
    ''' -Gutscheincode
    ''' -Lagerbestand
    ''' -Bonuspunkte und Mitarbeiterprovision auf Rechnung
    ''' -Storno-Vorgang protokollieren
    ''' </summary>
    ''' <remarks></remarks>
    Friend Function CancellationOfIncome(ByVal _incomeId As Integer, ByVal _userId As Integer) As Integer
        ' Returns the id of the new storno receipt, or 0 if any of these happen: the receipt is
        ' already cancelled, GetStornoInfo returns Nothing because the user id is not positive,
        ' the user aborts a dialog, or any step throws.
        Dim _income As CIncomeValue = New CIncomeValue(_incomeId)
        Dim _stornoIncome As CIncomeValue = Nothing
        Dim sess As CDbSession = Nothing
        Dim _storno As CStorno
        ' die gehen noch an die originale Transaktionseinheit und dürfen erst am Ende
        ' in die CSession eingebunden werden
        Dim coupons As List(Of CIncomePositionValue) = Nothing
        Dim _backupPositions As List(Of CIncomePositionValue)

        Dim _backupObjects As List(Of CDbSessionObject) = Me.GetPositionsAsObjects(_incomeId)

        ' Blocks a second cancellation; _stornoIncome stays Nothing, so 0 is returned.
        If (_income.storno) Then
            MsgBox("Ein stornierter Beleg kann nicht erneut storniert werden.", vbOKOnly, "Hinweis")

        Else
            Try
                ' Array bereitsteller für Coupons, die nach kompletter Transaktion storniert werden müssen
                coupons = _income.checkForCouponsAndGetPositions

                ' Array bereitsteller für verkaufte Coupons, die nach kompletter Transaktion storniert 
                ' bzw. gelöscht werden müssen
                _backupPositions = _income.checkForSoldCouponsAndGetPositions

                ' Stornodialog öffnen und Parameter ins System geben, die auch in den Kundenkonten verarbeitet
                ' werden
                _storno = Me.GetStornoInfo(_incomeId, _userId)
                ' Dialogs and the balance check run before the session begins, so a user abort or
                ' a refused cancellation leaves no session open.
                If Not (_storno Is Nothing) Then

                    '-------------------------------------------------------
                    ' es ist ein Storno
                    '-------------------------------------------------------
                    sess = CIncomeValue._session
                    sess.Begin()

                    If Not (_storno Is Nothing) Then

                        ' The original is flagged and saved inside the session, so an abort before
                        ' Finish discards the flag along with the rest.
                        _income.storno = True
                        _income.update()

                        ' davon ein negatives Spiegelbild erzeugen und mit den Positionen in
                        ' die Kasse schreiben
                        _stornoIncome = _income.negativeCloneForStorno(_userId, _storno.Reason)
                        ' The number is drawn first, as a sale draws it, so the storno row names it
                        ' while nothing is signed yet.
                        _stornoIncome.Beleg = CInvoiceUID.Create().NewBelegnummer()
                        ' Zugriffe in _session lt. init
                        Me.WriteStorno(sess, _income, _stornoIncome, _userId, _storno)

                        ' Inserts the negated receipt with its positions, linked to the original
                        ' by its receipt number.
                        _stornoIncome.insertWithPositionsAndStornoReference(_income.Beleg)

                        ' Storno Abhebung: Wenn ein Geldbetrag aus der Kasse abgehoben wird um das Wechselgelddepot
                        ' anzupassen, dann muss noch mal das Kassendepot mit angepasst werden.
                        ' die Cashback Eigenschaft hat hier eigentlich eher die Bedeutet 'betrifft die Kasse'.
                        ' Wenn _storno.cashback false ist, dann bedeutet sie jedoch, dass es sich um eine Stornozahlung
                        ' handelt, die die Kasse nicht betrifft.
                        If (_storno.Cashback = True) Then
                            ' Negate turns the storno receipt's cash amount around. A clone with
                            ' byCash of -40 subtracts 40 from the register balance, which
                            ' GetStornoInfo checked beforehand.
                            CCashBalance.SubFromBalance(Decimal.Negate(_stornoIncome.byCash), 0)
                        End If

                        ' Aufgebrauchte Coupons werden storniert (nach Einzahlung des Storno-Gegengeschäftes)
                        If Not (coupons Is Nothing) AndAlso (coupons.Count > 0) Then

                            ' Each redeemed coupon gets the position amount reversed on it, after
                            ' the counter-receipt has been written.
                            For Each _position As CIncomePositionValue In coupons
                                Dim _coupon As CCouponData = New CCouponData(_position.ArticleNo)
                                If Not (_coupon Is Nothing) Then
                                    _coupon.storno(_position.Sum)
                                End If
                            Next

                        End If

                        ' Verkaufte Coupons werden gelöscht
                        If Not (_backupPositions Is Nothing) AndAlso (_backupPositions.Count > 0) Then

                            ' Coupons sold on the original receipt are deleted instead of
                            ' reversed.
                            For Each _position As CIncomePositionValue In _backupPositions
                                Dim _coupon As CCouponData = New CCouponData(_position.ArticleNo)
                                If Not (_coupon Is Nothing) Then
                                    _coupon.delete()
                                End If
                            Next

                        End If

                    End If

                    ' Commits the whole cancellation. The card terminal reversal inside
                    ' WriteStorno happens on an external device, so a later AbortSelect on the
                    ' session cannot undo it.
                    sess.Finish()

                End If

            Catch ex As Exception
                ' sess is only set after GetStornoInfo succeeded; a dialog abort reaches this
                ' point with sess Nothing and only shows the message.
                If Not (sess Is Nothing) Then
                    sess.AbortSelect()
                End If
                ' Forces a return of 0 even when the storno receipt was already created before the
                ' failure.
                _stornoIncome = Nothing
                MsgBox(String.Format("Stornoabbruch.{0}{1}", vbCrLf, ex.Message), vbOKOnly, "Achtung")

            Finally
                _backupObjects.Clear()

            End Try


        End If

        If (_stornoIncome Is Nothing) Then
            Return 0
        Else
            Return _stornoIncome.id
        End If

    End Function


    ''' <summary>
    ''' Returns Nothing when the employee id is not positive. Otherwise it returns the dialog
    ''' answers, and it throws when the user cancels or when a cash refund would drive the register
    ''' negative.
    ''' </summary>
    Protected Function GetStornoInfo(ByVal _incomeId As Integer, ByVal _mitarbeiter_id As Integer) As CStorno
        Dim result As CStorno = New CStorno

        If (_mitarbeiter_id > 0) Then
            Dim bon As CIncomeValue = New CIncomeValue(_incomeId)
            Dim balance As CBalance

            Using dlg As DlgStornotext = New DlgStornotext
                ' Presets the dialog from the payment kind; every kind other than CASH and
                ' CASH_AND_EC is treated as card.
                If bon.CashKind = ECashKindConst.CASH Then
                    dlg.SetPaymentToCash()
                ElseIf bon.CashKind = ECashKindConst.CASH_AND_EC Then
                    dlg.SetPaymentToCardAndCash()
                Else
                    dlg.SetPaymentToCard()
                End If
                ' Pressing OK with an empty reason shows the dialog again; only Cancel leaves the
                ' loop, by throwing.
                Do While (result.Reason = "")

                    If (dlg.ShowDialog() = DialogResult.OK) Then
                        result.Reason = dlg.Reason
                        result.Cashback = dlg.CashBack
                        result.CardStorno = dlg.CardStorno
                        result.CCPaymentOnOff = dlg.CCPaymentOnOff
                        result.TypeOfStorno = CType(dlg.StornoType, StornoReason)
                    Else
                        Throw New Exception("Abbruch des Storniervorgangs durch Benutzer.")
                    End If

                Loop
            End Using

            balance = CCashBalance.GetBalance(bon.CashAccountId)
            ' Compares the whole receipt sum, not only its cash part. With a balance of 30, a
            ' receipt of 45 and Cashback set, the cancellation is refused.
            If (balance.Balance < bon.Sum AndAlso result.Cashback = True) Then
                Throw New Exception("Der Bon kann nicht storniert werden, weil die Kasse sonst negativ " & _
                                    "wird. Wenn Sie dennoch Geld in der Kasse haben, dann ist sehr " & _
                                    "wahrscheinlich ein anderer Kassiervorgang falsch durchgeführt worden " & _
                                    "(EC statt bar). Bitte kontrollieren Sie die Kassenbelege.")
            End If

            ' The card receipt number is asked for only when both card reversal and CCPaymentOnOff
            ' were chosen; otherwise CardTicketNumber stays Nothing.
            If (result.CardStorno = True) AndAlso (result.CCPaymentOnOff = True) Then
                ' irgendwo darf es eine Zahlung per Kreditkarte gegeben haben
                ' Für die PIN-CODE-Verschachtelung ist das CCPaymentOnOff eingeführt worden. Der führt dazu,
                ' dass die Eingabe der Bonnummer die Kundenkarte gestornt werden kann und nur die
                ' Bonumsatzwerte stimmen müssen.
                Using dlg As DlgEingabetext = New DlgEingabetext("Storno Kartenzahlung", _
                                                                 String.Format("Geben Sie die Belegnummer (BNr) des Kartenzahlungsbelegs{0}" & _
                                                                               "inkl. der führenden Nullen ein.", vbCrLf), 0, True, True)
                    If (dlg.ShowDialog() = DialogResult.Cancel) Then
                        Throw New Exception("Abbruch des Storniervorgangs durch Benutzer.")
                    End If
                    ' Kept as a string so that the leading zeros the prompt asks for survive.
                    result.CardTicketNumber = dlg.Value
                End Using
            End If

            Return result

        Else

            Return Nothing

        End If
    End Function

    ''' <summary>
    ''' Does nothing when the employee id is not positive. Otherwise it reverses the card payment if
    ''' needed, then writes the storno record, returns stock, removes treatments, corrects the
    ''' customer and logs, in that order, all before CancellationOfIncome inserts the storno
    ''' receipt.
    ''' </summary>
    Protected Sub WriteStorno(ByVal sess As CDbSession, ByRef bon As CIncomeValue, ByRef stornoBon As CIncomeValue, _
                              ByVal _mitarbeiter_id As Integer, ByVal sd As CStorno)
        Dim _storno As CStornoData
        Dim customer As CCustomerData
        If (_mitarbeiter_id > 0) Then
            ' der Storno wird erlaubt
            Dim balance As CBalance = CCashBalance.GetBalance(bon.CashAccountId)

            ' A terminal reversal is needed only for receipts that are not pure cash, when card
            ' reversal was chosen and the type is not CARD_NO_RETURN.
            If (bon.CashKind <> CIncomeValue.ECashKindConst.CASH) AndAlso (sd.CardStorno = True) AndAlso (sd.TypeOfStorno <> CIncome.StornoReason.CARD_NO_RETURN) Then
                ' Storno-Geldwert wird nur an der Karte ausgebucht
                Dim terminal As CCashCardGeneric = CCashCardTerminalFabric.Terminal
                Dim result As CCashCardGeneric.ECode
                Dim value As Decimal

                Using dwf As DlgWaitingFor = New DlgWaitingFor()
                    dwf.Show()
                    dwf.Refresh()

                    ' Only the card parts are reversed; for example, 20 by EC plus 15 by credit
                    ' card plus 0 by cash card gives 35.
                    value = bon.byEC + bon.byCreditCard + bon.byCashCard
                    result = terminal.StornoValue(sd.CardTicketNumber, value)
                    ' Retries as long as the user picks Retry; Cancel leaves a non-OK code, which
                    ' raises the exception below and aborts the whole cancellation.
                    While result <> CCashCardGeneric.ECode.OK

                        Dim answer As DialogResult = MsgBox(terminal.errMessage, MsgBoxStyle.RetryCancel, "Kartenterminal")
                        If answer = System.Windows.Forms.DialogResult.Cancel Then
                            Exit While
                        End If

                        result = terminal.StornoValue(sd.CardTicketNumber, value)
                    End While

                    dwf.Hide()
                End Using

                If result <> CCashCardGeneric.ECode.OK Then
                    Throw New Exception("Es wurde kein Storno einer Kartenzahlung am Terminal durchgeführt.")
                End If
            End If

            ' Binding CStornoData to the session puts the insert into the same transaction;
            ' disconnecting afterwards keeps later CStornoData use off this session.
            CStornoData.ConnectToSession(sess)
            _storno = New CStornoData()

            With _storno
                ' The original's number and the new storno receipt's number are both stored, which
                ' is why the storno number must be drawn before this call.
                .ticketNo = bon.Beleg
                .cancelledTicketNo = stornoBon.Beleg
                .ticketDate = bon.IncomeDate
                .cancellationDate = Now
                .employeeId = _mitarbeiter_id
                .sum = bon.Sum
                .vat = bon.vatSum
                .reason = sd.Reason
                .cashAccountId = bon.CashAccountId

                .insert()
            End With
            CStornoData.DisconnectFromSession()

            ' Warenstornos in Lagerbestand zurückbuchen
            Me.RetransferProducts(bon.id, _mitarbeiter_id)

            ' Aufhebung der Behandlungspläne zum Kassenbon
            CCustomer.Create().RemoveTreatment(bon.Beleg)

            ' Kundenstatus ändern (Bonuspunkte ausbuchen, eingelöstes Guthaben auf keditwert, Pfandbonzahlg ausbuchen)
            customer = New CCustomerData(bon.CustomerId)
            ' Removes the bonus points earned on the receipt and gives back redeemed credit; a
            ' receipt with Credit 10 raises the customer's credit by 10.
            customer.bonus_credits -= bon.bonusCredits
            If (bon.Credit <> 0) Then
                customer.credit += bon.Credit
            End If
            customer.update()

            ' In die Logdatei das Rest Schreiben
            If (CProtocol.enabled = True) Then
                ' The {1:c} format prints the sum as currency of the current culture.
                Dim _prot As String = String.Format("{0}, Betrag: {1:c}", sd.Reason, bon.Sum)
                CProtocol.write(CProtocol.Modul.stornoincome, CProtocol.Action.created, _mitarbeiter_id, _prot)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns the stored startbelegnummer for the year and register, or -1 when no row exists or
    ''' the query fails. CInvoiceUID hands out this value as the next receipt number and then stores
    ''' it plus one.
    ''' </summary>
    Public Function GetStartInvoiceIdOfFiscalYear(ByVal year As Integer, ByVal cashAccountId As Integer) As Integer
        Dim result As Integer = -1

        Me.PrepareSelect("SELECT * FROM belegnummernkreis " & _
                         "WHERE ((wirtschaftsjahr=@p1) AND (kassen_id=@p2))")
        Me.AddParam("wirtschaftsjahr", year, DbType.Int32, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        Me.AddParam("kassen_id", cashAccountId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)


        If (Me.ExecuteSelect()) Then

            ' Wenn es zu jedem Geschäftsjahr eine Kasse gibt, dann geht das Prinzip auf.
            ' Eintrag exisigert nur, wenn Kasse und Wirtschaftsjahr gemeinsam existieren.
            ' es ist keine Transaktion, daher keine Fehlerabwicklung....
            If (Me.Read()) Then
                result = Me.Value("startbelegnummer")
            End If

        End If
        Me.FinishSelect()

        Return result
    End Function

    ''' <summary>
    ''' Sums all registers for exactly date d. The stored datum must equal d including its time
    ''' part, and the result is 0 when no row matches.
    ''' </summary>
    Public Function CalculateCurrentDailyIncome(ByVal d As DateTime) As Decimal
        Dim result As Decimal = 0

        Me.PrepareSelect("SELECT SUM(summe) AS Expr1, datum " & _
                         "FROM kassenbon " & _
                         "GROUP BY datum HAVING (datum = @param)")
        Me.AddParam("belegdatum", d, DbType.DateTime, DataRowVersion.Original, OleDb.OleDbType.Date, ParameterDirection.Input, True)

        If (Me.ExecuteSelect()) Then
            If (Me.Read() = True) Then
                result = Value("Expr1")
            End If
        End If
        Me.FinishSelect()

        Return result

    End Function

    ''' <summary>
    ''' Returns the payment-kind name for the id, or an empty string when no row is found.
    ''' </summary>
    Friend Function GetCashKind(ByVal id As Integer) As String
        Dim result As String = ""

        Me.PrepareSelect("SELECT * FROM zahlungsart WHERE id=@p1")
        Me.AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        If (Me.ExecuteSelect()) Then
            If (Me.Read()) Then
                result = Me.Value("zahlungsart")
            End If
        End If
        Me.FinishSelect()

        Return result
    End Function

    ''' <summary>
    ''' An aggregate without GROUP BY yields one row even for a day without receipts, with NULL
    ''' sums, which is why each DBNull becomes 0; the result is Nothing only when the query itself
    ''' fails.
    ''' </summary>
    Friend Function GetIncomeSumsOfTheDay(ByVal cashAccountId As Integer, ByVal day As DateTime) As CIncomeValue
        Dim result As CIncomeValue = Nothing

        Me.PrepareSelect("SELECT SUM(bar) AS sbar, SUM(ec) AS sec, SUM(gutschein) AS sgutschein, " & _
                         "SUM(kredit) AS skredit " & _
                         "FROM(kassenbon) " & _
                         "WHERE (kassen_id=@p1) AND (datum=@p2)")
        Me.AddParam("kassen_id", cashAccountId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        Me.AddParam("datum", day, DbType.DateTime, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)

        If (Me.ExecuteSelect()) Then
            If (Me.Read() = True) Then
                result = New CIncomeValue
                result.CashAccountId = cashAccountId
                result.byCash = IIf(Convert.DBNull.Equals(Value("sbar")) = True, 0, Value("sbar"))
                result.byEC = IIf(Convert.DBNull.Equals(Value("sec")) = True, 0, Value("sec"))
                ' The voucher column sum is stored in Discount.
                result.Discount = IIf(Convert.DBNull.Equals(Value("sgutschein")) = True, 0, Value("sgutschein"))
                result.Credit = IIf(Convert.DBNull.Equals(Value("skredit")) = True, 0, Value("skredit"))
            End If
        End If

        Me.FinishSelect()

        Return result
    End Function

    ''' <summary>
    ''' Filled from the dialog's StornoType; in this class only CARD_NO_RETURN changes the flow, by
    ''' skipping the terminal reversal.
    ''' </summary>
    Protected Enum StornoReason
        CASH_RETURN = 0
        WRONG_PAYMENT_NO_RETURN = 1
        NOT_PAYED_NO_RETURN = 2
        CARD_AND_TERMINAL_NO_RETURN = 3
        CARD_AND_CASH_WITH_CASHRETURN = 4
        CARD_NO_RETURN = 5
    End Enum


    ''' <summary>
    ''' Carries the dialog answers from GetStornoInfo to CancellationOfIncome and WriteStorno.
    ''' Cashback drives both the balance check and the cash subtraction, and CardStorno with
    ''' CCPaymentOnOff decides whether CardTicketNumber is asked for.
    ''' </summary>
    Protected Class CStorno
        Public Cashback As Boolean
        Public Reason As String
        Public CardStorno As Boolean
        Public CCPaymentOnOff As Boolean
        Public CardTicketNumber As String
        Public TypeOfStorno As StornoReason
    End Class

End Class
