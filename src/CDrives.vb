' Enumerates and classifies drives. ListDrives and GetFirstCdDvdDrive walk
' Environment.GetLogicalDrives and type each root through the kernel32 GetDriveType call, while
' GetDriveOfPath types a drive through DriveInfo and maps its DriveType onto EDriveType. Each
' result is a CDrive that holds the root name and its type. isReady builds a fresh DriveInfo on
' every call, so it reflects the drive's current state.
Imports System.IO
Public Class CDrive
    Public name$
    Public typ As EDriveType

    Public Function isReady() As Boolean
        Dim dlaufwerk = New DriveInfo(name)
        Return dlaufwerk.IsReady
    End Function
    Public Function isDrive() As Boolean
        ' An unset name is Nothing, which VB compares as equal to "", so both count as no drive.
        Return name <> ""
    End Function
    Public Function isCD() As Boolean
        Return typ = EDriveType.DRIVE_CDROM
    End Function
End Class
Public Class CDrives
    Private Declare Function GetDriveType _
        Lib "kernel32" _
        Alias "GetDriveTypeA" _
        (ByVal RootDir As String _
        ) As Integer


    Public Shared Function ListDrives() As List(Of CDrive)
        Dim drives As New List(Of CDrive)
        Dim s As String
        For Each s In Environment.GetLogicalDrives
            Dim cdrive = New CDrive With {.name = s}
            ' Left(s, 1) & ":" turns a root such as "C:\" into "C:" before the call, and the
            ' returned Integer is stored directly as the EDriveType.
            cdrive.typ = GetDriveType(Left(s, 1) & ":")
            drives.Add(cdrive)
        Next s
        Return drives
    End Function


    ''' <summary>
    ''' Scans in GetLogicalDrives order and stops at the first CD-ROM, so at most one drive is
    ''' returned; with none present the result is Nothing, which callers must check.
    ''' </summary>
    Shared Function GetFirstCdDvdDrive() As CDrive

        Dim s As String
        Dim cdrive As CDrive = Nothing
        For Each s In Environment.GetLogicalDrives
            Dim _cdrive = New CDrive
            Dim typ = GetDriveType(Left(s, 1) & ":")
            If typ = EDriveType.DRIVE_CDROM Then
                cdrive = New CDrive
                cdrive.name = s
                cdrive.typ = EDriveType.DRIVE_CDROM
                Exit For

            End If
        Next s
        Return cdrive

    End Function

    Shared Function GetDriveOfPath(_path As String) As CDrive

        ' name takes DriveInfo.Name, the root form such as "C:\", and each DriveType case below
        ' maps one-to-one onto an EDriveType value.
        Dim dr As DriveInfo = New DriveInfo(_path)
        Dim drive As CDrive = Nothing
        If dr IsNot Nothing Then
            drive = New CDrive()
            drive.name = dr.Name
            Select Case dr.DriveType

                Case DriveType.CDRom
                    drive.typ = EDriveType.DRIVE_CDROM
                Case DriveType.Fixed
                    drive.typ = EDriveType.DRIVE_FIXED
                Case DriveType.Network
                    drive.typ = EDriveType.DRIVE_REMOTE
                Case DriveType.NoRootDirectory
                    drive.typ = EDriveType.DRIVE_NO_ROOT_DIR
                Case DriveType.Ram
                    drive.typ = EDriveType.DRIVE_RAMDISK
                Case DriveType.Removable
                    drive.typ = EDriveType.DRIVE_REMOVABLE
                Case DriveType.Unknown
                    drive.typ = EDriveType.DRIVE_UNKNOWN
            End Select
        End If
        Return drive

    End Function
End Class
