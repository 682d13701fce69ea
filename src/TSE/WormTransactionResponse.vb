Imports System.Runtime.InteropServices

Namespace TSE
    ''' <summary>
    ''' The answer of a transaction start, update or finish (worm_transaction_response_* of the
    ''' WormAPI library). ptr is handed to the transaction call, which fills it.
    ''' </summary>
    Public Class WormTransactionResponse

        ''' <summary>
        ''' Handle to the native response, made by the constructor and released only by Finalize;
        ''' every property reads through it, so the values are only as current as the last
        ''' transaction call that filled it.
        ''' </summary>
        Public ReadOnly ptr As IntPtr

        ''' <summary>
        ''' Native entry points of WormAPI.dll with the C calling convention: one makes a response
        ''' for a worm context, one frees it, and the rest read a field from it, numbers as return
        ''' values and byte buffers as a pointer-and-length pair.
        ''' </summary>
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_transaction_response_new(worm_context As IntPtr) As IntPtr
        End Function
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Sub worm_transaction_response_free(response As IntPtr)
        End Sub
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_transaction_response_logTime(response As IntPtr) As ULong
        End Function
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_transaction_response_signatureCounter(response As IntPtr) As ULong
        End Function
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function worm_transaction_response_transactionNumber(response As IntPtr) As ULong
        End Function
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Sub worm_transaction_response_serialNumber(response As IntPtr, ByRef data As IntPtr, ByRef length As UInteger)
        End Sub
        <DllImport("WormAPI.dll", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Sub worm_transaction_response_signatureBuffer(response As IntPtr, ByRef data As IntPtr, ByRef length As UInteger)
        End Sub

        ''' <summary>
        ''' The response starts out unfilled; pass ptr to a transaction start, update or finish call
        ''' before reading the properties.
        ''' </summary>
        Public Sub New(worm_context As IntPtr)
            ptr = worm_transaction_response_new(worm_context)
        End Sub

        ''' <summary>
        ''' There is no Dispose, so the native response lives until the garbage collector finalizes
        ''' this object.
        ''' </summary>
        Protected Overrides Sub Finalize()
            worm_transaction_response_free(ptr)
        End Sub

        ''' <summary>Unix seconds of the log message.</summary>
        Public ReadOnly Property LogTime As ULong
            Get
                ' Nothing is cached: each read asks the library again.
                Return worm_transaction_response_logTime(ptr)
            End Get
        End Property

        Public ReadOnly Property SignatureCounter As ULong
            Get
                Return worm_transaction_response_signatureCounter(ptr)
            End Get
        End Property

        Public ReadOnly Property TransactionNumber As ULong
            Get
                Return worm_transaction_response_transactionNumber(ptr)
            End Get
        End Property

        Public ReadOnly Property SerialNumber As Byte()
            Get
                Dim data As IntPtr, length As UInteger
                ' The library reports the serial number as a pointer and a byte count;
                ' WormInfo.ReadBytes turns that pair into the returned array, and the signature
                ' below is read the same way.
                worm_transaction_response_serialNumber(ptr, data, length)
                Return WormInfo.ReadBytes(data, length)
            End Get
        End Property

        Public ReadOnly Property Signature As Byte()
            Get
                Dim data As IntPtr, length As UInteger
                worm_transaction_response_signatureBuffer(ptr, data, length)
                Return WormInfo.ReadBytes(data, length)
            End Get
        End Property

    End Class
End Namespace
