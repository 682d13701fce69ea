''' <summary>
''' Edits a quick-access shortcut: its caption, barcode, image file, background and text colour, and
''' the service it points to. Callers either pass values to the constructor or call init with a
''' CQuickAccess, show the dialog, and then read the properties. The quickAccess property writes the
''' current edits back into that object. setService keeps the service id, name and barcode
''' consistent by resolving one from the other through CServiceData. Images are stored as paths
''' relative to the QuickIcons folder under the application image directory, and files picked from
''' elsewhere are copied into that folder first.
''' </summary>
Public Class DlgFavourite
    Private serviceName As String
    Private serviceId As Integer
    Private _bnc As String
    Private _pathImg As String
    Private quickAccessObject As CQuickAccess = Nothing

    ''' <summary>
    ''' Returns Nothing unless init(CQuickAccess) was called. Otherwise each read copies the
    ''' dialog's current values into that same object, so reading the property changes the caller's
    ''' instance.
    ''' </summary>
    Public ReadOnly Property quickAccess() As CQuickAccess
        Get
            If Not quickAccessObject Is Nothing Then
                quickAccessObject.caption = caption
                quickAccessObject.barcode = barcode
                quickAccessObject.image = pathImg
                quickAccessObject.color = color
                quickAccessObject.textColor = textColor
            End If
            Return quickAccessObject
        End Get
    End Property

    Public ReadOnly Property caption As String
        Get
            Return shortCut.Text
        End Get
    End Property

    Public ReadOnly Property barcode As String
        Get
            Return _bnc
        End Get
    End Property

    Public ReadOnly Property pathImg As String
        Get
            Return _pathImg
        End Get
    End Property

    Public ReadOnly Property color As Drawing.Color
        Get
            Return edColor.EditValue
        End Get
    End Property

    Public ReadOnly Property textColor As Drawing.Color
        Get
            Return edTextColor.EditValue
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal aCaption As String, ByVal aBarcode As String, ByVal aPicPath As String, ByRef color As Drawing.Color, ByRef textColor As Drawing.Color)
        InitializeComponent()
        init(aCaption, aBarcode, aPicPath, color, textColor)
    End Sub

    ''' <summary>
    ''' _pathImg and _bnc must be assigned before setPic and setService run, because those methods
    ''' read the fields, not the arguments. On a fresh dialog serviceId is still zero here, so
    ''' setService looks the service up by barcode.
    ''' </summary>
    Protected Sub init(ByVal aCaption As String, ByVal aBarcode As String, ByVal aPicPath As String, ByRef color As Drawing.Color, ByRef textColor As Drawing.Color)
        shortCut.Text = aCaption
        _bnc = aBarcode
        _pathImg = aPicPath
        edColor.EditValue = color
        edTextColor.EditValue = textColor
        Call setPic()
        Call setService()
    End Sub

    Public Sub init(ByVal quickAccess As CQuickAccess)
        quickAccessObject = quickAccess
        init(quickAccess.caption, quickAccess.barcode, quickAccess.image, quickAccess.color, quickAccess.textColor)
    End Sub

    ''' <summary>
    ''' After both tables are filled, the grid focuses the first row whose bnc_nummer equals the
    ''' current barcode. If no row matches, the focus stays where the grid put it.
    ''' </summary>
    Private Sub DlgFavourite_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim result As Integer
        result = Dienstleistung_typ_luTableAdapter.Fill(Me.Sms_pro_serviceDataSet.dienstleistung_typ_lu)
        result = Me.DienstleistungTableAdapter.Fill(Me.Sms_pro_serviceDataSet.dienstleistung)

        If _bnc <> "" Then
            Dim i As Integer
            For i = 0 To DLGridView.DataRowCount - 1
                If DLGridView.GetRowCellValue(i, "bnc_nummer") = _bnc Then
                    DLGridView.FocusedRowHandle = i
                    Exit For
                End If
            Next i
        End If
    End Sub

    Private Sub DLGridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DLGridView.DoubleClick
        Dim rowHandle As Integer = DLGridView.FocusedRowHandle
        ' A group row carries no id or bnc_nummer, so a double-click on it changes nothing.
        If DLGridView.IsGroupRow(rowHandle) Then Exit Sub
        serviceId = DLGridView.GetRowCellValue(rowHandle, "id")
        serviceName = DLGridView.GetRowCellValue(rowHandle, "bezeichnung")
        _bnc = DLGridView.GetRowCellValue(rowHandle, "bnc_nummer")
        ' serviceId is now positive, so setService reloads the service by id and overwrites the
        ' name and _bnc with the values from CServiceData.
        Call setService()
    End Sub

    ''' <summary>
    ''' The dialog closes with OK as soon as the control's checked state changes, in either
    ''' direction.
    ''' </summary>
    Private Sub cmdOK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.CheckedChanged
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub RemovePictureButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemovePictureButton.Click
        replacePic(Nothing)
        ' Nothing counts as "no image" for setPic's String.IsNullOrEmpty test.
        _pathImg = Nothing
    End Sub

    ''' <summary>
    ''' The new image is shown before the old one is disposed, so the control never holds a disposed
    ''' image. Disposing also releases the file lock that Image.FromFile keeps.
    ''' </summary>
    Private Sub replacePic(ByVal newImage As Drawing.Image)
        Dim oldImage As Drawing.Image = Pic.Image
        Pic.Image = newImage
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub

    Private Sub OpenPictureButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenPictureButton.Click
        Dim dlg = OpenFile
        With dlg
            Dim defaultExtension = "png"
            .DefaultExt = defaultExtension
            ' The QuickIcons folder is created on first use so that the file dialog can open
            ' inside it.
            Dim dirInfo As New System.IO.DirectoryInfo(String.Format("{0}QuickIcons", CApplicationManager.ImageDirectory))
            If Not dirInfo.Exists Then
                dirInfo.Create()
            End If
            .InitialDirectory = dirInfo.FullName
            .Filter = "Bild Dateien (*.bmp;*.jpg;*.gif;*.png)|*.bmp;*.jpg;*.gif;*.png"
            .FilterIndex = 1
            .RestoreDirectory = True

            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim f As String = .FileName
                ' A file already under QuickIcons is stored by its relative path, and the prefix
                ' test ignores case. For example, <images>\QuickIcons\sub\a.png is stored as
                ' sub\a.png.
                If f.ToLower.StartsWith(.InitialDirectory.ToLower & IO.Path.DirectorySeparatorChar) Then
                    _pathImg = f.Substring(.InitialDirectory.Length + 1)
                Else
                    Dim info As New System.IO.FileInfo(f)
                    Dim fileName As String = info.Name
                    Dim newFN As String
                    Dim i As Integer = 1
                    f = String.Format("{0}\{1}", dirInfo, fileName)

                    If info.FullName <> f Then
                        If IO.File.Exists(f) Then
                            ' Yes reuses the existing file of the same name. No falls through to
                            ' copying the file under a numbered name. Cancel or closing the box
                            ' leaves the image unchanged.
                            Select Case MsgBox("Die ausgewählte Datei wurde schon einmal zugewiesen. Möchten Sie die vorhandene Datei verwendet?", MsgBoxStyle.YesNoCancel)
                                Case MsgBoxResult.Yes
                                    _pathImg = info.Name
                                    ' Skips the copy. f already points at the existing file in
                                    ' QuickIcons, and that file is loaded below.
                                    GoTo load
                                Case MsgBoxResult.No
                                Case Else
                                    Exit Sub
                            End Select

                            Do
                                ' Inserts a counter before the extension and uses the first free
                                ' name. With a.png and a1.png both taken, the loop tries a1.png,
                                ' then a2.png, and copies the file to a2.png.
                                newFN = fileName.Remove(fileName.IndexOf(info.Extension)) + i.ToString + info.Extension
                                f = String.Format("{0}\{1}", dirInfo, newFN)
                                i += 1
                            Loop While IO.File.Exists(f)

                            info.CopyTo(f)
                            _pathImg = newFN
load:
                        Else
                            info.CopyTo(f)
                            _pathImg = info.Name
                        End If
                    End If

                End If

                ' In each branch that reaches this line, f names a file inside QuickIcons.
                replacePic(Drawing.Image.FromFile(f))
            End If
        End With
    End Sub

    Private Sub setService()
        ' A known id takes precedence, and the barcode lookup runs only when there is no id. With
        ' neither an id nor a barcode, nothing is changed.
        If serviceId > 0 Then
            Dim service As New CServiceData(serviceId)
            edService.Text = service.name
            serviceName = service.name
            _bnc = service.bnc
        ElseIf barcode <> "" Then
            Dim service As New CServiceData(barcode, ESearchKind.byBARCODE)
            edService.Text = service.name
            serviceName = service.name
            serviceId = service.id
        End If
    End Sub

    Private Sub setPic()
        If Not String.IsNullOrEmpty(_pathImg) Then
            ' _pathImg is resolved against the QuickIcons folder under the application image
            ' directory.
            Dim file As String = String.Format("{0}\QuickIcons\{1}", CApplicationManager.ImageDirectory, _pathImg)
            Pic.Image = Drawing.Image.FromFile(file)
        End If
    End Sub
End Class
