' Base for letter generators that fill text placeholders and then create, print or edit a letter
' through five operations a subclass supplies. A caller opens with Open, choosing batch or
' interactive mode, then calls Send, Print or Edit any number of times, and finally Close. Each of
' those calls turns its key/value arguments into placeholders, runs GenerateInternal and then
' PrintInternal or EditInternal, and clears the placeholder list afterwards. Exceptions never
' leave these calls: HandleError either collects the message in errlist for batch mode or shows it
' in a message box.
#Region " CSerialGenericLetter "

Public MustInherit Class CSerialGenericLetter

    Protected MustOverride Function OpenInternal() As Boolean
    Protected MustOverride Function GenerateInternal() As Boolean
    Protected MustOverride Function PrintInternal() As Boolean
    Protected MustOverride Function EditInternal() As Boolean
    Protected MustOverride Sub CloseInternal()

    Private opened As Boolean
    Protected placeholders As New List(Of CPlaceholder)
    Protected operationAsBatchJob As Boolean
    Private _message As String = ""
    Protected errlist As New List(Of String)

    Public Class CPlaceholder
        Protected _key, _replacer As String

        Sub New(ByVal Pkey As String, ByVal Preplacer As String)
            Me.Key = Pkey
            Me.Replacer = Preplacer
        End Sub

        Public Property Key() As String
            Get
                Return _key
            End Get
            Set(ByVal value As String)
                _key = value
            End Set
        End Property

        Public Property Replacer() As String
            Get
                Return _replacer
            End Get
            Set(ByVal value As String)
                _replacer = value
            End Set
        End Property

        ''' <summary>
        ''' Changes the caller's string in place. String.Replace is case-sensitive and throws
        ''' ArgumentException when the key is empty.
        ''' </summary>
        Sub Replace(ByRef TextToReplace As String)
            TextToReplace = TextToReplace.Replace(_key, _replacer)
        End Sub
    End Class

    Friend Property isBatch() As Boolean
        Get
            Return operationAsBatchJob
        End Get
        Set(ByVal value As Boolean)
            operationAsBatchJob = value
        End Set
    End Property

    Public Sub AddPlaceholder(ByVal key As String, ByVal replacer As String)
        Dim plh As New CPlaceholder(key, replacer)
        placeholders.Add(plh)
    End Sub

    ''' <summary>
    ''' Walks backwards so that RemoveAt does not shift an unvisited entry into the current index.
    ''' Every entry with the key is removed, not just the first.
    ''' </summary>
    Public Sub RemovePlaceholder(ByVal pkey As String)
        For i As Integer = placeholders.Count - 1 To 0 Step -1
            If placeholders(i).Key = pkey Then
                placeholders.RemoveAt(i)
            End If
        Next
    End Sub

    Public Sub ExchangeReplacer(ByVal pkey As String, ByVal newReplacer As String)
        For Each pl As CPlaceholder In placeholders
            If pl.Key = pkey Then
                pl.Replacer = newReplacer
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the replacer of the last entry with the key when several exist, or an empty string
    ''' when none matches.
    ''' </summary>
    Public Function FindReplacer(ByVal pkey As String) As String
        Dim RValue As String = ""
        For Each pl As CPlaceholder In placeholders
            If pl.Key = pkey Then
                RValue = pl.Replacer
            End If
        Next
        Return RValue
    End Function

    Public Sub ClearPlaceholders()
        placeholders.Clear()
    End Sub

    ''' <summary>
    ''' Applies placeholders in list order, so a replacer that contains a later key is replaced
    ''' again. With A to B added before B to x, the text A becomes x.
    ''' </summary>
    Public Function ExchangeKeysInText(ByVal text As String) As String
        For Each pl As CPlaceholder In placeholders
            pl.Replace(text)
        Next
        Return text
    End Function

    Protected Function Encrypt(ByVal key As String, ByVal pass As String) As String
        Dim encrypter As New CCryptWrapper(key)
        Return encrypter.EncryptData(pass)
    End Function

    Protected Function Decrypt(ByVal key As String, ByVal pass As String) As String
        Dim encrypter As New CCryptWrapper(key)
        Return encrypter.DecryptData(pass)
    End Function

    Protected Function SysGetProfileAsString(ByVal variable As String) As String
        Dim RValue As String = ""
        Dim tmpValue As Object = CConfiguration.SysGetProfile(variable, "")
        If (Not tmpValue Is Nothing) Then
            RValue = tmpValue.ToString
        End If
        Return RValue
    End Function

    Friend Property Message() As String
        Get
            Return _message
        End Get
        Set(ByVal value As String)
            _message = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the live list, so errors added later appear through the same reference until
    ''' ClearErrors runs.
    ''' </summary>
    Friend ReadOnly Property GetErrors() As List(Of String)
        Get
            Return errlist
        End Get
    End Property

    Friend ReadOnly Property HasErrors() As Boolean
        Get
            Return CBool(IIf(errlist.Count > 0, True, False))
        End Get
    End Property

    Friend Sub ClearErrors()
        errlist.Clear()
    End Sub

    ''' <summary>
    ''' Arguments are key/replacement pairs and must be an even count of at least four. Send(k1, v1,
    ''' k2, v2) adds two placeholders, while three or five arguments skip generation and return
    ''' False. The call also returns False unless Open succeeded.
    ''' </summary>
    Friend Function Send(ByVal ParamArray pPlaceholders() As String) As Boolean
        Dim numOfParams As Integer = pPlaceholders.Length
        Dim success As Boolean = False
        Try
            If opened Then
                If numOfParams Mod 2 = 0 And numOfParams >= 4 Then
                    For i As Integer = 0 To numOfParams - 1 Step 2
                        AddPlaceholder(pPlaceholders(i), pPlaceholders(i + 1))
                    Next
                    ' Hier werden die Platzhalter ersetzt und der Brief 
                    ' erstellt.
                    success = GenerateInternal()
                End If
            End If
        Catch ex As Exception
            HandleError(ex)
        End Try
        ' Runs even after a failure, so placeholders never carry over into the next call.
        ClearPlaceholders()
        Return success
    End Function

    Friend Function Edit(ByVal ParamArray pPlaceholders() As String) As Boolean
        Dim numOfParams As Integer = pPlaceholders.Length
        Dim success As Boolean = False
        Try
            If opened Then
                If numOfParams Mod 2 = 0 And numOfParams >= 4 Then
                    For i As Integer = 0 To numOfParams - 1 Step 2
                        AddPlaceholder(pPlaceholders(i), pPlaceholders(i + 1))
                    Next
                    ' Hier werden die Platzhalter ersetzt und der Brief 
                    ' erstellt.
                    success = GenerateInternal()
                    ' And does not short-circuit, so EditInternal runs even when generation
                    ' returned False. success is True only if both are.
                    success = success And EditInternal()
                    ' After an edit the letter counts as closed, so further Send, Print or Edit
                    ' calls return False until Open is called again.
                    opened = False
                End If
            End If
        Catch ex As Exception
            HandleError(ex)
        End Try
        ClearPlaceholders()
        Return success
    End Function

    ''' <summary>
    ''' Adds no placeholders itself and, unlike the overload above, leaves the letter open. It uses
    ''' whatever AddPlaceholder supplied since the last clear.
    ''' </summary>
    Friend Function Edit() As Boolean

        Dim success As Boolean = False
        Try
            If opened Then
                success = GenerateInternal()
                success = success And EditInternal()
            End If
        Catch ex As Exception
            HandleError(ex)
        End Try
        ClearPlaceholders()
        Return success
    End Function


    Friend Function Print(ByVal ParamArray pPlaceholders() As String) As Boolean
        Dim numOfParams As Integer = pPlaceholders.Length
        Dim success As Boolean = False
        Try
            If opened Then
                If numOfParams Mod 2 = 0 And numOfParams >= 4 Then
                    For i As Integer = 0 To numOfParams - 1 Step 2
                        AddPlaceholder(pPlaceholders(i), pPlaceholders(i + 1))
                    Next
                    ' Hier werden die Platzhalter ersetzt und der Brief gedruckt.
                    success = GenerateInternal()
                    success = success And PrintInternal()
                End If
            End If
        Catch ex As Exception
            HandleError(ex)
        End Try
        ClearPlaceholders()
        Return success
    End Function

    ''' <summary>
    ''' Uses only placeholders added through AddPlaceholder since the last clear, and runs
    ''' PrintInternal even if generation failed.
    ''' </summary>
    Friend Function Print() As Boolean

        Dim success As Boolean = False
        Try
            If opened Then
                ' Hier wird ein leerer Brief gedruckt.
                success = GenerateInternal()
                success = success And PrintInternal()
            End If
        Catch ex As Exception
            HandleError(ex)
        End Try
        ClearPlaceholders()
        Return success
    End Function

    ''' <summary>
    ''' Batch mode collects messages so that a run over many letters is not halted by dialogs.
    ''' Interactive mode shows each message at once.
    ''' </summary>
    Private Sub HandleError(ByVal ex As Exception)
        If isBatch Then
            errlist.Add(ex.Message)
        Else
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Fehler")
        End If
    End Sub

    Friend Function Open(ByVal batchOp As Boolean) As Boolean
        isBatch = batchOp
        ' Reset before trying, so an OpenInternal that throws or returns False leaves the object
        ' closed.
        opened = False
        Try
            ClearPlaceholders()
            opened = OpenInternal()
        Catch ex As Exception
            HandleError(ex)
        End Try
        Return opened
    End Function

    Friend Sub Close()
        opened = False
        ' CloseInternal runs whether or not Open succeeded.
        CloseInternal()
    End Sub


End Class

#End Region
