''' <summary>
''' Customer search dialog: typing in the family name, first name, ZIP or city box re-runs a
''' wildcard customer query and refills the grid. Accepting by button, grid double-click or Enter
''' loads the chosen row's customer into selectedCustomer, and the caller reads it through the
''' read-only properties after DialogResult.OK. If the grid is empty and a name was typed, the
''' button path offers to create the customer through DlgNewCustomer. When no customer id results,
''' the typed names are still copied in for the caller. The constructor builds the grid before Load
''' runs the first search.
''' </summary>
Public Class DlgKundensuche
    Protected Dad As Form
    ''' <summary>
    ''' Result of the latest search, replaced on every filter change and handed to the grid.
    ''' </summary>
    Private list As List(Of CDbSessionObject)
    Private custGrid As CMultiColumnDataGrid

    ''' <summary>
    ''' Shared by all accept paths: each one clears or replaces it, and every customer* property
    ''' reads from it.
    ''' </summary>
    Private selectedCustomer As New CCustomerData


    Private Sub InitCustList()
        Dim columnList As New List(Of String)
        Dim titleList As New List(Of String)

        columnList.Add("id")
        columnList.Add("anrede")
        columnList.Add("nachname")
        columnList.Add("vorname")
        columnList.Add("plz")
        columnList.Add("ort")
        columnList.Add("strasse")

        titleList.Add("ID")
        titleList.Add("Anrede")
        titleList.Add("Nachname")
        titleList.Add("Vorname")
        titleList.Add("PLZ")
        titleList.Add("Ort")
        titleList.Add("Straße")

        ' Column keys and titles are paired by position, so both lists must keep the same order
        ' and length.
        custGrid = New CMultiColumnDataGrid(KundenListe, columnList, titleList, Nothing, False, Nothing)

        ' The id column is hidden but still read by the accept handlers to look up the customer.
        custGrid.VisibilityColumn("id", False)
        custGrid.ReadOnlyAllColumns(True)
        custGrid.WidthColumn("anrede", 100)
        custGrid.WidthColumn("plz", 40)
    End Sub

    Friend ReadOnly Property customerID() As Integer
        Get
            Return selectedCustomer.id
        End Get
    End Property

    Friend ReadOnly Property customerName() As String
        Get
            Return selectedCustomer.nachname
        End Get
    End Property

    Friend ReadOnly Property customerFirstname() As String
        Get
            Return selectedCustomer.vorname
        End Get
    End Property

    Friend ReadOnly Property customerStreet() As String
        Get
            Return selectedCustomer.strasse
        End Get
    End Property

    Friend ReadOnly Property customerZIP() As String
        Get
            Return selectedCustomer.plz
        End Get
    End Property

    Friend ReadOnly Property customerCity() As String
        Get
            Return selectedCustomer.ort
        End Get
    End Property

    Friend ReadOnly Property customerTitle() As String
        Get
            Return selectedCustomer.anrede
        End Get
    End Property

    Friend ReadOnly Property customerSex() As Integer
        Get
            Return selectedCustomer.geschlecht
        End Get
    End Property

    Friend ReadOnly Property customerStaff() As Integer
        Get
            Return selectedCustomer.mitarbeiter
        End Get
    End Property

    Friend ReadOnly Property customerBirthday() As Date
        Get
            Return selectedCustomer.geburtstag
        End Get
    End Property

    Friend ReadOnly Property customerData() As CCustomerData
        Get
            Return selectedCustomer
        End Get
    End Property

    ''' <summary>
    ''' Only presets the filter box; Load's search then starts from this value.
    ''' </summary>
    Friend WriteOnly Property familyName() As String
        Set(ByVal value As String)
            edFamilyName.Text = value
        End Set
    End Property

    Sub New(ByVal _dad As Form)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Dad = _dad

        ' Must run here because Load calls the search, which fills custGrid.
        InitCustList()
    End Sub

    Private Sub Kundensuche_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Initial search with the current field contents; empty fields become "%", so they do not
        ' restrict the result.
        Suchwort_TextChanged(Nothing, Nothing)

        'Focus setzen
        Me.edFamilyName.Focus()

    End Sub

#Region " Button: Annehmen/ Absehen"

    Private Sub Accept_Click(sender As Object, e As System.EventArgs) Handles accept.Click, KundenListe.DoubleClick
        ' Stays 0 if the selected row has no id, which later falls through to copying the typed
        ' names.
        Dim customerID As Integer

        ' Cleared first so a previous selection cannot survive a cancelled or empty acceptance.
        selectedCustomer.clear()

        If custGrid.RowCount > 0 Then
            Dim rowNumber As Integer = custGrid.GetSelectedRow()
            If Not IsNothing(custGrid.GetRowColumnValue(rowNumber, "id")) Then
                customerID = CType(custGrid.GetRowColumnValue(rowNumber, "id"), Integer)
            End If

            'Get customer account data
            selectedCustomer.id = customerID
            selectedCustomer.retrieve()

        Else
            ' Neuanlage des Kunden
            If edFamilyName.Text <> "" Or edFirstName.Text <> "" Then
                ' Offered only when the search found nothing and at least one name box is filled.
                If MsgBox(String.Format("Möchten Sie {0} {1} als Kunde anlegen?", edFirstName.Text, edFamilyName.Text), vbYesNo) = vbYes Then
                    Using dlg As New DlgNewCustomer("")
                        dlg.explanationText = "Geben Sie mindestend diese Daten ein, " & vbCrLf & "um den Kunden anzulegen."
                        dlg.dlgChristianName.Text = edFirstName.Text
                        dlg.dlgName.Text = edFamilyName.Text
                        If dlg.ShowDialog() = DialogResult.OK Then
                            ' The object is replaced by the new dialog's data; if the user
                            ' cancels, the cleared object remains.
                            selectedCustomer = dlg.getCustomerData
                            selectedCustomer.insert()
                        End If
                    End Using
                End If
            End If
        End If

        ' Id 0 means nothing was selected or created, so the typed names are passed back instead.
        If selectedCustomer.id = 0 Then ' Kein Kunde hat zugeschlagen, ggf. ist Nachname, Vorname so rübergeben
            selectedCustomer.nachname = edFamilyName.Text
            selectedCustomer.vorname = edFirstName.Text
        End If

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Click(sender As System.Object, e As System.EventArgs) Handles cancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "Suche"

    Private Sub Suchwort_TextChanged(sender As Object, e As System.EventArgs) Handles edFamilyName.EditValueChanged, edFirstName.EditValueChanged, edZIP.EditValueChanged, edCity.EditValueChanged
        Try
            ' Each field gets a trailing wildcard, e.g. "Mül*er" becomes "Mül%er%", so the query
            ' matches by prefix.
            list = CCustomerDataS.retrieveList(wildcard(edFamilyName.Text), wildcard(edFirstName.Text), wildcard(edZIP.Text), wildcard(edCity.Text))

            custGrid.FillData(list)

        Catch ex As Exception
            ' On failure the message is shown and the grid keeps its previous rows.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Down moves focus into the grid; Enter accepts like the button but without the new-customer
    ''' offer.
    ''' </summary>
    Private Sub CursorDown_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles edFamilyName.KeyDown, edFirstName.KeyDown, edZIP.KeyDown, edCity.KeyDown
        If e.KeyCode = Keys.Down Then
            KundenListe.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            selectedCustomer.clear()

            If custGrid.RowCount > 0 Then
                Dim rowNumber As Integer = custGrid.GetSelectedRow()
                ' Unlike the button path, a missing id is converted by CInt instead of being
                ' skipped.
                Dim customerID As Integer = CInt(custGrid.GetRowColumnValue(rowNumber, "id"))

                selectedCustomer.id = customerID
                selectedCustomer.retrieve()
            End If

            If selectedCustomer.id = 0 Then
                selectedCustomer.nachname = edFamilyName.Text
                selectedCustomer.vorname = edFirstName.Text
            End If

            Me.DialogResult = DialogResult.OK
            Me.Close()
            e.Handled = True
        End If
    End Sub

    
    ''' <summary>
    ''' Enter inside the grid accepts the selected row directly; there is no empty-grid check here.
    ''' </summary>
    Private Sub KundenListe_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim rowNumber As Integer = custGrid.GetSelectedRow()
            Dim customerID As Integer = CInt(custGrid.GetRowColumnValue(rowNumber, "id"))

            selectedCustomer.id = customerID
            selectedCustomer.retrieve()

            Me.DialogResult = DialogResult.OK
            Me.Close()
            e.Handled = True
        End If
    End Sub

#End Region

#Region "Helpers"

    ''' <summary>
    ''' Turns user "*" into SQL "%" and appends "%", e.g. "Mei*" gives "Mei%%" and "Schmidt" gives
    ''' "Schmidt%".
    ''' </summary>
    Private Function wildcard(ByVal s As String) As String

        Dim result As String = ""

        If s.Contains("*") Then
            result = s.Replace("*", "%")
        Else
            result = s
        End If
        Return result + "%"
    End Function

#End Region
End Class
