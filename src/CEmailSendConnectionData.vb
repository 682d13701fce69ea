''' <summary>
''' Holds SMTP connection settings and moves them to and from the persisted profile through
''' CConfiguration. Each shared underscore property maps one profile key to a typed value with a
''' default: empty text, port 25, auth 0 (which is NONE), and SSL and TLS off. The instance
''' properties only hold the working copy a caller edits. The parameterless constructor fills that
''' copy through ReloadConnectionData and Save writes it back, while the other constructors take
''' values directly without reading the profile. The password is stored encrypted, keyed by the user
''' name followed by the server name, and is decrypted on load.
''' </summary>
Public Class CEmailSendConnectionData
    Friend Shared Property _Signature() As String
        Get
            Return CConfiguration.SysGetProfile(Of String)("Email Signature", "", "")
        End Get
        Set(ByVal value As String)
            CConfiguration.SysSetProfile(Of String)("Email Signature", value, "")
        End Set
    End Property

    Friend Shared Property _Server() As String
        Get
            Return CConfiguration.SysGetProfile(Of String)("EmailServer", "", "")
        End Get
        Set(ByVal value As String)
            CConfiguration.SysSetProfile(Of String)("EmailServer", value, "")
        End Set
    End Property

    Friend Shared Property _User() As String
        Get
            Return CConfiguration.SysGetProfile(Of String)("EmailUser", "", "")
        End Get
        Set(ByVal value As String)
            CConfiguration.SysSetProfile(Of String)("EmailUser", value, "")
        End Set
    End Property

    ''' <summary>
    ''' Holds ciphertext as written by SaveConnectionData. It decrypts correctly only with the _User
    ''' and _Server values that were saved together with it, so changing either without saving the
    ''' password again leaves it unreadable.
    ''' </summary>
    Friend Shared Property _Pass() As String
        Get
            Return CConfiguration.SysGetProfile(Of String)("EmailPass", "", "")
        End Get
        Set(ByVal value As String)
            CConfiguration.SysSetProfile(Of String)("EmailPass", value, "")
        End Set
    End Property

    Friend Shared Property _SenderName() As String
        Get
            Return CConfiguration.SysGetProfile(Of String)("EmailSenderName", "", "")
        End Get
        Set(ByVal value As String)
            CConfiguration.SysSetProfile(Of String)("EmailSenderName", value, "")
        End Set
    End Property

    Friend Shared Property _SenderEmailAdr() As String
        Get
            Return CConfiguration.SysGetProfile(Of String)("EmailSenderEmailAdr", "", "")
        End Get
        Set(ByVal value As String)
            CConfiguration.SysSetProfile(Of String)("EmailSenderEmailAdr", value, "")
        End Set
    End Property

    ''' <summary>
    ''' Persisted as the Integer value of the enum. The member order of E_AUTHMODE therefore fixes
    ''' what every saved profile means, and inserting a member before an existing one would shift
    ''' them.
    ''' </summary>
    Friend Shared Property _AuthMode() As E_AUTHMODE
        Get
            Return CConfiguration.SysGetProfile(Of Integer)("EmailSMTPIdentify", 0, "")
        End Get
        Set(ByVal value As E_AUTHMODE)
            CConfiguration.SysSetProfile(Of Integer)("EmailSMTPIdentify", value, "")
        End Set
    End Property

    Friend Shared Property _SSLMode() As Boolean
        Get
            Return CConfiguration.SysGetProfile(Of Boolean)("EmailSmtpSSLMode", False, "")
        End Get
        Set(ByVal value As Boolean)
            CConfiguration.SysSetProfile(Of Boolean)("EmailSmtpSSLMode", value, "")
        End Set
    End Property

    Friend Shared Property _TLSMode() As Boolean
        Get
            Return CConfiguration.SysGetProfile(Of Boolean)("EmailSmtpTLSMode", False, "")
        End Get
        Set(ByVal value As Boolean)
            CConfiguration.SysSetProfile(Of Boolean)("EmailSmtpTLSMode", value, "")
        End Set
    End Property

    Friend Shared Property _Port() As Integer
        Get
            Return CConfiguration.SysGetProfile(Of Integer)("EmailSmtpPort", 25, "")
        End Get
        Set(ByVal value As Integer)
            CConfiguration.SysSetProfile(Of Integer)("EmailSmtpPort", value, "")
        End Set
    End Property


    ''' <summary>
    ''' CEmailSender turns these into Chilkat auth method names (CRAM_MD5 becomes "CRAM-MD5"). NONE
    ''' sets no method at all.
    ''' </summary>
    Public Enum E_AUTHMODE
        NONE
        [LOGIN]
        PLAIN
        CRAM_MD5
        MTLN
    End Enum

    ''' <summary>
    ''' The working copy the public properties expose; nothing here reaches the profile until Save
    ''' is called.
    ''' </summary>
    Private __sig As String
    Private __serv As String
    Private __user As String
    Private __pass As String
    Private __sname As String
    Private __semail As String
    Private __auth As E_AUTHMODE
    Private __port As Integer
    Private __ssl As Boolean
    Private __tls As Boolean

    Public Property Signature() As String
        Get
            Return __sig
        End Get
        Set(ByVal value As String)
            __sig = value
        End Set
    End Property
    Public Property Server() As String
        Get
            Return __serv
        End Get
        Set(ByVal value As String)
            __serv = value
        End Set
    End Property
    Public Property User() As String
        Get
            Return __user
        End Get
        Set(ByVal value As String)
            __user = value
        End Set
    End Property
    ''' <summary>
    ''' Declared without a type, so it is Object. Whatever is assigned is stored into the String
    ''' field and converted on the way.
    ''' </summary>
    Public Property Pass()
        Get
            Return __pass
        End Get
        Set(ByVal value)
            __pass = value
        End Set
    End Property
    Public Property SenderName() As String
        Get
            Return __sname
        End Get
        Set(ByVal value As String)
            __sname = value
        End Set
    End Property
    Public Property SenderEmailAdr() As String
        Get
            Return __semail
        End Get
        Set(ByVal value As String)
            __semail = value
        End Set
    End Property
    Public Property AuthMode() As E_AUTHMODE
        Get
            Return __auth
        End Get
        Set(ByVal value As E_AUTHMODE)
            __auth = value
        End Set
    End Property
    Public Property Port() As Integer
        Get
            Return __port
        End Get
        Set(ByVal value As Integer)
            __port = value
        End Set
    End Property
    Public Property SSL() As Boolean
        Get
            Return __ssl
        End Get
        Set(ByVal value As Boolean)
            __ssl = value
        End Set
    End Property
    Public Property TLS() As Boolean
        Get
            Return __tls
        End Get
        Set(ByVal value As Boolean)
            __tls = value
        End Set
    End Property

    Public Sub New()
        ReloadConnectionData()
    End Sub

    ''' <summary>
    ''' The parameters are ByRef but only read, so the caller's variables are never changed. The
    ''' password is taken as plain text, not decrypted.
    ''' </summary>
    Public Sub New(ByRef s As String, ByRef u As String, ByRef p As String, ByRef sn As String, ByRef sa As String, ByRef sig As String, ByRef am As E_AUTHMODE, Optional ByVal smtpport As Integer = 25, Optional ByVal sslsend As Boolean = False, Optional ByVal tlssend As Boolean = False)
        __sig = sig
        __serv = s
        __user = u
        __pass = p
        __sname = sn
        __semail = sa
        __auth = am
        __port = smtpport
        __ssl = sslsend
        __tls = tlssend
    End Sub

    ''' <summary>
    ''' Leaves signature, sender name and sender address Nothing. A sender built on this object
    ''' therefore writes Nothing into a mail's From fields.
    ''' </summary>
    Public Sub New(ByRef s As String, ByRef u As String, ByRef p As String, ByRef am As E_AUTHMODE, Optional ByVal smtpport As Integer = 25, Optional ByVal sslsend As Boolean = False, Optional ByVal tlssend As Boolean = False)
        __serv = s
        __user = u
        __pass = p
        __auth = am
        __port = smtpport
        __ssl = sslsend
        __tls = tlssend
    End Sub

    ''' <summary>
    ''' Needs a server, a nonzero port and a user name. Only LOGIN with a password or NONE passes.
    ''' For example, server "smtp", port 25, user "u", auth PLAIN gives False, and so do CRAM_MD5
    ''' and MTLN.
    ''' </summary>
    Friend ReadOnly Property isValid() As Boolean
        Get
            Dim result As Boolean = False
            If __serv = "" OrElse __port = 0 Then
                result = False
            Else
                If __user <> "" AndAlso ((__auth = E_AUTHMODE.LOGIN AndAlso __pass <> "") OrElse __auth = E_AUTHMODE.NONE) Then
                    result = True
                End If
            End If

            Return result
        End Get
    End Property

    ''' <summary>
    ''' Overwrites all ten working fields from the profile, discarding any edits not yet saved.
    ''' </summary>
    Public Sub ReloadConnectionData()
        LoadConnectionData(__serv, __user, __pass, __sname, __semail, __sig, __auth, __ssl, __port, __tls)
    End Sub

    Public Sub Save()
        SaveConnectionData(__serv, __user, __pass, __sname, __semail, __sig, __auth, __ssl, __port, __tls)
    End Sub

    ''' <summary>
    ''' Writes every setting to the profile. The password is encrypted with u followed by s as the
    ''' key.
    ''' </summary>
    Friend Shared Sub SaveConnectionData(ByVal s As String, ByVal u As String, ByVal p As String, ByVal sn As String, ByVal sa As String, ByVal sig As String, ByVal am As E_AUTHMODE, ByVal sslsend As Boolean, ByVal smtpport As Integer, ByVal tlssend As Boolean)
        _Server = s
        _User = u
        ' With both user and server empty there is no key, so the stored password is left as it
        ' was rather than overwritten.
        If u & s <> "" Then
            Dim crypt As New CCryptWrapper(u & s)
            Dim pEnc As String = crypt.EncryptData(p)
            _Pass = pEnc
        End If

        _SenderName = sn
        _SenderEmailAdr = sa
        _Signature = sig
        _AuthMode = am
        _SSLMode = sslsend
        _TLSMode = tlssend
        _Port = smtpport
    End Sub

    ''' <summary>
    ''' Fills all ten arguments from the profile. The password is decrypted only when server or user
    ''' is set and a stored password exists. Otherwise p gets the stored text unchanged, for example
    ''' an empty string.
    ''' </summary>
    Friend Shared Sub LoadConnectionData(ByRef s As String, ByRef u As String, ByRef p As String, ByRef sn As String, ByRef sa As String, ByRef sig As String, ByRef am As E_AUTHMODE, ByRef sslsend As Boolean, ByRef smtpport As Integer, ByRef tlssend As Boolean)
        s = _Server
        u = _User
        p = _Pass
        If (s & u <> "") And (p <> "") Then
            Dim crypt As New CCryptWrapper(u & s)
            Dim pEnc As String = crypt.DecryptData(p)
            p = pEnc
        End If
        sn = _SenderName
        sa = _SenderEmailAdr
        sig = _Signature
        am = _AuthMode
        sslsend = _SSLMode
        tlssend = _TLSMode
        smtpport = _Port
    End Sub

    ''' <summary>
    ''' Same loading as the ten-argument overload but without sender name, sender address and
    ''' signature, for callers that only need the connection itself.
    ''' </summary>
    Friend Shared Sub LoadConnectionData(ByRef s As String, ByRef u As String, ByRef p As String, ByRef am As E_AUTHMODE, ByRef sslsend As Boolean, ByRef smtpport As Integer, ByRef tlssend As Boolean)
        s = _Server
        u = _User
        p = _Pass
        If (s & u <> "") And (p <> "") Then
            Dim crypt As New CCryptWrapper(u & s)
            Dim pEnc As String = crypt.DecryptData(p)
            p = pEnc
        End If
        am = _AuthMode
        sslsend = _SSLMode
        tlssend = _TLSMode
        smtpport = _Port
    End Sub


    ''' <summary>
    ''' Same key scheme as SaveConnectionData: the key is whatever text the caller passes, so it
    ''' must match the one used to encrypt.
    ''' </summary>
    Protected Shared Function Encrypt(ByVal key As String, ByVal pass As String) As String
        Dim crypt As New CCryptWrapper(key)
        Return crypt.EncryptData(pass)
    End Function

    Protected Shared Function Decrypt(ByVal key As String, ByVal pass As String) As String
        Dim crypt As New CCryptWrapper(key)
        Return crypt.DecryptData(pass)
    End Function

End Class
