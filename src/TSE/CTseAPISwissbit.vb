' Wraps a native WORM library (WormAPI.dll) behind the CTseAPIBase interface by declaring its
' cdecl entry points and overriding each base method with a call that passes the shared
' worm_context handle. InitTseInternal must run first: it rebuilds the error-message table,
' releases any earlier context, opens a new one for the given drive, caches the public key and
' serial number, and, when a client id is given, runs a self test if needed and pushes the current
' time. The transaction, user, registration, export and time methods hand worm_context to native
' code and turn its integer result into a TseErrorCode, with zero meaning success. Device status
' comes from a WormInfo object kept in _info, built once per context and refreshed on every
' GetTseInfo call. Dispose releases the context and clears _info together.
Imports salonpilot.Swissbit
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Text

Namespace TSE
    Partial Public Class CTseAPISwissbit : Inherits CTseAPIBase

        ''' <summary>
        ''' Native context handle filled by worm_init and passed to every later native call.
        ''' IntPtr.Zero means no context is open; Dispose resets it to that after cleanup.
        ''' </summary>
        Friend worm_context As IntPtr
        ''' <summary>
        ''' Status reader bound to worm_context. It is Nothing until the first GetTseInfo call and
        ''' again after Dispose, so the next GetTseInfo builds a new one against the current
        ''' context.
        ''' </summary>
        Private _info As WormInfo


        ''' <summary>
        ''' Fixed seed built from a constant string. TseSetup passes these bytes, with their Length,
        ''' to worm_tse_setup.
        ''' </summary>
        Public Overrides ReadOnly Property CredentialSeed As Byte()
            Get
                Return "SwissbitSwissbit".ToByteArray()
            End Get
        End Property


        ''' <summary>
        ''' Factory for callers typed against CTseAPIBase. The constructor is private, so code
        ''' outside the class can only get an instance here.
        ''' </summary>
        Public Shared Function Create() As CTseAPIBase
            Return New CTseAPISwissbit
        End Function

        Private Sub New()
        End Sub


        ''' <summary>
        ''' Shape of the per-chunk callback that worm_export_tar invokes: a pointer to native bytes,
        ''' their count, and the callbackData pointer given to the export call. It is cdecl so
        ''' native code can call it. The callback in ExportTseToTar returns 0 for every chunk.
        ''' </summary>
        <UnmanagedFunctionPointer(CallingConvention.Cdecl)>
        Public Delegate Function WormExportTarCallback(chunk As IntPtr, chunkLength As UInteger, callbackData As IntPtr) As Integer

        ''' <summary>
        ''' GetCertificationId calls this twice: first with a zero data pointer to get the length,
        ''' then with a buffer of that length.
        ''' </summary>
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_getLogMessageCertificate(worm_context As IntPtr, data As IntPtr, ByRef certificateLength As UInteger) As Integer
        End Function

        ''' <summary>
        ''' Writes the new handle into worm_context through the Out parameter. mountPoint is the
        ''' drive letter plus a colon, as built in InitTseInternal. The caller treats a nonzero
        ''' result as failure.
        ''' </summary>
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl, CharSet:=CharSet.Ansi)>
        Private Shared Function worm_init(<Out> ByRef worm_context As IntPtr, mountPoint As String) As Integer
        End Function

        ''' <summary>
        ''' Returns a pointer to an ANSI string that InitTseInternal reads with PtrToStringAnsi.
        ''' worm_getVersion below returns its text the same way.
        ''' </summary>
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl, CharSet:=CharSet.Ansi)>
        Private Shared Function worm_signatureAlgorithm() As IntPtr
        End Function

        ''' <summary>
        ''' Releases the native context. It is called only from Dispose, which then zeroes the
        ''' handle.
        ''' </summary>
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_cleanup(worm_context As IntPtr) As Integer
        End Function

        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_getVersion() As IntPtr
        End Function

        ''' <summary>
        ''' Numeric ids taken by the login, logout, unblock and change calls. The overrides pass
        ''' ClientId values in these slots, so the call works only if the ClientId numbers match
        ''' these.
        ''' </summary>
        Public Enum WormUserId
            Unauthenticated = 0
            Admin = 1
            TimeAdmin = 2
        End Enum

        ''' <summary>
        ''' remainingRetries is a pointer the native side may write to. Every caller in this class
        ''' passes IntPtr.Zero, so no retry count is read back.
        ''' </summary>
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_user_login(worm_context As IntPtr, id As WormUserId, pin As Byte(), pinLength As Integer, remainingRetries As IntPtr) As Integer
        End Function

        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_user_logout(worm_context As IntPtr, id As WormUserId) As Integer
        End Function

        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_user_unblock(worm_context As IntPtr, id As WormUserId, puk As Byte(), pukLength As Integer, newPin As Byte(), newPinLength As Integer, remainingRetries As IntPtr) As Integer
        End Function

        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_user_change_pin(worm_context As IntPtr, id As WormUserId, oldPin As Byte(), oldPinLength As Integer, newPin As Byte(), newPinLength As Integer, remainingRetries As IntPtr) As Integer
        End Function

        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_user_change_puk(worm_context As IntPtr, id As WormUserId, oldPuk As Byte(), oldPukLength As Integer, newPuk As Byte(), newPukLength As Integer, remainingRetries As IntPtr) As Integer
        End Function

        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_transaction_openStore(worm_context As IntPtr, timestamp As ULong) As Integer
        End Function



        ''' <summary>
        ''' response is the native buffer owned by a WormTransactionResponse. The transaction
        ''' wrappers read log time, serial number, signature counter, signature and transaction
        ''' number back through its properties. The update and finish calls below use the same
        ''' scheme.
        ''' </summary>
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl, CharSet:=CharSet.Ansi)>
        Private Shared Function worm_transaction_start(context As IntPtr, clientId As String, processData As Byte(), processDataLength As ULong, processType As String, response As IntPtr) As Integer
        End Function

        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl, CharSet:=CharSet.Ansi)>
        Private Shared Function worm_transaction_update(context As IntPtr, clientId As String, transactionNumber As ULong, processData As Byte(), processDataLength As ULong, processType As String, response As IntPtr) As Integer
        End Function

        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl, CharSet:=CharSet.Ansi)>
        Private Shared Function worm_transaction_finish(context As IntPtr, clientId As String, transactionNumber As ULong, processData As Byte(), processDataLength As ULong, processType As String, response As IntPtr) As Integer
        End Function

        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_tse_factoryReset(context As IntPtr) As Integer
        End Function

        ''' <summary>
        ''' Each byte array is followed by its length. clientId is marshalled as an ANSI string.
        ''' </summary>
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl, CharSet:=CharSet.Ansi)>
        Private Shared Function worm_tse_setup(context As IntPtr, credentialSeed As Byte(), credentialSeedLength As Integer, adminPuk As Byte(), adminPukLength As Integer, adminPin As Byte(), adminPinLength As Integer, timeAdminPin As Byte(), timeAdminPinLength As Integer, clientId As String) As Integer
        End Function

        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_tse_decommission(context As IntPtr) As Integer
        End Function

        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl, CharSet:=CharSet.Ansi)>
        Private Shared Function worm_tse_runSelfTest(context As IntPtr, clientId As String) As Integer
        End Function

        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl, CharSet:=CharSet.Ansi)>
        Private Shared Function worm_tse_registerTaxId(context As IntPtr, taxId As String) As Integer
        End Function

        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl, CharSet:=CharSet.Ansi)>
        Private Shared Function worm_tse_registerClient(context As IntPtr, taxId As String) As Integer
        End Function

        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl, CharSet:=CharSet.Ansi)>
        Private Shared Function worm_tse_deregisterClient(context As IntPtr, taxId As String) As Integer
        End Function

        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_export_tar(context As IntPtr, callback As WormExportTarCallback, callbackData As IntPtr) As Integer
        End Function

        ''' <summary>
        ''' Writes up to transactionNumbersLength numbers, each 8 bytes, into the caller's buffer,
        ''' skipping the first toSkip started transactions. It stores how many it wrote as a 32-bit
        ''' count at storedTransactionNumbers.
        ''' </summary>
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_transaction_listStartedTransactions(context As IntPtr, toSkip As Integer, <Out> transactionNumbers As IntPtr, transactionNumbersLength As Integer, <Out> storedTransactionNumbers As IntPtr) As Integer
        End Function

        ''' <summary>
        ''' timestamp is seconds since 1970-01-01 UTC, as computed by UpdateTimeManual.
        ''' </summary>
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_tse_updateTime(context As IntPtr, timestamp As ULong) As Integer
        End Function


        'Initialises the stick
        Protected Overrides Function InitTseInternal(clientId As String, driveletter As Char) As TseErrorCode
            Dim res As Integer

            ' The error table is rebuilt before any native call, so ErrorMessage can describe any
            ' code returned from here on.
            InitErrorMessages()
            ' A blank or whitespace drive letter is rejected before the native library is touched.
            If String.IsNullOrEmpty(driveletter) Or String.IsNullOrWhiteSpace(driveletter) Then
                Return TseErrorCode.TSE_ERROR_INVALID_PARAMETER
            End If

            ' For example, 'E' becomes "E:".
            Dim mountPoint As String = driveletter & ":"
            ' worm_init fills worm_context, which every later native call depends on.
            ' A context left from an earlier initialisation is released first.
            Dispose(False)
            ' The native error code is returned as is. MapError is an identity, and the
            ' ErrorMessage keys use the same numbers.
            res = worm_init(worm_context, mountPoint)
            If res <> 0 Then
                Return res
            End If

            ' Dispose has just cleared _info, so this builds a fresh WormInfo for the new context.
            ' Key and serial are cached even when the device turns out not to be initialised.
            Dim TseInfo As CTseAPIBase.TseInfo = GetTseInfo()
            GlobalCache.TsePublicKey = TseInfo.publicKey
            GlobalCache.TseSerialNo = TseInfo.serialNumber
            If TseInfo.isInitialized = False Then
                Return TseErrorCode.TSE_ERROR_TSE_NOT_INITIALIZED
            End If

            ' With no client id, the self test and the time push are both skipped.
            If String.IsNullOrEmpty(clientId) = False Then
                If TseInfo.hasPassedSelftest = False Then
                    ' The self test runs only when the device reports it has not yet passed one.
                    ' Its result is not checked here.
                    TseRunSelfTest(clientId)
                End If

                ' Fix for Swissbit problems with time synchronisation
                EasyUpdateTime()
            End If

            ' The algorithm name is fetched once and kept across re-inits. If the library returns
            ' nothing, a fixed algorithm name is used instead.
            If String.IsNullOrEmpty(SignatureAlgorithm) Then
                SignatureAlgorithm = Marshal.PtrToStringAnsi(worm_signatureAlgorithm())
                If String.IsNullOrEmpty(SignatureAlgorithm) Then
                    SignatureAlgorithm = "ecdsa-plain-SHA384"
                End If
            End If
            Return TseErrorCode.TSE_ERROR_NOERROR
        End Function


        ''' <summary>
        ''' After the first call the handle is zero, so later calls do nothing.
        ''' disposeManagedObjects is not consulted. InitTseInternal also calls this to drop an old
        ''' context before opening a new one.
        ''' </summary>
        Protected Overrides Sub Dispose(disposeManagedObjects As Boolean)
            If worm_context <> IntPtr.Zero Then
                worm_cleanup(worm_context)
                worm_context = IntPtr.Zero
                _info = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Null processData or processType are replaced by empty values, so the length and the
        ''' marshalling always have something to read.
        ''' </summary>
        Public Overrides Function TransactionStart(clientId As String, processData As Byte(), processType As String) As TransactionReturn

            processData = If(processData, New Byte() {})
            processType = If(processType, "")

            Dim ReturnData As New TransactionReturn
            Dim response As New WormTransactionResponse(worm_context)

            Dim ret As Integer = worm_transaction_start(worm_context, clientId, processData, processData.Length, processType, response.ptr)
            ' On a nonzero result only returnCode is set. The other fields keep their defaults and
            ' the response is not read.
            If ret <> 0 Then
                ReturnData.returnCode = ret
                GoTo _end
            End If

            With ReturnData
                .returnCode = ret
                .logTime = response.LogTime
                .serialNumber = response.SerialNumber
                .signatureCounter = response.SignatureCounter
                .signatureValue = response.Signature
                ' The transaction number comes from the device response here. Update and finish
                ' echo back the number the caller passed in.
                .transactionNumber = response.TransactionNumber
            End With

