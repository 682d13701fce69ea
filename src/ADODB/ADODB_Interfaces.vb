' Declares a small set of ADO COM interfaces as embedded, type-equivalent interop types identified
' by their GUIDs, so connection and error objects can be used through them. _Connection extends
' Connection15, which extends _ADO. ConnectionString is the default property on both connection
' interfaces. Through _Connection a connection is opened, queried through State and closed.
Imports calrodex
#Disable Warning IDE1006 ' Benennungsstile
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices
Imports System.Security.Permissions

Namespace Global.ADODB

    <ComImportAttribute(), System.Reflection.DefaultMember("ConnectionString"), Guid("00000515-0000-0010-8000-00AA006D2EA4"), TypeIdentifier()>
    Public Interface Connection15
        Inherits _ADO

        <DispId(0)>
        Overloads Property ConnectionString() As <MarshalAs(UnmanagedType.BStr)> String

    End Interface

    ''' <summary>
    ''' Error exposes only its read-only Description, which is also its default member.
    ''' </summary>
    <System.Reflection.DefaultMember("Description")> _
    <ComImportAttribute(), Guid("00000500-0000-0010-8000-00AA006D2EA4"), TypeIdentifier()> _
    Public Interface [Error]

        <DispId(0)>
        ReadOnly Property Description() As <MarshalAs(UnmanagedType.BStr)> String

    End Interface

    <System.Reflection.DefaultMember("ConnectionString")> _
     <ComImportAttribute(), Guid("00000550-0000-0010-8000-00AA006D2EA4"), TypeIdentifier()> _
     Public Interface _Connection
        Inherits ADODB.Connection15

        <DispId(0)>
        Overloads Property ConnectionString() As <MarshalAs(UnmanagedType.BStr)> String

        <MethodImpl(MethodImplOptions.InternalCall), DispId(5)>
        Sub Close()

        ''' <summary>
        ''' Omitted arguments are sent as empty strings, and Options is sent as -1.
        ''' </summary>
        <MethodImpl(MethodImplOptions.InternalCall), DispId(10)>
        Sub Open(<[In](), MarshalAs(UnmanagedType.BStr)> Optional [ConnectionString] As String = "", <[In](), MarshalAs(UnmanagedType.BStr)> Optional [UserID] As String = "", <[In](), MarshalAs(UnmanagedType.BStr)> Optional [Password] As String = "", <[In]()> Optional [Options] As Integer = -1)

        <DispId(18)>
        ReadOnly Property State() As Integer

    End Interface
End Namespace
#Enable Warning IDE1006 ' Benennungsstile
