' Keeps the quick-access buttons of a panel as a list of CQuickAccess records. CQuickButtonPanel
' loads that list ordered by position when it is constructed, finds entries by index or by their
' linked button, inserts and deletes entries in the database at once, and Save renumbers the list
' in its current order before updating stored entries and inserting new ones. CQuickButtonPanelOLD
' instead reads and writes each button as a name;barcode;button value in the quickbuttons section
' of quickPanel.ini in the data directory.
Imports System.IO

Public Class CQuickButtonPanelOLD
    Dim quickPanel As DevExpress.XtraEditors.PanelControl
    Private ini As CIniFile
    Private buttonlist As New List(Of favourite)

    ''' <summary>
    ''' One value read from the ini file; favNumber is the 1-based order in which its key was read.
    ''' </summary>
    Private Class favourite
        Public pic As Bitmap
        Public favNumber As Integer
        Public favName As String
        Public favBarcode As String
    End Class

    Public Sub New(ByVal panel As DevExpress.XtraEditors.PanelControl)
        quickPanel = panel

        readQuickPanel()
    End Sub

    ''' <summary>
    ''' Returns False when the file is missing or any value does not split into exactly three parts;
    ''' entries read before the bad value stay in buttonlist. Calling it again appends to the
    ''' existing list.
    ''' </summary>
    Public Function readQuickPanel() As Boolean
        Dim dateiname As String = String.Format("{0}\quickPanel.ini", CApplicationManager.DataDirectory)
        Dim keys As ArrayList
        Dim key As Key
        Dim text As String
        Dim favList() As String
        Dim buttonNo As String

        Dim ret As Boolean
        Dim fav As favourite

        ' Einstellung aus Ini-File lesen
        ret = False
        Try
            If File.Exists(dateiname) Then
                ini = New CIniFile(dateiname, False)

                keys = ini.GetKeys("quickbuttons")
                For index As Integer = 0 To keys.Count - 1
                    fav = New favourite
                    key = CType(keys(index), Key)
                    text = key.Value
                    favList = Split(text, ";")
                    ' A caption or barcode containing a semicolon yields more than three parts and
                    ' fails this check; "A;B;C;D" splits into four.
                    If favList.Count = 3 Then
                        fav.favNumber = index + 1
                        fav.favName = favList(0)
                        fav.favBarcode = favList(1)
                        buttonNo = favList(2)

                        buttonlist.Add(fav)
                    Else
                        Throw New Exception("Fehler beim Einlesen der quick-panel Belegung in der Kasse")
                    End If
                Next

                ret = True
            End If

        Catch ex As Exception
            ret = False
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Does nothing unless the ini file already exists. Every control in the panel has to be a
    ''' SimpleButton with an image, otherwise the cast or the Image.Tag access throws, and nothing
    ''' here catches it.
    ''' </summary>
    Public Sub saveQuickPanel()
        Dim dateiname As String = String.Format("{0}\quickPanel.ini", CApplicationManager.DataDirectory)
        Dim favuser As DevExpress.XtraEditors.SimpleButton

        If File.Exists(dateiname) Then
            ini = New CIniFile(dateiname, False)
            ' Deleting the section first keeps keys from a longer earlier list from surviving;
            ' keys are then written as fav1, fav2 and so on in control order.
            ini.DeleteSection("quickbuttons")
            With quickPanel.Controls
                For index As Integer = 0 To .Count - 1
                    favuser = CType(.Item(index), DevExpress.XtraEditors.SimpleButton)
                    ' Text, Tag and image Tag form the three fields readQuickPanel expects; a
                    ' missing tag is written as an empty field.
                    ini.AddKey(String.Format("fav{0}", index + 1), _
                                   String.Format("{0};{1};{2}", _
                                                   favuser.Text, IIf(favuser.Tag Is Nothing, "", favuser.Tag), IIf(favuser.Image.Tag Is Nothing, "", favuser.Image.Tag)), _
                                   "quickbuttons", False, Nothing)
                Next
            End With

            ini.Save(dateiname)
        End If
    End Sub
End Class

Public Class CQuickButtonPanel
    Dim quickPanel As DevExpress.XtraEditors.XtraScrollableControl
    Private ini As CIniFile
    Private qalist As List(Of CQuickAccess)

    ''' <summary>
    ''' Returns the live list, not a copy, so changes made by callers affect what Save and renumber
    ''' see.
    ''' </summary>
    Public ReadOnly Property quickAccessList() As List(Of CQuickAccess)
        Get
            Return qalist
        End Get
    End Property
    Public ReadOnly Property Count As Integer
        Get
            Return CInt(IIf(qalist IsNot Nothing, qalist.Count, 0))
        End Get
    End Property
    ''' <summary>
    ''' The index is 0-based; an index at or past the end yields Nothing.
    ''' </summary>
    Public Function getQuickAccess(ByVal index As Integer) As CQuickAccess
        If index < qalist.Count Then
            Return qalist(index)
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Matches by reference identity of the linked button, not by caption or any other content.
    ''' </summary>
    Public Function getQuickAccess(ByRef aButton As DevExpress.XtraEditors.SimpleButton) As CQuickAccess
        For Each qa As CQuickAccess In qalist
            If qa.button Is aButton Then
                Return qa
            End If
        Next
        Return Nothing
    End Function

    Public Sub New(ByVal panel As DevExpress.XtraEditors.XtraScrollableControl)
        quickPanel = panel
        readQuickPanel()
    End Sub

    ''' <summary>
    ''' An empty list replaces Nothing, which retrieveList returns when the query fails early, so
    ''' later loops can run without a null check. retrieveList reports errors through shared flags
    ''' rather than exceptions, so True does not mean rows were read.
    ''' </summary>
    Public Function readQuickPanel() As Boolean
        Dim ret As Boolean = False
        Try
            qalist = CQuickAccess.retrieveList("[position]")
            If qalist Is Nothing Then
                qalist = New List(Of CQuickAccess)
            End If
            ret = True
        Catch ex As Exception
            ret = False
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Positions are rewritten as 1 to n in list order before anything is written, so call sort
    ''' first if the list should follow the old positions. Each entry is updated or inserted by the
    ''' base class's IsPersistent, all between Begin and Finish on the session CQuickAccess uses;
    ''' errors stay in each entry's hasError.
    ''' </summary>
    Public Sub Save()
        If qalist IsNot Nothing Then
            '' alles neu und fortlaufend nummerieren
            renumber()

            '' abspeichern
            CQuickAccess._session.Begin()
            '' iterate all qas and save them self
            For Each qa As CQuickAccess In qalist
                If qa.IsPersistent Then
                    qa.update()
                Else
                    qa.insert()
                End If
            Next
            CQuickAccess._session.Finish()
        End If
    End Sub
    ''' <summary>
    ''' Deletes the first entry at that position from the database only; the object stays in qalist.
    ''' </summary>
    Public Sub removeQuickAccess(ByVal position As Integer)
        If qalist IsNot Nothing Then
            For Each qa As CQuickAccess In qalist
                If qa.position = position Then
                    qa.delete() : Exit For
                End If
            Next
        End If
    End Sub
    Public Sub removeQuickAccess(ByRef aButton As DevExpress.XtraEditors.SimpleButton)
        If qalist IsNot Nothing Then
            For Each qa As CQuickAccess In qalist
                ' The loop has to end right after Remove, because a For Each that goes on over a
                ' modified List throws InvalidOperationException.
                If qa.button Is aButton Then
                    ' out of the list too, so the panel rebuilt from it and the next Save leave it out
                    qa.delete() : qalist.Remove(qa) : Exit For
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Creates the entry at position Count + 1 in group 1 and inserts it at once, so it has an id
    ''' before Save runs. textColor is not passed, so it becomes Color.Empty.
    ''' </summary>
    Public Function createAndAppendQuickAccess(ByVal caption As String, ByVal barcode As String, ByVal image As String, ByRef color As Color) As CQuickAccess
        Dim qa As New CQuickAccess(qalist.Count + 1, caption, barcode, image, 1, color)
        qa.insert()
        If qalist Is Nothing Then qalist = New List(Of CQuickAccess)
        qalist.Add(qa)
        Return qa
    End Function

    ''' <summary>
    ''' Assigns consecutive positions in the current list order: entries at 2, 5 and 9 become 1, 2
    ''' and 3.
    ''' </summary>
    Public Sub renumber()
        '' Sortierung als auch Nummerierung anpassen
        If qalist IsNot Nothing AndAlso qalist.Count > 0 Then
            Dim pos As Integer = 1
            For Each qa As CQuickAccess In qalist
                qa.position = pos : pos += 1
            Next
        End If
    End Sub
    ''' <summary>
    ''' Orders the list by position; followed by renumber, this closes gaps while keeping the stored
    ''' order.
    ''' </summary>
    Public Sub sort()
        qalist.Sort(AddressOf compareQA)
    End Sub
    ' Methoden zum Sortieren der Quickaccesslist
    Private Shared Function compareQA(ByVal qa1 As CQuickAccess, ByVal qa2 As CQuickAccess) As Integer
        If qa1 Is Nothing Then
            If qa2 Is Nothing Then Return 0
            Return -1
        Else
            If qa2 Is Nothing Then Return 1
        End If
        ' both are unequal to nothing, compare
        If qa1.position > qa2.position Then
            Return 1
        ElseIf qa1.position < qa2.position Then
            Return -1
        Else
            Return 0
        End If
    End Function
End Class
