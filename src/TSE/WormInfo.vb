Imports System.Runtime.InteropServices

Namespace TSE
    ''' <summary>
    ''' The device state of the TSE behind a worm context (worm_info_* of the WormAPI library).
    ''' Read once when created; Refresh reads it again. A failed read throws.
    ''' </summary>
    Public Class WormInfo

        ''' <summary>
        ''' Native handle created by worm_info_new and released only in Finalize. Every property
        ''' passes it to the library, so it must stay valid for the object's lifetime.
        ''' </summary>
        Private ReadOnly info As IntPtr

        ''' <summary>
        ''' All imports use the Cdecl convention. The Integer results of the flag queries count as
        ''' True when nonzero.
        ''' </summary>
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_info_new(worm_context As IntPtr) As IntPtr
        End Function
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Sub worm_info_free(info As IntPtr)
        End Sub
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_info_read(info As IntPtr) As Integer
        End Function
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_info_hasValidTime(info As IntPtr) As Integer
        End Function
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_info_hasPassedSelfTest(info As IntPtr) As Integer
        End Function
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_info_isCtssInterfaceActive(info As IntPtr) As Integer
        End Function
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_info_isDecommissioned(info As IntPtr) As Integer
        End Function
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_info_isInitialized(info As IntPtr) As Integer
        End Function
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_info_size(info As IntPtr) As UInteger
        End Function
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_info_tarExportSize(info As IntPtr) As ULong
        End Function
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_info_tseFirmwareVersion(info As IntPtr) As UInteger
        End Function
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_info_startedTransactions(info As IntPtr) As UInteger
        End Function
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_info_maxStartedTransactions(info As IntPtr) As UInteger
        End Function
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_info_certificateExpirationDate(info As IntPtr) As ULong
        End Function
        ''' <summary>
        ''' The pointer and length come back as out-parameters and are copied through ReadBytes.
        ''' They are not freed here.
        ''' </summary>
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Sub worm_info_tseSerialNumber(info As IntPtr, ByRef data As IntPtr, ByRef length As UInteger)
        End Sub
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Sub worm_info_tsePublicKey(info As IntPtr, ByRef data As IntPtr, ByRef length As UInteger)
        End Sub

        ''' <summary>
        ''' Creates the native info object for the context and reads it at once. A failed read makes
        ''' the constructor throw.
        ''' </summary>
        Public Sub New(worm_context As IntPtr)
            info = worm_info_new(worm_context)
            Refresh()
        End Sub

        Protected Overrides Sub Finalize()
            worm_info_free(info)
        End Sub

        ''' <summary>
        ''' Properties return the values of the last read and change only after Refresh. A nonzero
        ''' result is the library's error code and goes into the exception message.
        ''' </summary>
        Public Sub Refresh()
            Dim res As Integer = worm_info_read(info)
            If res <> 0 Then Throw New Exception("TSE info could not be read, error: " & res)
        End Sub

        Public ReadOnly Property HasValidTime As Boolean
            Get
                Return worm_info_hasValidTime(info) <> 0
            End Get
        End Property

        Public ReadOnly Property HasPassedSelftest As Boolean
            Get
                Return worm_info_hasPassedSelfTest(info) <> 0
            End Get
        End Property

        ''' <summary>
        ''' The public name differs from the native function name; it calls
        ''' worm_info_isCtssInterfaceActive.
        ''' </summary>
        Public ReadOnly Property IsErsInterfaceActive As Boolean
            Get
                Return worm_info_isCtssInterfaceActive(info) <> 0
            End Get
        End Property

        Public ReadOnly Property IsDecommisioned As Boolean
            Get
                Return worm_info_isDecommissioned(info) <> 0
            End Get
        End Property

        Public ReadOnly Property IsInitialized As Boolean
            Get
                Return worm_info_isInitialized(info) <> 0
            End Get
        End Property

        Public ReadOnly Property Size As UInteger
            Get
                Return worm_info_size(info)
            End Get
        End Property

        Public ReadOnly Property tarExportSize As ULong
            Get
                Return worm_info_tarExportSize(info)
            End Get
        End Property

        ''' <summary>major.minor.patch from the packed version number.</summary>
        Public ReadOnly Property FirmwareVersion As String
            Get
                ' The low two bytes hold minor and patch, and everything above bit 16 is major.
                ' For example, &H00020A05 gives "2.10.5".
                Dim v As UInteger = worm_info_tseFirmwareVersion(info)
                Return String.Format("{0}.{1}.{2}", v >> 16, (v >> 8) And &HFFUI, v And &HFFUI)
            End Get
        End Property

        Public ReadOnly Property NumberOfStartedTransactions As UInteger
            Get
                Return worm_info_startedTransactions(info)
            End Get
        End Property

        Public ReadOnly Property NumberOfMaxTransactions As UInteger
            Get
                Return worm_info_maxStartedTransactions(info)
            End Get
        End Property

        ''' <summary>Hex digits, e.g. 0A FF gives "0AFF".</summary>
        Public ReadOnly Property TseSerialNumber As String
            Get
                Dim data As IntPtr, length As UInteger
                ' Both out values are filled by the call and read straight away into a managed
                ' array.
                worm_info_tseSerialNumber(info, data, length)
                ' BitConverter writes "0A-FF", and removing the dashes gives "0AFF".
                Return BitConverter.ToString(ReadBytes(data, length)).Replace("-", "")
            End Get
        End Property

        ''' <summary>Base64 of the key bytes.</summary>
        Public ReadOnly Property TsePublicKey As String
            Get
                Dim data As IntPtr, length As UInteger
                worm_info_tsePublicKey(info, data, length)
                Return Convert.ToBase64String(ReadBytes(data, length))
            End Get
        End Property

        ''' <summary>The device gives Unix seconds (UTC).</summary>
        Public ReadOnly Property TseCertificateExpirationDate As Date
            Get
                ' The ULong seconds are added to the UTC epoch and then converted to the local
                ' time zone. For example, 86400 gives one day after the epoch, shown in local
                ' time.
                Return New DateTime(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc).AddSeconds(worm_info_certificateExpirationDate(info)).ToLocalTime()
            End Get
        End Property

        ''' <summary>
        ''' Copies length bytes from native memory into a new array. CInt throws OverflowException
        ''' for a length above Integer.MaxValue.
        ''' </summary>
        Friend Shared Function ReadBytes(data As IntPtr, length As UInteger) As Byte()
            ' A length of 0 gives New Byte(-1), an empty array.
            Dim result As Byte() = New Byte(CInt(length) - 1) {}
            ' The guard skips Marshal.Copy for length 0, so a null pointer with no bytes is never
            ' read.
            If length > 0 Then Marshal.Copy(data, result, 0, CInt(length))
            Return result
        End Function

    End Class
End Namespace
