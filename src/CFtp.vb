' Downloads single files and reads remote modification dates over a Chilkat FTP session. The
' constructor sets host, credentials, a 5-second connect timeout and an optional local target
' directory. connect and disconnect keep a nesting counter, so nested callers share one connection
' and only the outermost disconnect closes it. Download and ModificationDate each pair a connect
' with a disconnect, change the remote directory when one is given, then act on the file. During
' Download, a PercentDoneHandler pushes percentages into the CLocalProgressBar, and it is removed
' again in Finally.
Imports Chilkat
Imports System.IO
Public Class CFtp
    Private _DownloadDir As System.IO.DirectoryInfo
    Private zip As Zip
    Public errMessage As String = ""
    Public hasError As Boolean = False
    Protected WithEvents ftp As Chilkat.Ftp2
    Private username$, passwort$
    ''' <summary>
    ''' Connection nesting depth: 0 means closed, and each successful connect adds one.
    ''' </summary>
    Private _connected As Integer = 0
    Private _progressHandler As PercentDoneHandler
    Private localProgressBar As CLocalProgressBar

    Public Delegate Sub PercentDoneHandler(ByVal percent As Decimal)

    Protected ReadOnly Property connected As Boolean
        Get
            Return _connected > 0
        End Get
    End Property
    Public Sub New(hostname$, user$, pwd$, Optional downloaddir$ = "", Optional progressbar As CLocalProgressBar = Nothing)
        localProgressBar = progressbar
        zip = New Chilkat.Zip()
        zip.UnlockComponent("ZIP_UNLOCK_CODE_PLACEHOLDER")


        ftp = New Chilkat.Ftp2()

        ftp.UnlockComponent("FTP_UNLOCK_CODE_PLACEHOLDER")

        ftp.HostName = hostname
        ftp.Username = user
        ftp.Password = pwd
        ftp.ConnectTimeout = 5
        If downloaddir <> "" Then
            _DownloadDir = New DirectoryInfo(downloaddir)
        End If

    End Sub
    ''' <summary>
    ''' Only the first call really connects; later calls just raise the count. A failed Connect
    ''' leaves the count at 0 and returns False. Example: connect, connect, disconnect leaves the
    ''' count at 1 with the link still open.
    ''' </summary>
    Public Function connect() As Boolean
        If Me._connected = 0 Then
            If ftp.Connect() Then
                _connected = 1
            End If
        Else
            _connected += 1
        End If
        Return _connected > 0
    End Function
    ''' <summary>
    ''' force closes at any depth. The return value is True only once the count is back to 0.
    ''' </summary>
    Public Function disconnect(Optional force As Boolean = False) As Boolean
        If _connected = 1 OrElse force Then
            _connected = 0
            ftp.Disconnect()
        Else
            _connected -= 1

        End If
        Return _connected = 0

    End Function
    Public Sub SetProgressHandler(method As PercentDoneHandler)
        If ftp IsNot Nothing Then
            _progressHandler = method
            ftp.EnableEvents = True
        End If
    End Sub
    Public Sub RemoveProgressHandler()
        If ftp IsNot Nothing Then
            ftp.EnableEvents = False
            _progressHandler = Nothing
        End If
    End Sub


    ''' <summary>
    ''' filename is used as the listing pattern, and the first matching entry's time is returned.
    ''' DateTime.MinValue comes back if the connect or directory change fails, nothing matches, or
    ''' any exception is raised.
    ''' </summary>
    Public Function ModificationDate(filename$, Optional remotepath$ = "") As DateTime
        Dim ret As DateTime = DateTime.MinValue
        Dim b As Boolean = True
        Try
            If connect() Then

                If remotepath <> "" Then
                    b = ftp.ChangeRemoteDir(remotepath)

                End If
                If b Then
                    ftp.ListPattern = filename
                    If ftp.NumFilesAndDirs > 0 Then
                        ret = ftp.GetLastModifiedTime(0)
                    End If
                End If
                Me.disconnect()
            End If
        Catch ex As Exception

        End Try
        Return ret
    End Function



    Sub MyPercentDoneHandler(ByVal percent As Decimal)
        localProgressBar.EditValue = Convert.ToInt32(percent)
    End Sub

    ''' <summary>
    ''' opened records whether this call's connect succeeded, so Finally disconnects only in that
    ''' case. The progressBar argument replaces the bar passed to the constructor, even when it is
    ''' Nothing.
    ''' </summary>
    Public Function Download(filename$, Optional remotepath$ = "", Optional progressBar As CLocalProgressBar = Nothing) As Boolean
        Dim b As Boolean = False
        Dim opened As Boolean = False
        Try
            localProgressBar = progressBar
            b = connect()
            opened = b
            If b Then

                If localProgressBar IsNot Nothing Then
                    Me.SetProgressHandler(AddressOf MyPercentDoneHandler)
                End If
                If remotepath <> "" Then
                    b = ftp.ChangeRemoteDir(remotepath)

                End If
                If Not b Then
                    MsgBox(ftp.LastErrorText)
                    b = False
                End If

                If b Then
                    ' Without a download directory the file lands relative to the current working
                    ' directory; otherwise it goes to "<dir>\filename".
                    Dim localFilepath As String = If(_DownloadDir Is Nothing, filename, String.Format("{0}\{1}", _DownloadDir, filename))
                    Dim remoteFilename As String = filename
                    b = ftp.GetFile(remoteFilename, localFilepath)
                    If Not b Then
                        MsgBox(ftp.LastErrorText)
                        b = False
                    End If
                End If

            End If
        Catch ex As Exception
            hasError = True
            errMessage = ex.Message
            b = False
        Finally
            ' Removing the handler turns events off again, so later calls report no progress
            ' unless they pass a bar.
            If localProgressBar IsNot Nothing Then
                Me.RemoveProgressHandler()
            End If
            If opened Then
                Me.disconnect()
            End If
        End Try
        Return b


    End Function
    Property localDirectory() As DirectoryInfo
        Get
            Return _DownloadDir
        End Get
        Set(ByVal Value As DirectoryInfo)
            _DownloadDir = Value
        End Set
    End Property

End Class
