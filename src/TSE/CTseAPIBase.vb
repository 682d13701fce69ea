' Abstract interface to a signing device. It groups the functional calls (self-test, setup,
' transaction start, update and finish, user authentication, export, device info), client and tax
' registration, time setting and admin operations, all of which the concrete device class
' supplies. TransactionUpdate and TransactionFinish take a transaction number of the same ULong
' type that TransactionReturn carries. Native error codes are translated through
' ErrorNativeToBaseMapper and described through ErrorMessage, and both dictionaries must be
' assigned before use. Nested result types wrap what the device returns, and
' TransactionEssentialData condenses a TransactionReturn into strings, Decimals and log times.
Imports System.Runtime.InteropServices

Namespace TSE
Public MustInherit Class CTseAPIBase
    Implements IDisposable

    ''' <summary>
    ''' Read-only seed bytes that each concrete device class must supply.
    ''' </summary>
    Public MustOverride ReadOnly Property CredentialSeed() As Byte()

#Region "@@@@@@@@@@@@@@@@@  functional api's @@@@@@@@@@@@@@@@@"

    ''' <summary>
    ''' The outcome for the given client comes back as a TseErrorCode value rather than an
    ''' exception.
    ''' </summary>
    Public MustOverride Function TseRunSelfTest(clientId As String) As TseErrorCode

    ''' <summary>
    ''' Setup the TSE to work with things like PIN/PUK change and such.
    ''' </summary>
    Public MustOverride Function TseSetup(adminPuk() As Byte, adminPin() As Byte, timeAdminPin() As Byte, clientId As String) As TseErrorCode

    ''' <summary>
    ''' Start Transaction with a specific processDate and a processType
    ''' </summary>
    ''' <remarks>
    ''' If processData and processType are null or empty, the method will call the overload without the data/Type, thus handing over an empty and nulls
    ''' </remarks>
    Public MustOverride Function TransactionStart(clientId As String, processData() As Byte, processType As String) As TransactionReturn
    ''' <summary>
    ''' Start Transaction without data
    ''' </summary>
    ''' <remarks>
    ''' This hides the underlying Overload handing empty Data and nulls into the lower class function
    ''' </remarks>
    Public Function TransactionStart(clientId As String) As TransactionReturn
        Return Me.TransactionStart(clientId, Nothing, Nothing)
    End Function

    ''' <summary>
    ''' The transaction is identified by its ULong number, the same kind of value found in
    ''' TransactionReturn.transactionNumber, and the result is again a TransactionReturn.
    ''' </summary>
    Public MustOverride Function TransactionUpdate(clientId As String, transactionNumber As ULong, processData() As Byte, processType As String) As TransactionReturn

    ''' <summary>
    ''' TransactionEssentialData is built from a result of this kind plus a start log time held
    ''' separately, because one TransactionReturn carries only a single logTime.
    ''' </summary>
    Public MustOverride Function TransactionFinish(clientId As String, transactionNumber As ULong, processData() As Byte, processType As String) As TransactionReturn

    ''' <summary>
    ''' Returns the numbers of transactions the device still reports as open, in the same ULong form
    ''' that update and finish use.
    ''' </summary>
    Public MustOverride Function GetOpenTransactions() As List(Of ULong)

    ''' <summary>
    ''' The ClientId enum picks the role (Unauthenticated, Admin, TimeAdmin), and PIN and PUK values
    ''' travel as raw byte arrays, not strings.
    ''' </summary>
    Public MustOverride Function AuthenticateUser(id As ClientId, pin() As Byte) As AuthenticateUserReturn

    ''' <summary>
    ''' Unblocking takes the PUK and a new PIN in one call, and the AuthenticateUserReturn reports
    ''' the result and the remaining retries.
    ''' </summary>
    Public MustOverride Function UnblockUser(id As ClientId, puk() As Byte, newPin() As Byte) As AuthenticateUserReturn

    Public MustOverride Function UserChangePin(id As ClientId, oldPin() As Byte, newPin() As Byte) As AuthenticateUserReturn

    Public MustOverride Function UserChangePuk(id As ClientId, oldPuk() As Byte, newPuk() As Byte) As AuthenticateUserReturn

    ''' <summary>
    ''' Exports the transaction records to path
    ''' </summary>
    Public MustOverride Function ExportTseToTar(path As String) As TseErrorCode

    ''' <summary>
    ''' Gathers the device status into one TseInfo value: the flags, sizes, counters, serial number,
    ''' public key and certificate expiry.
    ''' </summary>
    Public MustOverride Function GetTseInfo() As TseInfo

    Public MustOverride Function GetVersion() As String

    Public MustOverride Function GetFirmwareId() As String

    Public MustOverride Function GetCertificationId() As String

    ''' <summary>
    ''' Returns the life-cycle state paired with a raw Integer return code.
    ''' </summary>
    Public MustOverride Function GetLifeCycleState() As LifeCycleState

