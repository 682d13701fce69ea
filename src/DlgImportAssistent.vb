' A two-step import wizard that pairs the columns of a delimited import file (read from the lines
' in importer.importFileList) with database fields, and then pairs employee names from the file
' with employee records. On load the two pairing tables are built and bound to their grids, and
' Analyse pairs any names that match. The user then adds pairs with the assign buttons or undoes
' them by double-clicking. NextStep moves to the staff step, which gathers the names from the file
' column paired with the employee field. On the final step it builds the mapping array and closes
' with OK, after which the caller reads GetMapping, GetDbStaff, headerflag and separator.
Imports DevExpress.XtraEditors

Public Class DlgImportAssistent

  Private importer As CImporter
  ''' <summary>
  ''' Column pairs: the import column text sits at item 0 and the translated database field at item
  ''' 1; GetDbFieldOfCsvColumn and step 2 look rows up by these texts.
  ''' </summary>
  Private data As DataTable
  ''' <summary>
  ''' Staff pairs: the import name, the employee display text and the employee id, which GetDbStaff
  ''' reads from items 0 and 2.
  ''' </summary>
  Private staffData As DataTable
  ''' <summary>
  ''' Wizard step counter, starting at 1; NextStep raises it and cmdBack lowers it.
  ''' </summary>
  Private importStep As Integer

  ' neue Datenstrutur für die Zuordnung
  Private Class dict
    ''' <summary>
    ''' For csvl this is the column position in a split file line, which is also the index into
    ''' mapping.
    ''' </summary>
    Public idx As Integer
    Public t As String
  End Class

  ' Die Spaltennamen der CSV Datei, die neue Listsenstruktur
  Private csvl As List(Of dict)

  ' Namen der Datenbankfelder als neue Listenstruktur
  Private dbl As List(Of dict)

  ''' <summary>
  ''' One entry per import column, holding the untranslated database field name or "" for an
  ''' unpaired column; filled only by step 3.
  ''' </summary>
  Private mapping() As String


  ''' <summary>
  ''' Resolves the position to its column text, finds the pair holding that text and translates the
  ''' field name back. If two header columns share a text, both resolve to the first matching pair.
  ''' The result is "" when the column is unpaired.
  ''' </summary>
  Private Function GetDbFieldOfCsvColumn(ByVal _key As Integer) As String
    Dim ret As String
    Dim d As dict = GetDict(csvl, _key)

    For i As Integer = 0 To data.Rows.Count - 1
      If data.Rows(i).Item(0) = d.t Then
        ret = data.Rows(i).Item(1)
        Return CTranslator.translateBack("kunde", ret, "de")
      End If
    Next

    Return ""
  End Function

  ''' <summary>
  ''' Gives the employee id paired with an import name, or 0 when that name has no pair.
  ''' </summary>
  Friend Function GetDbStaff(ByVal _csvStaff As String) As Integer
    For i As Integer = 0 To staffData.Rows.Count - 1
      If staffData.Rows(i).Item(0) = _csvStaff Then
        Return staffData.Rows(i).Item(2)
      End If
    Next
    Return 0
  End Function

  Friend Function GetMapping(ByVal csvColumnNo As Integer) As String
    ' mapping is only filled on step 3, so this is meant for use after the dialog returns OK.
    Return mapping(csvColumnNo)
  End Function

  Friend ReadOnly Property headerflag As Boolean
    Get
      Return Me.ImportWithTitle.Checked
    End Get
  End Property

  Friend ReadOnly Property separator As Char()
    Get
      ' Each character counts as a separate separator, because String.Split with a Char array
      ' splits at any of them; for example ";," splits at both ";" and ",".
      Return Me.ColumnSeparator.Text.ToCharArray
    End Get
  End Property

  Public Sub New(imp As CImporter)
    importer = imp
    InitializeComponent()
    csvl = New List(Of dict)
    dbl = New List(Of dict)
    importStep = 1
  End Sub

  ''' <summary>
  ''' InitData must run before Analyse, because Analyse adds its pairs to the data table.
  ''' </summary>
  Private Sub DlgImportAssistent_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

    ' Die Mitarbeiter aus der Datenbank holen um das Mapping spaeter zu machen
    Me.MitarbeiterTableAdapter.Fill(Me.Sms_pro_employeeDataSet.mitarbeiter)

    ' Daten initialisieren
    InitData()

    ' Analyse
    Analyse()

    progress.Visible = False
  End Sub

  ''' <summary>
  ''' Linear search returning the first entry with this index, or Nothing if none has it.
  ''' </summary>
  Private Function GetDict(ByVal l As List(Of dict), ByVal _key As Integer) As dict
    For Each d As dict In l
      If d.idx = _key Then
        Return d
      End If
    Next

    Return Nothing
  End Function

  ''' <summary>
  ''' Same search by text; the first match wins when texts repeat.
  ''' </summary>
  Private Function GetDict(ByVal l As List(Of dict), ByVal _text As String) As dict
    For Each d As dict In l
      If d.t = _text Then
        Return d
      End If
    Next

    Return Nothing
  End Function

  Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.Click

    DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Close()

  End Sub

  Private Sub ImportWithTitle_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ImportWithTitle.CheckedChanged
    FillImportList()
  End Sub

  Private Sub ColumnSeparator_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ColumnSeparator.EditValueChanged
    FillImportList()

  End Sub

  ''' <summary>
  ''' Rebuilds the import column list whenever the header flag or the separator changes. Column
  ''' names come only from the first file line.
  ''' </summary>
  Friend Sub FillImportList()
    ListImport.Items.Clear()

    ' Pairs refer to the previous column names, so they are undone and their fields return to the list.
    If data IsNot Nothing Then
      For Each r As DataRow In data.Rows
        ListDatabase.Items.Add(r.Item(1))
      Next
      ' The grid is bound to this table, so clearing the rows also clears the shown pairs.
      data.Rows.Clear()
    End If

    If importer.importFileList Is Nothing Then
      Return
    End If

    If csvl IsNot Nothing Then
      csvl.Clear()
    End If

    If Not Me.ImportWithTitle.Checked Then
      ' Without a header only the count matters; for example "a;b;c" split at ";" gives "Spalte
      ' 0", "Spalte 1" and "Spalte 2".
      Dim words As String() = importer.importFileList.Item(0).Split(Me.ColumnSeparator.Text.ToCharArray)

      For i As Integer = 0 To words.Length - 1
        Dim d As New dict
        d.idx = i
        d.t = "Spalte " & i.ToString
        csvl.Add(d)

        ListImport.Items.Add(d.t)
      Next
    Else
      ' With a header the first line's fields become the names, and each name keeps its position
      ' as idx.
      Dim words As String() = importer.importFileList.Item(0).Split(Me.ColumnSeparator.Text.ToCharArray)

      Dim _c As Integer = 0
      For Each _s As String In words
        Dim d As New dict
        d.idx = _c
        d.t = _s
        csvl.Add(d)

        _c = _c + 1

        ListImport.Items.Add(_s)
      Next

    End If
  End Sub

  Friend Sub FillDatabaseList()
    Dim i As Integer = 0
    Dim s As String = ""

    Dim d As New dict

    Dim _c As Integer = 0

    ListDatabase.Items.Clear()
    If importer.databaseColumnList Is Nothing Then
      Return
    End If

    If importer.databaseColumnList.Count > 0 Then
      For Each s In importer.databaseColumnList
        ' Database names are shown translated; GetDbFieldOfCsvColumn translates them back for
        ' mapping.
        s = CTranslator.translate("kunde", s, "de")
        d.idx = _c
        d.t = s
        dbl.Add(d)

        ListDatabase.Items.Add(s)
      Next
    End If
  End Sub

  ''' <summary>
  ''' Both lists need a selection before a pair can be formed.
  ''' </summary>
  Private Sub cmdAssign_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAssign.Click
    If (ListDatabase.SelectedIndex >= 0) And (ListImport.SelectedIndex >= 0) Then
      AddRowColumns()
    End If
  End Sub

  Private Sub cmdAssign2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAssign2.Click
    If (ListStaffDatabase.SelectedIndex >= 0) And (ListStaffImport.SelectedIndex >= 0) Then
      AddRowStaff()
    End If
  End Sub

  ''' <summary>
  ''' Builds the column-pair and staff-pair tables, binds each to its grid and sets the German
  ''' captions; the employee id column stays hidden.
  ''' </summary>
  Private Sub InitData()
    data = New DataTable("ColumnsTable")
    data.BeginInit()

    AddColumn(data, "namecsv", Type.GetType("System.String"))
    AddColumn(data, "namedb", Type.GetType("System.String"))

    data.EndInit()

    assignmentGrid.DataSource = data
    assignmentGridView.PopulateColumns()

    Dim c As DevExpress.XtraGrid.Columns.GridColumn
    c = assignmentGridView.Columns("namecsv")
    c.Caption = "Spalten Importdatei"

    c = assignmentGridView.Columns("namedb")
    c.Caption = "Datenbankfelder"

    ' Die Metdaten fuer die Mitarbeiter

    staffData = New DataTable("StaffTable")
    staffData.BeginInit()

    AddColumn(staffData, "staffcsv", Type.GetType("System.String"))
    AddColumn(staffData, "staffdb", Type.GetType("System.String"))
    AddColumn(staffData, "idstaffdb", Type.GetType("System.Int32"))

    staffData.EndInit()

    assignmentStaffGrid.DataSource = staffData
    assignmentStaffGridView.PopulateColumns()

    c = assignmentStaffGridView.Columns("staffcsv")
    c.Caption = "Mitarbeiter aus Importdatei"

    c = assignmentStaffGridView.Columns("staffdb")
    c.Caption = "Mitabrbeiter in Datenbank"

    c = assignmentStaffGridView.Columns("idstaffdb")
    c.Caption = "Mitabrbeiter Nummer"
    c.Visible = False


  End Sub


  Private Sub AddColumn(ByVal data As DataTable, ByVal name As String, ByVal type As Type)
    ' The two-argument form always creates a writable column.
    AddColumn(data, name, type, False)
  End Sub

  Private Sub AddColumn(ByVal data As DataTable, ByVal name As String, ByVal type As Type, ByVal ro As Boolean)
    Dim dc As New DataColumn(name, type)
    dc.Caption = name
    dc.ReadOnly = ro
    data.Columns.Add(dc)
  End Sub


  ''' <summary>
  ''' Both names leave their lists, so each import column and each database field can be in at most
  ''' one pair.
  ''' </summary>
  Private Sub AddRowColumns()
    Dim objCsv As String = ListImport.SelectedValue
    Dim objDb As String = ListDatabase.SelectedValue

    ListImport.Items.Remove(objCsv)
    ListDatabase.Items.Remove(objDb)

    data.Rows.Add(New Object() {objCsv, objDb})
  End Sub

  Private Sub AddRowStaff()

    Dim objCsv As String = ListStaffImport.SelectedValue
    Dim objDb As String = ListStaffDatabase.Text
    Dim objDbId As Integer = ListStaffDatabase.SelectedValue

    ' Only the import name is removed, so one employee can be paired with several names from the
    ' file.
    ListStaffImport.Items.Remove(objCsv)

    staffData.Rows.Add(New Object() {objCsv, objDb, objDbId})
  End Sub

  ''' <summary>
  ''' Matches are case-insensitive, and only the first matching import name is taken for each
  ''' database field.
  ''' </summary>
  Private Sub Analyse()
    ' Anhand der gefunden Datenbankfelder automatisch entsprechende
    ' Spaltennamen der Importdatei finden
    ' Zuordnung anlegen und die Begriffe in der entsprechenden Listbox 
    ' entfernen

    For Each dbcolumn In ListDatabase.Items
      For Each csvColumn In ListImport.Items
        If dbcolumn.ToString.ToLower = csvColumn.ToString.ToLower Then

          ' Spaltennange Datenbank und Importdatei gleich
          ListDatabase.SelectedItem = csvColumn
          ListImport.SelectedItem = dbcolumn

          ' Zugeordnete Namen in die Matrix einsetzen
          data.Rows.Add(New Object() {csvColumn, dbcolumn})

          ' Naechstes DB Feld
          Exit For
        End If
      Next

    Next

    ' Analysierte Namen entfernen
    For i As Integer = 0 To assignmentGridView.RowCount - 1
      ' Paired names are taken out of the lists only after all pairs have been found.
      ListImport.Items.Remove(data.Rows(i).Item(0))
      ListDatabase.Items.Remove(data.Rows(i).Item(1))
    Next

  End Sub


  ''' <summary>
  ''' Undoes the first selected pair and puts both names back into their lists so they can be paired
  ''' again.
  ''' </summary>
  Private Sub assignmentGridView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles assignmentGridView.DoubleClick

    Dim selRows() As Integer = assignmentGridView.GetSelectedRows
    If selRows.Length = 0 Then
      Return
    End If
    Dim rowNo As Integer = selRows(0)
    ListImport.Items.Add(data.Rows(rowNo).Item(0))
    ListDatabase.Items.Add(data.Rows(rowNo).Item(1))
    data.Rows.RemoveAt(rowNo)
  End Sub

  Private Sub NextStep_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NextStep.Click
    importStep += 1

    Select Case importStep

      Case 2

        ' Naechster Schritt Schritt 2
        Tab.SelectedTabPage = Schritt_2
        cmdBack.Visible = True

        ' Mitarbeiter
        If staffData.Rows.Count = 0 Then

          ' Feld fuer Mitarbeiter finden
          Dim fieldIdx As Integer = -1

          ' The employee field is found by its translated name, and its paired column text is
          ' turned back into a column position.
          Dim field As String = CTranslator.translate("kunde", "mitarbeiter", "de")

          For i As Integer = 0 To data.Rows.Count - 1
            If data.Rows(i).Item(1) = field Then

              ' Mitarbeiterfeld-Index gefunden, Index des Feldes herausfinden
              Dim mfield As String = data.Rows(i).Item(0)
              Dim _d As dict = GetDict(csvl, mfield)
              If _d IsNot Nothing Then
                fieldIdx = _d.idx
              End If
              Exit For
            End If
          Next

          If fieldIdx < 0 Then
            ' Without a pair for the employee field the staff list is not loaded, although
            ' importStep is already 2.
            Return
          End If

          ' Eindeutige Mitarbeiter aus dem Import holen
          Dim staffList As List(Of String) = importer.GetStaffList(fieldIdx, Me.ImportWithTitle.Checked, Me.ColumnSeparator.Text.ToCharArray)
          ListStaffImport.Items.Clear()
          For Each _s As String In staffList
            ListStaffImport.Items.Add(_s)
          Next

        End If

      Case 3
        ' With three columns and only the middle one unpaired, mapping becomes {field A, "", field
        ' C}.
        ReDim Preserve mapping(csvl.Count - 1)
        Dim _idx As Integer

        For _idx = 0 To csvl.Count - 1
          mapping(_idx) = GetDbFieldOfCsvColumn(_idx)
        Next

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Select

  End Sub

  Private Sub cmdBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdBack.Click
    ' Going back is only possible from step 2, so it always returns to the first page.
    importStep -= 1
    Tab.SelectedTabPage = Schritt_1
    cmdBack.Visible = False
  End Sub
End Class
