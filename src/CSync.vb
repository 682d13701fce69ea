''' <summary>
''' Carries one sync payload, or a list of payloads, with a recipient, a subject and a CSyncInfo,
''' and sends it as encrypted email through CEmailSender. Shared members read the send mode and the
''' subsidiary sync addresses from configuration. The addresses are cached until dirty is set. Each
''' message text is the payload followed by ";ACTION=" and the numeric action. Synchronize and
''' SynchronizeAll do nothing here, and the derived classes override them to apply received data.
''' Dispose empties the fields, the referenced list and the CSyncInfo.
''' </summary>
Public Class CSync
    Implements IDisposable

    Private _data_ As String
    Private _subject_ As String
    Private _recipient_ As String
    Private _syncInfo_ As CSyncInfo
    Private _datalist_ As List(Of String)

    ''' <summary>
    ''' When True, the next read of MySyncAdress or allEmails rebuilds its cached value. Only
    ''' allEmails resets it to False after rebuilding.
    ''' </summary>
    Public Shared dirty As Boolean = False

    'entspricht der Value in sys_profile für SubsidiarySync SendMode
    Public Shared ReadOnly Property SyncMode As Integer
        Get
            ' CInt converts the profile text directly, so the stored value must be numeric text.
            ' CSyncAppointment treats 0 to 3 as modes.
            Return CInt(CConfiguration.SysGetProfile("SubsidiarySync SendMode", ""))
        End Get
    End Property

    ''' <summary>
    ''' Caches for allEmails and MySyncAdress. An empty string counts as not yet loaded.
    ''' </summary>
    Private Shared _allEmails As String = ""
    Private Shared _myEmail As String = ""


    Public Shared ReadOnly Property MySyncAdress As String
        Get
            'für die aktuelle Filiale
            If _myEmail = "" Or dirty Then
                ' Val yields 0 for missing or non-numeric text. In that case no company lookup
                ' happens and the previously cached address, initially empty, is returned.
                Dim subsidiary As Integer = CInt(Val(CConfiguration.SysGetProfile("Subsidiary WhoAmI", "")))
                If subsidiary > 0 Then
                    Dim subs As New CCompanyData(subsidiary)
                    _myEmail = subs.sync_email
                End If
            End If
            Return _myEmail
        End Get
    End Property


    Public Shared ReadOnly Property allEmails As String
        Get
            ' An empty result is never treated as cached, so with no other addresses the company
            ' list is read again on every call.
            If _allEmails = "" OrElse dirty Then
                _allEmails = ""
                Dim list As List(Of CDbSessionObject) = CCompanyData.retrieveList("")
                For Each subs As CCompanyData In list
                    ' Skips companies without an address and the current subsidiary, so the list
                    ' names only the other subsidiaries.
                    If subs.sync_email <> "" And subs.sync_email <> MySyncAdress Then
                        ' Each address gets a trailing semicolon, e.g. two other subsidiaries give
                        ' "a@x;b@y;".
                        _allEmails &= subs.sync_email & ";"
                    End If
                Next
                ' Reset here so both properties keep serving cached values until dirty is set
                ' again.
                dirty = False
            End If
            Return _allEmails
        End Get
    End Property


    Public Shared ReadOnly Property SyncSubject As String
        Get
            Return ""
        End Get
    End Property

    'action -> no_action, insert, update, delete

    Friend Property data As String
        Get
            Return _data_
        End Get
        Set(value As String)
            _data_ = value
        End Set
    End Property

    Friend Property subject As String
        Get
            Return _subject_
        End Get
        Set(value As String)
            _subject_ = value
        End Set
    End Property

    Friend Property recipient As String
        Get
            Return _recipient_
        End Get
        Set(value As String)
            _recipient_ = value
        End Set
    End Property

    Friend Property syncInfo As CSyncInfo
        Get
            Return _syncInfo_
        End Get
        Set(value As CSyncInfo)
            _syncInfo_ = value
        End Set
    End Property

    Friend Property datalist As List(Of String)
        Get
            Return _datalist_
        End Get
        Set(value As List(Of String))
            _datalist_ = value
        End Set
    End Property


    ''' <summary>
    ''' Single-payload form used by sendDataByEmail and Synchronize. In this form datalist stays
    ''' Nothing.
    ''' </summary>
    Public Sub New(_data As String, _recipient As String, _subject As String, _syncInfo As CSyncInfo)
        data = _data
        recipient = _recipient
        subject = _subject
        syncInfo = _syncInfo
    End Sub


    ''' <summary>
    ''' List form used by sendDataListByEmail and SynchronizeAll. The list reference is stored, not
    ''' copied, so Dispose later clears the caller's own list.
    ''' </summary>
    Public Sub New(_dataList As List(Of String), _recipient As String, _subject As String, _syncInfo As CSyncInfo)
        datalist = _dataList
        recipient = _recipient
        subject = _subject
        syncInfo = _syncInfo
    End Sub


    Public Overridable Function sendDataByEmail() As Boolean
        Dim mail As New CEmailMessage
        Dim conn As New CEmailSendConnectionData
        Dim sender As New CEmailSender(conn)
        Try
        mail.recipient = recipient
        mail.cc = ""
        mail.Subject = subject
        ' syncInfo must not be Nothing here. With an action value of 2 the text becomes the data
        ' followed by ";ACTION=2".
        mail.text = data & ";ACTION=" & syncInfo.Action_ToString
        mail.Encrypt("SYNC_ENCRYPTION_KEY")
        mail.From = conn.SenderEmailAdr
        mail.FromName = conn.SenderName
        ' Save returns a string here, and any non-empty result counts as success.
        Return sender.Save(mail, "") <> ""
        Finally
            ' Runs even when building or saving the mail throws, so the sender is disposed on
            ' every path.
            sender.Dispose()
        End Try
    End Function


    Public Overridable Function sendDataListByEmail() As Boolean
        Dim mail As New CEmailMessage
        Dim maillist As New List(Of CEmailMessage)
        Dim conn As New CEmailSendConnectionData
        Dim sender As New CEmailSender(conn)
        Try
        ' Builds one message per line and passes them all to Save in a single call. Unlike
        ' sendDataByEmail, this Save overload returns a Boolean directly.
        For Each line As String In datalist
            mail = New CEmailMessage
            mail.recipient = recipient
            mail.cc = ""
            mail.Subject = subject
            mail.text = line & ";ACTION=" & syncInfo.Action_ToString
            mail.Encrypt("SYNC_ENCRYPTION_KEY")
            mail.From = conn.SenderEmailAdr
            mail.FromName = conn.SenderName
            maillist.Add(mail)
        Next
        Dim ok As Boolean = sender.Save(maillist, "")
        maillist.Clear()
        Return ok
        Finally
            sender.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' Empty in the base class. CSyncAppointment and CSyncEmployee override it to apply the single
    ''' payload.
    ''' </summary>
    Public Overridable Sub Synchronize()

    End Sub


    Public Overridable Sub SynchronizeAll()

    End Sub


    Private disposedValue As Boolean
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' Clears the list object itself, which the constructor received by reference.
                If _datalist_ IsNot Nothing AndAlso _datalist_.Count > 0 Then _datalist_.Clear()
                ' Resets the CSyncInfo object in place, so any other holder of the same object
                ' sees it emptied.
                If _syncInfo_ IsNot Nothing Then _syncInfo_.clear()
                _data_ = ""
                _subject_ = ""
                _recipient_ = ""
            End If
        End If
        ' Set even when disposing is False, so a later Dispose(True) skips the cleanup.
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region


End Class
