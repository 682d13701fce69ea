' Migrates an existing cash-book database forward one version at a time, covering incomes,
' expenses, VAT rows, cash closes and month-end closings. SchemaUpdate changes tables, columns and
' stored queries, while DataUpdate rewrites existing rows; each picks one step from the current
' version's Int value. Each call runs at most one step and calls IncPatch on its own version
' object only when the step reports success, so reaching a target version takes repeated calls.
' Most steps take a CDbSession from a data class's _session, open it with Begin, and end with
' Finish on success or with AbortSelect or Rollback on failure.
Imports System.Collections.Generic
Imports DevExpress.XtraEditors
Public Class CCreditUpdater
    Inherits CUpdaterGeneric


    ''' <summary>
    ''' Holds one cash close that has no expense described as Banktransfer on its billing date.
    ''' credit1002to1003 collects these in a first pass, and its second pass turns each one with a
    ''' positive value into an expense.
    ''' </summary>
    Private Class CIntExp
        Public datum As Date
        ''' <summary>
        ''' Copied from the cash close's bank amount; only values above zero produce an expense in
        ''' the second pass.
        ''' </summary>
        Public value As Decimal
        Public cacc As Integer
    End Class
    ''' <summary>
    ''' Both versions go straight to the base constructor; this class keeps no state of its own
    ''' beyond them.
    ''' </summary>
    Sub New(ByVal exVer As CVersion, ByVal reqVer As CVersion)
        MyBase.New(exVer, reqVer)
    End Sub
    ''' <summary>
    ''' Runs the single data migration that matches existingVerData.Int, guarded by the required
    ''' version, and then raises the patch when it succeeded. success starts True, so values with no
    ''' Case, the listed empty cases and guards that evaluate False all return True and advance the
    ''' patch by one. Example: an existing 1005 reaches an empty Case, calls IncPatch and returns
    ''' True; an existing 1003 with a required 1004 runs creditdata1003to1004 and advances only if
    ''' that returns True.
    ''' </summary>
    Public Overrides Function DataUpdate() As Boolean
        'rückgabewert
        Dim success As Boolean = True
        Select Case existingVerData.Int
            Case 1003
                If requiredVerData.Int >= 1004 Then
                    success = creditdata1003to1004()
                End If
            Case 1004
                If requiredVerData.Int >= 1005 Then
                    ' For an existing 1004 the income VAT rebuild of credit1001to1002 runs here,
                    ' which deletes every CIncomeVAT row and collects the rows again from
                    ' positions.
                    success = credit1001to1002()
                End If
            Case 1008
                If requiredVer.Int >= 1008 Then
                    success = creditdata1008to1009()
                End If
            Case 1009
                If requiredVer.Int >= 1010 Then
                    success = creditdata1009to1010()
                End If
            Case 1010
                If requiredVer.Int >= 1011 Then
                    success = creditdata1010to1011()
                End If
            Case 1012
                If requiredVer.Int >= 1013 Then
                    success = creditdata1012to1013()
                End If
            Case 1013
                If requiredVer.Int >= 1014 Then
                    success = creditdata1013to1014()
                End If
            Case 1014
                If requiredVer.Int >= 1015 Then
                    success = creditdata1014to1015()
                End If
            Case 1015
                If requiredVer.Int >= 1016 Then
                    success = creditdata1015to1016()
                End If
            Case 1016
                If requiredVer.Int >= 1017 Then
                    success = creditdata1016to1017()
                End If
            Case 1017
                If requiredVer.Int >= 1018 Then
                    success = creditdata1017to1018() ' monthendclosing changed
                End If
            Case 1018
                If requiredVer.Int >= 1019 Then
                    success = creditdata1018to1019()
                End If
            Case 1019
                If requiredVer.Int >= 1020 Then
                    success = creditdata1019to1020()
                End If
            Case 1023
                If requiredVer.Int >= 1024 Then
                    ' Copies cost element definitions into the table created by credit1023to1024.
                    ' The step counts as successful only if at least one definition exists
                    ' afterwards, so an empty copy returns False and the data version stays at
                    ' 1023.
                    CostElementDefinition.CopyFromMasterdata(False)
                    success = CostElementDefinition.Count() > 0
                End If
            Case 1024
                If requiredVersion.Int >= 1025 Then
                    success = creditdata1024to1025()
                End If
            Case 1026
                ' Both 1026 and 1027 replace existingVerData with a new CVersion before the
                ' IncPatch at the end of the method, so the increment acts on the new object
                ' rather than on the old value.
                existingVerData = new CVersion(2,0,0,-2)
                success = true
            Case 1027
                existingVerData = new CVersion(2,0,0,-2)
                success = true
                
            Case 1999
                If requiredVer.Int >= 2000 Then
                    ' Stages incomes and expenses and copies them into ReceiptIO. existingVerData
                    ' is replaced with a new CVersion whether or not the fill succeeded, while the
                    ' patch increment below still depends on success.
                    success = creditdatato2000()
                    existingVerData = new CVersion(2,0,0,-1)
                End If
            ' case's after that, that don't need data changes
            ' just listed to avoid a headache in case data upgrade must be included
            Case 1005
            Case 1006
            Case 1007
            Case 1011
            Case 1020
            Case 1021
            Case 1022
            Case 1025
                ' no necessary data changes
        End Select
        ' ExistingVerData and existingVerData are the same member, since Visual Basic identifiers
        ' are not case-sensitive.
        If success Then ExistingVerData.IncPatch()
        Return success
    End Function
    ''' <summary>
    ''' Structural counterpart of DataUpdate: selects one schema step by existingVer.Int and runs it
    ''' when requiredVer has reached the next number. existingVer's patch is raised only when
    ''' success is True. Version values without a Case and the empty cases at the end leave success
    ''' True, so they advance directly.
    ''' </summary>
    Public Overrides Function SchemaUpdate() As Boolean
        Dim success As Boolean = True
        Select Case existingVer.Int
            Case 1000
                If requiredVer.Int >= 1001 Then success = credit1000to1001()
            Case 1001
                If requiredVer.Int >= 1002 Then success = credit1001to1002()
            Case 1002
                If requiredVer.Int >= 1003 Then success = credit1002to1003()
            Case 1003
                If requiredVer.Int >= 1004 Then success = credit1003to1004()
            Case 1005
                If requiredVer.Int >= 1006 Then success = credit1005to1006()
            Case 1006
                If requiredVer.Int >= 1007 Then success = credit1006to1007()
            Case 1007
                If requiredVer.Int >= 1008 Then success = credit1007to1008()
            Case 1008
                If requiredVer.Int >= 1009 Then success = credit1008to1009()
            Case 1009
                If requiredVer.Int >= 1010 Then success = credit1009to1010()
            Case 1010
                If requiredVer.Int >= 1011 Then success = credit1010to1011()
            Case 1011
                If requiredVer.Int >= 1012 Then success = credit1011to1012()
            Case 1013
                If requiredVer.Int >= 1014 Then success = credit1013to1014()
            Case 1016
                If requiredVersion.int >= 1017 Then success = credit1016to1017()
            Case 1019
                If requiredVersion.Int >= 1020 Then success = credit1019to1020()
            Case 1020
                If requiredVer.Int >= 1021 Then success = credit1020to1021()
            Case 1021
                If requiredVer.Int >= 1022 Then success = credit1021to1022()
            Case 1022
                If requiredVer.Int >= 1023 Then success = credit1022to1023()
            Case 1023
                If requiredVer.Int >= 1024 Then success = credit1023to1024()
            Case 1024
                If requiredVer.Int >= 1025 Then credit1024to1025()
            Case 1025
                If requiredVer.Int >= 1026 Then success = credit1025to1026()
            Case 1999
                ' creditto1027 creates TempCombiTable, ReceiptIO and SerialNumbers, which
                ' creditdatato2000 fills in DataUpdate's 1999 case. existingVer is then replaced
                ' by a new CVersion whatever the step returned.
                If requiredVer.Int >= 2000 Then
                    success = creditto1027()
                    existingVer = new CVersion(2,0,0,-1)
                End If
            Case 2000
                ' Only runs its ALTER statements when ReceiptIO exists; otherwise it returns True
                ' and the patch still advances.
                If requiredVer.Int >= 2001 Then success = credit2000to2001()

            ' case's after that, that don't need schema changes, so only corrective data changes
            ' just listed to avoid a headache in case data following upgrade must be included 
            Case 1004
            Case 1012
            Case 1014
            Case 1015
            Case 1017
            Case 1018
                ' no necessary structure changes
        End Select
        ' A failed step leaves existingVer unchanged, so with the same state the next call selects
        ' the same Case again.
        If success Then existingVer.IncPatch()
        Return success
    End Function
    ''' <summary>
    ''' Copies bookingDate into expenseDate on every expense, then derives CExpenseVAT rows from the
    ''' expense positions and inserts them. CExpenseVAT and CExpensePositionData are connected to
    ''' CExpenseData's session before Begin and are disconnected only after Finish. The method has
    ''' no failure result: it returns True unless something throws.
    ''' </summary>
    Private Function credit1000to1001() As Boolean
        Dim success As Boolean = True
        Dim sess As CDbSession = CExpenseData._session
        CExpenseVAT.ConnectToSession(sess)
        CExpensePositionData.ConnectToSession(sess)
        sess.Begin()
        ' fill DataSet.date with date value of expense.bookingDate to update structure
        Dim _expenses As List(Of CExpenseData) = CExpenseData.retrieveList()
        For Each _expense As CExpenseData In _expenses
            _expense.expenseDate = _expense.bookingDate
            _expense.update()
        Next
        _expenses.Clear()
        ' The positions retrieved with the argument 0 feed collectVAT, and every VAT row it
        ' returns is inserted one by one.
        Dim _positions As List(Of CExpensePositionData) = CExpensePositionData.retrieveList(0)
        Dim _vats As List(Of CExpenseVAT) = CExpenseVAT.collectVAT(_positions)
        For Each _vat As CExpenseVAT In _vats
            _vat.insert()
        Next
        sess.Finish()
        _positions.Clear()
        _vats.Clear()
        CExpensePositionData.DisconnectFromSession()
        CExpenseVAT.DisconnectFromSession()
        Return success
    End Function
    ''' <summary>
    ''' Rebuilds income VAT from scratch. First every CIncomeVAT row is deleted; then, for each
    ''' income, the VAT rows that collectVAT builds from its positionList are inserted and the
    ''' income is updated. Deleting before collecting keeps the rebuild from stacking new rows on
    ''' top of old ones. A Nothing list skips that stage, and an income whose collectVAT returns
    ''' Nothing is not updated.
    ''' </summary>
    Private Function credit1001to1002() As Boolean
        Dim success As Boolean = True
        Dim sess As CDbSession = CIncomeValue._session
        CIncomeVAT.ConnectToSession(sess)
        CIncomePositionValue.ConnectToSession(sess)
        sess.Begin()
        Dim _vats As List(Of CIncomeVAT) = CIncomeVAT.retrieveList()
        If _vats IsNot NOTHING Then
            For Each _vat As CIncomeVAT In _vats
                _vat.delete()
            Next
            _vats.Clear()
        End If
        Dim _incomes As List(Of CIncomeValue) = CIncomeValue.retrieveList()
        If _incomes IsNot NOTHING Then
            For Each _income As CIncomeValue In _incomes
                Dim _posses As List(Of CDbSessionObject) = _income.positionList()
                _vats = CIncomeVAT.collectVAT(_posses)
                If _vats IsNot NOTHING Then
                    For Each _vat As CIncomeVAT In _vats
                        _vat.insert()
                    Next
                    _income.update()
                    _posses.Clear()
                    _vats.Clear()
                End If
            Next
            _incomes.Clear()
        End If
        sess.Finish()
        
        CIncomePositionValue.DisconnectFromSession()
        CIncomeVAT.DisconnectFromSession()
        Return success
    End Function

    ''' <summary>
    ''' Backfills missing bank transfers. For each cash close it looks for an expense on the close's
    ''' billing date and cash account whose description is exactly Banktransfer, and it records the
    ''' closes that have none. Each recorded close with a bank amount above zero then gets a new
    ''' expense with a single position of that amount. Example: a close with bank 250 and no such
    ''' expense yields one expense of 250, while a close with bank 0 yields nothing. Any exception
    ''' aborts the session and returns False.
    ''' </summary>
    Private Function credit1002to1003() As Boolean
        Dim success As Boolean = False
        Dim ok As Boolean = false
        Dim dates As New list(of CIntExp)
        Dim d As CIntExp = NOTHING
        Dim sess As CDbSession = CExpenseData._session

        Try
            Dim _cashCloses As List(Of CCashCloseData) = CCashCloseData.retrieveList("")
            sess.Begin()
            For Each _cashClose As CCashCloseData In _cashCloses
                ' select expenses
                Dim _cashACExpenses As List(Of CExpenseData) = CExpenseData.retrieveList(_cashClose.billingDate, _cashClose.billingDate, _cashClose.cashAccountId)
                ok = False
                If _cashACExpenses IsNot nothing Then
                    For Each _expense As CExpenseData In _cashACExpenses
                        ' Only an exact match with the description written below counts. A later
                        ' run therefore finds the expenses this method inserted for the same date
                        ' and account, and does not add them again.
                        If _expense.description = "Banktransfer" Then
                            ok = true
                            Exit For
                        End if
                    Next
                End If
                If not ok Then
                    d = new CIntExp
                    d.datum = _cashClose.billingDate
                    d.value = _cashClose.bank
                    d.cacc = _cashClose.cashAccountId
                    dates.Add(d)
                End If
            Next
            Dim positions As New List(Of CExpensePositionData)
            ' d is reused here as the loop variable over the recorded closes; its earlier value
            ' from the first pass does not matter.
            For Each d In dates
                If d.value > 0 Then
                    Dim _exp As new CExpenseData
                    Dim _pos As new CExpensePositionData
                    ' positions is shared across iterations and cleared first, so each expense is
                    ' inserted with exactly its own single position.
                    positions.Clear()
                    _exp.cashAccountId = d.cacc
                    _exp.expenseDate = d.datum
                    _exp.bookingDate = d.datum
                    _exp.description = "Banktransfer"
                    _exp.sum = d.value

                    _pos.contraAccount = "1200"
                    _pos.description = "Banktransfer"
                    _pos.value = d.value

                    positions.Add(_pos)
                    ' The current cash account is switched to the close's account before each
                    ' insert and is reset to Nothing only after Finish.
                    CCashAccount.CurrentCashAccount = CCashAccount.Create.GetCashAccount(d.cacc)
                    _exp.insertWithPositions(positions)
                End if
            Next
            sess.Finish()
            CCashAccount.CurrentCashAccount = NOTHING
            success = True
        Catch e As System.Exception
            success = False
            sess.AbortSelect()
        End Try
        Return success
    End Function

    ''' <summary>
    ''' Adds volume and count columns to kassenbon and two employee id columns to both [position]
    ''' and offene_position. The data step for 1003 then fills ServiceVol, ServiceCount,
    ''' TakeHomeVol, TakeHomeCount, EmployeeId and AssistentId on existing rows. The step returns
    ''' True whatever AddColumnsToTable reports.
    ''' </summary>
    Private Function credit1003to1004() As Boolean
        Dim success As Boolean = True
        Dim sess As CDbSession = CIncomeValue._session
        Dim fd(4) As CAdoCol
        Dim ed As New CEmployeeData
        fd(0) = New CAdoCol("service_vol", DbType.Currency, False, False, False, 0, False, False, 2)
        fd(1) = New CAdoCol("takehome_vol", DbType.Currency, False, False, False, 0, False, False, 2)
        fd(2) = New CAdoCol("service_cnt", DbType.Int16)
        fd(3) = New CAdoCol("takehome_cnt", DbType.Int16)
        sess.AddColumnsToTable("kassenbon", fd)
        Dim fe(2) As CAdoCol
        fe(0) = New CAdoCol("mitarbeiter_id", DbType.Int32)
        fe(1) = New CAdoCol("assistent_id", DbType.Int32)
        ' add new fields to position and open positions tables
        sess.AddColumnsToTable("[position]", fe)
        sess.AddColumnsToTable("offene_position", fe)
        Return success
    End Function
    ''' <summary>
    ''' Adds company_id to kasse when that table exists. It creates the monat table and its columns
    ''' only when monat is absent, so running the step again does not add the table twice. success
    ''' is combined with And, which in Visual Basic evaluates both operands, so later additions are
    ''' still attempted after one fails, but the result stays False.
    ''' </summary>
    Private Function credit1005to1006() As Boolean
        Dim success As Boolean = True
        Dim sess As CDbSession = CIncomeValue._session
        Dim fd(27) As CAdoCol
        Dim KasseCompId As CAdoCol, i As Integer = 0
        If sess.ExistTable("kasse") Then
            KasseCompId = New CAdoCol("company_id", DbType.AnsiString, FALSE, FALSE, FALSE, 40, TRUE, TRUE)
            success = sess.AddColumnToTable("kasse", KasseCompId)
        End If
        If Not sess.ExistTable("monat") Then
            ' add table monat
            success = success And sess.AddTable("monat")
            Dim fd1(32) As CAdoCol
            fd1(0) = New CAdoCol("jahr", DbType.Int32)
            fd1(1) = New CAdoCol("monat", DbType.Int32)

            fd1(2) = New CAdoCol("discount", DbType.Currency)
            fd1(3) = New CAdoCol("coupon", DbType.Currency)
            fd1(4) = New CAdoCol("ausgaben", DbType.Currency)
            ' i starts at 0 and rises by one per line. anzahl_neukunden therefore lands in slot 5
            ' and the final line, cash, in slot 32 after 27 increments. Together with slots 0 to
            ' 4, this fills all 33 elements of fd1(32).
            fd1(i + 5) = New CAdoCol("anzahl_neukunden", DbType.Int32) : i += 1
            fd1(i + 5) = New CAdoCol("anzahl_laufkunden", DbType.Int32) : i += 1
            fd1(i + 5) = New CAdoCol("anzahl_stammkunden", DbType.Int32) : i += 1
            fd1(i + 5) = New CAdoCol("anzahl_kunden_total", DbType.Int32) : i += 1
            fd1(i + 5) = New CAdoCol("umsatz_serv_neukd", DbType.Currency) : i += 1
            fd1(i + 5) = New CAdoCol("umsatz_serv_laufkd", DbType.Currency) : i += 1
            fd1(i + 5) = New CAdoCol("umsatz_serv_stammkd", DbType.Currency) : i += 1
            fd1(i + 5) = New CAdoCol("umsatz_serv_total", DbType.Currency) : i += 1
            fd1(i + 5) = New CAdoCol("umsatz_prod_neukd", DbType.Currency) : i += 1
            fd1(i + 5) = New CAdoCol("umsatz_prod_laufkd", DbType.Currency) : i += 1
            fd1(i + 5) = New CAdoCol("umsatz_prod_stammkd", DbType.Currency) : i += 1
            fd1(i + 5) = New CAdoCol("umsatz_prod_total", DbType.Currency) : i += 1
            fd1(i + 5) = New CAdoCol("anzahl_prod_neukd", DbType.Int32) : i += 1
            fd1(i + 5) = New CAdoCol("anzahl_prod_laufkd", DbType.Int32) : i += 1
            fd1(i + 5) = New CAdoCol("anzahl_prod_stammkd", DbType.Int32) : i += 1
            fd1(i + 5) = New CAdoCol("anzahl_prod_total", DbType.Int32) : i += 1
            fd1(i + 5) = New CAdoCol("anzahl_serv_neukd", DbType.Int32) : i += 1
            fd1(i + 5) = New CAdoCol("anzahl_serv_laufkd", DbType.Int32) : i += 1
            fd1(i + 5) = New CAdoCol("anzahl_serv_stammkd", DbType.Int32) : i += 1
            fd1(i + 5) = New CAdoCol("anzahl_serv_total", DbType.Int32) : i += 1
            fd1(i + 5) = New CAdoCol("UST", DbType.Currency) : i += 1
            fd1(i + 5) = New CAdoCol("mwst", DbType.Currency) : i += 1
            fd1(i + 5) = New CAdoCol("kassen_id", DbType.Int32) : i += 1
            fd1(i + 5) = New CAdoCol("svag", DbType.single) : i += 1
            fd1(i + 5) = New CAdoCol("barloehne", DbType.Currency) : i += 1
            fd1(i + 5) = New CAdoCol("loehne", DbType.Currency) : i += 1
            fd1(i + 5) = New CAdoCol("ec", DbType.Currency) : i += 1
            fd1(i + 5) = New CAdoCol("cash", DbType.Currency)
            success = success And sess.AddColumnsToTable("monat", fd1)
        End If
        Return success
    End Function
    ''' <summary>
    ''' Adds bonus_credits to kassenbon, drops summe_mwst_satz1 and summe_mwst_satz2 from it, and
    ''' adds mitarbeiter to offener_bon. An exception inside the Try ends that block without any
    ''' report, and the beschreibung resize after it runs in every case.
    ''' </summary>
    Private Function credit1006to1007() As Boolean
        Dim KasseCompId As CAdoCol
        Dim success As Boolean = True
        Dim sess As CDbSession = CIncomeValue._session
        Try
            Dim fd As CAdoCol
            fd = New CAdoCol("bonus_credits", DbType.Int32)
            success = sess.AddColumnToTable("kassenbon", fd)
            success = success AND  sess.DeleteColumnFromTable("kassenbon", "summe_mwst_satz1")
            success = success AND sess.DeleteColumnFromTable("kassenbon", "summe_mwst_satz2")
            KasseCompId = New CAdoCol("mitarbeiter", DbType.AnsiString, FALSE, FALSE, FALSE, 30, TRUE)
            success = sess.AddColumnToTable("offener_bon", KasseCompId)
        Catch ex As System.Exception
        End Try
        success = success OR sess.SetColumnSize("ausgabe_position", "beschreibung",100)
        Return success
    End Function
    ''' <summary>
    ''' Makes no change and returns True, so SchemaUpdate's 1007 case always advances the patch.
    ''' </summary>
    Private Function credit1007to1008() As Boolean
        Return TRUE
    End Function

    ''' <summary>
    ''' Sets beschreibung in ausgabe_position to size 100, the same resize that credit1006to1007
    ''' ends with. The step's result is that single call's result.
    ''' </summary>
    Private Function credit1008to1009() As Boolean
        Dim success As Boolean = True
        Dim sess As CDbSession = CIncomeValue._session
        success = sess.SetColumnSize("ausgabe_position", "beschreibung", 100)
        Return success
    End Function
    ''' <summary>
    ''' Adds uhrzeit to kassenbon and kontenrahmen to kasse; both additions are attempted and the
    ''' step succeeds only if both report True.
    ''' </summary>
    Private Function credit1009to1010() As Boolean
        Dim success As Boolean = True
        Dim sess As CDbSession = CIncomeValue._session
        Dim fd As CAdoCol
        fd = New CAdoCol("uhrzeit", DbType.DateTime)
        success = sess.AddColumnToTable("kassenbon", fd)
        fd = New CAdoCol("kontenrahmen", DbType.AnsiString, FALSE, FALSE, FALSE, 10, TRUE)
        success = success AND sess.AddColumnToTable("kasse", fd)
        Return success
    End Function
    ''' <summary>
    ''' Inside one Begin it adds creditCard and cashCard to kassenbon, kassenabschluss and monat,
    ''' couponSelling to monat, and enthaltene_mwst_abs to [position]. The session finishes only
    ''' when every addition succeeded and is aborted otherwise. The same CAdoCol instances are
    ''' passed for several tables, and creditdata1010to1011 fills these columns in the matching data
    ''' step.
    ''' </summary>
    Private Function credit1010to1011() As Boolean
        Dim success As Boolean = True
        Dim sess As CDbSession = CIncomeValue._session
        ' erzeuge creditCard und cashCard in allen Kassen
        Dim fCreditCard As New CAdoCol("creditCard", DbType.Currency)
        Dim fCashCard As New CAdoCol("cashCard", DbType.Currency)
        Dim fCouponSelling As New CAdoCol("couponSelling", DbType.Currency)
        Dim fIncludedVAT As New CAdoCol("enthaltene_mwst_abs", DbType.Currency)
        sess.Begin()
        success = sess.AddColumnToTable("kassenbon", fCreditCard)
        success = success AND sess.AddColumnToTable("kassenbon", fCashCard)
        success = success AND sess.AddColumnToTable("kassenabschluss", fCreditCard)
        success = success AND sess.AddColumnToTable("kassenabschluss", fCashCard)
        success = success AND sess.AddColumnToTable("monat", fCreditCard)
        success = success AND sess.AddColumnToTable("monat", fCashCard)
        success = success AND sess.AddColumnToTable("monat", fCouponSelling)
        success = success AND sess.AddColumnToTable("[position]", fIncludedVAT)
        if success Then 
            sess.Finish()
        Else
            sess.AbortSelect()
        End If
        Return success
    End Function
    ''' <summary>
    ''' Replaces the stored query dailyPositions by removing it and adding it again. The new SQL
    ''' joins each position to its kassenbon and to the produktart_lu lookup. Because And evaluates
    ''' both operands, the add still runs when the remove fails, but the step then reports False.
    ''' </summary>
    Private Function credit1011to1012() As Boolean
        ' update view for employee lists of positions to positions between interval
        Dim success As Boolean = True
        Dim sess As CDbSession = CIncomeValue._session
        Dim str As String = "SELECT kassenbon.kassen_id, kassenbon.datum, [position].bezeichnung, [position].artikelnummer, [position].anzahl, [position].mitarbeiter, [position].summe, [position].produktart, produktart_lu.Bezeichnung AS bereich, [position].produktgruppe, kassenbon.kundentyp, kassenbon.belegnummer, kassenbon.storno FROM ([position] INNER JOIN kassenbon ON [position].id_kassenbon = kassenbon.id) INNER JOIN produktart_lu ON [position].produktart = produktart_lu.produktart ; "
        success = sess.removeQuery("dailyPositions")
        success = success AND sess.addQuery("dailyPositions", str)
        Return success
    End Function

    ''' <summary>
    ''' Creates ea_transit_konto with its eight columns when it is missing. Every run also adds
    ''' geldtransitkonto to kasse and transit to kassenbestand. The session finishes when all calls
    ''' succeeded and is aborted otherwise.
    ''' </summary>
    Private Function credit1013to1014() As Boolean
        ' Tabelle ea_transit_konto anlegen und geldtransitkonto bestimmen
        ' impl. in UpdateVersionState des WinformMain
        Dim success As Boolean = True
        Dim sess As CDbSession = CIncomeValue._session
        Dim tc As CAdoCol
        If Not sess.ExistTable("ea_transit_konto") Then
            success = sess.AddTable("ea_transit_konto")
            Dim fd(7) As CAdoCol
            fd(0) = New CAdoCol("kassen_id", DbType.Int32)
            fd(1) = New CAdoCol("konto", DbType.AnsiString, FALSE, FALSE, FALSE, 6, TRUE)
            fd(2) = New CAdoCol("summeEin", DbType.Currency)
            fd(3) = New CAdoCol("summeAus", DbType.Currency)
            fd(4) = New CAdoCol("bestand", DbType.Currency)
            fd(5) = New CAdoCol("beschreibung", DbType.AnsiString, FALSE, FALSE, FALSE, 80, TRUE)
            fd(6) = New CAdoCol("datum", DbType.DateTime)
            fd(7) = New CAdoCol("uhrzeit", DbType.DateTime)
            success = success AND sess.AddColumnsToTable("ea_transit_konto", fd)
        End If
        tc = New CAdoCol("geldtransitkonto", DbType.AnsiString, FALSE, FALSE, FALSE, 6, TRUE)
        success = success AND sess.AddColumnToTable("kasse", tc)
        tc = New CAdoCol("transit", DbType.Currency)
        success = success AND sess.AddColumnToTable("kassenbestand", tc)
        If success Then
            sess.Finish()
        Else
            sess.AbortSelect()
        End If
        Return success
    End Function
    ''' <summary>
    ''' Adds an einlage currency column to monat, but only when monat exists. Without that table
    ''' nothing changes and True is returned; an exception yields False.
    ''' </summary>
    Private Function credit1016to1017() As Boolean
        ' add new column einlage in table monat
        Dim success As Boolean = True
        Dim sess As CDbSession = CIncomeValue._session
        Try
            If sess.ExistTable("monat") Then
                Dim fi As New CAdoCol("einlage", dbType.Currency, FALSE, FALSE, FALSE, 0, FALSE, FALSE, 0, FALSE, 0.0)
                success = sess.AddColumnToTable("monat", fi)
            End If
        Catch e As System.Exception
            success = FALSE
        End Try
        Return success
    End Function
    ''' <summary>
    ''' Same pattern as credit1016to1017 for a kredit column in monat: no table means no change and
    ''' True, and an exception means False.
    ''' </summary>
    Private Function credit1019to1020() As Boolean
        ' add new column kredit in table monat
        Dim success As Boolean = True
        Dim sess As CDbSession = CIncomeValue._session
        Try
            If sess.ExistTable("monat") Then
                Dim fi As New CAdoCol("kredit", dbType.Currency, FALSE, FALSE, FALSE, 0, FALSE, FALSE, 0, FALSE, 0.0)
                success = sess.AddColumnToTable("monat", fi)
            End If
        Catch e As System.Exception
            success = FALSE
        End Try
        Return success
    End Function
    ''' <summary>
    ''' Same removal and re-adding of dailyPositions as in credit1011to1012, with
    ''' kassenbon.geschlecht appended to the selected columns. The remove and add results are
    ''' combined the same way.
    ''' </summary>
    Private Function credit1020to1021() As Boolean
        ' update view for employee lists of positions to positions between interval - add geschlecht to kassenbon
        Dim success As Boolean = True
        Dim sess As CDbSession = CIncomeValue._session
        Dim str As String = "SELECT kassenbon.kassen_id, kassenbon.datum, [position].bezeichnung, [position].artikelnummer, [position].anzahl, [position].mitarbeiter, [position].summe, [position].produktart, produktart_lu.Bezeichnung AS bereich, [position].produktgruppe, kassenbon.kundentyp, kassenbon.belegnummer, kassenbon.storno, kassenbon.geschlecht FROM ([position] INNER JOIN kassenbon ON [position].id_kassenbon = kassenbon.id) INNER JOIN produktart_lu ON [position].produktart = produktart_lu.produktart ; "
        success = sess.removeQuery("dailyPositions")
        success = success AND sess.addQuery("dailyPositions", str)
        Return success
    End Function
    ''' <summary>
    ''' Adds premium_id and bonus_credits to offene_position inside one Begin. The session finishes
    ''' only when both succeeded and is aborted otherwise.
    ''' </summary>
    Private Function credit1021to1022() As Boolean
        Dim success As boolean = TRUE
        Dim sess As CDbSession = CIncomeValue._session
        Dim arg(1) As CAdoCol
        arg(0) = New CAdoCol("premium_id", DbType.Int32)
        arg(1) = New CAdoCol("bonus_credits", DbType.Int32)
        sess.Begin()
        success = sess.AddColumnToTable("offene_position", arg(0))
        success = success And sess.AddColumnToTable("offene_position", arg(1))
        If success Then
            sess.Finish()
        Else
            sess.AbortSelect()
        End If
        Return success
    End Function

    ''' <summary>
    ''' Creates the skr table with ten columns only when it is missing. If the table already exists,
    ''' success stays True and the session is finished.
    ''' </summary>
    Private Function credit1022to1023() As Boolean
        Dim success As Boolean = True
        Dim sess As CDbSession = CSkrData._session
        Dim fd(9) As CAdoCol
        If Not sess.ExistTable("skr") Then
            success = sess.AddTable("skr")
            fd(0) = New CAdoCol("konto", DbType.AnsiString, FALSE, FALSE, FALSE, 255, TRUE)
            fd(1) = New CAdoCol("kontoname", DbType.AnsiString, FALSE, FALSE, FALSE, 255, TRUE)
            fd(2) = New CAdoCol("beschreibung", DbType.AnsiString, FALSE, FALSE, FALSE, 255, TRUE)
            fd(3) = New CAdoCol("kontentyp", DbType.Int32)
            fd(4) = New CAdoCol("kontengruppe", DbType.Int32)
            fd(5) = New CAdoCol("vat", DbType.Double)
            fd(6) = New CAdoCol("einnahme", DbType.Boolean)
            fd(7) = New CAdoCol("kontenrahmen", DbType.AnsiString, FALSE, FALSE, FALSE, 255, TRUE)
            fd(8) = New CAdoCol("auswahl", DbType.Boolean)
            fd(9) = New CAdoCol("funktion", DbType.Int32)
            success = success And sess.AddColumnsToTable("skr", fd)
        End If
        If success then
            sess.Finish()
        Else
            sess.AbortSelect()
        End If
        Return success
    End Function

    ''' <summary>
    ''' Creates CostElementDefinitions with the id primary key definition passed to AddTable, plus
    ''' bezeichnung, translation_id and translation_table. DataUpdate's 1023 case then copies master
    ''' data into it and requires at least one row.
    ''' </summary>
    Private Function credit1023to1024() As Boolean
        Dim success As Boolean = True
        ' Create Table for Cost Element Definitions
        Dim sess As CDbSession = CostElementDefinition._session
        Dim fd(2) As CAdoCol
        If Not sess.ExistTable("CostElementDefinitions") Then
            success = sess.AddTable("CostElementDefinitions", "id INT CONSTRAINT [id] PRIMARY KEY" )
            fd(0) = New CAdoCol("bezeichnung", DbType.AnsiString, FALSE, FALSE, FALSE, 255, TRUE)
            fd(1) = New CAdoCol("translation_id", DbType.Int32)
            fd(2) = New CAdoCol("translation_table", DbType.AnsiString, FALSE, FALSE, FALSE, 50, TRUE)
            success = success And sess.AddColumnsToTable("CostElementDefinitions", fd)
        End If
        If success then
            sess.Finish()
        Else
            sess.AbortSelect()
        End If
        Return success
    End Function

    ''' <summary>
    ''' Adds a konto column to kassenbon, kassenabschluss and monat using a single CAdoCol.
    ''' creditdata1024to1025 then sets konto to 0 in all three tables.
    ''' </summary>
    Private Function credit1024to1025() As Boolean
        ' add field konto to kassenbon, monat and kassenabschluss
        Dim success As Boolean = True
        Dim sess As CDbSession = CIncomeValue._session
        Dim fd As New CAdoCol("konto", DbType.Currency)
        success = sess.AddColumnToTable("kassenbon", fd)
        success = success AND sess.AddColumnToTable("kassenabschluss", fd)
        success = success AND sess.AddColumnToTable("monat", fd)
        If success then
            sess.Finish()
        Else
            sess.AbortSelect()
        End If
        Return success
    End Function

    ''' <summary>
    ''' Guarded by ExistTableColumn: when iban already exists nothing runs, the session is neither
    ''' finished nor aborted, and True is returned.
    ''' </summary>
    Private Function credit1025to1026() As Boolean
        ' add field iban to kassenbon
        Dim success As Boolean = True
        Dim sess As CDbSession = CIncomeValue._session
        If not sess.ExistTableColumn("kassenbon", "iban") Then
            Dim fd As New CAdoCol("iban", DbType.AnsiString, FALSE, FALSE, FALSE, 34, TRUE)
            success = sess.AddColumnToTable("kassenbon", fd)
            If success then
                sess.Finish()
            Else
                sess.AbortSelect()
            End If
        End If
        Return success
    End Function

    ''' <summary>
    ''' Builds the structures needed before receipts move into ReceiptIO. TempCombiTable (a staging
    ''' table), ReceiptIO and SerialNumbers are each created only when missing; then new columns go
    ''' onto kassenbon, kasse, storno and kassenbestand. creditdatato2000 fills TempCombiTable from
    ''' kassenbon and ausgabe, copies it into ReceiptIO and drops it. All results are And-combined,
    ''' and the session finishes only when every call succeeded.
    ''' </summary>
    Private Function creditto1027() As Boolean
        ' add field uhrzeit to kassenbon, aes256Key to kasse and nummerStornierterBeleg in storno
        Dim success As Boolean = True
        Dim sess As CDbSession = CostElementDefinition._session
        Dim fd As CAdoCol
        ' create a temporary table for combination and historic reasons
        ' later this data is deleted
        If not sess.ExistTable("TempCombiTable") Then
            success = sess.AddTable("TempCombiTable")
            Dim combiFieldList(8) As CAdoCol
            combiFieldList(0) = New CAdoCol("incomeId", DbType.Int32)
            combiFieldList(1) = New CAdoCol("expenseId", DbType.Int32)
            combiFieldList(2) = New CAdoCol("receiptNumber", DbType.AnsiString, False, False, False, 20, True)
            combiFieldList(3) = New CAdoCol("receiptDate", DbType.DateTime)
            combiFieldList(4) = New CAdoCol("incomeOutputFlag", DbType.AnsiString, False, False, False, 1, True)
            combiFieldList(5) = New CAdoCol("sumCash", DbType.Double)
            combiFieldList(6) = New CAdoCol("sumNonCash", DbType.Double)
            combiFieldList(7) = New CAdoCol("total", DbType.Double)
            combiFieldList(8) = New CAdoCol("cashKind", DbType.Int32)
            success = success And sess.AddColumnsToTable("TempCombiTable", combiFieldList)
        End If

        If not sess.ExistTable("ReceiptIO") Then
            success = success And sess.AddTable("ReceiptIO")
            ' ReceiptIO has 15 columns, indices 0 to 14. receiptNumberCancelled, runningTurnover,
            ' transactionNumber, signatureCount, signatureValue and transactionLogTime are not
            ' among the columns copied by creditdatato2000.
            dim receiptList(14) as CAdoCol
            receiptList(0) = New CAdoCol("incomeId", DbType.Int32)
            receiptList(1) = New CAdoCol("expenseId", DbType.Int32)
            receiptList(2) = New CAdoCol("receiptNumber", DbType.AnsiString, False, False, False, 20, False, False, 0, True)
            receiptList(3) = New CAdoCol("receiptDate", DbType.DateTime)
            receiptList(4) = New CAdoCol("receiptNumberCancelled", DbType.AnsiString, False, False, False, 20, True)
            receiptList(5) = New CAdoCol("incomeOutputFlag", DbType.AnsiString, False, False, False, 1, True)

            receiptList(6) = New CAdoCol("total", DbType.Double)
            receiptList(7) = New CAdoCol("runningTurnover", DbType.Double)
            receiptList(8) = New CAdoCol("sumCash", DbType.Double)
            receiptList(9) = New CAdoCol("sumNonCash", DbType.Double)

            receiptList(10) = New CAdoCol("transactionNumber", DbType.Decimal, False, False, False, 0, False, False, 18, False, 0)
            receiptList(11) = New CAdoCol("signatureCount", DbType.Decimal, False, False, False, 0, False, False, 18)
            receiptList(12) = New CAdoCol("signatureValue", DbType.AnsiString, False, False, False, 0)
            receiptList(13) = New CAdoCol("transactionLogTime", DbType.DateTime)
            receiptList(14) = New CAdoCol("cashKind", DbType.Int32)
            success = success And sess.AddColumnsToTable("ReceiptIO", receiptList)
        End If
        If not sess.ExistTable("SerialNumbers") Then
            success = success And sess.AddTable("SerialNumbers")
            Dim snList(4) as CAdoCol
            snList(0) = New CAdoCol("cashId",DbType.Int32,FALSE,FALSE,FALSE,0,FALSE,FALSE,0,TRUE)
            snList(1) = New CAdoCol("publicKey",DbType.AnsiString,FALSE,FALSE,FALSE,0,FALSE,FALSE,0,TRUE)
            snList(2) = New CAdoCol("serial",DbType.AnsiString,FALSE,FALSE,FALSE,0,FALSE,FALSE,0,TRUE)
            snList(3) = New CAdoCol("validFrom",DbType.DateTime,FALSE,FALSE,FALSE,0,FALSE,FALSE,0,TRUE)
            snList(4) = New CAdoCol("validUntil",DbType.DateTime,FALSE,FALSE,FALSE,0,TRUE)
            success = success AND sess.AddColumnsToTable("SerialNumbers",snList)
        End If
        fd = New CAdoCol("uhrzeit", DbType.Currency)
        success = success And sess.AddColumnToTable("kassenbon", fd)
        fd = New CAdoCol("AES256Key", DbType.AnsiString)
        success = success And sess.AddColumnToTable("kasse", fd)
        fd = New CAdoCol("nummerStornierterBeleg", DbType.AnsiString, False, False, False, 10,TRUE)
        success = success And sess.AddColumnToTable("storno", fd)
        Dim fdList(1) As CAdoCol
        fdList(0) = New CAdoCol("latestBonSignature", DbType.AnsiString)
        fdList(1) = New CAdoCol("runningTurnover", DbType.Currency)
        success = success And sess.AddColumnsToTable("kassenbestand", fdList)
        If success then
            sess.Finish()
        Else
            sess.AbortSelect()
        End If
        return success
    End Function
    ''' <summary>
    ''' Widens receiptNumber and receiptNumberCancelled with raw ALTER TABLE statements, only when
    ''' ReceiptIO exists. string.Format has no placeholders here and returns each statement
    ''' unchanged.
    ''' </summary>
    Private function credit2000to2001() As Boolean
        Dim success As Boolean = True
        ' widen receiptNumber and receiptNumberCancelled in ReceiptIO
        Dim sess As CDbSession = CReceiptIO._session
        If sess.ExistTable("ReceiptIO") Then
            success = sess.ExecuteSQL(string.Format("ALTER TABLE ReceiptIO ALTER COLUMN receiptNumber TEXT(20)"))
            success = success AND sess.ExecuteSQL(string.Format("ALTER TABLE ReceiptIO ALTER COLUMN receiptNumberCancelled TEXT(20)"))
        End if
        Return success
    End Function
#Region "Data changing"
    ''' <summary>
    ''' Fills the columns added by credit1003to1004. Each income gets its service and article volume
    ''' and count from retrievePosNumbers. Then the Employee and Assistent names on each position
    ''' are matched against employee nicknames to set EmployeeId and AssistentId. The employee list
    ''' is loaded once, before Begin, and reused for every position; any exception returns False.
    ''' </summary>
    Private Function creditdata1003to1004() As Boolean
        Dim _session As CDbSession = CIncomeValue._session
        Dim _mitarbeiter As List(Of CDbSessionObject) = CEmployeeData.retrieveList("")
        Dim success As Boolean = TRUE
        Dim _incomes As List(Of Cincomevalue)
        Dim _posses As List(Of CDbSessionObject)
        Try
            CIncomePositionValue.ConnectToSession(_session)
            CIncomeValue.ConnectToSession(_session)
            _Session.Begin()
            _incomes = CIncomeValue.retrieveList()
            For Each _kb As CIncomeValue In _incomes
                With _kb
                    ' The service stat's value and count go to ServiceVol and ServiceCount, and
                    ' the article stat's go to TakeHomeVol and TakeHomeCount. Example: a service
                    ' stat with value 40 and count 2 sets ServiceVol 40 and ServiceCount 2.
                    Dim _s As CIncomeValue.CIncomeStat = _kb.retrievePosNumbers(EProductKind.service, 0)
                    Dim _a As CIncomeValue.CIncomeStat = _kb.retrievePosNumbers(EProductKind.article, 0)
                    _kb.ServiceVol = _s.value
                    _kb.ServiceCount = _s.count
                    _kb.TakeHomeVol = _a.value
                    _kb.TakeHomeCount = _a.count
                    _kb.update()
                End With
            Next
            _incomes.Clear()
            _posses = CIncomePositionValue.retrieveListGeneric(0)
            For Each _pos As CIncomePositionValue In _posses
                With _pos
                    ' The first employee whose nickname equals the position's Employee text wins.
                    ' An empty name never matches, and with no match EmployeeId keeps its current
                    ' value. Example: Employee AB and an employee with nickname AB and id 3 give
                    ' EmployeeId 3. The assistant loop below works the same way.
                    For Each _m1 As CEmployeeData In _mitarbeiter
                        If _pos.Employee <> "" Then
                            If _pos.Employee = _m1.nickname Then
                                _pos.EmployeeId = _m1.id
                                Exit For
                            End if
                        End If
                    Next
                    For Each _m2 As CEmployeeData In _mitarbeiter
                        If _pos.Assistent <> "" Then
                            If _pos.Assistent = _m2.nickname Then
                                _pos.AssistentId = _m2.id
                                Exit For
                            End if
                        End If
                    Next
                    _pos.update()

                End With
            Next
            _session.Finish()
            CIncomePositionValue.DisconnectFromSession()
            CIncomeValue.DisconnectFromSession()
        Catch ex As System.Exception
            success = FALSE
        End Try
        Return success
    End Function
    ''' <summary>
    ''' Adds two produktart_lu entries, Kredit with the number 4 and Gutscheinverkauf with the
    ''' number 5. It then stores the positionSums query, which totals position sums and counts per
    ''' product group, date, product kind and account, keeping only groups whose sum is above zero.
    ''' Only AddQuery's result decides success; the results of the lookup calls are not used.
    ''' </summary>
    Private Function creditdata1008to1009() As Boolean
        Dim sess as CDbSession = CIncomeValue._session
        Dim success as Boolean = TRUE
        Try
            sess.addNewLookup("produktart_lu","Kredit","bezeichnung",4,"produktart")
            sess.addNewLookup("produktart_lu","Gutscheinverkauf","bezeichnung",5,"produktart")
            Dim qstr As String = "SELECT Sum([position].summe) AS sval, Sum([position].anzahl) AS cval, [position].produktgruppe, kassenbon.datum, [position].produktart, [position].konto FROM kassenbon INNER JOIN [position] ON kassenbon.id = [position].id_kassenbon GROUP BY [position].produktgruppe, kassenbon.datum, [position].produktart, [position].konto HAVING (Sum([position].summe) > 0) "
            success = sess.AddQuery("positionSums", qstr)
        Catch e As System.Exception
            success = FALSE
        End Try
        Return success
    End Function
    ''' <summary>
    ''' Moves positions stored with a 2 percent VAT set to 19 percent and repairs the matching
    ''' CIncomeVAT rows. It then corrects 0 percent VAT rows, may set account 8400 on the positions
    ''' returned for an empty SKR, and sets accountFrame SKR03 on every cash account. The 0 percent
    ''' and account repairs run only inside the branch where 2 percent positions were found.
    ''' Everything runs in one transaction on CIncomeValue's session; an exception rolls it back and
    ''' returns False.
    ''' </summary>
    Private Function creditdata1009to1010() As Boolean
        Dim sess As CDbSession = CIncomeValue._session
        Dim success As Boolean = True
        Dim iv As CIncomeVAT = NOTHING, newiv As CIncomeVAT = NOTHING
        Dim prevId As Integer = 0, vatsum As Decimal = 0D
        Try
            CIncomeValue._session.Begin()

            ' Collect all Vat = 2 % Positions from [position]
            Dim _posses As List(Of CDbSessionObject) = CIncomePositionValue.retrieveListByVATSET(2D)

            If _posses IsNot NOTHING AndAlso _posses.Count > 0 Then
                Dim pos As CIncomePositionValue = NOTHING
                ' update Vat = 2% Positions to Vat = 19%
                ' if a change occured from incomeId to an other, this income has to be corrected synchronously
                For Each pobj As CDbSessionObject In _posses
                    pos = pobj
                    If prevId <> 0 And prevId <> pos.IncomeId Then
                        replaceHelper(pos, prevId, vatsum)
                        vatsum = 0D
                    End If
                    pos.Vat = 19D
                    pos.update()
                    vatsum += CVatData.calcVat(19D, pos.Sum)
                    'pos.incomeId ist oft 0 vorher gesetzt: prevId bleibt 0
                    prevId = pos.IncomeId
                Next
                ' Settles the last run, which the in-loop check never reaches because no later
                ' position changes the id.
                replaceHelper(pos, pos.IncomeId, vatsum)
                _posses.Clear()
                prevId = 0
                ' Collect and correct all CIncomeVat being 0% due to migration in version 1007
                Dim _ivs As List(Of CDbSessionObject) = CIncomeVAT.retrieveBy0Vat()
                ' dInc is a single object reused for every row: its id is set, retrieve loads it,
                ' and clear resets it at the end of each pass.
                Dim dInc As New CIncomeValue
                If _ivs.Count > 0 Then
                    For Each iv In _ivs
                        ' A 0 percent row whose income_id equals the previous row's is deleted
                        ' outright. For the first row of an income whose Sum is positive, that
                        ' income's 0 percent positions on account 8400 switch to 19 percent, and
                        ' their summed VAT either turns this row into the 19 percent row or is
                        ' added to an existing 19 percent row before this one is deleted. Incomes
                        ' with Sum zero or less keep their row unchanged.
                        If prevId <> 0 AndAlso prevId = iv.income_id Then
                            iv.delete()
                        Else
                            dInc.id = iv.income_id
                            dInc.retrieve()
                            If dInc.Sum > 0 Then
                                ' if found with 19% and 0%, delete 0% one and sum the 19%
                                newiv = CIncomeVAT.retrieveByIDAndVAT(dInc.id, 19D)
                                If newiv Is NOTHING Then
                                    Dim wVal As Decimal=0D
                                    For Each pos In dInc.positionList()

                                        If pos.Vat = 0D Then
                                            If pos.Account = "8400" Then
                                                pos.Vat = 19D
                                                wVal += pos.Sum
                                                pos.update()
                                            End if
                                        End if
                                    Next
                                    iv.vat_set = 19D
                                    iv.vat_value = CVatData.calcVat(19D,wVal)
                                    iv.update()
                                Else
                                    Dim wVal As Decimal=0D
                                    For Each pos In dInc.positionList()
                                        If pos.Vat = 0D Then
                                            If pos.Account = "8400" Then
                                                pos.Vat = 19D
                                                wVal += pos.Sum
                                                pos.update()
                                            End if
                                        End if
                                    Next
                                    newiv.vat_value += CVatData.calcVat(19D, wVal)
                                    newiv.update()
                                    iv.delete()
                                End If
                                dInc.positionList().Clear()
                            End If
                            dInc.clear()

                        End If
                        prevId = iv.income_id
                    Next
                    _ivs.Clear()
                End If
                ' for all positions without SKR folder Konten 8400 set
                _posses = CIncomePositionValue.retrieveListBySKR("")
                If _posses.Count > 9 Then
                    For Each pobj As CDbSessionObject In _posses
                        pos = pobj
                        pos.Account = "8400"
                        pos.update()
                    Next
                End If

            End if
            ' set standard account frame SKR03
            Dim _gcas As List(Of CDbSessionObject) = CCashAccountData.retrieveList("")
            If _gcas.Count > 0 Then
                For Each gca As CCashAccountData In _gcas
                    gca.accountFrame = "SKR03"
                    gca.update()
                Next
            End If
            CIncomeValue._session.Finish()
        Catch ex As System.Exception
            CIncomeValue._session.Rollback()
            success = FALSE
        End Try
        Return success
    End Function
    ''' <summary>
    ''' Fills the card columns added by credit1010to1011 and recomputes totals in four passes.
    ''' First, each income's Sum goes to byCashCard or byCreditCard by CashKind. Second, each cash
    ''' close copies the card incomes of its billing date. Third, each income VAT row recomputes
    ''' vat_value from the income's positions. Fourth, each month-end row gets card sums, coupon
    ''' selling and VAT per cash account. The VAT pass runs in its own CArticleData transaction and
    ''' rethrows, so its failure also aborts the outer session.
    ''' </summary>
    Private Function creditdata1010to1011() As Boolean
        Dim sess As CDbSession = CIncomeValue._session
        Dim success As Boolean = True
        Dim gesTurn As Decimal = 0D
        Try
            ' collect all kassenbon amount for credit provider
            sess.Begin()
            ' fill datafields cashCard and creditCard in kassenbon
            Dim _kbs As List(Of CIncomeValue) = CIncomeValue.retrieveList()
            If _kbs IsNot NOTHING AndAlso _kbs.Count > 0 Then
                For Each _kb As CIncomeValue In _kbs
                    _kb.byCashCard = 0D
                    _kb.byCreditCard = 0D
                    ' For card payments the full Sum goes to the matching card field and byEC
                    ' becomes 0. Any other CashKind leaves byEC as it was and both card fields at
                    ' 0. Example: a CREDITCARD income of 80 ends with byCreditCard 80, byCashCard
                    ' 0 and byEC 0.
                    Select Case _kb.CashKind
                        Case CIncomeValue.ECashKindConst.CASHCARD
                            _kb.byCashCard = _kb.Sum
                            _kb.byEC = 0
                        Case CIncomeValue.ECashKindConst.CREDITCARD
                            _kb.byCreditCard = _kb.Sum
                            _kb.byEC = 0
                        Case Else
                            _kb.byCashCard = 0D
                            _kb.byCreditCard = 0D
                    End Select
                    _kb.update()
                Next
                _kbs.Clear()
            End If
            ' set sums from income in monthend into cashclose
            Dim _ccs As List(Of CCashCloseData) = CCashCloseData.retrieveList("")
            Dim ic As CCashCloseData
            If _ccs IsNot NOTHING AndAlso _ccs.Count > 0 Then
                For Each _cc As CCashCloseData In _ccs
                    ' Start and end are the same billing date, so only that day's incomes for the
                    ' close's cash account count. A Nothing result leaves the close untouched;
                    ' otherwise both card figures are copied before close() is called.
                    ic = CIncomeValue.retrieveSumByInterval(_cc.billingDate, _cc.billingDate, _cc.cashAccountId)
                    If ic IsNot NOTHING Then
                        _cc.incomeCashCard = ic.incomeCashCard
                        _cc.incomeCreditCard = ic.incomeCreditCard
                        _cc.close()
                    End If
                Next
            End If
            ' collect all kassenbon amount, vat values in positions and vats for vat balance in monthend

            Try
                CArticleData._session.Begin()
                Dim ard As New CArticleData
                Dim posses As List(Of CDbSessionObject) = NOTHING
                Dim vats As List(Of CIncomeVAT) = CIncomeVAT.retrieveList()
                If vats IsNot NOTHING AndAlso vats.Count > 0 Then
                    For Each vat As CIncomeVAT In vats
                        Dim inc As New CIncomeValue(vat.income_id)
                        Dim accSum As Decimal = 0D
                        ' vat_value is reset and rebuilt from those positions of the income whose
                        ' Vat equals the row's vat_set. Example: positions of 100 and 50 at the
                        ' row's rate give calcVat(rate, 100) plus calcVat(rate, 50). Because
                        ' vat_set can change inside this loop, positions after such a change are
                        ' compared with the new rate.
                        vat.vat_value = 0D
                        ' in posses collect the amount for relevant vat for update incomevat for the vat point of income
                        posses = inc.positionList()
                        If posses IsNot NOTHING Then
                            For Each pobj As CDbSessionObject In posses
                                Dim pos As CIncomePositionValue = pobj
                                If pos.Vat = vat.vat_set Then
                                    ' A 0 percent article position takes its rate from the article
                                    ' found by its EAN, and both the position and the VAT row move
                                    ' to that rate. A 0 percent coupon position is instead
                                    ' subtracted from the income's Coupon.
                                    If pos.Vat = 0D Then
                                        'Zur Behandlung von Artikeln ohne Steuerzuordnung in V < 1.21
                                        If pos.ProductKind = EProductKind.article Then
                                            ard.clear()
                                            ard.retrieveByEAN(pos.ArticleNo)
                                            If ard IsNot NOTHING Then
                                                vat.vat_set = CVatData.LookupVAT(ard.vat,"")
                                                pos.Vat = vat.vat_set
                                            End If
                                        ElseIf pos.ProductKind = EProductKind.coupon Then
                                            inc.Coupon -= pos.Sum
                                            inc.update()
                                            ' correct only in incomevalue since now on monthend correct
                                        End if
                                    End If
                                    vat.vat_value += CVatData.calcVat(vat.vat_set, pos.Sum)
                                End If
                                pos.update()
                            Next
                            vat.update()
                        End if
                    Next
                End If
                CArticleData._session.Finish()
            Catch ex As System.Exception
                CArticleData._session.AbortSelect()
                success = False
                Throw ex
            End Try
            ' calculate cashpoint sums like in monthend for every cashaccountdata element

            Dim cas As List(Of CDbSessionObject) = CCashAccountData.retrieveList("")
            If cas IsNot NOTHING AndAlso cas.count > 0 Then
                For Each ca As CDbSessionObject In cas
                    Dim cad As CCashAccountData = ca
                    ' The month-end list is read again for each cash account. Rows with year or
                    ' month 0 are deleted. Every other row gets card sums, coupon selling and VAT
                    ' for that account over its calendar month, from day 1 to Date.DaysInMonth,
                    ' for example days 1 to 29 for February of a leap year.
                    Dim csms As List(Of CDbSessionObject) = CMonthEndClosing.retrieveList("")
                    If csms IsNot NOTHING AndAlso csms.count >0 Then
                        For Each csmo As CDbSessionObject In csms
                            Dim csm As CMonthEndClosing = csmo
                            If csm.year = 0 OrElse csm.month = 0 Then
                                csm.delete()
                            Else
                                ' now for every monthend object collect data
                                Dim _starttime As new Date(csm.year, csm.month, 1)
                                Dim _endtime As new Date(csm.year, csm.month, Date.DaysInMonth(csm.year, csm.month))

                                Dim _val As CIncomeValue.paymentAmount = CIncomeValue.GetIncomesByPayment(_starttime, _endtime, cad.id)
                                If _val IsNot NOTHING Then
                                    csm.sumIncomeCashCard = _val.cashCard
                                    csm.sumIncomeCreditCard = _val.creditCard
                                    csm.couponSelling = CIncomeValue.GetIncomesByCategory(_starttime, _endtime, EProductKind.couponSelling, ECustomerType.ALL,cad.id)
                                    csm.vatIncome = CIncomeValue.GetVAT(_starttime, _endtime,cad.id)
                                    csm.update()
                                End If
                            End If
                        Next
                    End If
                Next
            End If

            sess.Finish()
            success = TRUE

        Catch ex As System.Exception
            sess.AbortSelect()
            success = FALSE
        End Try
        Return success
    End Function
    ''' <summary>
    ''' Folds the 2 percent VAT row of one income into 19 percent. If only the 2 percent row exists,
    ''' it is relabelled 19 percent and its value replaced by vatsum. If a 19 percent row also
    ''' exists, vatsum is added to that row and the 2 percent row is deleted; for example, a 19
    ''' percent value of 10 plus a vatsum of 3 becomes 13. Without a 2 percent row nothing changes.
    ''' </summary>
    Private Sub replaceHelper(ByVal pos As CIncomePositionValue, ByVal prevIncomeId As Integer, ByVal vatsum As Decimal)
        Dim ivp As CIncomeVAT = CIncomeVAT.retrieveByIDAndVAT(prevIncomeId, 2D)
        Dim ivn As CIncomeVAT = CIncomeVAT.retrieveByIDAndVAT(prevIncomeId, 19D)
        If ivp IsNot NOTHING Then
            If ivn Is NOTHING Then
                ivp.vat_set = 19D
                ivp.vat_value = vatsum
                ivp.update()
            Else
                ivn.vat_value += vatsum
                ivn.update()
                ivp.delete()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Assigns employee ids to the positions returned by retrieveListByEmployee(0). It then
    ''' recomputes coupon figures on month-end closings and monthly turnovers per cash account, and
    ''' finally repairs service data whose ean contains &lt;. The coupon corrections sit inside the
    ''' branch for a non-empty position list, while serviceDataCorrector runs in either case. An
    ''' exception returns False.
    ''' </summary>
    Private Function creditdata1012to1013() As Boolean
        Dim sess As CDbSession = CIncomeValue._session
        Dim success As Boolean = True
        Dim gesTurn As Decimal = 0D
        Try
            sess.begin()
            ' set employee id in all positions
            Dim posses As List(Of CDbSessionObject) = CIncomePositionValue.retrieveListByEmployee(0)
            If posses IsNot NOTHING AndAlso posses.count > 0 Then
                For Each npo As CDbSessionObject In posses
                    Dim pos As CIncomePositionValue = npo
                    ' The id is resolved in falling order of preference. First comes the
                    ' short-name lookup GetEmployeeIdByKuerzel. Next comes another position with
                    ' the same name that already has an id. Last comes the position's income,
                    ' which also rewrites the Employee text to that employee's short name. A
                    ' position is updated only when one of these yields a nonzero id.
                    If pos.Employee <> "" Then
                        pos.EmployeeId = CEmployee.Create.GetEmployeeIdByKuerzel(pos.Employee)
                        If pos.EmployeeId = 0 Then
                            pos.EmployeeId = findEmployeeIDInPositions(sess, pos.Employee)

                            If pos.EmployeeId = 0 Then
                                ' get id from income position
                                Dim _inc As New CIncomeValue(pos.IncomeId)
                                If _inc.EmployeeId <> 0 Then
                                    pos.EmployeeId = _inc.EmployeeId
                                    pos.Employee = CEmployee.Create.GetEmployeeShortNameById(_inc.EmployeeId)
                                End If
                            End If
                        End if
                        If pos.EmployeeId <> 0 Then pos.update
                    End if
                    pos = NOTHING
                Next
                Dim _gcas As List(Of CDbSessionObject) = CCashAccountData.retrieveList("")
                If _gcas IsNot NOTHING AndAlso _gcas.count >0 Then
                    For Each cao As CDbSessionObject In _gcas
                        Dim ca As CCashAccountData = cao
                        'correct CMonthEndClosing
                        Dim csms As List(Of CDbSessionObject) = CMonthEndClosing.retrieveList("")
                        If csms IsNot NOTHING AndAlso csms.count > 0 Then
                            For Each csmo As CDbSessionObject In csms
                                Dim csm As CMonthEndClosing = csmo
                                If csm.year = 0 OrElse csm.month = 0 Then
                                    csm.delete()
                                Else
                                    ' save data for the couponCard flag - couponSelling has to be calculated in global and local monthy value
                                    Dim _starttime As new Date(csm.year, csm.month, 1)
                                    Dim _endtime As new Date(csm.year, csm.month, Date.DaysInMonth(csm.year, csm.month))
                                    ' Month-end coupon is recomputed per cash account, for the
                                    ' row's calendar month, from coupon-kind incomes of all
                                    ' customer types.
                                    csm.coupon = CIncomeValue.GetIncomesByCategory(_starttime, _endtime,EProductKind.coupon, ECustomerType.ALL,ca.id)
                                    csm.update()
                                End If
                            Next
                        End If
                        'correct CMonthlyTurnover (V<1110)
                        Dim mtos As List(Of CMonthlyTurnover) = CMonthlyTurnover.retrieveList()
                        If mtos IsNot NOTHING AndAlso mtos.count > 0 Then
                            For Each mto As CMonthlyTurnover In mtos
                                ' Monthly turnovers use the employee, year and month overload of
                                ' GetIncomesByCategory. mtos is read anew for each cash account,
                                ' and each row is updated with that account's coupon figure.
                                mto.coupon = CIncomeValue.GetIncomesByCategory(mto.employeeID, mto.year, mto.month, EProductKind.coupon, ECustomerType.ALL,ca.id)
                                mto.update()
                            Next
                        End If
                    Next
                End If
            End If
            'correct corrupt servicedata in result of shortName generation with "<" and ">"
            serviceDataCorrector(sess)
            sess.Finish()
            success = TRUE
        Catch ex As System.Exception
            success = FALSE
        End Try
        Return success
    End Function

    ''' <summary>
    ''' Looks up the first [position] row whose mitarbeiter equals the given name and whose
    ''' mitarbeiter_id is not 0, and returns that row's EmployeeId. It returns 0 when no row matches
    ''' or the select throws. The select is ended with FinishSelect after a normal run and with
    ''' AbortSelect after an exception.
    ''' </summary>
    Private Function findEmployeeIDInPositions(ByVal _session As CDbSession, ByVal employee As String) As Integer
        Dim _element As CIncomePositionValue = NOTHING
        Dim _myval As Integer = 0
        With _session
            Dim _posses As CIncomePositionValue = NOTHING
            Try
                .PrepareSelect("SELECT * FROM [position] WHERE (mitarbeiter = @p1 AND mitarbeiter_id <> @p2)")
                ' The parameters are added in the order @p1 and @p2 appear in the SQL, since OleDb
                ' binds parameters by position rather than by name.
                .AddParam("mitarbeiter", employee, DbType.AnsiString, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter_id", 0, DbType.Int32, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect Then
                    If .Read = true Then
                        'now data is readable in coloumn  of order
                        _element = New CIncomePositionValue
                        _element.readData(_session)
                        _myval = _element.EmployeeId
                    End If
                End If
                .FinishSelect()
            Catch ex As System.Exception
                .AbortSelect()
            End Try
        End With
        Return _myVal
    End Function

    ''' <summary>
    ''' For each service whose ean contains &lt;, it points the income positions carrying that ean
    ''' to the service's bnc and then sets ean to bnc. The positions are looked up before ean is
    ''' overwritten, because afterwards the old value would no longer be there to search by. The
    ''' work runs in its own Begin on CServiceData's session and is aborted on exception.
    ''' </summary>
    Private function serviceDataCorrector(byVal _session As CDbSession) As Boolean
        Dim sess As CDbSession = CServiceData._session
        Dim success As Boolean = True
        try
            sess.begin()
            Dim objs As List(Of CDbSessionObject) = CServiceData.retrieveList("")
            If objs IsNot nothing And objs.count > 0 then
                For Each obj As CDbSessionObject In objs
                    Dim chService As CServiceData = obj
                    With chService
                        ' correct all value data generated in CServiceData
                        If .ean.Contains("<") then
                            ' within .ean the corruption occures, so there the change has to be done
                            ' for article is done like it
                            Dim ips As List(Of CDbSessionObject) = CIncomePositionValue.retrieveListByEAN(.ean)
                            If ips IsNot nothing AndAlso ips.count > 0 Then
                                For Each ipo AS CDbSessionObject In ips
                                    Dim ip As CIncomePositionValue = ipo
                                    ip.ArticleNo = chService.bnc
                                    ip.update()
                                    ip = NOTHING
                                Next
                            End If
                            .ean = .bnc
                            .update(FALSE)
                        End If
                    End With
                Next
            End If
            sess.Finish()
        Catch ex As System.Exception
            sess.AbortSelect()
            success = FALSE
        End Try
    End Function


    ''' <summary>
    ''' Recomputes each income's Coupon as the signed sum of its coupon-kind positions; for example,
    ''' coupon positions of 20 and -5 give 15. Next, cash closes with a non-Nothing interval result
    ''' have their coupon and card incomes refreshed for their billing date. Finally,
    ''' BalanceTransferAccount is set to 0 on each cash account's balance. CIncomePositionValue is
    ''' connected for the run and disconnected on both the success and the failure path.
    ''' </summary>
    Private Function creditdata1013to1014() As Boolean
        Dim success As Boolean = True
        Dim sess As CDbSession =CIncomeValue._session
        Try
            sess.Begin()
            ' corrigiert couponSelling in monatsabschluss, kassenbon, kassenabschluss, 
            CIncomePositionValue.ConnectToSession(sess)
            Dim _incomes As List(Of CIncomeValue) = CIncomeValue.retrieveList()
            Dim _posses As List(Of CDbSessionObject) = NOTHING
            If _incomes IsNot NOTHING Then
                For Each _inc AS CIncomeValue IN _incomes
                    _inc.Coupon = 0D
                    _posses = _inc.positionList()
                    If _posses IsNot NOTHING Then
                        For Each pos As CDbSessionObject In _posses
                            Dim _lpos As CIncomePositionValue = pos
                            If _lpos.ProductKind = EProductKind.coupon Then
                                _inc.Coupon += _lpos.Sum
                            End If
                            _lpos = NOTHING
                        Next
                        _inc.update()
                        _inc.clear()
                    End If
                Next
            End If
            Dim _ccs As List(Of CCashCloseData) = CCashCloseData.retrieveList("")
            Dim _rval As CCashCloseData
            If _ccs IsNot NOTHING AndAlso _ccs.Count > 0 Then
                For Each _cc As CCashCloseData In _ccs
                    _rval = CIncomeValue.retrieveSumByInterval(_cc.billingDate, _cc.billingDate, _cc.cashAccountId)
                    If _rval IsNot NOTHING Then
                        _cc.incomeCoupon = _rval.incomeCoupon
                        _cc.incomeCreditCard = _rval.incomeCreditCard
                        _cc.incomeCashCard = _rval.incomeCashCard
                        _cc.incomeCoupon = _rval.incomeCoupon
                        _cc.close()
                    End If
                Next
            End If
            ' correct the balanceTransferAccount in monthly balance
            Dim _cas As List(Of CDbSessionObject) = CCashAccountData.retrieveList("")
            If _cas IsNot NOTHING AndAlso _cas.count >0 Then
                For Each _caobj As CDbSessionObject In _cas
                    Dim _ca As CCashAccountData = _caobj
                    Dim _bal As CBalance = CCashBalance.GetBalance(_ca.id)
                    _bal.BalanceTransferAccount = 0D
                    _bal.Update
                Next
            End If
            CIncomePositionValue.DisconnectFromSession()
            sess.Finish()
        Catch ex as System.Exception
            CIncomePositionValue.DisconnectFromSession()
            sess.AbortSelect()
            success = FALSE
        End Try
        Return success
    End Function
    
    ''' <summary>
    ''' Adds the Sondereinnahmen lookup with the number 6. It then refreshes coupon and card incomes
    ''' on each cash close that has a non-Nothing interval result, the same pass as in
    ''' creditdata1013to1014.
    ''' </summary>
    Private Function creditdata1014to1015() As Boolean
        Dim success As Boolean = True
        Dim sess As CDbSession = CIncomeValue._session
        Try
            sess.Begin()
            sess.addNewLookup("produktart_lu","Sondereinnahmen","Bezeichnung",6,"produktart")
            ' corrigiert couponSelling in kassenabschluss
            Dim _ccs As List(Of CCashCloseData) = CCashCloseData.retrieveList("")
            Dim _rval As CCashCloseData
            If _ccs IsNot NOTHING AndAlso _ccs.Count > 0 Then
                For Each _cc As CCashCloseData In _ccs
                    _rval = CIncomeValue.retrieveSumByInterval(_cc.billingDate, _cc.billingDate, _cc.cashAccountId)
                    If _rval IsNot NOTHING Then
                        _cc.incomeCoupon = _rval.incomeCoupon
                        _cc.incomeCreditCard = _rval.incomeCreditCard
                        _cc.incomeCashCard = _rval.incomeCashCard
                        _cc.incomeCoupon = _rval.incomeCoupon
                        _cc.close()
                    End If
                Next
            End If
            sess.Finish()
        Catch ex As System.Exception
            sess.AbortSelect()
            success = FALSE
        End Try
        Return success
    End Function

    ''' <summary>
    ''' Recomputes Coupon per income as the sum of absolute coupon position values, so negative
    ''' coupon positions count positively; for example, -10 and 5 give 15. Only incomes with a
    ''' nonzero result are written, so an income with no coupon positions keeps its stored Coupon.
    ''' Each cash close's incomeCoupon is then refreshed for its billing date. The Sondereinnahmen
    ''' lookup is added again here.
    ''' </summary>
    Private Function creditdata1015to1016() As Boolean
        ' description: make coupon card sum positif and contained in monthend position_kassenbon entries
        Dim success As Boolean = True
        Dim sess As CDbSession = CIncomeValue._session
        Dim _incid As CCashCloseData
        Dim _gcid As CCashCloseData
        Try
            sess.Begin()
            sess.addNewLookup("produktart_lu", "Sondereinnahmen", "Bezeichnung", 6, "produktart")
            Dim _incs As List(Of CIncomeValue) = CIncomeValue.retrieveList()
            For Each _inc AS CIncomeValue IN _incs
                If _inc.positionList() IsNot nothing Then
                    _inc.Coupon = 0D
                    For Each pos As CIncomePositionValue In _inc.positionList()
                        If pos.ProductKind = EProductKind.coupon Then
                            _inc.Coupon += Math.Abs(pos.Sum)
                        End If
                    Next
                    If _inc.Coupon <> 0 Then _inc.update()
                End If
            Next
            Dim _ccs As List(Of CCashCloseData) = CCashCloseData.retrieveList("")
            If _ccs IsNot nothing AndAlso _ccs.Count > 0 Then

                For Each _gcid IN _ccs
                    _incid = CIncomeValue.retrieveSumByInterval(_gcid.billingDate, _gcid.billingDate, _gcid.cashAccountId)
                    If _incid IsNot nothing Then
                        _gcid.incomeCoupon = _incid.incomeCoupon
                        _gcid.close()
                    End If
                Next
            End If
            sess.Finish()
        Catch ex as System.Exception
            sess.AbortSelect()
            success = FALSE
        End Try
        Return success
    End Function
    ''' <summary>
    ''' Takes skrAccount from the first cash account returned. Positions booked on that account with
    ''' product kind notDefined and product group Einlagen get the kind cashContribution. With no
    ''' cash account, or with an empty skrAccount, only the Einlagen lookup with the number 7 is
    ''' added.
    ''' </summary>
    Private function creditdata1016to1017() As boolean
        ' changes einlage account to revision default global setting was in monthend and transfered into position kassenbon kontenart 
        Dim success As boolean = true
        Dim sess As CDbSession = CIncomeValue._session
        Dim skonto As String = ""
        Try
            sess.Begin()
            sess.addNewLookup("produktart_lu","Einlagen","Bezeichnung",7,"produktart")
            Dim objs As List(Of CDbSessionObject) = CCashAccountData.retrieveList("")
            If objs IsNot NOTHING AndAlso objs.count >0 Then
                For Each  p As CDbSessionObject IN objs
                    Dim ca As CCashAccountData = p
                    skonto = ca.skrAccount
                    Exit For
                Next
            End if
            If skonto <> "" Then
                Dim posses As List(Of CDbSessionObject) = CIncomePositionValue.retrieveListBySKR(skonto)
                If posses IsNot NOTHING then
                    For Each pp As CDbSessionObject IN posses
                        Dim pos as CIncomePositionValue = pp
                        If pos.ProductKind = EProductKind.notDefined AndAlso pos.ProductGroup = "Einlagen" Then
                            pos.ProductKind = EProductKind.cashContribution
                            pos.update()
                        End if
                    Next
                end if
            End if
            sess.Finish()
        Catch ex As System.Exception
            sess.AbortSelect()
            success = false
        End Try
        Return success
    End function
    ''' <summary>
    ''' Recomputes expense and discount on every month-end closing from that row's own cash account
    ''' and calendar month, and deletes rows whose year or month is 0.
    ''' CCashAccount.CurrentCashAccount is switched to each row's account before the figures are
    ''' fetched and is set to Nothing after the loop.
    ''' </summary>
    Private function creditdata1017to1018() As boolean
        ' optimize monthend closing for every cash account
        ' in database: moneyIO and expense, income, monthly closing etc.
        ' this method calculates all monthend on the actual basis, each single time period
        Dim success As boolean = true
        Dim sess As CDbSession = CMonthEndClosing._session
        Dim _ca As CCashAccount = CCashAccount.Create
        Try
            sess.Begin()
            ' retrieve all monthend objects
            Dim objs As List(Of CDbSessionObject) = CMonthEndClosing.retrieveList("")
            If objs IsNot nothing AndAlso objs.count > 0 Then
                For Each caobj AS CDbSessionObject IN objs
                    Dim mec As CMonthEndClosing = caobj
                    If mec.year = 0 OrElse mec.month = 0 Then
                        mec.delete()
                    Else
                        Dim _startTime As New Date(mec.year,mec.month,1)
                        Dim _endtime As New Date(mec.year,mec.month,date.DaysInMonth(mec.year,mec.month))
                        CCashAccount.CurrentCashAccount = New CCashAccountData(mec.cashAccountID)
                        mec.expense = CExpenseData.GetTimeSpanExpenses(_startTime,_endtime,mec.cashAccountID)
                        Dim _val As CIncomeValue.paymentAmount = CIncomeValue.GetIncomesByPayment(_startTime,_endtime,mec.cashAccountID)
                        mec.discount = _val.discount
                        mec.update()
                    End If
                Next
            End If
            CCashAccount.CurrentCashAccount = NOTHING
            sess.Finish()
        Catch ex As Exception
            sess.AbortSelect()
            success = false
        End Try
        Return success
    End function
    ''' <summary>
    ''' Makes coupon values non-negative: each income's nonzero Coupon becomes its absolute value,
    ''' for example -12 becomes 12. Cash closes then refresh incomeCoupon from the corrected
    ''' incomes, which is why the incomes are handled first. Month-end coupons become absolute too,
    ''' and rows with year or month 0 are deleted.
    ''' </summary>
    Private Function creditdata1018to1019() As Boolean
        Dim success As Boolean = True
        Dim sess As CDbSession = CIncomeValue._session
        Dim _incs As List(Of CIncomeValue)
        Dim _gcid As CCashCloseData
        Try
            sess.Begin()
            _incs = CIncomeValue.retrieveList()
            For Each _inc AS CIncomeValue IN _incs
                If _inc.Coupon <> 0 Then
                    _inc.Coupon = Math.Abs(_inc.Coupon)
                    _inc.update()
                End If
            Next
            Dim _ccs As List(Of CCashCloseData) = CCashCloseData.retrieveList("")
            Dim _incid As CCashCloseData
            If _ccs IsNot nothing AndAlso _ccs.Count > 0 Then
                For Each _gcid IN _ccs
                    _incid = CIncomeValue.retrieveSumByInterval(_gcid.billingDate, _gcid.billingDate, _gcid.cashAccountId)
                    If  _incid IsNot nothing Then
                        _gcid.incomeCoupon = _incid.incomeCoupon
                        _gcid.close()
                    End If
                Next
            End If
            Dim _objs As List(Of CDbSessionObject) = CMonthEndClosing.retrieveList("")
            If _objs IsNot nothing AndAlso _objs.count >0 Then
                For Each _o As CDbSessionObject In _objs
                    Dim _me As CMonthEndClosing = _o
                    If _me.year = 0 OrElse _me.month = 0 Then
                        _me.delete()
                    Else
                        _me.coupon = Math.Abs(_me.coupon)
                        _me.update()
                    End If
                Next
            End if
            sess.Finish()
        Catch ex As System.Exception
            sess.AbortSelect()
            success = FALSE
        End Try
        Return success
    End Function
    ''' <summary>
    ''' Writes the credit amount from GetIncomesByPayment into sumIncomeCredit of each month-end
    ''' closing, for its own account and calendar month, and deletes rows with year or month 0. The
    ''' current cash account is switched per row as in creditdata1017to1018.
    ''' </summary>
    Private Function creditdata1019to1020() As Boolean
        ' calculate the credit sum into monthend
        Dim success As Boolean = True
        Dim sess As CDbSession = CMonthEndClosing._session
        Dim _ca As CCashAccount = CCashAccount.Create
        ' retrieve all monthend objects
        Try
            sess.Begin()

            Dim objs As List(Of CDbSessionObject) = CMonthEndClosing.retrieveList("")
            If objs IsNot nothing AndAlso objs.count > 0 Then
                For Each caobj AS CDbSessionObject IN objs
                    Dim mec As CMonthEndClosing = caobj
                    If mec.year = 0 OrElse mec.month = 0 Then
                        mec.delete()
                    Else
                        Dim _startTime As New Date(mec.year,mec.month,1)
                        Dim _endtime As New Date(mec.year,mec.month,date.DaysInMonth(mec.year,mec.month))
                        CCashAccount.CurrentCashAccount = New CCashAccountData(mec.cashAccountID)
                        Dim _val As CIncomeValue.paymentAmount = CIncomeValue.GetIncomesByPayment(_startTime,_endtime,mec.cashAccountID)
                        mec.sumIncomeCredit = _val.credit
                        mec.update()
                    End If
                Next
            End If
            CCashAccount.CurrentCashAccount = NOTHING
            sess.Finish()
        Catch ex As Exception
            sess.AbortSelect()
            success = false
        End Try
        Return success
    End Function
    ''' <summary>
    ''' Adds payment kinds 7 and 8 to zahlungsart and sets the new konto column to 0 in kassenbon,
    ''' monat and kassenabschluss. The individual ExecuteSQL results are not used; success is read
    ''' once from sess.hasError after all five statements.
    ''' </summary>
    Private Function creditdata1024to1025() As Boolean
        Dim success As Boolean = FALSE
        Dim sess As CDbSession = CIncomeValue._session
        With sess
            sess.ExecuteSQL("INSERT INTO zahlungsart (id, zahlungsart) VALUES (7, 'Überweisung')")
            sess.ExecuteSQL("INSERT INTO zahlungsart (id, zahlungsart) VALUES (8, 'Lastschrift')")
            sess.ExecuteSQL("UPDATE kassenbon SET konto=0")
            sess.ExecuteSQL("UPDATE monat SET konto=0")
            sess.ExecuteSQL("UPDATE kassenabschluss SET konto=0")
            success = NOT sess.hasError
        End With
        Return success
    End Function
    Private function creditdatato2000() As Boolean
        Dim success As Boolean = FALSE
        Dim sess As CDbSession = CIncomeValue._session
        CheckAndRepairDoublettesInIncome(sess)
        With sess
            ' Income rows join datum and uhrzeit into receiptDate and add ec, cashCard, creditCard
            ' and konto into sumNonCash. Example: ec 10, cashCard 0, creditCard 5 and konto 0 give
            ' sumNonCash 15.
            sess.ExecuteSQL("INSERT INTO TempCombiTable (incomeId, receiptNumber, receiptDate, sumCash, sumNonCash, total, cashKind) SELECT id, belegnummer,  [datum]+[uhrzeit], bar, ec+cashCard+creditCard+konto, summe, zahlungsart  FROM kassenbon")
            ' This flag update runs before any expense is staged, so only income rows receive I.
            sess.ExecuteSQL("UPDATE TempCombiTable SET incomeOutputFlag='I'")
            ' Expense rows store summe negated in both sumCash and total, with cashKind 1; for
            ' example, an ausgabe of 40 becomes -40. Their incomeId stays NULL, which the next
            ' statement uses to mark them O.
            sess.ExecuteSQL("INSERT INTO TempCombiTable (expenseId, receiptNumber, receiptDate, sumCash, total, cashKind) SELECT id, belegnummer, datum, (-1)*summe, (-1)*summe, 1 FROM ausgabe")
            sess.ExecuteSQL("UPDATE TempCombiTable SET incomeOutputFlag='O' WHERE incomeId IS NULL")
            ' The ORDER BY uses only the year, month and day of receiptDate, so the time part is
            ' ignored. Rows of one day are ordered by receiptNumber as text, which puts 10 before
            ' 9.
            sess.ExecuteSQL("INSERT INTO ReceiptIO (incomeId, expenseId, receiptNumber, receiptDate, incomeOutputFlag, sumCash, sumNonCash, total, cashKind) 
                                                 SELECT incomeId, expenseId, receiptNumber, receiptDate, incomeOutputFlag, sumCash, sumNonCash, total, cashKind FROM TempCombiTable ORDER BY YEAR(receiptDate), MONTH(receiptDate), DAY(receiptDate), receiptNumber")
            sess.ExecuteSQL("DROP TABLE TempCombiTable")
             Dim objs = CReceiptIO.retrieveList("id")
             success = NOT sess.hasError
        End With
        Return success
    End Function

    ''' <summary>
    ''' Finds receipt numbers that occur more than once in kassenbon. For the first of them, it
    ''' prefixes the year of its first matching income to every receipt number of that year in both
    ''' kassenbon and ausgabe. Example: duplicates of receipt 17 whose first income falls in year Y
    ''' turn each number of year Y into Y followed by the old number, such as Y17. _amount holds the
    ''' count of extra rows in the group handled, so the loop repeats only when that group had three
    ''' or more rows.
    ''' </summary>
    Private Sub CheckAndRepairDoublettesInIncome(ByVal _session As CDbSession)
        Dim fibOris As New List(Of String)
        Dim _amount As Integer
        Do
            With _session
                fibOris.Clear()
                _session.PrepareSelect("SELECT Count(kassenbon.belegnummer) AS Azb, kassenbon.belegnummer FROM kassenbon GROUP BY kassenbon.belegnummer HAVING (((Count(kassenbon.belegnummer))>1)) ORDER BY kassenbon.belegnummer")
                If .ExecuteSelect() Then
                    While .Read
                        ' Duplicated numbers are read in sort order, and each pass handles only
                        ' the first one.
                        Dim data = .Value("belegnummer", DbType.String)
                        fibOris.Add(data)
                    End While
                End If
                .FinishSelect()
                If fibOris.Count > 0 Then
                    Dim incomes As List(Of CIncomeValue) = CIncomeValue.retrieveListByReceiptNo(fibOris(0))
                    If incomes.Any() Then
                        _amount = incomes.Count - 1
                        Dim myYear As String = CStr(incomes.Item(0).IncomeDate.Year)
                        _session.ExecuteSQL(String.Format("UPDATE kassenbon SET belegnummer='{0}'+belegnummer WHERE YEAR(datum)={0}", myYear))
                        _session.ExecuteSQL(String.Format("UPDATE ausgabe SET belegnummer='{0}'+belegnummer WHERE YEAR(datum)={0}", myYear))
                    End If
                End If
            End With
        Loop While _amount > 1
    End Sub
#End Region
End Class
