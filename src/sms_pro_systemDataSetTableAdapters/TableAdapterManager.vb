' Sends a typed DataSet's pending inserts to the database, one table at a time, through the table
' adapters this manager holds. UpdateInsertedRows walks a fixed sequence of 52 tables. For each
' table whose adapter field is set, it picks the rows still in the Added state, passes them to
' that adapter's Update, adds the reported count to a running total and appends the same rows to a
' list the caller owns. The adapter fields are shared state held by the class, and a field left as
' Nothing means its table is skipped without notice. The order of the blocks is the order in which
' inserts reach the database, so moving a block changes which rows exist first.
Namespace sms_pro_systemDataSetTableAdapters
Partial Public Class TableAdapterManager
    Inherits Global.System.ComponentModel.Component

#Region "A. Private Member - TableAdapters"


#End Region

#Region "B. Update Methods"

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this method by default, so a breakpoint
    ''' inside it is only hit once the debugger is told to include non-user code.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function UpdateInsertedRows(ByVal dataSet As sms_pro_systemDataSet, ByVal allAddedRows As System.Collections.Generic.List(Of System.Data.DataRow)) As Integer
        ' Running total; it stays 0 when no adapter is set or no table has Added rows, so zero
        ' does not mean failure.
        Dim result As Integer = 0
        ' Each block repeats one pattern: skip the table if its adapter is Nothing, select its
        ' Added rows, and submit them only when there is at least one. barcode_hilfe_country comes
        ' first, so its inserts reach the database before any other table's.
        If (Not (Me._barcode_hilfe_countryTableAdapter) Is Nothing) Then
            ' Select with no filter and no sort, limited by DataViewRowState.Added, returns only
            ' rows inserted into the DataTable and not yet accepted; rows loaded from the database
            ' or already saved are left out.
            Dim affectedRows() As System.Data.DataRow = dataSet.barcode_hilfe_country.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                ' An empty array skips the Update call, so a table with nothing new costs no
                ' database round trip and adds nothing to the list.
                If (0 < affectedRows.Length) Then
                    ' Update runs the adapter's insert command for each row and returns the number
                    ' of rows reported as affected. If it throws, the exception leaves this
                    ' method: tables already processed stay written and later tables are never
                    ' reached.
                    result = (result + Me._barcode_hilfe_countryTableAdapter.Update(affectedRows))
                    ' By default a successful DataAdapter update accepts the changes and turns the
                    ' rows Unchanged, so afterwards this list is the only record of which rows
                    ' were inserted. Example: 3 new rows here and 2 in provisionsart_lu, each
                    ' reported as one affected row, give result 5 and five list entries in that
                    ' order.
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' provisionsart_lu rows are submitted only after barcode_hilfe_country's Update has
        ' returned, so a failure there leaves these rows unsent and still Added.
        If (Not (Me._provisionsart_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.provisionsart_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._provisionsart_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' A skipped table's new rows stay Added in the DataSet and are neither counted nor listed,
        ' so a later save can still find them.
        If (Not (Me._provisionsmodell_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.provisionsmodell_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._provisionsmodell_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' Each block declares its own affectedRows, so the array passed to one adapter never holds
        ' rows of another table.
        If (Not (Me._service_task_perform_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.service_task_perform_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._service_task_perform_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' Only service_task_typ rows are passed here; which of their columns reach the database is
        ' decided by this adapter's insert command.
        If (Not (Me._service_task_typTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.service_task_typ.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._service_task_typTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' Select returns the DataSet's own row objects, so any values the adapter writes back into
        ' a row can also be seen through allAddedRows.
        If (Not (Me._service_tasks_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.service_tasks_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._service_tasks_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' skr starts a run of five tables in a row, skr through skr_kontentyp, whose inserts are
        ' sent in exactly this order; skr_accountframe_lu and skr_function_lu are handled much
        ' later.
        If (Not (Me._skrTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.skr.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._skrTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' skr_auswahl is sent after skr. If its new rows depend on skr rows added in the same
        ' batch, this position is what lets those skr rows exist first.
        If (Not (Me._skr_auswahlTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.skr_auswahl.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._skr_auswahlTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' Trace: with 4 new rows here, none in skr_kontenklasse and 1 in skr_kontentyp, result
        ' rises by 4, the next block makes no call, and result then rises by 1.
        If (Not (Me._skr_kontengruppeTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.skr_kontengruppe.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._skr_kontengruppeTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' A table that holds only Modified or Deleted rows gives an empty selection here and is
        ' passed over by this method.
        If (Not (Me._skr_kontenklasseTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.skr_kontenklasse.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._skr_kontenklasseTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' skr_kontentyp ends the run of consecutive skr tables.
        If (Not (Me._skr_kontentypTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.skr_kontentyp.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._skr_kontentypTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' The count added is taken from Update as it is and is not compared with
        ' affectedRows.Length.
        If (Not (Me._prio_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.prio_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._prio_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' Rows appended for stilliste_lu follow every row appended by earlier blocks, so positions
        ' in allAddedRows follow the processing order.
        If (Not (Me._stilliste_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.stilliste_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._stilliste_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' The caller gets only the total. To learn how many welle_typ_lu rows went through, count
        ' the list entries whose Table is welle_typ_lu.
        If (Not (Me._welle_typ_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.welle_typ_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._welle_typ_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' Only the adapter is checked for Nothing, not dataSet.wochentag_lu, so the table itself
        ' is always expected to exist.
        If (Not (Me._wochentag_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.wochentag_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._wochentag_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' A failing insert makes Update throw unless the adapter is set to continue on errors; in
        ' that case neither these rows nor any later table's rows enter the list.
        If (Not (Me._zielgruppe_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.zielgruppe_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._zielgruppe_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' Every block pairs an adapter field with a DataSet table by hand. Pairing an adapter with
        ' the wrong table would send rows to commands built for other columns.
        If (Not (Me._prämientyp_typ_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.prämientyp_typ_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._prämientyp_typ_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' A row added to coupontyp_lu and then deleted before saving is removed from the table
        ' rather than marked Deleted. With 2 added and 1 of them deleted, only 1 row is selected.
        If (Not (Me._coupontyp_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.coupontyp_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._coupontyp_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' A row that was added and then edited is still Added, so it is inserted once with its
        ' current values.
        If (Not (Me._bool_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.bool_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._bool_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' service_typ_lu is the twentieth of the 52 tables. An exception here leaves the first 19
        ' tables' inserts in the database and their rows in the list.
        If (Not (Me._service_typ_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.service_typ_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._service_typ_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' feiertag_land_lu comes before feiertag_lu, so its new rows are in the database before
        ' any feiertag_lu insert runs.
        If (Not (Me._feiertag_land_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.feiertag_land_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._feiertag_land_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' feiertag_lu rows are submitted only after every feiertag_land_lu insert has succeeded.
        If (Not (Me._feiertag_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.feiertag_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._feiertag_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' skr_accountframe_lu stands apart from the earlier skr run, so its inserts follow those
        ' of feiertag_lu, not those of skr.
        If (Not (Me._skr_accountframe_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.skr_accountframe_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._skr_accountframe_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' systemeinstellungen gets exactly the same treatment as the other tables; this method has
        ' no special case for any table.
        If (Not (Me._systemeinstellungenTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.systemeinstellungen.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._systemeinstellungenTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' A table whose adapter is Nothing adds 0 to result, just like a table with no new rows,
        ' so the return value cannot tell the two apart.
        If (Not (Me._premiumsystemstandard_typ_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.premiumsystemstandard_typ_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._premiumsystemstandard_typ_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' AddRange runs only after Update returns, so the list never holds rows of a table whose
        ' Update threw.
        If (Not (Me._position_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.position_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._position_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' pers_discount_lu rows reach the database only after position_lu's batch has finished.
        If (Not (Me._pers_discount_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.pers_discount_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._pers_discount_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' bondruck_lu follows the same order rule: it runs after every earlier block has
        ' completed.
        If (Not (Me._bondruck_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.bondruck_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._bondruck_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' bonus_system_lu is submitted directly before bonus_typ_lu, so new bonus_system_lu rows
        ' exist in the database before bonus_typ_lu inserts run.
        If (Not (Me._bonus_system_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.bonus_system_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._bonus_system_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        If (Not (Me._bonus_typ_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.bonus_typ_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._bonus_typ_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' bundesland_lu inserts are sent well before those of land_lu, which comes much later in
        ' the sequence.
        If (Not (Me._bundesland_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.bundesland_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._bundesland_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        If (Not (Me._confession_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.confession_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._confession_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' Trace: if customer_filter_lu has 6 new rows and its adapter reports 6, result grows by 6
        ' and six rows are appended, whatever was counted before.
        If (Not (Me._customer_filter_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.customer_filter_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._customer_filter_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        If (Not (Me._evenodd_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.evenodd_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._evenodd_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        If (Not (Me._familienstand_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.familienstand_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._familienstand_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' farbtechnik_lu is sent directly before farbtyp_lu; swapping the two blocks would reverse
        ' the order of their inserts.
        If (Not (Me._farbtechnik_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.farbtechnik_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._farbtechnik_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        If (Not (Me._farbtyp_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.farbtyp_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._farbtyp_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        If (Not (Me._fehlzeitgrund_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.fehlzeitgrund_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._fehlzeitgrund_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        If (Not (Me._formatstring_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.formatstring_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._formatstring_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' Each block reads its table through the typed DataSet property, so the rows selected
        ' always come from the dataSet argument and not from any table the adapter may have filled
        ' elsewhere.
        If (Not (Me._gehaltsmodell_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.gehaltsmodell_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._gehaltsmodell_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        If (Not (Me._geschlecht_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.geschlecht_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._geschlecht_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        If (Not (Me._haarlaenge_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.haarlaenge_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._haarlaenge_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        If (Not (Me._janeinleicht_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.janeinleicht_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._janeinleicht_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        If (Not (Me._kontaktart_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.kontaktart_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._kontaktart_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        If (Not (Me._kundentyp_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.kundentyp_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._kundentyp_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' labels and ladengeschaeft are two of the few names here without the _lu suffix; they are
        ' handled the same way as the rest.
        If (Not (Me._labelsTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.labels.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._labelsTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        If (Not (Me._ladengeschaeftTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.ladengeschaeft.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._ladengeschaeftTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' land_lu is submitted only after bundesland_lu and every table between them.
        If (Not (Me._land_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.land_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._land_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        If (Not (Me._mitarbeiterstatus_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.mitarbeiterstatus_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._mitarbeiterstatus_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' mwst_satz uses the same pattern; a failure here still leaves all earlier tables saved.
        If (Not (Me._mwst_satzTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.mwst_satz.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._mwst_satzTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' skr_function_lu is the last skr table, sent long after the run that starts with skr.
        If (Not (Me._skr_function_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.skr_function_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._skr_function_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' worktime_kind_lu is processed last, so its inserts are attempted only when all 51
        ' earlier tables succeeded or were skipped.
        If (Not (Me._worktime_kind_luTableAdapter) Is Nothing) Then
            Dim affectedRows() As System.Data.DataRow = dataSet.worktime_kind_lu.Select(Nothing, Nothing, System.Data.DataViewRowState.Added)
            If (Not (affectedRows) Is Nothing) Then
                If (0 < affectedRows.Length) Then
                    result = (result + Me._worktime_kind_luTableAdapter.Update(affectedRows))
                    allAddedRows.AddRange(affectedRows)
                End If
            End If
        End If
        ' The total is returned only when every attempted Update succeeded, because nothing here
        ' catches exceptions.
        Return result
    End Function

#End Region


End Class
End Namespace
