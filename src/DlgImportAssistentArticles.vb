''' <summary>
''' Runs a wizard that imports articles from a delimited text file through a shared CImportArticles
''' instance. Choosing a file triggers edImportFile_EditValueChanged, which loads the file, guesses
''' the separator with AnalyseFile and previews the first lines. Entering page 2 loads the database
''' columns, fills both lists and pairs names that match. The user then adjusts the pairs in the
''' `data` table, which is bound to the grid. Entering page 3 turns the pairs into an index mapping
''' on the importer, settles the identifying field and shows a preview. Finish runs the import and
''' reports the counts.
''' </summary>
Public Class DlgImportAssistentArticles
    ''' <summary>
    ''' Created in the constructor with the progress controls. It holds the import file, its lines
    ''' and the column mapping between the wizard pages.
    ''' </summary>
    Private importer As CImportArticles
    ''' <summary>
    ''' Holds one row per assignment: column 0 (namecsv) is an import column text and column 1
    ''' (namedb) a database field. A name in this table is taken out of its list, and it is put back
    ''' when the row is removed.
    ''' </summary>
    Private data As DataTable
    Private staffData As DataTable
    Private dbColumnNames As List(Of String)
    ''' <summary>
    ''' Pairs a column position with its display text. For csvl entries, idx is the column's
    ''' position in the file's first line.
    ''' </summary>
    Private Class dict
        Public idx As Integer
        Public t As String
    End Class
    Private tab As String = vbTab
    Private csvl As List(Of dict)
    Private dbl As List(Of dict)

    Sub New()
        InitializeComponent()
        csvl = New List(Of dict)
        dbl = New List(Of dict)
        importer = New CImportArticles(Me.ProgressBarArticle, Me.ProgressTitle)
        Me.radioToDo.ForeColor = LabelControl4.ForeColor
    End Sub

    Friend ReadOnly Property headerflag As Boolean
        Get
            Return ImportWithTitle.Checked
        End Get
    End Property

    Friend ReadOnly Property separator As Char()
        Get
            ' Mode 0 splits on every character typed into ColumnSeparator; any other mode splits
            ' on tab. If ";," is typed, a line is split on either character.
            Return IIf(SeparatorMode.EditValue = 0, ColumnSeparator.Text.ToCharArray(), tab.ToCharArray())
        End Get
    End Property

    ''' <summary>
    ''' Stays Nothing until page 2 is entered and fills dbColumnNames.
    ''' </summary>
    Friend ReadOnly Property databaseColumnList()
        Get
            Return dbColumnNames
        End Get
    End Property

    Friend ReadOnly Property PreserveArticleGroups As Boolean
        Get
            Return ArticleGroupImportFlag.Checked
        End Get
    End Property

    ''' <summary>
    ''' Finds the csvl entry for the column index, looks up its text in column 0 of `data` and
    ''' returns the paired field. An unassigned column gives "". For example, index 2 with header
    ''' "Preis" paired to "vk_preis" returns "vk_preis".
    ''' </summary>
    Private Function GetDbFieldOfCsvColumn(_key As Integer) As String
        Dim csvcolumn As dict = GetDict(Me.csvl, _key)

        For i As Integer = 0 To data.Rows.Count - 1
            If data.Rows.Item(i).Item(0) = csvcolumn.t Then
                Return data.Rows.Item(i).Item(1)
            End If
        Next

        Return ""
    End Function

    ''' <summary>
    ''' Does a linear search and returns the first match, or Nothing if there is none. The string
    ''' overload works the same way.
    ''' </summary>
    Private Function GetDict(l As List(Of dict), _key As Integer) As dict
        For Each e As dict In l
            If e.idx = _key Then
                Return e
            End If
        Next

        Return Nothing
    End Function

    Private Function GetDict(l As List(Of dict), _text As String) As dict
        For Each e As dict In l
            If e.t = _text Then
                Return e
            End If
        Next

        Return Nothing
    End Function

    Private Sub DlgImportAssistentArticles_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' InitData must run first because Analyse reads data.Rows.
        Me.InitData()
        Me.Analyse()
    End Sub

    Private Sub InitData()

        data = New DataTable("ColumnsTable")

        data.BeginInit()
        Me.AddColumn(data, "namecsv", Type.GetType("System.String"))
        Me.AddColumn(data, "namedb", Type.GetType("System.String"))
        data.EndInit()

        assignmentGrid.DataSource = data
        ' PopulateColumns builds grid columns from the bound table, so the captions can then be
        ' set by column name.
        assignmentGridView.PopulateColumns()
        assignmentGridView.Columns("namecsv").Caption = "Spalten Importdatei"
        assignmentGridView.Columns("namedb").Caption = "Datenbankfelder"
    End Sub

    Private Sub AddColumn(ByVal data As DataTable, ByVal name As String, ByVal type As System.Type)
        AddColumn(data, name, type, False)
    End Sub

    Private Sub AddColumn(ByVal data As DataTable, ByVal name As String, ByVal type As System.Type, ByVal ro As Boolean)
        Dim c As New DataColumn(name, type)
        c.Caption = name
        c.ReadOnly = ro
        data.Columns.Add(c)
    End Sub

    Private Sub Analyse()

        ' Auto-matching runs only while no pair exists, so manual assignments are not overwritten.
        ' Names match without regard to case, for example "Name" and "name".
        If data.Rows.Count = 0 Then
            ' nothing found yet
            For Each nf As Object In ListDatabase.Items
                For Each ni As Object In ListImport.Items
                    If nf.ToString().ToLower() = ni.ToString().ToLower() Then
                        ListDatabase.SelectedItem = ni
                        ListImport.SelectedItem = nf
                        data.Rows.Add(New Object() {ni, nf})
                        Exit For
                    End If
                Next
            Next
            ' Matched names are removed only after the loops finish, because removing them inside
            ' For Each would change the Items collections being enumerated.
            For i As Integer = 0 To assignmentGridView.RowCount - 1
                ListImport.Items.Remove(data.Rows(i).Item(0))
                ListDatabase.Items.Remove(data.Rows(i).Item(1))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds the column list from the first line only, split with the current separator. Without a
    ''' header, "a;b;c" gives "Spalte 0" to "Spalte 2" with idx 0 to 2. With a header, the header
    ''' texts are used.
    ''' </summary>
    Friend Sub FillImportList()
        ListImport.Items.Clear()
        csvl.Clear()
        If (importer.importFileList IsNot Nothing) Then

            Dim cs() As String

            If Not ImportWithTitle.Checked Then
                cs = importer.importFileList.Item(0).Split(separator)
                For i As Integer = 0 To cs.Length - 1
                    Dim t As New dict
                    t.idx = i
                    t.t = "Spalte " & i.ToString()
                    csvl.Add(t)
                    ListImport.Items.Add(t.t)
                Next
            Else
                cs = importer.importFileList.Item(0).Split(separator)
                Dim i As Integer = 0
                For Each s As String In cs
                    Dim t As New dict
                    t.idx = i
                    t.t = s
                    csvl.Add(t)
                    i += 1
                    ListImport.Items.Add(s)
                Next
            End If
        End If
    End Sub

    Friend Sub FillDatabaseList()
        Dim s As String = ""
        Dim d As New dict
        Dim i As Integer = 0
        ListDatabase.Items.Clear()
        dbl.Clear()
        ' A Nothing or empty column list leaves both lists cleared.
        If databaseColumnList IsNot Nothing Then
            If databaseColumnList.Count > 0 Then
                For Each s In databaseColumnList
                    d.idx = i
                    d.t = s
                    dbl.Add(d)
                    ListDatabase.Items.Add(s)
                Next
            End If
        End If
    End Sub

    Private Sub cmdAssign_Click(sender As System.Object, e As System.EventArgs) Handles cmdAssign.Click
        ' An assignment needs a selection in both lists. Once the import list is empty, there is
        ' nothing left to pair, so assigning is disabled.
        If ListDatabase.SelectedIndex >= 0 And ListImport.SelectedIndex >= 0 Then
            AddRowColumns()
        End If

        If ListImport.ItemCount = 0 Then
            cmdAssign.Enabled = False
            ListImport.Enabled = False
        End If
    End Sub

    Private Sub cmdUnAssign_Click(sender As System.Object, e As System.EventArgs) Handles cmdUnassign.Click
        If assignmentGridView.SelectedRowsCount > 0 Then

            ' The selected grid row handle is used directly as the index into data.Rows.
            Dim row As Integer = assignmentGridView.GetSelectedRows(0)

            ListImport.Items.Add(data.Rows.Item(row)("namecsv"))
            ListDatabase.Items.Add(data.Rows.Item(row)("namedb"))

            data.Rows.RemoveAt(row)

            ' Re-enables assigning, which cmdAssign_Click disabled when the import list ran empty.
            If ListImport.ItemCount > 0 Then
                ListImport.Enabled = True
                cmdAssign.Enabled = True
            End If
        End If
    End Sub

    Private Sub AddRowColumns()

        ' This local importer hides the field of the same name. It only holds the selected column
        ' text.
        Dim importer As String = CType(ListImport.SelectedValue, String)
        Dim dbfield As String = CType(ListDatabase.SelectedValue, String)

        ListImport.Items.Remove(importer)
        ListDatabase.Items.Remove(dbfield)

        ' hintergrund:
        ' map("csvfield"]="namedb"

        data.Rows.Add(New Object() {importer, dbfield})
    End Sub

    Private Sub assignmentGridView_DoubleClick(sender As Object, e As System.EventArgs) Handles assignmentGridView.DoubleClick

        ' Does the same as unassigning, but does not re-enable the assign controls.
        Dim sls() As Integer = assignmentGridView.GetSelectedRows()
        If sls Is Nothing OrElse sls.Length = 0 Then Exit Sub
        Dim s As Integer = sls(0)
        ListImport.Items.Add(data.Rows(s).Item(0))
        ListDatabase.Items.Add(data.Rows(s).Item(1))
        data.Rows.RemoveAt(s)
    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        ' Setting the text raises edImportFile_EditValueChanged, which loads and checks the file.
        Me.edImportFile.Text = ChooseFile()
    End Sub

    Private Function ChooseFile() As String
        Dim openFileDialog1 As New OpenFileDialog()
        Dim Filename As String = ""
        With openFileDialog1
            .DefaultExt = "csv"
            .InitialDirectory = Global.calrodex.CApplicationManager.UserDataDirectory

            .Filter = "Textdateien (*.txt;*.csv)|*.txt;*.csv"

            .FilterIndex = 1
            .RestoreDirectory = True
            .FileName = ""

            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Filename = .FileName
                ' Existing pairs are cleared only when a new file is actually picked, so Analyse
                ' will match again. Cancelling returns "".
                data.Rows.Clear()
            End If
        End With
        Return Filename
    End Function

    Private Sub ArticleImportWizardControl_SelectedPageChanging(sender As System.Object, e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles ArticleImportWizardControl.SelectedPageChanging
        ' kann erst weiter gehen nachdem eine Datei gewählt ist, diese gültig ist und sich offnen läßt.

        If e.Page Is WizardPage0 Then

        ElseIf e.Page Is WizardPage1 Then
            ' Without a chosen file Next is disabled on entering this page;
            ' edImportFile_EditValueChanged enables it once it accepts a file.
            If edImportFile.Text = "" Then WizardPage1.AllowNext = False
        ElseIf e.Page Is Me.WizardPage2 Then

            ' Entering page 2 again throws away all assignments and rebuilds both lists, then
            ' matches automatically again.
            data.Rows.Clear()
            If dbColumnNames IsNot Nothing Then dbColumnNames.Clear()

            dbColumnNames = Global.calrodex.CArticle.Create().GetTableColumns()
            FillDatabaseList()
            FillImportList()

            Analyse()
        ElseIf e.Page Is WizardPage3 Then

            Dim s As String = ""
            ' The identifying field is worked out again each time page 3 is entered.
            identField = ""

            ' Each import column gets a mapping entry, and unassigned columns get "".
            importer.RedimMapping(csvl.Count)
            For i As Integer = 0 To csvl.Count - 1
                s = GetDbFieldOfCsvColumn(i)
                importer.SetMapping(i, s)

                ' If only one of interne_artikel_nr and bnc_nummer is mapped, it becomes
                ' identField. If both are, the second one found clears identField and shows
                ' IdentArticle so the user can choose. For example, column 0 to interne_artikel_nr
                ' sets it, then column 3 to bnc_nummer clears it.
                If s = "interne_artikel_nr" Then
                    If identField = "" Then
                        identField = s
                    Else
                        identField = ""
                        IdentArticle.Visible = True
                    End If
                ElseIf s = "bnc_nummer" Then
                    If identField = "" Then
                        identField = s
                    Else
                        identField = ""
                        IdentArticle.Visible = True
                    End If
                End If
            Next

            importer.PreviewImport(Me.headerflag, Me.separator, Me.ArticlePreview)
        End If
    End Sub

    ''' <summary>
    ''' An empty value means the choice is left to IdentFieldRadio at Finish.
    ''' </summary>
    Dim identField As String

    Private Sub ArticleImportWizardControl_FinishClick(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles ArticleImportWizardControl.FinishClick
        ' Index 1 of the radio group selects bnc_nummer; any other index selects
        ' interne_artikel_nr.
        If identField = "" Then
            If IdentFieldRadio.SelectedIndex = 1 Then
                identField = "bnc_nummer"
            Else
                identField = "interne_artikel_nr"
            End If
        End If

        Dim anz As Integer
        anz = importer.Import(Me.headerflag, Me.separator, Me.PreserveArticleGroups, Me.identField,
            Me.radioToDo.EditValue)

        Dim msg As String = ""

        ' The message follows the same radioToDo value passed to Import. Mode 0 only reports how
        ' many new and changed articles the file holds. Modes 1 to 3 report changed, new, or both.
        Select Case Me.radioToDo.EditValue
            Case 0
                msg = String.Format("Es befinden sich {0} neue und {1} geänderte Artikel in der Import-Datei.", importer.NewArticles, importer.ChangedArticles)
            Case 1
                msg = String.Format("Es wurden {0} Artikel geändert.", importer.ChangedArticles)
            Case 2
                msg = String.Format("Es wurden {0} Artikel neu angelegt.", importer.NewArticles)
            Case 3
                msg = String.Format("Es wurden {0} neue Artikel angelegt und {1} geändert.", importer.NewArticles, importer.ChangedArticles)
        End Select

        MsgBox(msg, MsgBoxStyle.OkOnly, "Information")

    End Sub

    Private Sub edImportFile_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles edImportFile.EditValueChanged
        Me.ArticleImportWizardControl.UseWaitCursor = True
        If edImportFile.Text = "" Then
            WizardPage1.AllowNext = False
            ImportFileView.Items.Clear()
        Else
            importer.importfile = edImportFile.Text
            ' A non-empty result from ImportArticles keeps Next disabled and clears the preview.
            If importer.ImportArticles().Count > 0 Then
                WizardPage1.AllowNext = False
                ImportFileView.Items.Clear()
            Else
                If (AnalyseFile()) Then
                    ImportFileView.Items.Clear()

                    Dim anz As Integer = 0
                    For Each importzeile As String In importer.importFileList
                        ImportFileView.Items.Add(importzeile)
                        anz += 1
                        ' The preview shows at most the first 10 lines.
                        If anz = 10 Then Exit For
                    Next

                    WizardPage1.AllowNext = True

                Else
                    ' The wait cursor is reset before the message box so the prompt does not show
                    ' a busy cursor. The last line resets it on every other path.
                    Me.ArticleImportWizardControl.UseWaitCursor = False
                    MsgBox("Die Datei entspricht nicht dem erforderlichen Format.", MsgBoxStyle.OkOnly, "Hinweis")
                    WizardPage1.AllowNext = False
                    ImportFileView.Items.Clear()
                End If
            End If
        End If
        Me.ArticleImportWizardControl.UseWaitCursor = False
    End Sub

    ' vermutet Importdatei-settings zunächst

    Private Sub AnalyseSeparator(s As String)
        ' tabulator?
        If s.Contains(tab) Then
            SeparatorMode.EditValue = 1
            Exit Sub
        End If

        ' zeichen
        SeparatorMode.EditValue = 0

        Dim carriage As String = ";"
        If s.Contains(carriage) Then
            ColumnSeparator.Text = carriage
            Exit Sub
        End If

        carriage = "|"
        If s.Contains(carriage) Then
            ColumnSeparator.Text = carriage
        End If
    End Sub

    ''' <summary>
    ''' The first line sets the separator and its separator count c1. Fewer than two separators,
    ''' meaning fewer than three columns, fails. Later non-empty lines fail if they have fewer
    ''' separators than c1, since strict is True; more separators are accepted. For example, header
    ''' "a;b;c" gives c1=2, so a line "1;2" with c2=1 fails. The check stops at the first failure.
    ''' </summary>
    Private Function AnalyseFile() As Boolean

        Dim strict As Boolean = True
        Dim ok As Boolean = True
        Dim c1 As Integer = 0
        Dim c2 As Integer = 0
        Dim heading As Boolean = True
        If importer.importFileList IsNot Nothing Then
            For Each s As String In importer.importFileList
                If heading Then
                    AnalyseSeparator(s)
                    For i As Integer = 0 To s.Length - 1
                        If s.Chars(i) = separator Then
                            c1 += 1
                        End If
                    Next
                    heading = False
                    If c1 < 2 Then
                        ok = False
                    End If
                Else
                    If s.Length > 0 Then
                        c2 = 0
                        For i As Integer = 0 To s.Length - 1
                            If s.Chars(i) = separator Then
                                c2 += 1
                            End If
                        Next
                        If c2 < c1 Then
                            ok = ok And Not strict
                        End If
                    End If
                End If
                If Not ok Then Exit For
            Next
        Else
            MsgBox("Die Datei ist noch geöffnet oder existiert nicht", MsgBoxStyle.OkOnly, "Hinweis")
            ok = False
        End If

        Return ok
    End Function

    Private Sub SeparatorMode_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles SeparatorMode.SelectedIndexChanged
        ' The separator text box is shown only in character mode, which is the only mode where the
        ' separator property reads it.
        If SeparatorMode.EditValue = 0 Then
            ColumnSeparator.Visible = True
        Else
            ColumnSeparator.Visible = False
        End If
    End Sub
End Class