_end:
            Return ReturnData
        End Function


        ''' <summary>
        ''' Unlike TransactionStart, processData is used without a null guard, so callers must pass
        ''' an array. ReturnData is typed Object, so its members are bound at run time.
        ''' </summary>
        Public Overrides Function TransactionUpdate(clientId As String, transactionNumber As ULong, processData As Byte(), processType As String) As TransactionReturn

            Dim ReturnData As Object = New TransactionReturn
            Dim response As New WormTransactionResponse(worm_context)

            Dim ret As Integer = worm_transaction_update(worm_context, clientId, transactionNumber, processData, processData.Length, processType, response.ptr)
            If ret <> 0 Then
                ReturnData.ReturnCode = ret
                GoTo _end
            End If

            With ReturnData
                .returnCode = ret
                .logTime = response.LogTime
                .serialNumber = response.SerialNumber
                .signatureCounter = response.SignatureCounter
                .signatureValue = response.Signature
                .transactionNumber = transactionNumber
            End With

_end:
            Return ReturnData
        End Function


        ''' <summary>
        ''' processData must not be Nothing, since its Length is read before the native call.
        ''' </summary>
        Public Overrides Function TransactionFinish(clientId As String, transactionNumber As ULong, processData As Byte(), processType As String) As TransactionReturn

            Dim ReturnData As New TransactionReturn
            Dim response As New WormTransactionResponse(worm_context)

            ' The length is widened to ULong to match the native processDataLength parameter.
            Dim len As ULong = processData.Length
            Dim ret As Integer = worm_transaction_finish(worm_context, clientId, transactionNumber, processData, len, processType, response.ptr)
            ' Any nonzero native result is recorded in LastError as TSE_ERROR_UNKNOWN, and the
            ' native code itself is returned. The response fields are still copied below.
            If ret <> 0 Then
                LastError = TseErrorCode.TSE_ERROR_UNKNOWN
            End If

            With ReturnData
                .returnCode = ret
                .logTime = response.LogTime
                .serialNumber = response.SerialNumber
                .signatureCounter = response.SignatureCounter
                .signatureValue = response.Signature
                .transactionNumber = transactionNumber
            End With

            Return ReturnData
        End Function


        ''' <summary>
        ''' Collects started transaction numbers in pages of at most 62, using
        ''' startedTransactionCount from GetTseInfo as the target. For example, a count of 130 leads
        ''' to requests for 62, 62 and 6 numbers, with ToSkip at 0, 62 and 124.
        ''' </summary>
        Public Overrides Function GetOpenTransactions() As List(Of ULong)
            Dim ReturnValue As Object = New List(Of ULong)
            'Speicher fürs ergebnis
            Dim nrcount As IntPtr = Marshal.AllocHGlobal(4)
            ' Holds 62 numbers of 8 bytes each, which matches the 62 cap on each request.
            Dim id_ptr As IntPtr = Marshal.AllocHGlobal(62 * 8)

            Dim ToSkip As Integer = 0 ' atStart 
            Dim retLen As Integer = 1
            Dim toGet As Integer = GetTseInfo().startedTransactionCount

            Try
                Do While toGet > 0
                    Dim maxid As Integer = Math.Min(toGet, 62)
                    ' The count is reset before each call. A call that writes no count then reads
                    ' as 0 and ends the loop.
                    Marshal.WriteInt32(nrcount, 0)
                    Dim ret As Integer = worm_transaction_listStartedTransactions(worm_context, ToSkip, id_ptr, maxid, nrcount)
                    retLen = Marshal.ReadInt32(nrcount)
                    ' The loop also stops on an error or an empty page. So if the device returns
                    ' fewer numbers than the reported count, the loop ends instead of repeating.
                    If ret <> 0 OrElse retLen <= 0 Then Exit Do
                    toGet -= retLen

                    Dim ar As Object = PtrToIntegerArray(id_ptr, retLen, 0)
                    ReturnValue.AddRange(ar)
                    ToSkip += retLen
                Loop
            Finally
                ' Both unmanaged buffers are freed even if a call inside the loop throws.
                Marshal.FreeHGlobal(id_ptr)
                Marshal.FreeHGlobal(nrcount)
            End Try

            Return ReturnValue
        End Function


        'CTseAPIBase.ClientId  => worm_user_login Enum WormUserId....
        Public Overrides Function AuthenticateUser(id As ClientId, pin As Byte()) As AuthenticateUserReturn
            ' Any nonzero login result becomes authenticationFailed, and zero becomes
            ' authenticationOk. ReturnCode keeps the native code for lookup in ErrorMessage. pin
            ' must be non-null, because its Length is read.
            Dim ReturnValue As AuthenticateUserReturn

            Dim remainingRetries As IntPtr = IntPtr.Zero
            Dim ret_code As Integer = worm_user_login(worm_context, id, pin, pin.Length, remainingRetries)
            ReturnValue.ReturnCode = ret_code
            ReturnValue.remainingRetries = 0 ' we do not support this now
            If ret_code <> 0 Then
                ReturnValue.authenticationResult = AuthenticationResult.authenticationFailed
            Else
                ReturnValue.authenticationResult = AuthenticationResult.authenticationOk
            End If
            Return ReturnValue
        End Function

        ''' <summary>
        ''' Both the native return code and any exception are discarded, so callers get no status
        ''' from a logout.
        ''' </summary>
        Public Overrides Sub LogoutUser(id As ClientId)
            Try
                worm_user_logout(worm_context, id)
            Catch ex As Exception
                ' nothing to do
            End Try
        End Sub

        ''' <summary>
        ''' A failure here, and in the PIN and PUK change methods below, is reported as
        ''' authenticationError, not the authenticationFailed used by AuthenticateUser. The puk and
        ''' newPin arrays must be non-null.
        ''' </summary>
        Public Overrides Function UnblockUser(id As ClientId, puk As Byte(), newPin As Byte()) As AuthenticateUserReturn
            Dim ReturnValue As AuthenticateUserReturn
            Dim remainingRetries As IntPtr = IntPtr.Zero
            Dim ret_code As Integer = worm_user_unblock(worm_context, id, puk, puk.Length, newPin, newPin.Length, remainingRetries)
            ReturnValue.ReturnCode = ret_code
            ReturnValue.remainingRetries = 0 ' we do not support this now
            If ret_code <> 0 Then
                ReturnValue.authenticationResult = AuthenticationResult.authenticationError
            Else
                ReturnValue.authenticationResult = AuthenticationResult.authenticationOk
            End If
            Return ReturnValue
        End Function

        ''' <summary>
        ''' Same pattern as UnblockUser: old and new PIN are passed with their lengths, and only
        ''' zero counts as success.
        ''' </summary>
        Public Overrides Function UserChangePin(id As ClientId, oldPin As Byte(), newPin As Byte()) As AuthenticateUserReturn
            Dim ReturnValue As AuthenticateUserReturn
            Dim remainingRetries As IntPtr = IntPtr.Zero
            Dim ret_code As Integer = worm_user_change_pin(worm_context, id, oldPin, oldPin.Length, newPin, newPin.Length, remainingRetries)
            ReturnValue.ReturnCode = ret_code
            ReturnValue.remainingRetries = 0 ' we do not support this now
            If ret_code <> 0 Then
                ReturnValue.authenticationResult = AuthenticationResult.authenticationError
            Else
                ReturnValue.authenticationResult = AuthenticationResult.authenticationOk
            End If
            Return ReturnValue
        End Function

        ''' <summary>
        ''' Same pattern as UserChangePin, applied to the PUK.
        ''' </summary>
        Public Overrides Function UserChangePuk(id As ClientId, oldPuk As Byte(), newPuk As Byte()) As AuthenticateUserReturn
            Dim ReturnValue As AuthenticateUserReturn
            Dim remainingRetries As IntPtr = IntPtr.Zero
            Dim ret_code As Integer = worm_user_change_puk(worm_context, id, oldPuk, oldPuk.Length, newPuk, newPuk.Length, remainingRetries)
            ReturnValue.ReturnCode = ret_code
            ReturnValue.remainingRetries = 0 ' we do not support this now
            If ret_code <> 0 Then
                ReturnValue.authenticationResult = AuthenticationResult.authenticationError
            Else
                ReturnValue.authenticationResult = AuthenticationResult.authenticationOk
            End If
            Return ReturnValue
        End Function

        ''' <summary>
        ''' Streams the complete native export into a fixed tar file name inside path.
        ''' FileMode.Create overwrites any existing file of that name.
        ''' </summary>
        Public Overrides Function ExportTseToTar(path As String) As TseErrorCode
            Try
                Dim tarName As String = path + "\SalonpilotTse.tar"

                Dim sp_tseInfo As TseInfo = GetTseInfo()
                Using outputStream As New FileStream(tarName, FileMode.Create)
                    Dim expectedSize As ULong = sp_tseInfo.tarExportSize
                    Dim receivedSize As ULong = 0UL

                    ' Each chunk is copied from native memory into a new managed array and
                    ' appended to the file in the order the library delivers chunks. The lambda
                    ' captures outputStream, so the export must finish before the Using block
                    ' closes the stream.
                    exportTar(Function(chunk, chunkLength, callbackData)
                                  Dim data As Byte() = New Byte(chunkLength - 1) {}
                                  Marshal.Copy(chunk, data, 0, chunkLength)
                                  outputStream.Write(data, 0, data.Length)
                                  receivedSize += chunkLength

                                  Return 0
                              End Function)
                End Using
            Catch
                ' A nonzero export result (thrown by exportTar), a file error or any other
                ' exception all become TSE_ERROR_EXPORT_FAILED. The partly written file is left on
                ' disk.
                Return TseErrorCode.TSE_ERROR_EXPORT_FAILED
            Finally

            End Try
            Return TseErrorCode.TSE_ERROR_NOERROR
        End Function

        ''' <summary>
        ''' Turns a nonzero native result into an exception that carries the code, which
        ''' ExportTseToTar catches. The delegate passed in stays referenced as an argument for the
        ''' whole synchronous native call.
        ''' </summary>
        Protected Sub exportTar(callback As WormExportTarCallback)
            Dim result As Integer = worm_export_tar(worm_context, callback, IntPtr.Zero)
            If result <> 0 Then
                Throw New Exception("Failed to export, error: " & result)
            End If
        End Sub

        Public Overrides Function GetTseInfo() As TseInfo
            Dim ReturnValue As New TseInfo
            ' Creating or refreshing the WormInfo happens outside the Try, so a failure there
            ' reaches the caller as an exception, not as TSE_ERROR_UNKNOWN.
            If IsNothing(_info) Then
                _info = New WormInfo(worm_context)
            Else
                _info.Refresh()
            End If

            Try
                ReturnValue.returnCode = TseErrorCode.TSE_ERROR_NOERROR 'fake it

                ReturnValue.hasValidTime = _info.HasValidTime
                ReturnValue.hasPassedSelftest = _info.HasPassedSelftest
                ReturnValue.isErsInterfaceActive = _info.IsErsInterfaceActive
                ReturnValue.isDecommisioned = _info.IsDecommisioned
                ReturnValue.isInitialized = _info.IsInitialized
                ReturnValue.size = _info.Size
                ReturnValue.tarExportSize = _info.tarExportSize
                ReturnValue.firmwareVersion = _info.FirmwareVersion.ToString
                ReturnValue.startedTransactionCount = _info.NumberOfStartedTransactions
                ReturnValue.maxTransactionCount = _info.NumberOfMaxTransactions
                ReturnValue.serialNumber = _info.TseSerialNumber
                ReturnValue.publicKey = _info.TsePublicKey
                ReturnValue.certificateExpirationDate = _info.TseCertificateExpirationDate
            Catch ex As Exception
                ReturnValue.returnCode = TseErrorCode.TSE_ERROR_UNKNOWN
                ReturnValue.hasValidTime = Nothing
                ReturnValue.hasPassedSelftest = Nothing
                ReturnValue.isErsInterfaceActive = Nothing
                ReturnValue.isDecommisioned = Nothing
                ReturnValue.isInitialized = Nothing
                ReturnValue.size = Nothing
                ReturnValue.tarExportSize = Nothing
                ReturnValue.firmwareVersion = ""
                ReturnValue.startedTransactionCount = Nothing
                ReturnValue.maxTransactionCount = Nothing
                ReturnValue.serialNumber = ""
                ReturnValue.certificateExpirationDate = Date.Today
            End Try

            Return ReturnValue
        End Function

        ''' <summary>
        ''' Zero maps to TSE_ERROR_NOERROR. Any other native code is returned converted directly to
        ''' TseErrorCode, and the tax id, client and factory-reset wrappers below follow the same
        ''' pattern.
        ''' </summary>
        Public Overrides Function DecommissionTse() As TseErrorCode
            Dim errorCode As Integer = worm_tse_decommission(worm_context)
            If errorCode = 0 Then
                Return TseErrorCode.TSE_ERROR_NOERROR
            End If
            Return errorCode
        End Function

        Public Overrides Function GetVersion() As String
            Return Marshal.PtrToStringAnsi(worm_getVersion())
        End Function

        ''' <summary>
        ''' Reads the firmware version through GetTseInfo, which also refreshes the cached device
        ''' status.
        ''' </summary>
        Public Overrides Function GetFirmwareId() As String
            Return Me.GetTseInfo.firmwareVersion
        End Function

        ''' <summary>
        ''' Fetches the log-message certificate in two passes, a length query and then a copy into
        ''' an unmanaged buffer of that size. It decodes the bytes as ASCII and returns an empty
        ''' string if anything throws.
        ''' </summary>
        Public Overrides Function GetCertificationId() As String
            Dim ReturnValue As String
            Try
                Dim certificateLength As Integer = 0
                Dim result As Integer
                Dim certificateData As IntPtr

                Dim L As Integer = worm_getLogMessageCertificate(worm_context, IntPtr.Zero, certificateLength)
                result = L

                certificateData = Marshal.AllocHGlobal(certificateLength)

                L = worm_getLogMessageCertificate(worm_context, certificateData, certificateLength)
                result = L

                Dim cert As Object = New Byte(certificateLength - 1) {}
                Marshal.Copy(certificateData, cert, 0, certificateLength)
                Marshal.FreeHGlobal(certificateData)

                ReturnValue = System.Text.Encoding.ASCII.GetString(cert)
            Catch ex As Exception
                ReturnValue = ""
            End Try
            Return ReturnValue
        End Function

        Public Overrides Function GetLifeCycleState() As LifeCycleState
            Throw New NotImplementedException()
        End Function


        Public Overrides Function RegisterUserTaxId(taxId As String) As TseErrorCode
            ' ret_code is Object, so both the comparison with 0 and the conversion to TseErrorCode
            ' happen at run time. The two client-registration methods below declare it the same
            ' way.
            Dim ret_code As Object
            ret_code = worm_tse_registerTaxId(worm_context, taxId)
            If ret_code = 0 Then
                Return TseErrorCode.TSE_ERROR_NOERROR
            End If
            Return ret_code
        End Function


        Public Overrides Function RegisterClient(clientId As String) As TseErrorCode
            Dim ret_code As Object
            ret_code = worm_tse_registerClient(worm_context, clientId)
            If ret_code = 0 Then
                Return TseErrorCode.TSE_ERROR_NOERROR
            End If
            Return ret_code
        End Function


        Public Overrides Function UnRegisterClient(clientId As String) As TseErrorCode
            Dim ret_code As Object
            ret_code = worm_tse_deregisterClient(worm_context, clientId)
            If ret_code = 0 Then
                Return TseErrorCode.TSE_ERROR_NOERROR
            End If
            Return ret_code
        End Function

        ''' <summary>
        ''' Converts the timestamp to UTC, then counts seconds since the Unix epoch. For example,
        ''' 1970-01-01 00:01:40 UTC gives 100. The Double is converted to the ULong parameter, which
        ''' rounds away fractions of a second.
        ''' </summary>
        Public Overrides Function UpdateTimeManual(timestamp As DateTime) As TseErrorCode
            Dim D As Double = timestamp.ToUniversalTime().Subtract(New DateTime(1970, 1, 1)).TotalSeconds
            Dim ret_code As Object = worm_tse_updateTime(worm_context, D)
            If ret_code = 0 Then
                Return TseErrorCode.TSE_ERROR_NOERROR
            End If
            Return ret_code
        End Function

        ''' <summary>
        ''' Pushes GlobalCache.Now() to the device through UpdateTimeManual. EasyUpdateTime calls
        ''' this after the time-admin login.
        ''' </summary>
        Protected Overrides Function UpdateTime() As TseErrorCode
            Return UpdateTimeManual(GlobalCache.Now())
        End Function


        Public Overrides Function TseFactoryReset() As TseErrorCode
            Dim ret_code As Object
            ret_code = worm_tse_factoryReset(worm_context)
            If ret_code = 0 Then
                Return TseErrorCode.TSE_ERROR_NOERROR
            End If
            Return ret_code
        End Function


        ''' <summary>
        ''' Returns the native code converted directly, without the zero check the other wrappers
        ''' use.
        ''' </summary>
        Public Overrides Function TseRunSelfTest(clientId As String) As TseErrorCode
            Return worm_tse_runSelfTest(worm_context, clientId)
        End Function

        ''' <summary>
        ''' Requires an open worm_context. CredentialSeed is sent along with the three secrets and
        ''' the client id, and only a zero result counts as success.
        ''' </summary>
        Public Overrides Function TseSetup(adminPuk As Byte(), adminPin As Byte(), timeAdminPin As Byte(),
                                           clientId As String) As TseErrorCode

            Dim ret_code As Integer = worm_tse_setup(worm_context, CredentialSeed, CredentialSeed.Length,
            adminPuk, adminPuk.Length, adminPin, adminPin.Length, timeAdminPin, timeAdminPin.Length, clientId)
            If ret_code = 0 Then Return TseErrorCode.TSE_ERROR_NOERROR
            Return ret_code
        End Function

        ''' <summary>
        ''' Logs in as the time admin, using a PIN read and decrypted through
        ''' CConfiguration.SysGetProfileDecrypt, then pushes the current time. Neither the login
        ''' result nor the update result is checked, so InitTseInternal gets no status from this
        ''' call.
        ''' </summary>
        Public Overrides Sub EasyUpdateTime()
            ' hack for swissbit, which does not see TSE time
            Dim TimeAdminPin As String = CConfiguration.SysGetProfileDecrypt("TSETAPN", "98765", "")
            Dim userAuth As AuthenticateUserReturn = AuthenticateUser(ClientId.TimeAdmin, System.Text.Encoding.ASCII.GetBytes(TimeAdminPin))
            Dim ret As TseErrorCode = UpdateTime()
        End Sub

        ''' <summary>
        ''' Native codes are used directly as TseErrorCode values. The same numbers serve as keys in
        ''' ErrorMessage.
        ''' </summary>
        Protected Overrides Function MapError(errorCode As Integer) As TseErrorCode
            Return errorCode
        End Function

        ''' <summary>
        ''' Replaces ErrorMessage with a new dictionary that maps native result codes to English
        ''' texts. Dictionary.Add throws on a duplicate key, so each code may appear only once here.
        ''' </summary>
        Private Sub InitErrorMessages()
            ErrorMessage = New Dictionary(Of Integer, String)
            With ErrorMessage
                .Add(0, "No error.")
                .Add(1, "Invalid input parameter.")
                .Add(2, "No WORM card was found at the provided path.")
                .Add(3, "IO Error.")
                .Add(4, "Operation timed out.")
                .Add(5, "Out of memory.")
                .Add(6, "Invalid Response from WORM card.")
                .Add(7, "The WORM Store is full.")
                .Add(8, "A command was not acknowledged, i.e. it was ignored by the card. This happens if two commands are sent at the same time or if a command is not allowed in the current state.")
                .Add(9, "WORM Store not initialized.")
                .Add(10, "Export Failed.")
                .Add(11, "Too many records matched the filter during a data export. The calling application should reduce the matched records with a tighter filter.")
                .Add(12, "No data matched the provided filter during export.")
                ' The entries for 4096 and 65535 mark the bounds of the card's error-code range,
                ' as their texts state. They are not errors in their own right.
                .Add(4096, "Lowest error code that might be raised from the WORM card.")
                .Add(4097, "Internal error.")
                .Add(4098, "Time not set.")
                .Add(4099, "Already a transaction in progress.")
                .Add(4100, "No transaction in progress.")
                .Add(4101, "Wrong command length.")
                .Add(4102, "Not enough data written during transaction.")
                .Add(4103, "Invalid TSE Parameter.")
                .Add(4104, "Given transaction is not started.")
                .Add(4105, "Maximum parallel transactions reached.")
                .Add(4106, "Certificate expired.")
                .Add(4108, "No last transaction to fetch.")
                .Add(4109, "Command not allowed in current state.")
                .Add(4110, "Signatures exceeded.")
                .Add(4111, "Not authorized.")
                .Add(4112, "Maximum registered clients reached.")
                .Add(4113, "Client not registered.")
                .Add(4114, "Failed to delete, data not completely exported.")
                .Add(4176, "Wrong state, changed PUK required.")
                .Add(4177, "Wrong state, changed PIN required.")
                .Add(4178, "Wrong state, registered tax id required.")
                .Add(4179, "Wrong state, active ERS interface required.")
                .Add(4180, "Wrong state, self test must be run first.")
                .Add(4181, "Wrong state, TSE time needs to be synchronized.")
                .Add(4349, "TSE already initialized.")
                .Add(4350, "TSE decommissioned.")
                .Add(4351, "TSE not initialized.")
                .Add(4352, "Authentication failed.")
                .Add(4609, "PIN is blocked.")
                .Add(4610, "Given user is not authenticated.")
                .Add(4864, "Self test of FW failed.")
                .Add(4880, "Self test of CSP failed.")
                .Add(61440, "Command not found.")
                .Add(65280, "Signature creation error.")
                .Add(65535, "Highest error code that might be raised from the WORM card.")
            End With
        End Sub

    End Class
End Namespace
