''' <summary>
''' An article search dialog that fills the article, manufacturer and product-group tables when it
''' loads, then re-queries the articles each time one of the four search fields changes. The caller
''' reads the chosen row through the read-only properties and the default indexer once the dialog
''' returns OK. These all look at the first selected grid row only. If hideOnly is set, OK hides the
''' form instead of closing it, so the instance can be shown again after init resets the fields.
''' </summary>
Public Class DlgFindArticle

    Protected Dad As Form
    Protected _hide As Boolean

    Private Sub Kundensuche_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Warengruppe_luTableAdapter.Fill(Me.Sms_pro_artikelDataSet.warengruppe_lu)
        Me.HerstellerTableAdapter.Fill(Me.Sms_pro_artikelDataSet.hersteller)
        Me.ArtikelTableAdapter.Fill(Me.Sms_pro_artikelDataSet.artikel)
        Call init()
    End Sub

    Friend WriteOnly Property hideOnly() As Boolean
        Set(ByVal value As Boolean)
            _hide = value
        End Set
    End Property

    ''' <summary>
    ''' Clears all four search fields and puts focus in the name field. It is Friend so a reused,
    ''' hidden dialog can be reset before it is shown again.
    ''' </summary>
    Friend Sub init()
        artBNC.Text = ""
        artName.Text = ""
        artNo.Text = ""
        artOrderNo.Text = ""
        artName.Focus()
    End Sub

    ''' <summary>
    ''' Only this button honours hideOnly.
    ''' </summary>
    Private Sub Accept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        If _hide = True Then
            Me.Hide()
        Else : Me.Close()
        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Friend ReadOnly Property articleID() As String
        Get
            Dim aID As String = ""
            ' With no selected row the property returns an empty string, not Nothing.
            If ArticleGridView.SelectedRowsCount > 0 Then
                Dim index As Integer = ArticleGridView.GetSelectedRows(0)
                aID = ArticleGridView.GetRowCellValue(index, "interne_artikel_nr")
            End If
            Return aID
        End Get
    End Property

    Friend ReadOnly Property barcode() As String
        Get
            Dim aBar As String = ""
            If ArticleGridView.SelectedRowsCount > 0 Then
                Dim index As Integer = ArticleGridView.GetSelectedRows(0)
                ' Convert.ToString turns a DBNull cell into an empty string instead of failing.
                aBar = Convert.ToString(ArticleGridView.GetRowCellValue(index, "bnc_nummer"))
            End If
            Return aBar
        End Get
    End Property

    Friend ReadOnly Property articleName() As String
        Get
            Dim aID As String = ""
            If ArticleGridView.SelectedRowsCount > 0 Then
                Dim index As Integer = ArticleGridView.GetSelectedRows(0)
                aID = ArticleGridView.GetRowCellValue(index, "bezeichnung")
            End If
            Return aID
        End Get
    End Property

    Friend ReadOnly Property articleOrderNo() As String
        Get
            Dim aID As String = ""
            If ArticleGridView.SelectedRowsCount > 0 Then
                Dim index As Integer = ArticleGridView.GetSelectedRows(0)
                aID = Convert.ToString(ArticleGridView.GetRowCellValue(index, "bestellnummer"))
            End If
            Return aID
        End Get
    End Property

    ' Read specified attribute
    Default Friend ReadOnly Property attributeValue(ByVal name As String) As Object
        Get
            Dim rel As Object = Nothing
            If ArticleGridView.SelectedRowsCount > 0 Then
                Dim index As Integer = ArticleGridView.GetSelectedRows(0)
                rel = ArticleGridView.GetRowCellValue(index, name)
            End If
            Return rel
        End Get
    End Property

    ''' <summary>
    ''' Turns user input into a SQL LIKE pattern. If a * is present, each * becomes %, so "ab*c"
    ''' gives "ab%c". Otherwise % is appended, making a prefix match, so "abc" gives "abc%".
    ''' </summary>
    Private Function wildcard(ByVal s As String) As String
        Dim n As String = ""
        If s.Contains("*") Then
            n = s.Replace("*", "%")
        Else : n = s & "%"
        End If
        Return n
    End Function

    Private Sub Suchwort_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles artName.EditValueChanged, artBNC.EditValueChanged, artNo.EditValueChanged, artOrderNo.EditValueChanged
        Try
            ArtikelTableAdapter.Fill(Sms_pro_artikelDataSet.artikel)
            ' Only the name pattern is wrapped in extra % signs, so it matches anywhere in the
            ' name: "abc" becomes "%abc%%". The other three fields stay prefix matches.
            ArtikelTableAdapter.FindArticleWithWildcards(Sms_pro_artikelDataSet.artikel, "%" & Me.wildcard(artName.Text) & "%", Me.wildcard(artNo.Text), Me.wildcard(artBNC.Text), Me.wildcard(artOrderNo.Text))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ArticleGridView_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArticleGridView.DoubleClick
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Down arrow moves focus from any search field into the grid. Enter accepts the current row,
    ''' except in the barcode field.
    ''' </summary>
    Private Sub CursorDown_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles artName.KeyDown, artBNC.KeyDown, artNo.KeyDown, artOrderNo.KeyDown
        If e.KeyCode = Keys.Down Then
            ArticleGridControl.Focus()
        ElseIf e.KeyCode = Keys.Enter And Not sender.Equals(artBNC) Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
            ' Marking the key as handled keeps Enter from reaching other handlers after the dialog
            ' closes.
            e.Handled = True
        End If
    End Sub

    Private Sub ArticleGridView_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ArticleGridView.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
            e.Handled = True
        End If
    End Sub
End Class
