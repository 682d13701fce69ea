' Edits one treatment record and its article positions. The editors are filled from the passed
' CTreatmentData, and the positions go into a locally built DataTable bound to the grid. An
' unbound "Summe" column computes quantity times price for each row, and its total is copied into
' the sum editor whenever the grid repaints. On OK, UpdateDatasource writes the editor values
' back, then saves the treatment and the positions rebuilt from the grid rows in one session,
' rolling back on failure. Callers read BonusCreditsDifference, hasError and errMessage after the
' dialog closes.
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Base.ColumnView
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls


Public Class DlgTreatmentEdit

  ''' <summary>
  ''' Copied from the treatment id at load and used as the key for the position fills and for every
  ''' position saved.
  ''' </summary>
  Friend treatmentId As Integer

  Private data As DataTable
  Private dirty As Boolean
  ''' <summary>
  ''' Number of positions FillData read, compared on save to choose between the simple and the
  ''' complex position update.
  ''' </summary>
  Private rowsOnLoad As Int32

  Private trpList As List(Of CDbSessionObject) = Nothing
  ''' <summary>
  ''' Reset to 0 on each save and then counts saved grid rows whose ID is 0, meaning rows not yet
  ''' stored.
  ''' </summary>
  Public hasNewRows As Int32
  Public customerID As Int32
  Private currentTreatment As CTreatmentData = Nothing
  ''' <summary>
  ''' Bonus credits as loaded, the baseline for bonusdiff.
  ''' </summary>
  Private bonusCreditsStart As Int32

  ''' <summary>
  ''' Stays 0 unless the edited credits differ from the baseline: start 10 and edited 15 gives 5,
  ''' while 10 to 4 gives -6.
  ''' </summary>
  Private bonusdiff As Int32 = 0

  Public hasError As Boolean
  Public errMessage As String

  Public ReadOnly Property BonusCreditsDifference As Int32
    Get
      Return bonusdiff
    End Get
  End Property

  Public ReadOnly Property Positions As List(Of CDbSessionObject)
    Get
      Return trpList
    End Get
  End Property

  ''' <summary>
  ''' Only keeps the treatment reference; the Load handler reads its members, so it must not be
  ''' Nothing.
  ''' </summary>
  Sub New(_treatment As CTreatmentData)
    InitializeComponent()    
    currentTreatment = _treatment

  End Sub

  ''' <summary>
  ''' UpdateDatasource catches its own errors, so the dialog closes with OK even when saving failed;
  ''' hasError tells the two apart.
  ''' </summary>
  Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
    Call UpdateDatasource()
    Me.DialogResult = Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

  Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
    Me.DialogResult = Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub


  Private Sub DlgTreatmentEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    ' An employee id of 0 takes the activity-only fill; otherwise the query also receives the
    ' assigned employee id.
    If currentTreatment.EmployeeId = 0 Then
      Me.MitarbeiterTableAdapter.FillByActivity(Me.Sms_pro_employeeDataSet.mitarbeiter, 0)
    Else
      MitarbeiterTableAdapter.FillByActivityAndID(Sms_pro_employeeDataSet.mitarbeiter, 0, currentTreatment.EmployeeId)
    End If

    ' FillByBesuch, FillData and UpdateDatasource read treatmentId, so it is set here before the
    ' article fill, InitData and FillData run.
    treatmentId = currentTreatment.id

    'Fill artikel
    Me.Behandlung_artikelTableAdapter.FillByBesuch(Me.Sms_pro_customerDataSet.behandlung_artikel, treatmentId)

    dlgSum.EditValue = currentTreatment.Sum
    dlgDiscount.EditValue = currentTreatment.Discount
    dlgCredit.EditValue = currentTreatment.Credit
    dlgDate.EditValue = currentTreatment.TreatmentDate
    dlgMA.EditValue = currentTreatment.EmployeeId
    dlgAssist.EditValue = currentTreatment.AssistantId
    dlgDescription.Text = currentTreatment.Remark
    dlgBonusCredits.EditValue = currentTreatment.bonusCredits
    bonusCreditsStart = currentTreatment.bonusCredits

    rowsOnLoad = 0

    ' The order matters: InitData defines the columns, FillData fills them and sets rowsOnLoad,
    ' and InitGridColumns binds the table and adds Summe.
    InitData()
    FillData()
    InitGridColumns()

    ' Cleared after loading; only edits of price or quantity set it again.
    dirty = False

    LocalizationManager.translateComponents(Me, "customer.cfg")

  End Sub

  Private Sub GridView2_CustomUnboundColumnData(sender As Object, _
       ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles dlgDetailView.CustomUnboundColumnData
    Try

      ' Negative handles are not data rows, so they get no value. For example, Anzahl 3 and Preis
      ' 2.50 give 7.50, and a cell that cannot be converted, such as an empty one, shows "Fehler".
      If e.RowHandle >= 0 Then
        Dim Anzahl As DevExpress.XtraGrid.Columns.GridColumn = dlgDetailView.Columns("Anzahl")
        Dim Preis As DevExpress.XtraGrid.Columns.GridColumn = dlgDetailView.Columns("Preis")
        Dim iAnzahl As Integer = dlgDetailView.GetRowCellValue(e.RowHandle, Anzahl)
        Dim cPreis As Decimal = dlgDetailView.GetRowCellValue(e.RowHandle, Preis)
        e.Value = CDec(iAnzahl) * cPreis
      End If

    Catch ex As Exception
      e.Value = "Fehler"
    End Try

  End Sub

  Private Sub GridView2_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) _
    Handles dlgDetailView.CellValueChanged
    Try
      If e.RowHandle >= 0 Then
        Dim Anzahl As DevExpress.XtraGrid.Columns.GridColumn = dlgDetailView.Columns("Anzahl")
        Dim Preis As DevExpress.XtraGrid.Columns.GridColumn = dlgDetailView.Columns("Preis")
        ' Matches on the column caption; only price or quantity edits recompute the row's Summe
        ' and refresh the total.
        If e.Column.Caption = "Preis" Or e.Column.Caption = "Anzahl" Then
          Dim iAnzahl As Integer = dlgDetailView.GetRowCellValue(e.RowHandle, Anzahl)
          Dim cPreis As Decimal = dlgDetailView.GetRowCellValue(e.RowHandle, Preis)
          dlgDetailView.SetRowCellValue(e.RowHandle, "Summe", CDec(iAnzahl) * cPreis)
          dlgDetailView.UpdateTotalSummary()
          dirty = True
        End If
      End If
    Catch ex As Exception

    End Try
  End Sub

  Private Sub dlgDetails_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dlgDetails.Paint
    ' Every repaint copies the grid's current Summe total into the sum editor, so the saved Sum
    ' follows the positions.
    dlgSum.EditValue = dlgDetailView.Columns("Summe").SummaryItem.SummaryValue
  End Sub


  Sub UpdateDatasource()   

    Try
      Dim trp As CTreatmentPosition
      ' The positions join the treatment's session and a transaction starts, so Finish commits the
      ' treatment and its positions together and Rollback undoes both.
      CTreatmentPosition.ConnectToSession(CTreatmentData._session)
      CTreatmentData._session.Begin()

      trpList = New List(Of CDbSessionObject)

      ' An id above 0 updates the existing record; any other value inserts a new one.
      currentTreatment.id = treatmentId

      currentTreatment.AssistantId = dlgAssist.EditValue
      currentTreatment.Credit = dlgCredit.EditValue
      currentTreatment.Discount = dlgDiscount.EditValue
      currentTreatment.EmployeeId = dlgMA.EditValue
      ' An empty remark is stored as a single space.
      currentTreatment.Remark = IIf(dlgDescription.Text = String.Empty, " ", dlgDescription.Text)
      currentTreatment.Sum = dlgSum.EditValue
      currentTreatment.TreatmentDate = dlgDate.EditValue
      currentTreatment.bonusCredits = dlgBonusCredits.EditValue

      If bonusCreditsStart <> currentTreatment.bonusCredits Then
        bonusdiff = currentTreatment.bonusCredits - bonusCreditsStart
      End If

      If currentTreatment.id > 0 Then
        currentTreatment.update()
      Else
        currentTreatment.insert()
      End If

      'Bestehende Artikelpositionen speichern
      hasNewRows = 0
      ' Stops one before the last grid row, matching the RowCount - 1 in the check below; with 4
      ' rows, indexes 0 to 2 are saved.
      For i = 0 To dlgDetailView.RowCount - 2
        trp = New CTreatmentPosition()
        trp.clear()
        ' DBNull cells get defaults: quantity 0, a placeholder article, price 0.0 and ID 0, which
        ' counts the row as new.
        trp.Amount = IIf(Convert.DBNull.Equals(dlgDetailView.GetRowCellValue(i, "Anzahl")), 0, dlgDetailView.GetRowCellValue(i, "Anzahl"))
        trp.Article = IIf(Convert.DBNull.Equals(dlgDetailView.GetRowCellValue(i, "Artikel")), "<fehlende Angabe>", dlgDetailView.GetRowCellValue(i, "Artikel"))
        trp.Price = IIf(Convert.DBNull.Equals(dlgDetailView.GetRowCellValue(i, "Preis")), 0.0, dlgDetailView.GetRowCellValue(i, "Preis"))
        trp.TreatmentId = treatmentId
        trp.id = IIf(Convert.DBNull.Equals(dlgDetailView.GetRowCellValue(i, "ID")), 0, dlgDetailView.GetRowCellValue(i, "ID"))

        If trp.id = 0 Then
          hasNewRows += 1
        End If

        trpList.Add(trp)

      Next

      ' Takes the simple path only when the saved row count equals rowsOnLoad and no row is new.
      ' For example, 3 rows loaded and 3 saved, all with IDs, is simple; an added or removed row
      ' makes it complex.
      If (rowsOnLoad = dlgDetailView.RowCount - 1) And hasNewRows = 0 Then
        currentTreatment.UpdateSimple_PositionsOfTreatment(trpList)
      Else
         currentTreatment.UpdateComplex_PositionsOfTreatment(trpList)
      End If

      CTreatmentData._session.Finish()
      CTreatmentPosition.DisconnectFromSession()
     
      ' Emptied after the commit, so Positions returns an empty list after a successful save.
      trpList.Clear()

    Catch ex As Exception
      ' The session begun above is rolled back and closed, and the positions leave it.
      CTreatmentData._session.Rollback()
      CTreatmentPosition.DisconnectFromSession()
      hasError = True
      errMessage = "Die Änderung konnte nicht gespeichert werden: " & ex.Message
      MsgBox(errMessage, MsgBoxStyle.OkOnly, "Fehler")
    End Try

  End Sub


  Private Sub InitData()
    data = New DataTable("ColumnsTable")
    data.BeginInit()
    ' ID is read-only and hidden in the grid, so database keys are carried through unedited.
    AddColumn(data, "ID", System.Type.GetType("System.Int32"), True)
    AddColumn(data, "Anzahl", System.Type.GetType("System.Int32"))
    AddColumn(data, "Artikel", System.Type.GetType("System.String"))
    AddColumn(data, "Preis", System.Type.GetType("System.Decimal"))

    data.EndInit()
  End Sub

  Private Sub AddColumn(ByVal data As DataTable, ByVal name As String, ByVal type As Type)
    AddColumn(data, name, type, False)
  End Sub

  Private Sub AddColumn(ByVal data As DataTable, ByVal name As String, ByVal type As Type, ByVal ro As Boolean)
    Dim c As DataColumn = New DataColumn(name, type)
    c.Caption = name
    c.ReadOnly = ro
    data.Columns.Add(c)
  End Sub


  Private Sub FillData()

    data.Clear()

    Dim trp As CTreatmentPosition

    ' This local list shadows the field, so loading leaves Positions untouched; a Nothing result
    ' leaves the table empty and rowsOnLoad 0.
    Dim trpList As List(Of CDbSessionObject) = CTreatmentPosition.retrieveList(treatmentId, "")

    Dim rowCount As Int32 = 0
    If trpList IsNot Nothing Then

      For Each trp In trpList

        ' The value order must match the columns defined in InitData: ID, Anzahl, Artikel, Preis.
        data.Rows.Add(trp.id, trp.Amount, trp.Article, trp.Price)
        rowCount += 1
      Next
    End If

    rowsOnLoad = rowCount
  End Sub


  Private Sub InitGridColumns()

    dlgDetails.DataSource = data
    ' Creates one grid column for each DataTable column before the unbound Summe column is
    ' appended.
    dlgDetails.DefaultView.PopulateColumns()

    With dlgDetailView
      .Columns("ID").Visible = False
      .Columns("Preis").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
      .Columns("Preis").DisplayFormat.FormatString = "c"
    End With

    Dim column As DevExpress.XtraGrid.Columns.GridColumn = dlgDetailView.Columns.Add()
    If Not column Is Nothing Then
      With column
        .Caption = "Summe"
        .FieldName = "Summe"
        .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        .DisplayFormat.FormatString = "c"
        ' The unbound type makes the grid fetch values through CustomUnboundColumnData; the Sum
        ' summary over them is what dlgDetails_Paint reads.
        .UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        .OptionsColumn.AllowEdit = False
        .Visible = True
        With .SummaryItem
          .FieldName = "Summe"
          .SummaryType = DevExpress.Data.SummaryItemType.Sum
          .DisplayFormat = "{0:c2}"
        End With
      End With
    End If

    dlgDetailView.BestFitColumns()

  End Sub

  Private Sub comboDeleteButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles dlgMA.ButtonClick, dlgAssist.ButtonClick
    ' The second button clears the lookup to 0, the same value the Load handler treats as no
    ' employee.
    If e.Button.Index = 1 Then
      TryCast(sender, DevExpress.XtraEditors.LookUpEdit).EditValue = 0
    End If
  End Sub

  Private Sub dlgDate_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles dlgDate.ButtonClick
    If e.Button.Index = 1 Then
      ' The second button clears the date to Nothing, which UpdateDatasource then assigns to
      ' TreatmentDate.
      TryCast(sender, DevExpress.XtraEditors.DateEdit).EditValue = Nothing
    End If
  End Sub
End Class
