' Builds and manages the grid of quick-access buttons on the cash form. QuickCreatePanelLayout
' turns each entry of the quickpanel into an 80×80 SimpleButton and links entry and control. A
' click books the entry's barcode. Context-menu items edit, add or delete entries through
' DlgFavourite. In change-order mode, mouse down, move and up drag a button to a new slot, and
' repaintLayout leaves a gap where it would land. The handlers share markedButton (set on mouse
' enter and used by later clicks and menu actions) and the drag, dragButton, draggedQuickAccess
' and oldX/oldY fields.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Controls

Imports DevExpress.XtraReports.UI

Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraScheduler
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu

Partial Public Class MdiKasse
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

    ''' <summary>
    ''' Layout, slot calculation and button creation all read this one size, so changing it moves
    ''' every button and changes how pointer positions map to slots.
    ''' </summary>
    Private Function getFavButtonSize() As Size
        Dim favsize As New Size(80, 80)

        Return favsize
    End Function

    ''' <summary>
    ''' The first call creates the panel. Later calls re-read it through readQuickPanel. Either way,
    ''' every button is then rebuilt from the panel's entries.
    ''' </summary>
    Private Sub InitQuickpanel()
        If (Me.quickpanel Is Nothing) Then
            Me.quickpanel = New CQuickButtonPanel(Me.QuickPanelControl)
        Else
            Me.quickpanel.readQuickPanel()
        End If

        QuickCreatePanelLayout()
    End Sub

    ''' <summary>
    ''' Resolves the name against the QuickIcons folder under ImageDirectory. It returns Nothing for
    ''' an empty name or a missing file. Image.FromFile keeps the file open until the image is
    ''' disposed, which is why the layout disposes old button images.
    ''' </summary>
    Private Function LoadImage(ByVal imageFileName As Object) As Image

        Dim result As Image = Nothing

        If Not String.IsNullOrEmpty(imageFileName) Then
            Dim filename As IO.FileInfo = New IO.FileInfo(String.Format("{0}\QuickIcons\{1}", CApplicationManager.ImageDirectory, imageFileName))
            If (filename.Exists) Then
                result = Image.FromFile(filename.FullName, True)
            End If
        End If

        Return result

    End Function
    ''' <summary>
    ''' Buttons run left to right from (5,5) in 85-pixel steps and wrap when the next one would pass
    ''' the panel width. With a width of 300, buttons sit at X = 5, 90 and 175, and the fourth wraps
    ''' to (5,90).
    ''' </summary>
    Private Sub QuickCreatePanelLayout()

        Dim favbutton As SimpleButton = Nothing
        Dim favourite As CQuickAccess = Nothing
        Dim favbuttonSize As Size = Me.getFavButtonSize()

        Dim margin As Integer = 5
        Dim padding As Integer = 5
        Dim position As New System.Drawing.Point(padding, padding)

        ' The controls are copied out before Clear so that disposing them does not change a
        ' collection that is being walked. Only SimpleButtons are disposed; any other child
        ' control is just removed.
        Dim oldControls(Me.QuickPanelControl.Controls.Count - 1) As Control
        Me.QuickPanelControl.Controls.CopyTo(oldControls, 0)
        Me.QuickPanelControl.Controls.Clear()
        For Each oldControl As Control In oldControls
            If TypeOf oldControl Is SimpleButton Then
                Dim oldButton As SimpleButton = DirectCast(oldControl, SimpleButton)
                If oldButton.Image IsNot Nothing Then
                    oldButton.Image.Dispose()
                End If
                oldButton.Dispose()
            End If
        Next

        For i As Integer = 0 To Me.quickpanel.Count - 1

            favourite = Me.quickpanel.getQuickAccess(i)


            favbutton = New SimpleButton()

            With favbutton
                .Size = favbuttonSize

                '  aktualisieren der position
                .Location = (position)

                .Image = LoadImage(favourite.image)
                .Text = favourite.caption
                ' The tag holds the entry's position. favButton_Click treats it as one-based by
                ' looking up Tag - 1.
                .Tag = favourite.position
                .ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
                .ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
                .Appearance.BackColor = favourite.color
                .Appearance.ForeColor = favourite.textColor
                AddHandler favbutton.MouseEnter, AddressOf markButton_on_MouseEnter
                AddHandler favbutton.MouseLeave, AddressOf doSomething_on_MouseLeave
                AddHandler favbutton.Click, AddressOf favButton_Click
                AddHandler favbutton.MouseDown, AddressOf favButton_MouseDown
                AddHandler favbutton.MouseUp, AddressOf favButton_MouseUp
                AddHandler favbutton.MouseMove, AddressOf favButton_MouseMove
            End With
            ' Linking the entry to its control lets repaintLayout move buttons and lets
            ' getQuickAccess find an entry from a button.
            favourite.button = favbutton
            Me.QuickPanelControl.Controls.Add(favbutton)

            position.X += favbuttonSize.Width + margin

            If position.X + favbuttonSize.Width + margin > Me.QuickPanelControl.Size.Width Then
                position.X = margin
                position.Y += favbuttonSize.Height + margin
            End If

        Next

    End Sub
    ''' <summary>
    ''' Only moves the existing buttons to fit the new width. No buttons are recreated.
    ''' </summary>
    Private Sub QuickPanelControl_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles QuickPanelControl.SizeChanged
        repaintLayout()
    End Sub

    ''' <summary>
    ''' Places buttons in quickAccessList order. When leaveOutPos &gt; 0 and a drag is active, the
    ''' one-based slot leaveOutPos is left empty. With leaveOutPos = 2 and width 300, the first
    ''' entry lands at X=5, slot 2 at X=90 stays empty, and the second entry lands at X=175. The
    ''' dragged entry is out of the list during a drag, so this never positions it. Any exception is
    ''' swallowed.
    ''' </summary>
    Private Sub repaintLayout(Optional ByVal leaveOutPos As Integer = -1)
        Try

            Dim count As Integer = 1
            If Not Me.quickpanel Is Nothing Then
                If Not Me.quickpanel.quickAccessList Is Nothing Then
                    Dim padding As Integer = 5
                    Dim position As New System.Drawing.Point(padding, padding)
                    Dim favbuttonSize As Size = Me.getFavButtonSize()

                    For Each favourite As CQuickAccess In Me.quickpanel.quickAccessList
                        If leaveOutPos > 0 And count = leaveOutPos And drag Then
                            '   aktualisieren der position
                            position.X += favbuttonSize.Width + padding

                            If position.X + favbuttonSize.Width + padding > Me.QuickPanelControl.Size.Width Then
                                position.X = padding
                                position.Y += favbuttonSize.Height + padding
                            End If
                            count += 1
                        End If

                        favourite.button.Location = (position)
                        count += 1
                        position.X += favbuttonSize.Width + padding

                        If position.X + favbuttonSize.Width + padding > Me.QuickPanelControl.Size.Width Then
                            position.X = padding
                            position.Y += favbuttonSize.Height + padding
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The hovered button becomes the target for click, edit, delete and drag start. During a drag
    ''' it is not replaced, so crossing other buttons keeps the dragged one marked.
    ''' </summary>
    Private Sub markButton_on_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        If Not Me.drag Then
            Me.markedButton = DirectCast(sender, SimpleButton)
        End If
    End Sub

    ''' <summary>
    ''' Nothing is cleared on leave, so markedButton stays as the last button hovered. Context-menu
    ''' actions apply to that button.
    ''' </summary>
    Private Sub doSomething_on_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    ''' <summary>
    ''' Ignored while dragging so that releasing a dragged button does not book an article.
    ''' </summary>
    Private Sub favButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Not Me.drag Then
            If Not Me.markedButton Is Nothing Then
                Dim quickAccess As CQuickAccess = Nothing
                quickAccess = Me.quickpanel.getQuickAccess(Me.markedButton.Tag - 1)

                Book(quickAccess.barcode)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Looks up the entry by its button and returns early if there is none. The old image name is
    ''' kept so the icon file is reloaded only when the dialog changed it. Position and colours are
    ''' updated on the button in place, without a new layout.
    ''' </summary>
    Private Sub MenuItemEditQuickButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemEditQuickButton.Click

        Using dlg As New DlgFavourite

            If Not Me.quickpanel Is Nothing Then

                Dim quickAccess As CQuickAccess = Me.quickpanel.getQuickAccess(markedButton)
                If quickAccess Is Nothing Then Return
                Dim tempImage As Object = quickAccess.image

                With dlg
                    .init(quickAccess)
                    If (.ShowDialog = DialogResult.OK) Then

                        quickAccess = .quickAccess

                        With Me.markedButton
                            If tempImage <> quickAccess.image Then
                                .Image = LoadImage(quickAccess.image)
                            End If

                            .Text = quickAccess.caption
                            .Tag = quickAccess.position
                            .Appearance.BackColor = quickAccess.color
                            .Appearance.ForeColor = quickAccess.textColor
                        End With
                    End If
                End With
            End If
        End Using

    End Sub

    ''' <summary>
    ''' The panel is created on demand, so a first button can be added before any were loaded. The
    ''' new button gets no Location here; the closing repaintLayout places it after the existing
    ''' ones.
    ''' </summary>
    Private Sub MenuItemNewQuickButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemNewQuickButton.Click

        Dim quickaccess As CQuickAccess = Nothing
        Dim favbuttonSize As Size = Me.getFavButtonSize()

        Using dlg As New DlgFavourite
            If dlg.ShowDialog = DialogResult.OK Then
                If Me.quickpanel Is Nothing Then
                    Me.quickpanel = New CQuickButtonPanel(Me.QuickPanelControl)
                End If
                quickaccess = Me.quickpanel.createAndAppendQuickAccess(dlg.caption, dlg.barcode, dlg.pathImg, dlg.color)
                Dim favBtn As SimpleButton = New SimpleButton

                With favBtn
                    .Size = favbuttonSize

                    .Image = LoadImage(quickaccess.image)
                    .Text = quickaccess.caption
                    .Tag = quickaccess.position
                    .ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
                    .Appearance.BackColor = quickaccess.color
                    .Appearance.ForeColor = quickaccess.textColor
                    .ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
                    AddHandler favBtn.MouseEnter, AddressOf markButton_on_MouseEnter
                    AddHandler favBtn.MouseLeave, AddressOf doSomething_on_MouseLeave
                    AddHandler favBtn.Click, AddressOf favButton_Click
                    AddHandler favBtn.MouseDown, AddressOf favButton_MouseDown
                    AddHandler favBtn.MouseUp, AddressOf favButton_MouseUp
                    AddHandler favBtn.MouseMove, AddressOf favButton_MouseMove
                End With
                quickaccess.button = favBtn
                ' Called only once the button is linked, so the entry holds its control from then
                ' on.
                quickaccess.update()
                Me.QuickPanelControl.Controls.Add(favBtn)

                Me.repaintLayout()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' markedButton is cleared after disposal so that later clicks and menu actions cannot reach a
    ''' dead control. The remaining buttons keep their places until the next repaintLayout or
    ''' rebuild.
    ''' </summary>
    Private Sub MenuItemDeleteQuickButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemDeleteQuickButton.Click
        Try
            If Not Me.markedButton Is Nothing Then
                Me.quickpanel.removeQuickAccess(Me.markedButton)
                Me.QuickPanelControl.Controls.Remove(Me.markedButton)
                Me.markedButton.Dispose()
                Me.markedButton = Nothing
            End If
        Catch ex As Exception
            MsgBox("Die Schnelltaste konnte nicht gelöscht werden")
        End Try
    End Sub

    ''' <summary>
    ''' Maps a point to a one-based slot, capped at Count + 1. The argument's X is used for the row
    ''' and its Y for the column, and the callers build the point as (Top + e.X, Left + e.Y) to
    ''' match. With width 300 (3 per row) and point (100,180): index = 180/85 truncated + 1 = 3, row
    ''' = 100\85 = 1, result = 1*3 + 3 = 6.
    ''' </summary>
    Private Function CalcPosition(ByVal location As Point) As Integer

        Dim margin As Integer = 5
        Dim favbuttonSize As Size = Me.getFavButtonSize()
        Dim index As Integer = Math.Truncate(location.Y / (favbuttonSize.Width + margin)) + 1
        Dim xZeile As Integer = location.X \ (favbuttonSize.Height + margin)

        Dim favbuttonsProZeile As Integer = Me.QuickPanelControl.Width \ (favbuttonSize.Width + margin)
        Dim favbuttonsProspalte As Integer = Me.QuickPanelControl.Height \ (favbuttonSize.Height + margin)

        Dim maxIndexInGrid As Integer = Me.quickpanel.Count + 1

        Return Math.Min(xZeile * favbuttonsProZeile + index, maxIndexInGrid)



    End Function
    ''' <summary>
    ''' Turns a one-based slot back into a top-left point, without the 5-pixel padding. With 3 per
    ''' row, slot 5 gives row 1 and column 1, so the point is (85,85). For a negative index nothing
    ''' is returned, so the result is the default point (0,0).
    ''' </summary>
    Private Function CalcPositionForButton(ByVal index As Integer) As Point
        Dim margin As Integer = 5
        Dim favbuttonSize As Size = Me.getFavButtonSize()
        If index >= 0 Then


            Dim favbuttonsProZeile As Integer = Me.QuickPanelControl.Width \ (favbuttonSize.Width + margin)
            Dim favbuttonsProspalte As Integer = Me.QuickPanelControl.Height \ (favbuttonSize.Height + margin)

            Dim Zeilen As Integer = index \ favbuttonsProZeile
            Dim xPosition As Integer = index - Zeilen * favbuttonsProZeile - 1
            Return New Point(xPosition * (favbuttonSize.Width + margin), Zeilen * (favbuttonSize.Height + margin))

        End If
    End Function

    ''' <summary>
    ''' Only acts in change-order mode. The press offset inside the button is saved for the moves
    ''' that follow. The entry is taken out of the list so that repaintLayout can close up the
    ''' others and show a gap at the computed slot. It stays out until mouse up puts it back.
    ''' </summary>
    Private Sub favButton_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)

        If MenuItemChangeOrderQuickButtons.Checked Then
            Me.drag = True
            Me.dragButton = markedButton

            oldX = e.X
            oldY = e.Y

            Me.draggedQuickAccess = Me.quickpanel.getQuickAccess(Me.dragButton)
            Me.quickpanel.quickAccessList.Remove(Me.draggedQuickAccess)


            Dim indexStartBeiGeklickteEcke = New Point(dragButton.Top + e.X, dragButton.Left + e.Y)
            Dim positionIndex = CalcPosition(indexStartBeiGeklickteEcke)
            If positionIndex >= 0 Then
                repaintLayout(positionIndex)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Mouse coordinates are relative to the button, which has already moved. Shifting by the
    ''' difference from the saved press offset keeps the same point of the button under the pointer.
    ''' </summary>
    Private Sub favButton_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        If drag AndAlso MenuItemChangeOrderQuickButtons.Checked Then

            'change coordinates of selected object
            Me.dragButton.Top = Me.dragButton.Top + (e.Y - oldY)
            Me.dragButton.Left = Me.dragButton.Left + (e.X - oldX)
            Dim indexStartBeiGeklickteEcke = New Point(dragButton.Top + e.X, dragButton.Left + e.Y)
            Dim positionIndex = CalcPosition(indexStartBeiGeklickteEcke)
            If positionIndex >= 0 Then
                repaintLayout(positionIndex)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The slot is forced to at least 1 and then used minus one as the list index, so the entry
    ''' goes back into the list. repaintLayout(0) then re-places every button with no gap, including
    ''' the dragged one, which overrides the point just set. Clearing the drag fields ends the drag.
    ''' </summary>
    Private Sub favButton_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        If drag AndAlso MenuItemChangeOrderQuickButtons.Checked Then

            Dim indexEndeBeiGeklickteEcke = New Point(dragButton.Top + e.X, dragButton.Left + e.Y)
            Dim positionIndex = Math.Max(CalcPosition(indexEndeBeiGeklickteEcke), 1)
            Dim neuePosition = CalcPositionForButton(positionIndex)
            dragButton.Location = (neuePosition)
            Me.quickpanel.quickAccessList.Insert(positionIndex - 1, draggedQuickAccess)
            repaintLayout(0)

            drag = False
            dragButton = Nothing
            draggedQuickAccess = Nothing

        End If
    End Sub
    ''' <summary>
    ''' Ctrl held (KeyState bit 8) gives Copy, otherwise Move. If the data does not convert to True
    ''' or no drag is active, no effect is set.
    ''' </summary>
    Private Sub QuickPanelControl_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles QuickPanelControl.DragEnter
        ' controls the effects
        If CBool(e.Data.GetData(DataFormats.StringFormat, True)) Then
            If Me.drag Then
                If (e.KeyState And 8) = 8 Then
                    ' CTRL pressed
                    e.Effect = DragDropEffects.Copy
                Else
                    e.Effect = DragDropEffects.Move
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removing the mouse handlers stops the dropped button from starting or moving another drag.
    ''' QuickCreatePanelLayout gives new buttons fresh handlers.
    ''' </summary>
    Private Sub QuickPanelControl_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles QuickPanelControl.DragDrop
        If Me.drag AndAlso MenuItemChangeOrderQuickButtons.Checked Then

            Me.drag = False
            RemoveHandler Me.dragButton.MouseDown, AddressOf favButton_MouseDown
            RemoveHandler Me.dragButton.MouseMove, AddressOf favButton_MouseMove
            RemoveHandler Me.dragButton.MouseUp, AddressOf favButton_MouseUp

        End If
    End Sub

    ''' <summary>
    ''' Leaves change-order mode without saving and rebuilds every button. OkButton.Click also runs
    ''' OKButton_DoubleClick, which saves.
    ''' </summary>
    Private Sub QuickPanelControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChangeModePanel.DoubleClick, _
        OkButton.Click, LabelControl7.DoubleClick, QuickPanelControl.DoubleClick

        MenuItemChangeOrderQuickButtons.Checked = False
        ChangeModePanel.Visible = False
        drag = False
        QuickCreatePanelLayout()
    End Sub

    Private Sub MenuItemChangeOrderQuickButtons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemChangeOrderQuickButtons.Click
        MenuItemChangeOrderQuickButtons.Checked = True
        ChangeModePanel.Visible = True

    End Sub

    ''' <summary>
    ''' Enables edit, new and delete only while change-order mode is checked. Also loads the current
    ''' auto-visible flag into its checkbox.
    ''' </summary>
    Private Sub ContextMenuFavoriten_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuFavoriten.Opening
        StartEditMode()
    End Sub
    ''' <summary>
    ''' Rebuilds first, then saves the reordered list.
    ''' </summary>
    Private Sub OKButton_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        EndEditMode()
        Me.quickpanel.Save()
    End Sub
    ''' <summary>
    ''' The auto-visible flag is still stored by EndEditMode. InitQuickpanel then re-reads the panel
    ''' and rebuilds the buttons again.
    ''' </summary>
    Private Sub CancelButton_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles CancelButton.Click
        EndEditMode()
        InitQuickpanel()
    End Sub

    Private Sub StartEditMode()
        With MenuItemChangeOrderQuickButtons
            MenuItemDeleteQuickButton.Enabled = .Checked
            MenuItemEditQuickButton.Enabled = .Checked
            MenuItemNewQuickButton.Enabled = .Checked
        End With
        Me.FavoriteIsAutoVisibleCheckBox.EditValue = Me.FavoriteIsAutoVisible
    End Sub
    ''' <summary>
    ''' Rebuilding resets any button left at a dragged position. The checkbox value is kept in the
    ''' field and written to the profile key FavoriteTabIsAutoVisible.
    ''' </summary>
    Private Sub EndEditMode()
        MenuItemChangeOrderQuickButtons.Checked = False
        ChangeModePanel.Visible = False
        drag = False
        QuickCreatePanelLayout()
        Me.FavoriteIsAutoVisible = CBool(Me.FavoriteIsAutoVisibleCheckBox.EditValue)
        CConfiguration.SysSetProfile(Of Boolean)("FavoriteTabIsAutoVisible", Me.FavoriteIsAutoVisible, "")
    End Sub

    ''' <summary>
    ''' Perform user-defined tasks associated with freeing, releasing, or resetting unmanaged resources.
    ''' </summary>
    ''' <param name="disposing"></param>
    ''' <remarks></remarks>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The form must be an MDI child of an ApplicationFrame, which is told through disposeKasse
        ' before components are released.
        Dim appFrame As ApplicationFrame = DirectCast(Me.MdiParent, ApplicationFrame)
        appFrame.disposeKasse()
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
