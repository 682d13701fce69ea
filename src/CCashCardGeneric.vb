' Defines an abstract base for card-terminal drivers. Subclasses implement the connection and
' booking operations, most of which report an ECode. The base class holds terminal settings and
' public error fields. ReadRegistry loads the settings from the system profile through
' CConfiguration and decrypts the stored password with a CCryptWrapper built from the provider
' value. WriteRegistry stores the settings the same way, so the password is only readable when the
' same provider value is stored with it.
Option Strict On
Public MustInherit Class CCashCardGeneric
    Public hasError As Boolean = False
    Public errMessage As String = ""
    Public errNumber As Integer = 0
    ''' <summary>
    ''' Every subclass must implement these operations. Connect, Disconnect, BookValue, StornoValue
    ''' and TerminalCashClose return an ECode, while the other three return a Boolean.
    ''' </summary>
    Friend MustOverride Function IsAlive() As Boolean
    Friend MustOverride Function IsConnected() As Boolean
    Friend MustOverride Function Connect() As ECode
    Friend MustOverride Function Disconnect() As ECode
    Friend MustOverride Function BookValue(ByVal value As Decimal) As ECode
    Friend MustOverride Function StornoValue(ByVal receiptNumber As String, ByVal value As Decimal) As ECode
    Friend MustOverride Function TerminalCashClose() As ECode
    ''' <summary>
    ''' Both parameters are optional, so a bare call passes an empty path and False.
    ''' </summary>
    Friend MustOverride Function WriteTerminalProfile(Optional ByVal iniFile As String = "", Optional ByVal toRegistry As Boolean = False) As Boolean
    ''' <summary>
    ''' OK is the first member, so its value is 0, which is also what an ECode variable holds before
    ''' it is assigned.
    ''' </summary>
    Enum ECode
        OK
        CANCELLED
        ABORTED
        TIMEOUT
        NOTCONNECTED
        UNKNOWN
        MISC
    End Enum

    ''' <summary>
    ''' This field is Protected, so subclasses can use it directly. Unlike CCCurrencyID, it is
    ''' neither loaded by ReadRegistry nor saved by WriteRegistry.
    ''' </summary>
    Protected _currencyId As String
    Friend Property CurrencyID() As String
        Get
            Return _currencyId
        End Get
        Set(ByVal Value As String)
            _currencyId = Value
        End Set
    End Property

    Friend Property CCProvider() As String
        Get
            Return _CCProvider
        End Get
        Set(ByVal Value As String)
            _CCProvider = Value
        End Set
    End Property
    Private _CCProvider As String

    Friend Property CCCurrencyID() As String
        Get
            Return _CCCurrencyID
        End Get
        Set(ByVal Value As String)
            _CCCurrencyID = Value
        End Set
    End Property
    Private _CCCurrencyID As String

    Friend Property CCConnection() As String
        Get
            Return _CCConnection
        End Get
        Set(ByVal Value As String)
            _CCConnection = Value
        End Set
    End Property
    Private _CCConnection As String

    'Nummer des Kartenlesers
    Friend Property CCTerminalID() As String
        Get
            Return _CCTerminalID
        End Get
        Set(ByVal Value As String)
            _CCTerminalID = Value
        End Set
    End Property
    Private _CCTerminalID As String


    'Terminal manufacturer
    Friend Property CCManufacturer() As String
        Get
            Return _CCManufacturer
        End Get
        Set(ByVal Value As String)
            _CCManufacturer = Value
        End Set
    End Property
    Private _CCManufacturer As String

    'Terminal type
    Friend Property CCDevice() As String
        Get
            Return _CCDevice
        End Get
        Set(ByVal Value As String)
            _CCDevice = Value
        End Set
    End Property
    Private _CCDevice As String


    'Passwort
    Friend Property CCPass() As String
        Get
            Return _CCPass
        End Get
        Set(ByVal Value As String)
            _CCPass = Value
        End Set
    End Property
    Private _CCPass As String

    ''' <summary>
    ''' Overridable so subclasses can clear their own state too. It resets the error fields to the
    ''' same values their declarations start with.
    ''' </summary>
    Friend Overridable Sub Clear()
        hasError = False
        errMessage = ""
        errNumber = 0
    End Sub

    Friend Overridable Sub ReadRegistry()
        CCProvider = CConfiguration.SysGetProfile(Of String)("CC System Provider", "", "")
        CCConnection = CConfiguration.SysGetProfile(Of String)("CC System Connection", "", "")
        CCTerminalID = CConfiguration.SysGetProfile(Of String)("CC System Terminal ID", "", "")
        CCCurrencyID = CConfiguration.SysGetProfile(Of String)("CC System Currency ID", "", "")
        CCManufacturer = CConfiguration.SysGetProfile(Of String)("CC Terminal Manufacturer", "", "")
        CCDevice = CConfiguration.SysGetProfile(Of String)("CC Terminal Type", "", "")
        ' The password is stored encrypted, unlike the other settings.
        Dim encryptedpass As String = CConfiguration.SysGetProfile(Of String)("CC System Terminal Pass", "", "")
        ' The password is reset first, so an empty provider leaves it empty instead of keeping a
        ' value from an earlier load.
        CCPass = ""
        If CCProvider <> "" Then
            Dim crypt As CCryptWrapper = New CCryptWrapper(CCProvider)
            If (crypt IsNot Nothing) Then
                ' This writes the backing field directly. Since the setter only assigns, the
                ' result is the same as setting CCPass.
                _CCPass = crypt.DecryptData(encryptedpass)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saves the same keys that ReadRegistry loads, so a later ReadRegistry restores these
    ''' properties.
    ''' </summary>
    Friend Overridable Sub WriteRegistry()
        CConfiguration.SysSetProfile(Of String)("CC System Provider", CCProvider, "")
        CConfiguration.SysSetProfile(Of String)("CC System Currency ID", CCCurrencyID, "")
        CConfiguration.SysSetProfile(Of String)("CC System Connection", CCConnection, "")
        CConfiguration.SysSetProfile(Of String)("CC System Terminal ID", CCTerminalID, "")
        CConfiguration.SysSetProfile(Of String)("CC Terminal Manufacturer", CCManufacturer, "")
        CConfiguration.SysSetProfile(Of String)("CC Terminal Type", CCDevice, "")
        ' With an empty provider the password key is not written at all, so whatever was stored
        ' before stays in the profile.
        If CCProvider <> "" Then
            Dim crypt As CCryptWrapper = New CCryptWrapper(CCProvider)
            Dim pass As String = crypt.EncryptData(Me.CCPass)
            CConfiguration.SysSetProfile(Of String)("CC System Terminal Pass", pass, "")
        End If
    End Sub
End Class
