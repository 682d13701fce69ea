' Brings the schedule database forward one step per call: SchemaUpdate and DataUpdate each pick
' the single migration step that matches the current schema or data version, run it, and call
' IncPatch on that version only when it reports success. The caller therefore repeats the calls
' until the existing versions reach the required ones. Data steps rely on the schema steps for the
' same version having run first; for example, the appointment agency values need the agency column
' added to termin. Steps reach the database through the static _session of CResourceData or
' CAppointmentData. Most of them batch their row updates between Begin and Finish and call
' AbortSelect on an exception.
Imports ADOX

Public Class CScheduleUpdater
    Inherits CUpdaterGeneric


    Public Sub New(ByVal exVer As CVersion, ByVal reqVer As CVersion)
        MyBase.New(exVer, reqVer)
    End Sub


    ''' <summary>
    ''' Runs at most one step per call. With existing 1002 and required 1004, the first call runs
    ''' schedule1002to1003, and if it succeeds, IncPatch moves the version on so a second call can
    ''' reach schedule1003to1004.
    ''' </summary>
    Public Overrides Function SchemaUpdate() As Boolean
        Dim retVal As Boolean = True

        If requiredVer.Int > existingVer.Int Then
            Select Case existingVer.Int
                Case 1000
                    retVal = schedule1000to1001()
                Case 1001
                    retVal = schedule1001to1002()
                Case 1002
                    retVal = schedule1002to1003()
                Case 1003
                    retVal = schedule1003to1004()
                Case 1004
                    retVal = schedule1004to1005()
                Case 1005
                    retVal = schedule1005to1006()
            End Select
        End If
        ' A failed step leaves existingVer unchanged, so the same step is tried again on the next
        ' call. When no case matched, retVal is still True and the version advances anyway.
        If retVal Then existingVer.IncPatch()
        Return retVal
    End Function

    ''' <summary>
    ''' Except for the agency step, the data step's return value is discarded and retVal stays True,
    ''' so the data version advances. Versions without a case (for example 1004 and 1005) advance without any work.
    ''' </summary>
    Public Overrides Function DataUpdate() As Boolean
        Dim retVal As Boolean = True

        If requiredVerData.Int > existingVerData.Int Then
            Select Case existingVerData.Int
                Case 1001
                    retVal = schedule1001to1002Data()
                Case 1002
                    schedule1002To1003Data()
                Case 1003
                    schedule1003To1004Data()
                Case 1006
                    schedule1006To1007Data()
            End Select
        End If
        If retVal Then existingVerData.IncPatch()
        Return retVal
    End Function

    ''' <summary>
    ''' Re-saves every resource with valid set to True, then every appointment unchanged, all in one
    ''' transaction on the resource session. Appointments are only touched when the resource list is
    ''' not Nothing, and any exception aborts and returns False.
    ''' </summary>
    Private Function schedule1000to1001() As Boolean
        Dim rv As Boolean = True
        Dim session As CDbSession = CResourceData._session
        Dim atList As List(Of CAppointmentData) = Nothing
        Try
            session.Begin()

            Dim RecList As List(Of CResourceData) = CResourceData.retrieveList("")
            If (Not RecList Is Nothing) Then
                For Each Rec As CResourceData In RecList
                    Rec.valid = True
                    Rec.update()
                Next
                RecList.Clear()
                ' The appointment class is attached to the resource session so that its updates
                ' join the same transaction, and it is detached after the loop.
                CAppointmentData.ConnectToSession(session)
                atList = CAppointmentData.retrieveList("")
                If (Not atList Is Nothing) Then
                    For Each ad As CAppointmentData In atList
                        ad.update()
                    Next
                    atList.Clear()
                End If
                CAppointmentData.DisconnectFromSession()
            End If

            session.Finish()

        Catch ex As Exception
            session.AbortSelect()
            rv = False
        End Try
        Return rv
    End Function

    ''' <summary>
    ''' The column is added only when the "Subsidiary WhoAmI" profile holds a positive number;
    ''' otherwise nothing changes and True is returned. An empty or non-numeric value counts as
    ''' zero.
    ''' </summary>
    Private Function schedule1001to1002() As Boolean
        Dim rv As Boolean = True

        Dim agency As Integer = 0
        Integer.TryParse(CConfiguration.SysGetProfile("Subsidiary WhoAmI", ""), agency)
        If agency > 0 Then
            Dim session As CDbSession = CResourceData._session
            Try
                Dim col As New CAdoCol
                col.Name = "agency"
                col.Type = DataTypeEnum.adInteger
                col.oleType = System.Data.DbType.Int32
                col.Attributes = DataTypeEnum.adSmallInt
                col.DefinedSize = 22
                col.Required = True
                col.Zerolength = True
                col.Compressed = True
                col.Unique = False

                ' AddColumnToTable's Boolean becomes the step result. An exception while adding
                ' the column also gives False, which keeps the schema version from advancing.
                rv = session.AddColumnToTable("termin", col)
            Catch ex As Exception
                rv = False
            End Try
        End If

        Return rv
    End Function


    ''' <summary>
    ''' Drops the UID column of resource and re-adds it as a unique text column of size 14, which
    ''' discards the stored UID values; schedule1002To1003Data later refills them from the
    ''' employees. Without a UID column nothing changes, and the step returns True whatever the
    ''' delete and add calls report.
    ''' </summary>
    Private Function schedule1002to1003() As Boolean
        Dim rv As Boolean = True
        Dim session As CDbSession = CResourceData._session
        Dim atList As List(Of CAppointmentData) = Nothing
        If session.ExistTableColumn("resource", "UID") Then
            session.DeleteColumnFromTable("resource", "UID")
            Dim col As New CAdoCol
            col.Name = "UID"
            col.Type = DataTypeEnum.adVarWChar
            col.oleType = System.Data.DbType.AnsiString
            col.DefinedSize = 14
            col.Zerolength = True
            col.Compressed = True
            col.Unique = True

            session.AddColumnToTable("resource", col)

        End If
        Return rv
    End Function

    ''' <summary>
    ''' Writes the configured agency number into every resource and every appointment within one
    ''' transaction. When no positive agency is configured, nothing is opened or changed.
    ''' </summary>
    Private Function schedule1001to1002Data() As Boolean
        Dim rv As Boolean = True
        Dim session As CDbSession = CResourceData._session
        Dim atList As List(Of CAppointmentData) = Nothing
        Try
            Dim agency As Integer = 0
            Integer.TryParse(CConfiguration.SysGetProfile("Subsidiary WhoAmI", ""), agency)
            If agency > 0 Then
                session.Begin()

                Dim RecList As List(Of CResourceData) = CResourceData.retrieveList("")
                If (Not RecList Is Nothing) Then
                    For Each Rec As CResourceData In RecList
                        Rec.valid = True
                        Rec.agency = agency
                        Rec.update()
                    Next
                    RecList.Clear()
                    CAppointmentData.ConnectToSession(session)
                    atList = CAppointmentData.retrieveList("")
                    If (Not atList Is Nothing) Then
                        For Each ad As CAppointmentData In atList
                            ad.agency = agency
                            ad.update()
                        Next
                        atList.Clear()
                    End If
                    CAppointmentData.DisconnectFromSession()
                End If

                session.Finish()
            End If
        Catch ex As Exception
            session.AbortSelect()
            rv = False
        End Try
        Return rv
    End Function

    ''' <summary>
    ''' Copies the personnel number of the employee whose id equals each resource's resource_id into
    ''' that resource's UID. It runs without a transaction and without a handler, so resources saved
    ''' before an exception stay saved, and the exception goes up through DataUpdate.
    ''' </summary>
    Private Function schedule1002To1003Data() As Boolean
        Dim RecList As List(Of CResourceData) = CResourceData.retrieveList("")
        If (Not RecList Is Nothing) Then
            For Each Rec As CResourceData In RecList
                Rec.valid = True
                Dim emp As New CEmployeeData(Rec.resource_id)
                Rec.UID = emp.personnelNumber

                Rec.update()

            Next
            RecList.Clear()
        End If
    End Function

    ''' <summary>
    ''' Gives each appointment returned for an empty kundenname fixed customer, agency, service
    ''' status, label and status values, and takes the customer name from the subject. All updates
    ''' share one transaction on the appointment session.
    ''' </summary>
    Private Function schedule1006To1007Data() As Boolean
        Dim session As CDbSession = CAppointmentData._session
        Dim retVal As Boolean = True

        ' The list is read before the Try, so a failure here is not caught and reaches
        ' DataUpdate's caller.
        Dim objList As List(Of CDbSessionObject) = CAppointmentData.retrieveListByColumn("kundenname", "", DbType.AnsiString, "")

        Try
            session.Begin()

            If Not IsNothing(objList) Then
                If objList.Count > 0 Then
                    ' Each CDbSessionObject is converted to CAppointmentData; an element of
                    ' another type throws, and the Catch turns that into an abort.
                    For Each objDBSession As CAppointmentData In objList
                        objDBSession.customer_id = 999999
                        ' Left returns the whole subject when it has fewer than 50 characters, so
                        ' the name is at most 50 long.
                        objDBSession.customerName = Left(objDBSession.subject, 50)
                        objDBSession.agency = 1
                        objDBSession.seviceStatus = 0
                        objDBSession.label = 1
                        objDBSession.status = 2
                        objDBSession.update()
                    Next
                End If
            End If
            session.Finish()

        Catch ex As Exception
            session.AbortSelect()
            retVal = False
        End Try
        Return retVal
    End Function

    ''' <summary>
    ''' Rebuilds labels and planservice_lu as empty tables with new layouts, creates
    ''' planservice_detail only if it is absent, and adds validity dates to resource. The old label
    ''' rows stay in labels_old for schedule1003To1004Data. rv is combined with the
    ''' non-short-circuit And, so later parts still run after an earlier failure, and the step then
    ''' reports False.
    ''' </summary>
    Private Function schedule1003to1004() As Boolean
        Dim rv As Boolean = True
        Dim session As CDbSession = CResourceData._session

        With session
            .RenameTable("labels", "labels_old")

            If .ExistTable("labels_old") Then
                .AddTable("labels", "id COUNTER CONSTRAINT [id] PRIMARY KEY")
                Dim columns(5) As CAdoCol

                columns(0) = New CAdoCol("anzeigename", DbType.AnsiString, , , , 50, True, True)
                columns(1) = New CAdoCol("menuetext", DbType.AnsiString, , , , 25, True, True)
                columns(2) = New CAdoCol("farbe", DbType.Int32)
                columns(3) = New CAdoCol("kurz", DbType.AnsiString, , , , 10, True, True)
                columns(4) = New CAdoCol("[position]", DbType.Int32)
                columns(5) = New CAdoCol("deletable", DbType.Boolean, , , , , , , , , False)

                rv = session.AddColumnsToTable("labels", columns)
            End If

            '---Planservice
            If .ExistTable("planservice_lu") Then
                ' Dropping planservice_lu discards its rows; the 1003 data step fills the
                ' recreated table from FillPlanserviceNew.
                .DeleteTable("planservice_lu")
                .AddTable("planservice_lu", "id COUNTER CONSTRAINT [id] PRIMARY KEY")
                Dim columns(3) As CAdoCol

                columns(0) = New CAdoCol("bezeichnung", DbType.AnsiString, , , , 80, True, True)
                columns(1) = New CAdoCol("beschreibung", DbType.AnsiString, , , , 80, True, True)
                columns(2) = New CAdoCol("used", DbType.Boolean, , , , , , , , , False)
                columns(3) = New CAdoCol("zielgruppe", DbType.Int32, , , , , , , , , False)

                rv = rv And session.AddColumnsToTable("planservice_lu", columns)
            End If
            'new table planservice_detail
            If Not session.ExistTable("planservice_detail") Then
                Dim columns(5) As CAdoCol

                rv = rv And session.AddTable("planservice_detail", "id COUNTER CONSTRAINT [id] PRIMARY KEY")

                columns(0) = New CAdoCol("typ", DbType.Int32)
                columns(1) = New CAdoCol("kommentar", DbType.AnsiString, , , , 80, True, True)
                columns(2) = New CAdoCol("dauer", DbType.Int32)
                columns(3) = New CAdoCol("werdarf", DbType.Int32)
                columns(4) = New CAdoCol("planservice_id", DbType.Int32)
                columns(5) = New CAdoCol("appointment_label_id", DbType.Int32)

                rv = rv And session.AddColumnsToTable("planservice_detail", columns)
            End If
            '---resource
            If .ExistTable("resource") Then
                Dim columns(1) As CAdoCol

                columns(0) = New CAdoCol("valid_from", DbType.DateTime)
                columns(1) = New CAdoCol("valid_until", DbType.DateTime)

                rv = rv And session.AddColumnsToTable("resource", columns)
            End If

        End With
        Return rv
    End Function

    ''' <summary>
    ''' Moves the labels into the new labels table and remaps the appointment labels. The labels
    ''' read from the system session come first, followed by copies of the old labels that idmap
    ''' does not cover, all numbered by position from 1. In the same transaction, resources are
    ''' re-assigned from their employees. On failure it aborts and rethrows. Dropping labels_old and
    ''' inserting the planservice rows happen only after the commit. When the system session yields
    ''' no label list, nothing is done.
    ''' </summary>
    Private Function schedule1003To1004Data() As Boolean
        Dim session As CDbSession = CResourceData._session

        Dim syssession As New CDbSession("system")
        CAppointmentLabel.ConnectToSession(syssession)
        Dim lList As List(Of CAppointmentLabel) = CAppointmentLabel.retrieveList("")

        CAppointmentLabel.DisconnectFromSession()

        Dim dict As New Dictionary(Of Integer, Integer)

        dict.Clear()

        If Not lList Is Nothing Then

            With session
                Dim employeeList As List(Of CDbSessionObject) = CEmployeeData.retrieveList("")

                Dim res1 As New CResourceData
                .Begin()
                Try
                ' The reused res1 is cleared, loaded by resource_id equal to the employee id, and
                ' passed to AssignResource with that employee.
                For Each employee As CEmployeeData In employeeList
                    res1.clear()
                    res1.resource_id = employee.id
                    res1.retrieveByRID()
                    res1.AssignResource(employee)

                Next
                ' Appointments are read before any label changes, so their label values still
                ' refer to the old labels.
                Dim lList2 As List(Of CAppointmentData) = CAppointmentData.retrieveList("")
                ' changetemp("labels_old") is set so that the following retrieve and delete calls
                ' work on the old labels. It is reset to "" before the new labels are inserted,
                ' and the Catch resets it as well.
                CAppointmentLabel.changetemp("labels_old")
                Dim llAlt As List(Of CAppointmentLabel) = CAppointmentLabel.retrieveList("")
                For Each apl As CAppointmentLabel In llAlt
                    ' Keys by position; a duplicate position in labels_old makes Add throw, which
                    ' aborts the remap and is passed on to the caller.
                    dict.Add(apl.position, apl.id)
                    ' Old labels that idmap covers (any result other than -1) are deleted from
                    ' labels_old, because their appointments are remapped through idmap; only the
                    ' uncovered ones survive the re-read below.
                    Dim ilNew As Integer = idmap(apl.id)
                    If ilNew >= 0 Then
                        apl.delete()
                    End If
                Next
                llAlt = CAppointmentLabel.retrieveList("")
                CAppointmentLabel.changetemp("")
                ' Surviving old labels are cloned and appended after the system labels, each
                ' keeping its old id in oldid for the remap.
                For Each apl As CAppointmentLabel In llAlt
                    Dim unal As CAppointmentLabel = apl.clone
                    unal.oldid = apl.id
                    lList.Add(unal)
                Next
                ' Positions are reassigned 1, 2, 3 in list order, so the system labels take the
                ' lowest positions.
                Dim i As Integer = 1
                For Each aplNeu As CAppointmentLabel In lList
                    aplNeu.position = i
                    i = i + 1
                    aplNeu.insert()
                Next
                'Referenzen auf AppointmentLabel aktualisieren
                For Each at As CAppointmentData In lList2
                    Dim iOLd As Integer = 0
                    Dim iNewId As Integer
                    Try
                        ' The appointment label is used as a zero-based position: label 2 looks up
                        ' position 3 in dict and yields that old label's id. A position missing
                        ' from dict throws, and iOLd becomes 0.
                        iOLd = dict.Item(at.label + 1)
                    Catch ex As Exception
                        iOLd = 0
                    End Try

                    ' Example: label 2 with an old label at position 3 whose id is 5 gives
                    ' idmap(5) = 9, so the appointment gets label 9. For an id that idmap does not
                    ' list, such as 20, the label becomes the id of the appended copy whose oldid
                    ' is 20, or 1 if no copy matches.
                    iNewId = idmap(iOLd)
                    If iNewId > 0 Then
                        at.label = iNewId
                    Else
                        at.label = 1
                        For Each alp As CAppointmentLabel In lList
                            If alp.oldid = iOLd Then
                                at.label = alp.id
                                Exit For
                            End If
                        Next
                    End If

                    at.update()
                Next
                'Cleanup
                .Finish()
                Catch ex As Exception
                    CAppointmentLabel.changetemp("")
                    .AbortSelect()
                    Throw
                End Try
                ' Reached only after a commit, because a failure rethrows above and skips this
                ' step, so labels_old keeps its rows.
                .DeleteTable("labels_old")
                'erzeuge neue planservice

                Dim pList As List(Of CPlanServiceData) = FillPlanserviceNew()

                For Each ps As CPlanServiceData In pList
                    ps.insert()
                Next
            End With
        End If
        dict.Clear()
    End Function

    ''' <summary>
    ''' Maps an old label id to a new one and returns -1 for any unlisted id. Several ids share a
    ''' target: 1 and 2 both give 6, and 5, 6 and 31 all give 9.
    ''' </summary>
    Private Function idmap(ByVal idold As Integer) As Integer
        Dim iRet As Integer = -1
        Select Case idold
            Case 1, 2
                iRet = 6
            Case 3
                iRet = 7
            Case 4
                iRet = 2
            Case 5
                iRet = 9
            Case 6
                iRet = 9
            Case 7
                iRet = 10
            Case 8
                iRet = 11
            Case 9
                iRet = 11
            Case 10
                iRet = 19
            Case 11
                iRet = 19
            Case 12
                iRet = 17
            Case 13
                iRet = 16
            Case 14
                iRet = 15
            Case 15
                iRet = 14
            Case 22
                iRet = 25
            Case 23
                iRet = 24
            Case 26
                iRet = 3
            Case 27
                iRet = 8
            Case 31
                iRet = 9
            Case 32
                iRet = 12

        End Select
        Return iRet
    End Function


    ''' <summary>
    ''' Builds eighteen entries in insertion order. The last argument is 1 for most entries, 0 for
    ''' Mani and Pedi, and 2 for the second WSF entry, which otherwise repeats the first.
    ''' </summary>
    Private Function FillPlanserviceNew() As List(Of CPlanServiceData)
        Dim pList As New List(Of CPlanServiceData)
        Dim ps As New CPlanServiceData("WSF", "Waschen Schneiden Finish", False, 1)
        pList.Add(ps)
        ps = New CPlanServiceData("WF", "Waschen Finish", False, 1)
        pList.Add(ps)
        ps = New CPlanServiceData("WS Go", "Waschen Schneiden Go", False, 1)
        pList.Add(ps)
        ps = New CPlanServiceData("Fä", "Coloration", False, 1)
        pList.Add(ps)
        ps = New CPlanServiceData("Tö", "Tönung", False, 1)
        pList.Add(ps)
        ps = New CPlanServiceData("Str", "Strähnen", False, 1)
        pList.Add(ps)
        ps = New CPlanServiceData("DW", "Dauerwelle", False, 1)
        pList.Add(ps)
        ps = New CPlanServiceData("Glätt", "Glättung", False, 1)
        pList.Add(ps)
        ps = New CPlanServiceData("Braut", "Braut", False, 1)
        pList.Add(ps)
        ps = New CPlanServiceData("Braut-P", "Brautprobe", False, 1)
        pList.Add(ps)
        ps = New CPlanServiceData("Make-Up", "Make-Up", False, 1)
        pList.Add(ps)
        ps = New CPlanServiceData("H-Verl", "Haarverlängerung", False, 1)
        pList.Add(ps)
        ps = New CPlanServiceData("Augen", "Schöne Augen", False, 1)
        pList.Add(ps)
        ps = New CPlanServiceData("Hochst", "Hochstecken", False, 1)
        pList.Add(ps)
        ps = New CPlanServiceData("Pony", "Pony schneiden", False, 1)
        pList.Add(ps)
        ps = New CPlanServiceData("Mani", "Maniküre", False, 0)
        pList.Add(ps)
        ps = New CPlanServiceData("Pedi", "Pediküre", False, 0)
        pList.Add(ps)
        ps = New CPlanServiceData("WSF", "Waschen Schneiden Finish", False, 2)
        pList.Add(ps)

        Return pList
    End Function

    ''' <summary>
    ''' Sets bezeichnung and beschreibung in planservice_lu to 80 when the table exists, and reports
    ''' True without it. Both calls run even if the first fails; the table recreated in
    ''' schedule1003to1004 already declares both at 80.
    ''' </summary>
    Private Function schedule1004to1005() As Boolean
        Dim rv As Boolean = True
        Dim session As CDbSession = CResourceData._session

        With session
            '---Planservice
            If .ExistTable("planservice_lu") Then

                rv = rv And session.SetColumnSize("planservice_lu", "bezeichnung", 80)
                rv = rv And session.SetColumnSize("planservice_lu", "beschreibung", 80)

            End If
        End With
        Return rv
    End Function
    ''' <summary>
    ''' SetColumnSize's result alone decides whether the schema version advances past 1005.
    ''' </summary>
    Private Function schedule1005to1006() As Boolean
        Dim session As CDbSession = CAppointmentData._session
        Return session.SetColumnSize("termin", "betreff", 150)
    End Function
End Class