#End Region

#Region "@@@@@@@@@@@@@@@@@ Client/Tax Id /Timesync handling @@@@@@@@@@@@@@@@@"


    Public MustOverride Function RegisterUserTaxId(taxId As String) As TseErrorCode
    ''' <summary>
    ''' Client ids are plain strings here, matching the clientId parameters of the transaction
    ''' calls.
    ''' </summary>
    Public MustOverride Function RegisterClient(clientId As String) As TseErrorCode
    Public MustOverride Function UnRegisterClient(clientId As String) As TseErrorCode

    ''' <summary>
    ''' UpdateTimeManual takes an explicit timestamp and is public, while UpdateTime is Protected,
    ''' so only implementations can call it.
    ''' </summary>
    Public MustOverride Function UpdateTimeManual(timestamp As DateTime) As TseErrorCode
    Protected MustOverride Function UpdateTime() As TseErrorCode

#End Region

#Region "@@@@@@@@@@@@@@@@@ Full Admin @@@@@@@@@@@@@@@@@"


    Public MustOverride Function TseFactoryReset() As TseErrorCode

    ''' <summary>
    ''' EasyUpdateTime and LogoutUser are Subs, so they give the caller no return code.
    ''' </summary>
    Public MustOverride Sub EasyUpdateTime()

    Public MustOverride Sub LogoutUser(id As ClientId)

    Public MustOverride Function DecommissionTse() As TseErrorCode

#End Region


    ''' <summary>
    ''' Implementations put their start-up here; callers use the public Init, which forwards both
    ''' arguments unchanged and returns the code as is.
    ''' </summary>
    Protected MustOverride Function InitTseInternal(clientId As String, driveletter As Char) As TseErrorCode

    Public Function Init(clientId As String, driveletter As Char) As TseErrorCode
        Return InitTseInternal(clientId, driveletter)
    End Function

    ''' <summary>
    ''' Maps an Integer code to its message text. GetErrorMessage reads its Keys, so it must be
    ''' assigned before that call or the access throws on Nothing.
    ''' </summary>
    Public Property ErrorMessage As Dictionary(Of Integer, String)

    ''' <summary>
    ''' Maps native device codes to base TseErrorCode values for MapError, with the same
    ''' precondition of being assigned first.
    ''' </summary>
    Public Property ErrorNativeToBaseMapper As Dictionary(Of Integer, Integer)

#Region "@@@@@@@@@@@@@@@@@ Helper classes @@@@@@@@@@@@@@@@@"


    ''' <summary>
    ''' The low codes run from &amp;H0 to &amp;HC. TSE_ERROR_FROM_CARD_FIRST (&amp;H1000) and
    ''' TSE_ERROR_FROM_CARD_LAST (&amp;HFFFF) bound every code from &amp;H1001 upward, and
    ''' TSE_NOT_FOUND (&amp;HEEEE) also lies inside that span.
    ''' </summary>
    Public Enum TseErrorCode
        TSE_ERROR_NOERROR = &H0
        TSE_ERROR_INVALID_PARAMETER = &H1
        TSE_ERROR_NO_WORM_CARD = &H2
        TSE_ERROR_IO = &H3
        TSE_ERROR_TIMEOUT = &H4
        TSE_ERROR_OUTOFMEM = &H5
        TSE_ERROR_INVALID_RESPONSE = &H6
        TSE_ERROR_STORE_FULL = &H7
        TSE_ERROR_RESPONSE_MISSING = &H8
        TSE_ERROR_EXPORT_NOT_INITIALIZED = &H9
        TSE_ERROR_EXPORT_FAILED = &HA
        TSE_ERROR_EXPORT_TOO_MANY_RECORDS = &HB
        TSE_ERROR_EXPORT_NO_DATA_AVAILABLE = &HC
        TSE_ERROR_FROM_CARD_FIRST = &H1000&
        TSE_ERROR_UNKNOWN = &H1001&
        TSE_ERROR_NO_TIME_SET = &H1002&
        TSE_ERROR_TRANSACTION_IN_PROGRESS = &H1003&
        TSE_ERROR_NO_TRANSACTION_IN_PROGRESS = &H1004&
        TSE_ERROR_WRONG_LENGTH = &H1005&
        TSE_ERROR_NOT_ENOUGH_DATA_WRITTEN = &H1006&
        TSE_ERROR_TSE_INVALID_PARAMETER = &H1007&
        TSE_ERROR_TRANSACTION_NOT_STARTED = &H1008&
        TSE_ERROR_MAX_PARALLEL_TRANSACTIONS = &H1009&
        TSE_ERROR_CERTIFICATE_EXPIRED = &H100A&
        TSE_ERROR_NO_LAST_TRANSACTION = &H100C&
        TSE_ERROR_CMD_NOT_ALLOWED = &H100D&
        TSE_ERROR_TRANSACTION_SIGNATURES_EXCEEDED = &H100E&
        TSE_ERROR_NOT_AUTHORIZED = &H100F&
        TSE_ERROR_MAX_REGISTERED_CLIENTS_REACHED = &H1010&
        TSE_ERROR_CLIENT_NOT_REGISTERED = &H1011&
        TSE_ERROR_EXPORT_UNACKNOWLEDGED_DATA = &H1012&
        TSE_ERROR_WRONG_STATE_NEEDS_PUK_CHANGE = &H1050&
        TSE_ERROR_WRONG_STATE_NEEDS_PIN_CHANGE = &H1051&
        TSE_ERROR_WRONG_STATE_NEEDS_REGISTER_TAX_ID = &H1052&
        TSE_ERROR_WRONG_STATE_NEEDS_ACTIVE_ERS = &H1053&
        TSE_ERROR_WRONG_STATE_NEEDS_SELF_TEST = &H1054&
        TSE_ERROR_WRONG_STATE_NEEDS_TIME_SET = &H1055&
        TSE_ERROR_TSE_ALREADY_INITIALIZED = &H10FD&
        TSE_ERROR_TSE_DECOMMISSIONED = &H10FE&
        TSE_ERROR_TSE_NOT_INITIALIZED = &H10FF&
        TSE_ERROR_AUTHENTICATION_FAILED = &H1100&
        TSE_ERROR_AUTHENTICATION_PIN_BLOCKED = &H1201&
        TSE_ERROR_AUTHENTICATION_USER_NOT_LOGGED_IN = &H1202&
        TSE_ERROR_SELF_TEST_FAILED_FW = &H1300&
        TSE_ERROR_SELF_TEST_FAILED_CSP = &H1310&
        TSE_ERROR_CMD_NOT_FOUND = &HF000&
        TSE_ERROR_SIG_ERROR = &HFF00&
        TSE_ERROR_FROM_CARD_LAST = &HFFFF&
        TSE_NOT_FOUND = &HEEEE&
    End Enum

    ''' <summary>
    ''' As a Structure it is copied by value, so changing a returned TseInfo affects only that copy.
    ''' </summary>
    Public Structure TseInfo
        Public returnCode As Integer
        Public hasValidTime As Boolean
        Public hasPassedSelftest As Boolean
        Public isErsInterfaceActive As Boolean
        Public isDecommisioned As Boolean
        Public isInitialized As Boolean
        Public size As UInteger
        Public tarExportSize As ULong
        Public firmwareVersion As String
        Public startedTransactionCount As UInteger
        Public maxTransactionCount As UInteger
        Public serialNumber As String
        Public publicKey As String
        Public certificateExpirationDate As Date
    End Structure

    ''' <summary>
    ''' A class, unlike the Structure results here, so everyone holding one instance shares the same
    ''' arrays.
    ''' </summary>
    Public Class TransactionReturn

        Public returnCode As Integer
        Public logTime As ULong
        Public serialNumber As Byte()
        Public signatureCounter As ULong
        Public signatureValue As Byte()
        Public transactionNumber As ULong
        ''' <summary>
        ''' The arrays start empty rather than Nothing, so Signature, SerialNo and SerialNoAsc
        ''' return an empty string instead of throwing on Data.Length or inside BitConverter.
        ''' </summary>
        Public Sub New()
            returnCode = 0
            logTime = 0
            serialNumber = New Byte() {}
            signatureCounter = 0
            signatureValue = New Byte() {}
            transactionNumber = 0
        End Sub

        ''' <summary>
        ''' Standard padded Base64, e.g. bytes {0xFB, 0xFF} give "+/8=", unlike the URL-safe form
        ''' that CTseWrapperBase.Base64url builds.
        ''' </summary>
        Public ReadOnly Property Signature As String
            Get
                Return DataToString(Me.signatureValue)
            End Get
        End Property

        Public ReadOnly Property SerialNo As String
            Get
                Return DataToString(Me.serialNumber)
            End Get
        End Property

        ''' <summary>
        ''' Hex form instead: {0x0A, 0xFF} becomes "0A-FF" from BitConverter and "0AFF" once the
        ''' dashes are removed, always uppercase with two digits per byte.
        ''' </summary>
        Public ReadOnly Property SerialNoAsc As String
            Get
                Return DataToAscii(Me.serialNumber)
            End Get
        End Property

        Public Function DataToString(Data As Byte()) As String
            Return System.Convert.ToBase64String(Data, 0, Data.Length)
        End Function

        Public Function DataToAscii(ByVal Data As Byte()) As String
            Return BitConverter.ToString(Data).Replace("-", "")
        End Function
    End Class

    Public Structure LifeCycleState
        Public returnCode As Integer
        Public state As LCS
    End Structure

    ''' <summary>
    ''' Explicit values make lcsUnknown 0, which is what the state field of a default LifeCycleState
    ''' holds.
    ''' </summary>
    Public Enum LCS
        lcsUnknown = 0
        lcsNotInitialized = 1
        lcsNoTime = 2
        lcsActive = 3
        lcsDeactivated = 4
        lcsDisabled = 5
    End Enum

    ''' <summary>
    ''' Dim fields in a Structure are Public, like the explicitly Public fields elsewhere.
    ''' </summary>
    Public Structure AuthenticateUserReturn
        Dim ReturnCode As Integer
        Dim authenticationResult As AuthenticationResult
        Dim remainingRetries As Int16
    End Structure


    'User Management
    Public Enum AuthenticationResult
        ''' <summary>
        ''' Zero is authenticationOk, so an AuthenticateUserReturn whose result field was never set
        ''' reads as authenticationOk.
        ''' </summary>
        authenticationOk = 0
        authenticationFailed = 1
        authenticationPinIsBlocked = 2
        authenticationUnknownUserId = 3
        authenticationError = 4
        authenticationLogout = 5
    End Enum

    ''' <summary>
    ''' Implicit values are Unauthenticated 0, Admin 1 and TimeAdmin 2, in declaration order.
    ''' </summary>
    Public Enum ClientId
        Unauthenticated
        Admin
        TimeAdmin
    End Enum

    ''' <summary>
    ''' Holds TSE_ERROR_NOERROR (0) until something assigns it, because that is the enum's default
    ''' value.
    ''' </summary>
    Public Property LastError As TseErrorCode

    Public Property SignatureAlgorithm As String

#End Region

#Region "@@@@@@@@@@@@@@@@@@ Error Handling @@@@@@@@@@@@@@@@@@"
    ''' <summary>
    ''' Lookup by native code: if the mapper held -5 mapped to 7, MapError(-5) would return
    ''' TSE_ERROR_STORE_FULL, and any code that is not a key returns TSE_ERROR_UNKNOWN (&amp;H1001).
    ''' </summary>
    Protected Overridable Function MapError(ByVal errorCode As Integer) As TseErrorCode
        If ErrorNativeToBaseMapper.Keys.Contains(errorCode) Then
            Return Me.ErrorNativeToBaseMapper(errorCode)
        Else
            Return TseErrorCode.TSE_ERROR_UNKNOWN
        End If
    End Function

    ''' <summary>
    ''' Overridable, so an implementation can replace the lookup; any code without an entry gets the
    ''' fixed German text.
    ''' </summary>
    Public Overridable Function GetErrorMessage(errorCode As Integer) As String
        If ErrorMessage.Keys.Contains(errorCode) Then
            Return Me.ErrorMessage(errorCode)
        Else
            Return "Unbekannter Fehler in der TSE aufgetreten."
        End If
    End Function

#End Region

#Region "@@@@@@@@@@@@@@@@@@ Dispose @@@@@@@@@@@@@@@@@@"

    ''' <summary>
    ''' Calls the abstract Dispose(True) so the implementation releases its resources, then
    ''' suppresses finalization because cleanup has already run.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Each implementation supplies the release logic; Dispose() is the caller shown here, and it
    ''' passes True.
    ''' </summary>
    Protected MustOverride Sub Dispose(disposeManagedObjects As Boolean)
