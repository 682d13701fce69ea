' Migrates the dienstleistung table one step per call: SchemaUpdate adds or widens a column
' according to the existing schema version, and DataUpdate fills service_factor at data version
' 1004. Each method calls IncPatch on its version only after a successful step. The data step
' writes the column that service1004to1005 adds, so the schema has to reach 1005 before it runs.
' All steps use the static session of CServiceData.
Imports ADOX

Public Class CServiceUpdater
    Inherits CUpdaterGeneric

    Public Sub New(ByVal exVer As CVersion, ByVal reqVer As CVersion)
        MyBase.New(exVer, reqVer)
    End Sub

    Public Overrides Function DataUpdate() As Boolean
        Dim rv As Boolean = True

        ' Only data version 1004 with a required data version of at least 1005 runs a step; any
        ' other version advances with rv still True.
        If existingVersionForData.Int = 1004 Then
            If requiredVersionForData.int >= 1005 Then
                rv = serviceData1004to1005()
            End If
        End If
        If rv Then existingVerData.IncPatch()
        Return rv
    End Function

    Public Overrides Function SchemaUpdate() As Boolean
        Dim rv As Boolean = True

        ' Each case runs only when the required version reaches the next one, and a failed step
        ' leaves existingVer unchanged so that it is retried.
        Select Case existingVer.Int
            Case 1000
                If (requiredVer.Int >= 1001) Then
                    rv = service1000To1001()
                End If
            Case 1001
                If (requiredVer.Int >= 1002) Then
                    rv = service1001to1002()
                End If
            Case 1002
                If (requiredVer.Int >= 1003) Then
                    rv = service1002to1003()
                End If
            Case 1003
                If (requiredVer.Int >= 1004) Then
                    rv = service1003to1004()
                End If
            Case 1004
                If (requiredVer.Int >= 1005) Then
                    rv = service1004to1005()
                End If
        End Select

        If rv Then existingVer.IncPatch()
        Return rv
    End Function

    Private Function service1000To1001() As Boolean
        Dim rv As Boolean = True
        Dim session As CDbSession = CServiceData._session

        ' columns(3) holds four columns, indices 0 to 3.
        Dim columns(3) As CAdoCol
        columns(0) = New CAdoCol("planservice_id", DbType.Int32)
        columns(1) = New CAdoCol("zielgruppe", DbType.Int32)
        columns(2) = New CAdoCol("limit_datum", DbType.DateTime, , , , , True, False)
        columns(3) = New CAdoCol("limit_jn", DbType.Boolean)

        rv = rv And session.AddColumnsToTable("dienstleistung", columns)


        Return rv
    End Function


    Private Function service1001to1002() As Boolean
        Dim rv As Boolean = True

        Dim session As CDbSession = CServiceData._session

        Dim col As New CAdoCol("bonus_credits", DbType.Int32)
        rv = session.AddColumnToTable("dienstleistung", col)

        Return rv
    End Function

    Private Function service1002to1003() As Boolean
        Dim rv As Boolean = True

        Dim session As CDbSession = CServiceData._session

        Dim col As New CAdoCol("service_typ", DbType.Int32)
        rv = session.AddColumnToTable("dienstleistung", col)

        Return rv
    End Function

    Private Function service1003to1004() As Boolean
        Dim rv As Boolean = True

        Dim session As CDbSession = CServiceData._session

        rv = session.SetColumnSize("dienstleistung", "bezeichnung", 100)

        Return rv
    End Function
    Private Function service1004to1005() As Boolean
        Dim rv As Boolean = True

        Dim session As CDbSession = CServiceData._session

        Dim col As New CAdoCol("service_factor", DbType.Double)
        rv = session.AddColumnToTable("dienstleistung", col)

        Return rv
    End Function

    ''' <summary>
    ''' Sets service_factor to 1 in every row. Errors are read from hasError after ExecuteSQL
    ''' instead of being caught, and rv is False when it is set.
    ''' </summary>
    Private Function serviceData1004to1005() As Boolean
        Dim rv As Boolean = False

        Dim session As CDbSession = CServiceData._session
        With session
            .ExecuteSQL("UPDATE dienstleistung SET service_factor = 1")
            rv = Not .hasError
        End With

        Return rv
    End Function

End Class
