' Creates and extends the RTF table. The data side has no steps, so DataUpdate only calls
' IncPatch. SchemaUpdate runs at most one step per call, chosen by the existing schema version,
' and advances that version only when the step returns True.
Imports ADOX

Public Class CTemplateUpdater
    Inherits CUpdaterGeneric


    Public Sub New(ByVal exVer As CVersion, ByVal reqVer As CVersion)
        MyBase.New(exVer, reqVer)
    End Sub
    Public Overrides Function DataUpdate() As Boolean
        existingVerData.IncPatch()
        Return True
    End Function

    Public Overrides Function SchemaUpdate() As Boolean
        Dim retVal As Boolean = True

        Select Case existingVer.Int
            Case 1000
                If requiredVer.Int >= 1001 Then

                    retVal = template1000to1001()
                End If

            Case 1001
                If (requiredVer.Int >= 1002) Then
                    retVal = template1001to1002()
                End If

        End Select


        If retVal Then
            existingVer.IncPatch()
        End If
        Return retVal
    End Function


    ''' <summary>
    ''' Acts only when RTF is absent: it creates the table with an autoincrement id and four
    ''' columns, and if all of that succeeded, re-saves every template from retrieveList inside one
    ''' transaction. With an existing RTF table it reports True without changes.
    ''' </summary>
    Private Function template1000to1001() As Boolean
        Dim rv As Boolean = True
        Dim session As CDbSession = CRTFTemplate._session

        If Not session.ExistTable("RTF") Then
            rv = session.AddTable("RTF", "id COUNTER CONSTRAINT [id] PRIMARY KEY")

            Dim columns(3) As CAdoCol

            columns(0) = New CAdoCol("beschreibung", DbType.AnsiString, , , , 50, True, True)
            columns(1) = New CAdoCol("inhalt", DbType.String, , , , , True, True)
            columns(2) = New CAdoCol("datum", DbType.DateTime)
            columns(3) = New CAdoCol("betreff", DbType.AnsiString, , , , 255, True, True)


            rv = rv And session.AddColumnsToTable("RTF", columns)

            If rv Then
                Dim tmp As CRTFTemplate

                session.Begin()
                Dim tmpList As List(Of CRTFTemplate) = CRTFTemplate.retrieveList()
                If Not tmpList Is Nothing Then
                    For Each tmp In tmpList
                        tmp.update()
                    Next
                    tmpList.Clear()
                End If
                session.Finish()
            End If

        End If

        Return rv
    End Function

    Private Function template1001to1002() As Boolean
        Dim session As CDbSession = CRTFTemplate._session
        Dim rv As Boolean
        Dim col As New CAdoCol("betreff", DbType.AnsiString, , , , 255, True, True)

        ' AddColumnToTable's result alone decides whether the schema version advances.
        rv = session.AddColumnToTable("RTF", col)

        Return rv
    End Function

End Class
