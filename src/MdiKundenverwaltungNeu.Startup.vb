' Customer management runs as a ribbon MDI child module. The shared Open factory checks module
' access and creates a maximized child of the given frame. The constructor sets up the contact
' grid, and Load fills the lookup tables, filters and customer list inside a retry loop. Both the
' host's ValidateAndClose call and the user closing the window go through SaveWithQuestion, so
' cancelling that prompt keeps the form open. The changedCustomer and listVisibility properties
' tie their state to controls, changeDS and SplitCustomer.
Imports System.Drawing.Printing
Imports calrodex.GlobalCache

Imports DevExpress.Utils.Taskbar
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraExport

Partial Public Class MdiKundenverwaltungNeu
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

    Public Sub ActivateRibbon() Implements INormModule.ActivateRibbon
    End Sub


    ''' <summary>
    ''' Only a Cancel answer to the save prompt blocks closing; every other answer returns True.
    ''' </summary>
    Public Function ValidateAndClose() As Boolean Implements INormModule.ValidateAndClose

        If SaveWithQuestion() = DialogResult.Cancel Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Routing the close through ValidateAndClose gives a window close the same save prompt the
    ''' host gets, and Cancel sets e.Cancel to keep the form open.
    ''' </summary>
    Private Sub MdiKundenverwaltung_FormClosing(ByVal sender As System.Object,
                                                ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If ValidateAndClose() Then
            e.Cancel = False
        Else
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Returns Nothing when access is denied, so callers must check the result before use. Access
    ''' counts as granted for any positive return code or exactly -111; for example 0 or -5 create
    ''' no form.
    ''' </summary>
    Public Shared Function Open(ByVal parent As ApplicationFrame) As INormModule
        Dim frm As MdiKundenverwaltungNeu = Nothing
        Dim accessRC As Integer
        '---------------------------------------------------------------------------------------------------

        accessRC = CUser.Create().CheckModulAccess("customer")
        If accessRC > 0 Or accessRC = -111 Then
            frm = New MdiKundenverwaltungNeu()
            frm.MdiParent = parent
            frm.WindowState = FormWindowState.Maximized
        End If

        Return frm
    End Function

    Private Sub InitLulist()
        Dim dbsession As New CDbSession("system")
        '------------------------------------------------------------------------------
        lulist = dbsession.GetLookupList("salutation_lu", "id", "bezeichnung", "")
    End Sub


    Private WithEvents MyCustomerListView As CCustomerList

    ''' <summary>
    ''' Set this property rather than the field, because the setter also shows or hides changeDS to
    ''' match the flag.
    ''' </summary>
    Private Property changedCustomer() As Boolean
        Get
            Return _changedCustomer
        End Get
        Set(ByVal value As Boolean)
            _changedCustomer = value
            changeDS.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' When the value equals True, both split panels show; any other value hides the customer list
    ''' and leaves only Panel2 visible.
    ''' </summary>
    Private Property listVisibility
        Get
            Return _listVisibility
        End Get
        Set(value)
            _listVisibility = value
            If value = True Then
                SplitCustomer.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.AllVisible
            Else
                SplitCustomer.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel2
            End If
        End Set

    End Property

    Dim MyCustomerList As New CCustomerDataListXS
    Dim MyCurrentCustomer As New CCustomerData
    Dim hasDetails As Boolean = False
    Dim filterTime As New List(Of CLookup)
    Dim filterSex As New List(Of CLookup)
    Dim filterStylist As New List(Of CLookup)
    Dim filterYesNo As New List(Of CLookup)
    Dim filterTyp As New List(Of CLookup)
    Dim filterAge As New List(Of CLookup)


    Public Sub New()

        'This call is required by the designer.
        InitializeComponent()

        ' The three lists are parallel: the entry at the same index in each gives one column's
        ' field name, header and format. Their lengths and order must stay aligned.
        Dim fieldList As New List(Of String)        ' Feldliste namentlich vom DS 
        fieldList.Add("id")
        fieldList.Add("beschreibung")
        fieldList.Add("artAsText")
        fieldList.Add("versanddatum")
        fieldList.Add("kommentar")
        fieldList.Add("inhalt")
        Dim visibleColumns As New List(Of String)   ' sichtbare Spaltennamen bzw. Überschrift
        visibleColumns.Add("ID")
        visibleColumns.Add("Beschreibung")
        visibleColumns.Add("Typ")
        visibleColumns.Add("Versanddatum")
        visibleColumns.Add("Bemerkung")
        visibleColumns.Add("Inhalt")
        Dim formatList As New List(Of String)       ' Spaltenformatierung
        formatList.Add("")
        formatList.Add("")
        formatList.Add("")
        ' Displays versanddatum as a short date.
        formatList.Add("{0:d}")
        formatList.Add("")
        formatList.Add("")


        '   Add any initialization after the InitializeComponent() call.
        contactGrid = New CMultiColumnDataGrid(contactListGrid, fieldList, visibleColumns, formatList, False, Nothing)
        ' The id field stays in the grid data but is hidden, and no column can be edited.
        contactGrid.VisibilityColumn("id", False)
        contactGrid.ReadOnlyAllColumns(True)
        contactGrid.WidthColumn("beschreibung", 220)
        contactGrid.WidthColumn("artAsText", 75)
        contactGrid.WidthColumn("versanddatum", 110)
        contactGrid.WidthColumn("kommentar", 200)

        currentDay = GlobalCache.Today

    End Sub

    Private Sub Kundenverwaltung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim errIgnore As Boolean = True

        ' A failure in any step restarts the whole sequence from the first Fill. The loop repeats
        ' only while the user answers Yes.
        While errIgnore

            errIgnore = False

            Try
                Me.Neukunden_fragebogenTableAdapter.Fill(Me.Sms_pro_customerDataSet.neukunden_fragebogen)
                Me.Farbtechnik_luTableAdapter.Fill(Me.Sms_pro_customerDataSet.farbtechnik_lu)
                Me.Bonus_system_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.bonus_system_lu)
                Me.Geschlecht_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.geschlecht_lu)

                Me.FilterTableAdapter.Fill(Me.Sms_pro_customerDataSet.filter)

                Me.Welle_typ_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.welle_typ_lu)
                Me.Farbtyp_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.farbtyp_lu)
                Me.Kontaktart_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.kontaktart_lu)
                Me.Haarlaenge_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.haarlaenge_lu)
                Me.Janeinleicht_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.janeinleicht_lu)
                Me.MitarbeiterTableAdapter.Fill(Me.sms_pro_employeeDataSet.mitarbeiter)
                ' A missing or empty profile entry falls back to True, so the customer list is
                ' shown by default.
                Dim listVisibilityProfile As Object = CConfiguration.SysGetProfile("CustomerListVisibility", "")
                listVisibility = IIf(String.IsNullOrEmpty(Convert.ToString(listVisibilityProfile)), True, listVisibilityProfile)

                ' The reply, edit and delete contact commands start disabled.
                cmdSendReplay.Enabled = False
                cmdEditContact.Enabled = False
                cmdDelContact.Enabled = False


                RibbonButtonVisibility()
                ' Filters are initialised before the list view is created. The list is filled
                ' before the detail view loads currentCustomerID.
                InitFilters()

                MyCustomerListView = New CCustomerList(customerListGrid, amountCustomers, DevExpress.Data.ColumnSortOrder.None)

                FillCustomerListWithAll()
                FillCustomerDetailWithData(currentCustomerID)

                ' Translation runs after the controls are populated, using the customer.cfg
                ' settings.
                LocalizationManager.translateComponents(Me, "customer.cfg")

                InitLulist()

            Catch ex As Exception
                Dim msg As String

                ' {0} takes the exception message and {1} a line break, giving the reason on its
                ' own line above the retry question.
                msg = String.Format("Die Kundenverwaltung konnte nicht initialisiert werden.{1}Grund: {0}{1}{1}Möchten Sie es erneut versuchen?", ex.Message, ControlChars.NewLine)

                If MsgBox(msg, MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then
                    errIgnore = True
                Else
                    ' Answering No or Cancel rethrows the error, which ends the Load handler.
                    Throw ex
                End If
            End Try
        End While



    End Sub

End Class
