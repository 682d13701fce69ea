''' <summary>
''' Dialog for editing a document's page margins, orientation and paper size. It keeps no fields of
''' its own: each property reads or writes an editor control directly. The constructor loads the
''' caller's values into those controls. The caller reads the same properties back after the dialog
''' closes with OK. The paper list has to be filled before PaperKind is set, because the setter
''' searches that list.
''' </summary>
Public Class DlgRtfEditOptions

    Public Sub New(ByVal mleft As Decimal, ByVal mright As Decimal, ByVal mtop As Decimal, ByVal mbottom As Decimal, ByVal isLandscape As Boolean, ByVal _paperKind As Integer)
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        MarginLeft = mleft
        MarginRight = mright
        MarginBottom = mbottom
        MarginTop = mtop
        Landscape = isLandscape

        ' This must run before PaperKind is assigned. Otherwise the setter finds no items and
        ' leaves index 0 selected.
        FillPageFormat()
        PaperKind = _paperKind
    End Sub

    Private Sub FillPageFormat()
        RTFDocFormat.Properties.Items.Clear()

        For i = 0 To printdoc.PrinterSettings.PaperSizes.Count - 1
            Dim size = printdoc.PrinterSettings.PaperSizes.Item(i)
            ' Each item's ImageIndex carries the printer's PaperKind value as an integer, not an
            ' image. PaperKind reads it back from there.
            RTFDocFormat.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(size.PaperName, CInt(size.Kind)))
        Next
    End Sub

    Public Property MarginLeft As Decimal
        Get
            Return BonMarginLeft.EditValue
        End Get
        Set(ByVal value As Decimal)
            BonMarginLeft.EditValue = value
        End Set
    End Property

    Public Property MarginRight As Decimal
        Get
            Return BonMarginRight.EditValue
        End Get
        Set(ByVal value As Decimal)
            BonMarginRight.EditValue = value
        End Set
    End Property

    Public Property MarginTop As Decimal
        Get
            Return BonMarginTop.EditValue
        End Get
        Set(ByVal value As Decimal)
            BonMarginTop.EditValue = value
        End Set
    End Property

    Public Property MarginBottom As Decimal
        Get
            Return BonMarginBottom.EditValue
        End Get
        Set(ByVal value As Decimal)
            BonMarginBottom.EditValue = value
        End Set
    End Property

    Public Property PaperKind As Integer
        Get
            ' Returns the paper-kind integer stored in the selected item's ImageIndex.
            Return RTFDocFormat.SelectedItem.ImageIndex
        End Get
        Set(ByVal value As Integer)
            ' If no item matches, the first list entry is selected. For example, a value of 9 that
            ' the printer does not list selects index 0.
            Dim index = 0
            For Each item As DevExpress.XtraEditors.Controls.ImageComboBoxItem In RTFDocFormat.Properties.Items
                If item.ImageIndex = value Then
                    index = RTFDocFormat.Properties.Items.IndexOf(item)
                    Exit For
                End If
            Next
            RTFDocFormat.SelectedIndex = index
        End Set
    End Property

    Public Property Landscape As Boolean
        Get
            Return PageOrientation.EditValue
        End Get
        Set(ByVal value As Boolean)
            PageOrientation.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' The dialog returns OK and closes as soon as cmdOK's checked state changes.
    ''' </summary>
    Private Sub cmdOK_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.CheckedChanged
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Cancel tells the caller to ignore the values in this dialog.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

End Class
