' Translates the captions, texts, tooltips and list entries of DevExpress Windows Forms controls
' from numeric ids. The ids are stored in the controls' Tag properties or, for tooltips, in the
' tooltip text, and are looked up in one of several localization files. Initialize loads one
' CLocalizer per file into a shared list, and every translate method resolves ids through
' GetLocalizedString, which picks the CLocalizer by file name. translateComponents is the entry
' point for a container: it walks the container's Controls and hands vertical grids, ribbons and
' grids to their own translators. It classifies other controls with getMyType and recurses into
' any control that has children. Initialize has to run first, or every lookup returns an empty
' string.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraVerticalGrid
Imports DevExpress.XtraVerticalGrid.Rows
Imports DevExpress.XtraEditors.Repository

''' <summary>
''' Holds only shared members, so callers use it as a static helper with no instance of its own.
''' </summary>
Friend Class LocalizationManager

    ''' <summary>
    ''' Shared across the process and filled only by Initialize. Its order decides which CLocalizer
    ''' wins when two report the same file name.
    ''' </summary>
    Private Shared locList As New List(Of CLocalizer)

    ''' <summary>
    ''' Classifies a control for the Select Case in translateComponents. NotInterestedIn covers
    ''' every object that matches none of the tested types, and such objects get no type-specific
    ''' handling.
    ''' </summary>
    Protected Enum BaseTyp

        NotInterestedIn

        BaseButton

        BaseCheckedListBoxControl

        BaseControl

        DateEdit

        BaseEdit

        BaseImageListBoxControl

        BaseListBoxControl

        BaseSpinEdit

        BaseStyleControl

        ComboBoxEdit
        CheckedComboBoxEdit

        LookupEdit

        SplitContainerControl

        CheckEdit

        RadioGroup

        ImageComboBoxEdit

        LabelControl

        PictureEdit


    End Enum

    ''' <summary>
    ''' Each call appends ten more CLocalizer objects, and nothing clears the list. Calling it twice
    ''' leaves duplicates, which is harmless because lookups stop at the first match.
    ''' </summary>
    Public Shared Sub Initialize()

        locList.Add(New CLocalizer("system.cfg"))
        locList.Add(New CLocalizer("customer.cfg"))
        locList.Add(New CLocalizer("article.cfg"))
        locList.Add(New CLocalizer("scheduler.txt"))
        locList.Add(New CLocalizer("employee.cfg"))
        locList.Add(New CLocalizer("service.cfg"))
        locList.Add(New CLocalizer("wordproc.cfg"))
        locList.Add(New CLocalizer("bonus.cfg"))
        locList.Add(New CLocalizer("epos.cfg"))
        locList.Add(New CLocalizer("user.cfg"))

    End Sub

    ''' <summary>
    ''' Searches the list linearly for the first CLocalizer whose GetLocFile equals locFile exactly,
    ''' then delegates the id lookup to it. For example, ("customer.cfg", 12) asks the second
    ''' CLocalizer that Initialize added for id 12.
    ''' </summary>
    Public Shared Function GetLocalizedString(ByVal locFile As String, ByVal id As Integer) As String

        For Each l As CLocalizer In locList
            If l.GetLocFile = locFile Then
                Return l.GetLocalizedString(id)
            End If
        Next

        ' Reached when no loaded file has this name, including when Initialize was never called.
        ' Callers that test for "" treat this case like a missing id.
        Return ""

    End Function

    Public Shared Sub translateGrid(ByVal c As GridControl, ByVal locFile As String)

        Dim count As Integer
        Dim helpvar As Object
        Dim ViewGrid As GridView

        ' Visits every view registered with the grid, not only the main view, so detail views are
        ' translated too.
        count = c.Views.Count

        For i As Integer = 0 To count - 1

            ' The direct cast means every view in the collection must be a GridView or derived
            ' from it. Any other view type makes CType throw.
            ViewGrid = CType(c.Views(i), GridView)
            For j As Integer = 0 To ViewGrid.Columns.Count - 1

                ' Only columns whose Tag is set are translated. CInt turns the Tag into the id, so
                ' a Tag of 7 or "7" both request entry 7.
                helpvar = ViewGrid.Columns(j).Tag

                If helpvar IsNot Nothing Then

                    ViewGrid.Columns(j).Caption = GetLocalizedString(locFile, CInt(helpvar))

                End If

            Next

        Next

    End Sub

    Public Shared Sub translateVGrid(ByVal c As VGridControl, ByVal locFile As String)

        ' row1 and row2 are reused for every iteration. Only the two levels handled below are
        ' visited.
        Dim row1, row2 As BaseRow
        Dim crow As CategoryRow

        row1 = Nothing
        row2 = Nothing

        For i As Integer = 0 To c.Rows.Count - 1

            row1 = c.Rows.Item(i)
            ' Only top-level rows with XtraRowTypeID 0 are handled and cast to CategoryRow. Other
            ' top-level rows keep their captions, and rows nested deeper than the category's
            ' direct children are not reached.
            If row1.XtraRowTypeID = 0 Then

                crow = CType(row1, CategoryRow)
                Dim rows As VGridRows = crow.ChildRows

                If row1.Tag IsNot Nothing Then
                    ' The category's own caption is translated before its child rows, each row
                    ' using its own Tag as the id.
                    row1.Properties.Caption = GetLocalizedString(locFile, CInt(row1.Tag))
                End If

                For j As Integer = 0 To rows.Count - 1

                    row2 = rows.Item(j)
                    If row2.Tag IsNot Nothing Then
                        row2.Properties.Caption = GetLocalizedString(locFile, CInt(row2.Tag))
                    End If

                Next

                rows = Nothing

            End If

        Next

    End Sub

    Public Shared Sub translateRibbon(ByVal c As DevExpress.XtraBars.Ribbon.RibbonControl, ByVal locFile As String)

        Dim bar As DevExpress.XtraBars.BarItem

        ' Walks the ribbon's flat Items collection, so every bar item is covered once, whichever
        ' page or group shows it.
        For i As Integer = 0 To c.Items.Count - 1

            bar = c.Items.Item(i)

            If bar.Tag IsNot Nothing Then

                bar.Caption = GetLocalizedString(locFile, CInt(bar.Tag))

            End If

            ' The SuperTip is translated independently of the caption, so an item without a Tag
            ' can still have its tooltip localized.
            If bar.SuperTip IsNot Nothing AndAlso bar.SuperTip.Items.Count > 0 Then

                translateSuperTip(bar, locFile)

            End If

        Next

        ' Pages and their groups are translated separately from the items, each from its own Tag.
        For Each p As DevExpress.XtraBars.Ribbon.RibbonPage In c.Pages

            If p.Tag IsNot Nothing Then
                p.Text = GetLocalizedString(locFile, CInt(p.Tag))
            End If

            For Each gr As DevExpress.XtraBars.Ribbon.RibbonPageGroup In p.Groups

                If gr.Tag IsNot Nothing Then
                    gr.Text = GetLocalizedString(locFile, CInt(gr.Tag))
                End If
            Next

        Next

    End Sub

    ''' <summary>
    ''' c is typed Object and SuperTip is reached by late binding. Any object with a SuperTip
    ''' property can be passed, including controls, bar items and the editor buttons below.
    ''' </summary>
    Public Shared Sub translateSuperTip(ByVal c As Object, ByVal locFile As String)

        Dim helpString As String
        Dim i As Integer = 0
        Dim tmp As DevExpress.Utils.BaseToolTipItem

        ' Callers check this as well, but the check here lets the method be called on objects
        ' without a tooltip.
        If c.SuperTip IsNot Nothing Then
            For idx As Integer = 0 To CInt(c.SuperTip.Items.Count - 1)

                tmp = CType(c.SuperTip.Items.Item(idx), DevExpress.Utils.BaseToolTipItem)

                ' Items are matched by exact runtime type name, so types derived from ToolTipItem
                ' or ToolTipTitleItem are skipped, as are separators. Val reads the leading number
                ' of the text: a body text of "142" becomes id 142, while "Save file" gives 0 and
                ' is left unchanged.
                If tmp.GetType.Name = "ToolTipItem" Then
                    'translate body
                    i = CInt(Val(CType(tmp, DevExpress.Utils.ToolTipItem).Text))
                    ' Only positive ids are replaced. Once replaced, the text no longer parses as
                    ' a number, so a second pass leaves it as it is.
                    If i > 0 Then
                        helpString = GetLocalizedString(locFile, i)
                        CType(tmp, DevExpress.Utils.ToolTipItem).Text = helpString
                    End If
                ElseIf tmp.GetType.Name = "ToolTipTitleItem" Then
                    'translate title
                    i = CInt(Val(CType(tmp, DevExpress.Utils.ToolTipTitleItem).Text))
                    If i > 0 Then
                        helpString = GetLocalizedString(locFile, i)
                        CType(tmp, DevExpress.Utils.ToolTipTitleItem).Text = helpString
                    End If

                End If

            Next
        End If

    End Sub

    ''' <summary>
    ''' The first matching TypeOf test wins, and each test also accepts derived types. A type that
    ''' derives from another listed type therefore has to be tested before that type.
    ''' ImageComboBoxEdit, for instance, derives from ComboBoxEdit, so testing ComboBoxEdit first
    ''' would classify image combo boxes as plain combo boxes.
    ''' </summary>
    Protected Shared Function getMyType(ByVal c As Object) As BaseTyp

        If TypeOf (c) Is DateEdit Then
            Return BaseTyp.DateEdit
        ElseIf TypeOf (c) Is LookUpEdit Then
            Return BaseTyp.LookupEdit
        ElseIf TypeOf (c) Is CheckedComboBoxEdit Then
            Return BaseTyp.CheckedComboBoxEdit
        ElseIf TypeOf (c) Is ImageComboBoxEdit Then
            Return BaseTyp.ImageComboBoxEdit
        ElseIf TypeOf (c) Is ComboBoxEdit Then
            Return BaseTyp.ComboBoxEdit
        ElseIf TypeOf (c) Is BaseButton Then
            Return BaseTyp.BaseButton
        ElseIf TypeOf (c) Is BaseCheckedListBoxControl Then
            Return BaseTyp.BaseCheckedListBoxControl
        ElseIf TypeOf (c) Is CheckEdit Then
            Return BaseTyp.CheckEdit
        ElseIf TypeOf (c) Is RadioGroup Then
            Return BaseTyp.RadioGroup
        ElseIf TypeOf (c) Is BaseControl Then
            Return BaseTyp.BaseControl   'DevExpress.XtraEditors.BaseControl
        ElseIf TypeOf (c) Is BaseEdit Then
            Return BaseTyp.BaseEdit
        ElseIf TypeOf (c) Is BaseImageListBoxControl Then
            Return BaseTyp.BaseImageListBoxControl
        ElseIf TypeOf (c) Is BaseListBoxControl Then
            Return BaseTyp.BaseListBoxControl
        ElseIf TypeOf (c) Is BaseSpinEdit Then
            Return BaseTyp.BaseSpinEdit
        ElseIf TypeOf (c) Is BaseStyleControl Then
            Return BaseTyp.BaseStyleControl
        ElseIf TypeOf (c) Is SplitContainerControl Then
            Return BaseTyp.SplitContainerControl
        ElseIf TypeOf (c) Is LabelControl Then
            Return BaseTyp.LabelControl
        ElseIf TypeOf (c) Is PictureEdit Then
            Return BaseTyp.PictureEdit
        Else

            Return BaseTyp.NotInterestedIn

        End If

    End Function

    ''' <summary>
    ''' Compares the exact runtime type name, so subclasses with other names are not treated as
    ''' labels even if they derive from one of these types.
    ''' </summary>
    Protected Shared Function isLabel(ByVal c As Object) As Boolean

        Select Case c.GetType.Name

            Case "LabelControl", "Label", "GroupControl", "RibbonPageGroup"

                Return True

        End Select

        Return False

    End Function

    ''' <summary>
    ''' cont is late-bound so that any object with Tag, Text and Controls can be passed. The first
    ''' block translates the container's own text, and the loop then handles each direct child.
    ''' </summary>
    Public Shared Sub translateComponents(ByVal cont As Object, ByVal locFile As String)

        Dim helpString As String = ""
        Dim helpClassName As String = ""
        Dim helpobj As Object
        Dim helptyp As BaseTyp

        helpobj = cont.Tag
        If helpobj IsNot Nothing Then
            ' A non-string Tag is converted with CInt and looked up. An empty result keeps the
            ' current text, so an id missing from the file does not blank the control.
            If helpobj.GetType.Name <> "String" Then
                helpString = GetLocalizedString(locFile, CInt(cont.Tag))
                If helpString <> "" Then
                    cont.Text = helpString
                End If
            Else
                Try
                    ' A string Tag is parsed with Val, so "25" gives id 25 and "Main" gives 0,
                    ' which is skipped. The empty Catch discards any conversion failure from the
                    ' late-bound calls.
                    Dim value As Integer = CInt(Val(helpobj))
                    If value > 0 Then
                        helpString = GetLocalizedString(locFile, value)
                        If helpString <> "" Then
                            cont.Text = helpString
                        End If
                    End If
                Catch ex As Exception

                End Try
            End If
        End If

        helptyp = getMyType(cont)

        For Each c As Object In cont.Controls

            helpString = ""
            helpClassName = c.GetType.Name

            ' These three branches dispatch on substrings of the runtime type name, and the
            ' matched controls are not recursed into here; their translators handle their content.
            If helpClassName.Contains("VGrid") Then

                translateVGrid(CType(c, VGridControl), locFile)

            ElseIf helpClassName.Contains("RibbonControl") Then

                translateRibbon(CType(c, DevExpress.XtraBars.Ribbon.RibbonControl), locFile)

            ElseIf helpClassName.Contains("GridControl") AndAlso TypeOf c Is GridControl Then

                translateGrid(CType(c, GridControl), locFile)

            Else

                ' Every entry of a Controls collection is a Control, so this cast holds for all
                ' children reaching this branch.
                helpobj = CType(c, Control).Tag

                ' The empty Catch at the end swallows any failure for this child. Its
                ' type-specific handling and recursion then stop, but the loop continues with the
                ' next sibling.
                Try

                    If helpobj IsNot Nothing Then
                        ' Only label-like controls with a non-string Tag get their Text set here,
                        ' and the result is applied even when it is empty. Other controls, or
                        ' labels with string Tags, are handled by the type-specific cases or by
                        ' the recursion.
                        If isLabel(c) AndAlso helpobj.GetType.Name <> "String" Then
                            Try
                                CType(c, Control).Text = GetLocalizedString(locFile, CInt(helpobj))
                            Catch ex As Exception
                                helpobj = ""
                            End Try
                        End If
                    End If

                    helptyp = getMyType(c)

                    Select Case helptyp

                        ' DateEdit has no Tag-based text. Only the SuperTips of its editor buttons
                        ' are translated.
                        Case BaseTyp.DateEdit

                            Dim h As DateEdit = TryCast(c, DateEdit)
                            If h IsNot Nothing Then
                                ' Properties is cast to RepositoryItemButtonEdit to reach the
                                ' Buttons collection. Each button is passed to translateSuperTip
                                ' because every button carries its own tooltip.
                                If CType(h.Properties, RepositoryItemButtonEdit).Buttons.Count > 0 Then
                                    For idx As Integer = 0 To CType(h.Properties, RepositoryItemButtonEdit).Buttons.Count - 1
                                        translateSuperTip(CType(h.Properties, RepositoryItemButtonEdit).Buttons(idx), locFile)
                                    Next
                                End If
                            End If

                        Case BaseTyp.CheckedComboBoxEdit

                            Dim h As CheckedComboBoxEdit = TryCast(c, CheckedComboBoxEdit)
                            If h IsNot Nothing Then
                                If h.SuperTip IsNot Nothing AndAlso h.SuperTip.Items.Count > 0 Then
                                    translateSuperTip(h, locFile)
                                End If
                                If CType(h.Properties, RepositoryItemButtonEdit).Buttons.Count > 0 Then
                                    For idx As Integer = 0 To CType(h.Properties, RepositoryItemButtonEdit).Buttons.Count - 1
                                        translateSuperTip(CType(h.Properties, RepositoryItemButtonEdit).Buttons(idx), locFile)
                                    Next
                                End If
                            End If

                        Case BaseTyp.ComboBoxEdit

                            Dim h As ComboBoxEdit = TryCast(c, ComboBoxEdit)
                            Dim parts As String()

                            If h IsNot Nothing Then
                                If h.SuperTip IsNot Nothing AndAlso h.SuperTip.Items.Count > 0 Then
                                    translateSuperTip(h, locFile)
                                End If
                                If CType(h.Properties, RepositoryItemButtonEdit).Buttons.Count > 0 Then
                                    For idx As Integer = 0 To CType(h.Properties, RepositoryItemButtonEdit).Buttons.Count - 1
                                        translateSuperTip(CType(h.Properties, RepositoryItemButtonEdit).Buttons(idx), locFile)
                                    Next
                                End If
                                ' The Tag holds one id whose localized text lists the entries
                                ' separated by "|". For example, "Mr|Mrs|Ms" replaces the current
                                ' items with three entries in that order.
                                If Val(h.Tag) > 0 AndAlso h.Tag IsNot Nothing Then
                                    parts = Split(GetLocalizedString(locFile, CInt(h.Tag)), "|")
                                    If parts.Length > 0 Then
                                        h.Properties.Items.Clear()
                                        For idx As Integer = 0 To parts.Length - 1
                                            h.Properties.Items.Add(parts(idx))
                                        Next
                                    End If
                                End If
                            End If

                        Case BaseTyp.ImageComboBoxEdit

                            Dim h As ImageComboBoxEdit = TryCast(c, ImageComboBoxEdit)
                            Dim parts As String()
                            If h IsNot Nothing Then
                                If h.SuperTip IsNot Nothing AndAlso h.SuperTip.Items.Count > 0 Then
                                    translateSuperTip(h, locFile)
                                End If
                                If CType(h.Properties, RepositoryItemButtonEdit).Buttons.Count > 0 Then
                                    For idx As Integer = 0 To CType(h.Properties, RepositoryItemButtonEdit).Buttons.Count - 1
                                        translateSuperTip(CType(h.Properties, RepositoryItemButtonEdit).Buttons(idx), locFile)
                                    Next
                                End If
                                ' The localized "|" list is applied by position to the existing
                                ' items: part 0 becomes the description of item 0, and so on. The
                                ' items, with their values and images, stay in place.
                                If h.Tag IsNot Nothing Then
                                    parts = Split(GetLocalizedString(locFile, CInt(h.Tag)), "|")
                                    If parts.Length > 0 Then
                                        For idx As Integer = 0 To parts.Length - 1
                                            h.Properties.Items.Item(idx).Description = parts(idx)
                                        Next
                                    End If
                                End If
                            End If

                        Case BaseTyp.LookupEdit

                            Dim h As LookUpEdit = TryCast(c, LookUpEdit)
                            If h IsNot Nothing Then

                                If h.SuperTip IsNot Nothing AndAlso h.SuperTip.Items.Count > 0 Then
                                    translateSuperTip(h, locFile)
                                End If
                                If CType(h.Properties, RepositoryItemButtonEdit).Buttons.Count > 0 Then
                                    For idx As Integer = 0 To CType(h.Properties, RepositoryItemButtonEdit).Buttons.Count - 1
                                        translateSuperTip(CType(h.Properties, RepositoryItemButtonEdit).Buttons(idx), locFile)
                                    Next

                                End If

                            End If

                        Case BaseTyp.BaseButton

                            'DevExpress.XtraEditors.BaseButton
                            Dim h As BaseButton = TryCast(c, BaseButton)
                            ' CStr of the Tag must not be empty, and CInt then needs it to be
                            ' numeric. A non-numeric Tag throws into the outer Catch, which skips
                            ' this button's tooltip and recursion.
                            If h.Tag IsNot Nothing AndAlso CStr(h.Tag) <> "" Then
                                helpString = GetLocalizedString(locFile, CInt(h.Tag))
                                If helpString <> "" Then
                                    h.Text = helpString
                                End If
                            End If
                            ' h is never Nothing here, because getMyType already confirmed the
                            ' BaseButton type.
                            If h IsNot Nothing Then
                                If h.SuperTip IsNot Nothing AndAlso h.SuperTip.Items.Count > 0 Then
                                    translateSuperTip(h, locFile)
                                End If
                            End If

                        Case BaseTyp.CheckEdit

                            Dim h As CheckEdit = TryCast(c, CheckEdit)
                            If h IsNot Nothing Then
                                ' Only a Tag with a positive leading number is used. Both the text
                                ' and the tooltip are translated only in that case, so a CheckEdit
                                ' without such a Tag also keeps its tooltip untranslated.
                                If Val(h.Tag) > 0 Then
                                    h.Text = GetLocalizedString(locFile, CInt(h.Tag))
                                    If h.SuperTip IsNot Nothing AndAlso h.SuperTip.Items.Count > 0 Then
                                        translateSuperTip(h, locFile)
                                    End If
                                End If
                            End If

                        ' These categories have no type-specific handling. They still reach the
                        ' recursion below.
                        Case BaseTyp.BaseCheckedListBoxControl


                        ' For this category only the control's own SuperTip is translated. Its
                        ' text is handled elsewhere, for example by the label branch above or at
                        ' the top of a recursive call.
                        Case BaseTyp.BaseControl

                            Dim h As DevExpress.XtraEditors.BaseControl = TryCast(c, BaseControl)
                            If h IsNot Nothing Then
                                If h.SuperTip IsNot Nothing AndAlso h.SuperTip.Items.Count > 0 Then
                                    translateSuperTip(h, locFile)
                                End If
                            End If

                        Case BaseTyp.LabelControl

                            Dim h As DevExpress.XtraEditors.LabelControl = TryCast(c, LabelControl)
                            If h IsNot Nothing Then
                                If h.SuperTip IsNot Nothing AndAlso h.SuperTip.Items.Count > 0 Then
                                    translateSuperTip(h, locFile)
                                End If
                            End If

                        Case BaseTyp.PictureEdit

                            Dim h As DevExpress.XtraEditors.PictureEdit = TryCast(c, PictureEdit)
                            If h IsNot Nothing Then
                                If h.SuperTip IsNot Nothing AndAlso h.SuperTip.Items.Count > 0 Then
                                    translateSuperTip(h, locFile)
                                End If
                            End If

                        Case BaseTyp.BaseEdit


                        Case BaseTyp.BaseImageListBoxControl


                        Case BaseTyp.BaseListBoxControl


                        Case BaseTyp.BaseSpinEdit


                        Case BaseTyp.BaseStyleControl


                        Case BaseTyp.SplitContainerControl

                            Try
                                Dim h As SplitContainerControl = TryCast(c, SplitContainerControl)
                                ' The Tag holds two ids separated by "|", such as "10|11": 10
                                ' titles Panel1 and 11 titles Panel2. The panels are cast to
                                ' GroupControl to set their text.
                                If h.Tag IsNot Nothing Then
                                    Dim helpVar() As String = Split(CStr(h.Tag), "|")
                                    If helpVar.Length > 0 Then
                                        CType(h.Panel1, GroupControl).Text = GetLocalizedString(locFile, CInt(helpVar(0)))
                                        CType(h.Panel2, GroupControl).Text = GetLocalizedString(locFile, CInt(helpVar(1)))
                                    End If
                                End If
                            Catch
                            End Try

                        Case BaseTyp.RadioGroup

                            Dim h As RadioGroup = TryCast(c, RadioGroup)
                            If h IsNot Nothing AndAlso h.Tag IsNot Nothing Then
                                ' Works like the image combo box, but the index test means extra
                                ' parts are ignored and items beyond the list keep their
                                ' descriptions. For example, two parts on three items update only
                                ' the first two.
                                Dim parts As String() = Split(GetLocalizedString(locFile, CInt(h.Tag)), "|")
                                If parts.Length > 0 Then
                                    Dim idx As Integer = 0
                                    For Each item As DevExpress.XtraEditors.Controls.RadioGroupItem In h.Properties.Items
                                        If parts.Length > idx Then
                                            item.Description = parts(idx)
                                        End If
                                        idx += 1
                                    Next
                                End If
                            End If

                    End Select

                    ' Recursing re-enters translateComponents with this child as the container.
                    ' Its Tag is therefore read again by the first block, which can reapply a
                    ' label's text from the same id.
                    If CType(c, Control).Controls.Count > 0 Then
                        translateComponents(c, locFile)
                    End If

                Catch ex As Exception

                End Try

            End If

        Next

    End Sub

    ''' <summary>
    ''' Unlike translateComponents, this version has no exception handling, so any failure leaves
    ''' the method. It has no GridControl branch and sends ribbon controls to
    ''' translateRibbon. Its recursion goes into translateComponents, so only the first level
    ''' follows these rules.
    ''' </summary>
    Public Shared Sub translateComponentsOLD(ByVal cont As Control, ByVal locFile As String)

        Dim helpString As String = ""
        Dim helpClassName As String = ""

        ' Only a non-string Tag on the container is used here. A string Tag leaves the container's
        ' text unchanged.
        Dim helpobj As Object = cont.Tag

        If helpobj IsNot Nothing Then
            If helpobj.GetType.Name <> "String" Then
                helpString = GetLocalizedString(locFile, CInt(cont.Tag))
                If helpString <> "" Then
                    cont.Text = helpString
                End If
            End If
        End If


        For Each c As Object In cont.Controls

            helpClassName = c.GetType.Name

            If helpClassName.Contains("VGrid") Then

                translateVGrid(CType(c, VGridControl), locFile)

            ElseIf helpClassName.Contains("Ribbon") AndAlso TypeOf c Is DevExpress.XtraBars.Ribbon.RibbonControl Then

                translateRibbon(CType(c, DevExpress.XtraBars.Ribbon.RibbonControl), locFile)

            Else

                helpobj = CType(c, Control).Tag

                ' A child with a non-string Tag has its Text set even when the lookup returns an
                ' empty string. Its tooltips and buttons are then skipped, since they are handled
                ' only in the Else branch.
                If helpobj IsNot Nothing AndAlso helpobj.GetType.Name <> "String" Then

                    CType(c, Control).Text = GetLocalizedString(locFile, CInt(helpobj))

                Else

                    ' Every DevExpress BaseControl without a non-string Tag gets its own SuperTip
                    ' translated, whatever its specific type.
                    Dim h As BaseControl = TryCast(c, DevExpress.XtraEditors.BaseControl)

                    If h IsNot Nothing Then
                        If h.SuperTip IsNot Nothing AndAlso h.SuperTip.Items.Count > 0 Then
                            translateSuperTip(h, locFile)
                        End If
                    End If

                    ' The TryCasts are tried in order and only the first success is used. Because
                    ' ImageComboBoxEdit derives from ComboBoxEdit, image combo boxes take the
                    ' first path.
                    Dim g As ComboBoxEdit = TryCast(c, DevExpress.XtraEditors.ComboBoxEdit)
                    If g IsNot Nothing Then
                        If CType(g.Properties, RepositoryItemButtonEdit).Buttons.Count > 0 Then
                            For idx As Integer = 0 To CType(g.Properties, RepositoryItemButtonEdit).Buttons.Count - 1
                                translateSuperTip(CType(g.Properties, RepositoryItemButtonEdit).Buttons(idx), locFile)
                            Next
                        End If
                    Else
                        Dim ccbe As CheckedComboBoxEdit = TryCast(c, CheckedComboBoxEdit)
                        If ccbe IsNot Nothing Then
                            If CType(ccbe.Properties, RepositoryItemButtonEdit).Buttons.Count > 0 Then
                                For idx As Integer = 0 To CType(ccbe.Properties, RepositoryItemButtonEdit).Buttons.Count - 1
                                    translateSuperTip(CType(ccbe.Properties, RepositoryItemButtonEdit).Buttons(idx), locFile)
                                Next
                            End If
                        Else
                            Dim de As DateEdit = TryCast(c, DateEdit)
                            If de IsNot Nothing Then
                                If CType(de.Properties, RepositoryItemButtonEdit).Buttons.Count > 0 Then
                                    For idx As Integer = 0 To CType(de.Properties, RepositoryItemButtonEdit).Buttons.Count - 1
                                        translateSuperTip(CType(de.Properties, RepositoryItemButtonEdit).Buttons(idx), locFile)
                                    Next
                                End If
                            End If
                        End If
                    End If

                End If

                ' Children are handed to translateComponents rather than to this method.
                If CType(c, Control).Controls.Count > 0 Then

                    translateComponents(c, locFile)
                End If

            End If

        Next

    End Sub

End Class
