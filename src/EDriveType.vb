''' <summary>
''' Drive kinds numbered from unknown (0) to RAM disk (6).
''' </summary>
Public Enum EDriveType As Integer

  DRIVE_UNKNOWN = &H0
  DRIVE_NO_ROOT_DIR = &H1
  DRIVE_REMOVABLE = &H2
  DRIVE_FIXED = &H3
  DRIVE_REMOTE = &H4
  DRIVE_CDROM = &H5
  DRIVE_RAMDISK = &H6
End Enum
