''' <summary>
''' Moves the employee database forward one version step per call. SchemaUpdate picks the step for
''' the current existingVer, runs it only when requiredVer reaches the next number, and advances
''' existingVer with IncPatch on success. DataUpdate has no data work and only advances
''' existingVerData. The steps add and resize columns of mitarbeiter and time_recording through the
''' session shared as CEmployeeData._session, and the first one also rewrites existing employee
''' rows.
''' </summary>
Public Class CEmployeeUpdater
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
        ' There is no data work for employees, so every call advances the data version and reports
        ' success.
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
        ' Each case checks requiredVer itself. A version with no case, or a requirement too low,
        ' keeps ret True, so existingVer still advances.
        Dim ret As Boolean = True

        Select Case existingVer.Int
            Case 1000
                If (requiredVer.Int >= 1001) Then
                    ret = employee1000To1001()
                End If
            Case 1001
                If (requiredVer.Int >= 1002) Then
                    ret = employee1001To1002()
                End If
            Case 1002
                If (requiredVer.Int >= 1003) Then
                    ret = employee1002To1003()
                End If
        End Select
        If (True = ret) Then
            existingVer.IncPatch()
        End If
        Return ret
    End Function

    Private Function employee1000To1001() As Boolean
        Dim ret As Boolean = True
        Dim length As Integer
        Dim session As CDbSession = CEmployeeData._session

        ' The serie column is built field by field as an Int32 of ADOX type adInteger with the
        ' adColNullable attribute, instead of through the constructor the other steps use.
        Dim ser As CAdoCol = New CAdoCol
        ser.Name = "serie"
        ser.Type = ADOX.DataTypeEnum.adInteger
        ser.oleType = DbType.Int32
        ser.Attributes = ADOX.ColumnAttributesEnum.adColNullable
        ser.DefinedSize = 0
        ser.Required = True
        ser.Zerolength = False
        ser.Compressed = False
        ser.Unique = False
        ret = session.AddColumnToTable("mitarbeiter", ser)
        ' Employee rows are rewritten only after the column was added, inside one session.
        If (True = ret) Then
            session.Begin()

            Dim ml As List(Of CDbSessionObject) = CEmployeeData.retrieveList("")
            ' A null or empty list skips the loop, and the step still succeeds.
            If Not (ml Is Nothing) Then
                If (ml.Count > 0) Then
                    For Each e As CEmployeeData In ml
                        length = e.personnelNumber.Length
                        ' A 15-character personnel number with series 0 has its last character
                        ' moved into series. For example, '123456789012345' becomes
                        ' '12345678901234' with series 5, and Val gives 0 for a non-digit last
                        ' character.
                        If (length = 15 And e.series = 0) Then
                            e.series = CInt(Val(e.personnelNumber.Substring(length - 1)))
                            e.personnelNumber = e.personnelNumber.Substring(0, length - 1)
                            e.update()
                        End If
                    Next
                End If
            End If
            session.Finish()
        End If

        Return ret
    End Function

    Private Function employee1001To1002() As Boolean
        Dim ret As Boolean = True

        Dim session As CDbSession = CEmployeeData._session

        With session
            If (.ExistTable("mitarbeiter")) Then

                Dim cols(2) As CAdoCol

                ' email, swift and iban are AnsiString columns of 50, 11 and 34 characters, added
                ' in one call. plz is then sized to 8, and And joins both results.
                cols(0) = New CAdoCol("email", DbType.AnsiString, False, False, False, 50, 1, True, 0, False)
                cols(1) = New CAdoCol("swift", DbType.AnsiString, False, False, False, 11, 1, True, 0, False)
                cols(2) = New CAdoCol("iban", DbType.AnsiString, False, False, False, 34, 1, True, 0, False)

                ret = session.AddColumnsToTable("mitarbeiter", cols)
                ret = ret And session.SetColumnSize("mitarbeiter", "plz", 8)
            End If
        End With

        Return ret
    End Function

    Private Function employee1002To1003() As Boolean
        Dim ret As Boolean = True

        Dim session As CDbSession = CEmployeeData._session

        With session
            ' Without time_recording the step changes nothing and reports success.
            If (.ExistTable("time_recording")) Then

                Dim cols(3) As CAdoCol

                cols(0) = New CAdoCol("work_day", DbType.DateTime, False, False, False, 0, False, False, 0, False)
                cols(1) = New CAdoCol("work_time", DbType.DateTime, False, False, False, 0, False, False, 0, False)
                cols(2) = New CAdoCol("over_time", DbType.Int32, False, False, False, 0, False, False, 0, False)
                cols(3) = New CAdoCol("kind", DbType.Int32, False, False, False, 0, False, False, 0, False)

                ' The four columns are added one call at a time. And still runs every call, and
                ' ret is True only if all four succeed.
                ret = session.AddColumnToTable("time_recording", cols(0))
                ret = ret And session.AddColumnToTable("time_recording", cols(1))
                ret = ret And session.AddColumnToTable("time_recording", cols(2))
                ret = ret And session.AddColumnToTable("time_recording", cols(3))
            End If
        End With

        Return ret
    End Function
End Class