#End Region

    ''' <summary>
    ''' Copies srcLength Int32 values from native memory starting srcOffset integers past srcPtr;
    ''' the offset is scaled by Marshal.SizeOf(Integer), which is 4, so srcOffset 3 starts 12 bytes
    ''' in.
    ''' </summary>
    Protected Function PtrToIntegerArray(srcPtr As IntPtr, srcLength As Integer, Optional srcOffset As Integer = 0) As Integer()
        ' With srcLength 0 the bounds 0 To -1 give an empty array, and the guard below skips the
        ' copy.
        Dim ints(0 To srcLength - 1) As Integer
        ' Marshal.Copy cannot check the native side, so the caller must ensure the memory holds at
        ' least srcOffset plus srcLength integers.
        If 0 < srcLength Then Marshal.Copy(IntPtr.Add(srcPtr, srcOffset * Marshal.SizeOf(GetType(Integer))), ints, 0, srcLength)
        Return ints
    End Function


    ''' <summary>
    ''' This is the type CTseWrapperBase.RecordAndSignBon returns. It holds signature and serial as
    ''' Base64 strings, counters and numbers as Decimals, and start and end log times in seconds.
    ''' </summary>
    Public Class TransactionEssentialData

        Public Property TransactionOk As Boolean
        Public Property SignatureCounter As Decimal
        Public Property SignatureValue As String
        Public Property SerialNumber As String
        Public ReadOnly Property LogTimeStartUtc As DateTime
            Get
                ' Log times are seconds since the Unix epoch, so 86400 gives exactly one day past
                ' that base.
                Return New DateTime(1970, 1, 1).AddSeconds(LogTimeStartInSeconds)
            End Get
        End Property
        Public ReadOnly Property LogTimeEndUtc As DateTime
            Get
                Return New DateTime(1970, 1, 1).AddSeconds(LogTimeEndInSeconds)
            End Get
        End Property
        Public Property TransactionNumber As Decimal
        Public Property LogTimeStartInSeconds As ULong
        Public Property LogTimeEndInSeconds As ULong

        ''' <summary>
        ''' The start time arrives as a separate argument because the result passed in carries only
        ''' one logTime, which becomes the end time.
        ''' </summary>
        Sub New(transreturn As TransactionReturn, logTimeStartInSec As ULong)
            ' ULong counters and numbers become Decimal, which holds every ULong value exactly.
            SignatureCounter = CType(transreturn.signatureCounter, Decimal)
            SignatureValue = transreturn.Signature
            SerialNumber = transreturn.SerialNo
            LogTimeEndInSeconds = transreturn.logTime
            LogTimeStartInSeconds = logTimeStartInSec
            TransactionNumber = CType(transreturn.transactionNumber, Decimal)
            ' Only return code 0 (TSE_ERROR_NOERROR) counts as success; every other code, mapped
            ' or not, makes TransactionOk False.
            TransactionOk = If(transreturn.returnCode = TseErrorCode.TSE_ERROR_NOERROR, True, False)
        End Sub


    End Class
End Class
End Namespace
