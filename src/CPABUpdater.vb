''' <summary>
''' Moves the company database forward one version step per call, using the session shared as
''' CCompanyData._session. SchemaUpdate runs the step for the current existingVer when requiredVer
''' reaches the next number and advances existingVer on success; DataUpdate only advances
''' existingVerData.
''' </summary>
Public Class CPABUpdater
    Inherits CUpdaterGeneric

    Public Sub New(ByVal exVer As CVersion, ByVal reqVer As CVersion)
        MyBase.New(exVer, reqVer)
    End Sub

    ''' <summary>
    ''' Update data versions after schema update
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function DataUpdate() As Boolean
        existingVerData.IncPatch()

        Return True
    End Function

    ''' <summary>
    ''' Update database schema. This function is called if the actual schema version is smaller than the
    ''' software requires
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function SchemaUpdate() As Boolean
        Dim ret As Boolean = True

        Select Case existingVer.Int
            Case 1000
                If (requiredVer.Int >= 1001) Then
                    ret = pab1000To1001()
                End If
            Case 1001
                If (requiredVer.Int >= 1002) Then
                    ret = pab1001To1002()
                End If
        End Select
        ' A version with no case keeps ret True, so existingVer advances without a schema change.
        If (True = ret) Then
            existingVer.IncPatch()
        End If

        Return ret
    End Function


    Private Function pab1000To1001() As Boolean
        Dim ret As Boolean = True

        Dim session As CDbSession = CCompanyData._session

        With session
            If (.ExistTable("company")) Then
                ' plz is resized first. The GUID-to-UID rename runs only while a GUID column still
                ' exists, so a step repeated on an updated table skips it.
                ret = session.SetColumnSize("company", "plz", 8)

                If (.ExistTableColumn("company", "GUID")) Then
                    ret = ret And session.RenameColumn("company", "GUID", "UID")
                End If

            End If
        End With

        Return ret
    End Function

    Private Function pab1001To1002() As Boolean
        Dim ret As Boolean = True

        Dim session As CDbSession = CCompanyData._session

        With session
            ' The Boolean small_business column is added only when company exists; otherwise the
            ' step reports success.
            If (.ExistTable("company")) Then

                Dim col As CAdoCol = New CAdoCol("small_business", DbType.Boolean, False, False, False, 0, False, False, 0, False)
                ret = session.AddColumnToTable("company", col)
            End If
        End With

        Return ret
    End Function

End Class
