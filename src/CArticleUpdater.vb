''' <summary>
''' Brings the article database forward one version step per call, in two tracks: SchemaUpdate adds
''' tables and columns, and DataUpdate rewrites rows to fit the new layout. Each public method
''' switches on the stored version number. It runs the single matching private step only when the
''' required version reaches the next number, and on success it advances the stored patch component.
''' All steps work on the shared session CArticleData._session. Version 0 is special: its step
''' creates the version table itself and the version jumps straight to 1000.
''' </summary>
Public Class CArticleUpdater
    Inherits CUpdaterGeneric
    Public Sub New(ByVal exVer As CVersion, ByVal reqVer As CVersion)
        MyBase.New(exVer, reqVer)
    End Sub
    ''' <summary>
    ''' Each call runs at most one data step, chosen by the current data version. The result is True
    ''' unless that step reports failure.
    ''' </summary>
    Public Overrides Function DataUpdate() As Boolean
        DataUpdate = True
        Select Case existingVersionForData.Int
            Case 1002
                If (requiredVersionForData.int >= 1003) Then
                    DataUpdate = articleData1002to1003()
                End If
            Case 1003
                If (requiredVersionForData.int >= 1004) Then
                    DataUpdate = articleData1003to1004()
                End If
            Case 1004
                If (requiredVersionForData.int >= 1005) Then
                    DataUpdate = articleData1004to1005()
                End If
        End Select
        ' The patch is advanced only when the result is True, so after a failed step the version
        ' stays where it was.
        If (DataUpdate) Then existingVerData.IncPatch()

    End Function
    ''' <summary>
    ''' Same one-step pattern as DataUpdate, but keyed on the schema version. Case 1003 makes no
    ''' schema change and only returns True, so the patch still advances.
    ''' </summary>
    Public Overrides Function SchemaUpdate() As Boolean
        SchemaUpdate = True
        Select Case existingVer.Int
            Case 0 ' no version info was found: either first 'general' update or very primitive versions
                SchemaUpdate = article0000to1000()
            Case 1000
                If (requiredVer.Int >= 1001) Then SchemaUpdate = article1000to1001()
            Case 1001
                If (requiredVer.Int >= 1002) Then SchemaUpdate = article1001to1002()
            Case 1002
                If (requiredVer.Int >= 1003) Then SchemaUpdate = article1002to1003()
            Case 1003
                SchemaUpdate = True
            Case 1004
                If (requiredVer.Int >= 1005) Then SchemaUpdate = article1004to1005()
        End Select
        ' Version 0 is set directly to 1000, matching the row article0000to1000 writes, instead of
        ' advancing the patch; this happens whatever the step returned.
        If (existingVer.Int = 0) Then
            existingVer.Int = 1000
        Else
            If (SchemaUpdate) Then existingVer.IncPatch()

        End If
    End Function
    Private Function article0000to1000() As Boolean
        article0000to1000 = True
        Dim sess As CDbSession = CArticleData._session
        article0000to1000 = sess.AddTable("version", "id COUNTER CONSTRAINT [id] PRIMARY KEY, main LONG, " + _
                                                    "major LONG, minor LONG, patch LONG")
        ' The version row holding 1000 is written only when the table was created. The CVersion is
        ' built on the session's own connection.
        If (article0000to1000) Then
            Dim vers As New CVersion(sess.connection, Nothing)
            vers.Int = 1000
            vers.UpdateVersion()
        End If

    End Function
    Private Function article1000to1001() As Boolean
        Dim sess As CDbSession = CArticleData._session
        Dim addcol As New CAdoCol("foto", DbType.AnsiString, False, False, False, 50, True, True, 0, False, Nothing)
        Return sess.AddColumnToTable("artikel", addcol)
    End Function
    Private Function article1001to1002() As Boolean
        Dim sess As CDbSession = CArticleData._session
        Dim addcol As New CAdoCol("bonus_credits", DbType.Int32, False, False, False, 0, False, False, 0, False, Nothing)
        Return sess.AddColumnToTable("artikel", addcol)
    End Function
    Private Function article1002to1003() As Boolean
        article1002to1003 = False
        Dim sess As CDbSession = CArticleData._session
        Dim addCol As New CAdoCol("alter_bestand", DbType.Int32, False, False, False, 0, False, False, 0, False, Nothing)
        article1002to1003 = sess.AddColumnToTable("lager_zu_ab_protokoll", addCol)
        addCol = New CAdoCol("classification", DbType.AnsiString, False, False, False, 25, True, True, 0, False, Nothing)
        ' Or evaluates both sides, so the artikel column is attempted even if the protocol-table
        ' column failed. The step counts as successful if either column was added.
        article1002to1003 = article1002to1003 Or sess.AddColumnToTable("artikel", addCol)
    End Function
    Private Function article1004to1005() As Boolean
        article1004to1005 = False
        Dim sess As CDbSession = CArticleData._session

        ' add column for "Gebinde" (a container of articles sold as a unit) 
        Dim addcol As New CAdoCol("gebinde", DbType.Int32, False, False, False, 0, False, False, 0, False, 1)
        article1004to1005 = sess.AddColumnToTable("artikel", addcol)

    End Function
    ''' <summary>
    ''' Fills the gebinde column added by article1004to1005 with 1 on every existing article row.
    ''' </summary>
    Private Function articleData1004to1005() As Boolean
        Dim sess As CDbSession = CArticleData._session

        Dim sql As String = "UPDATE [artikel] SET gebinde=1"

        articleData1004to1005 = sess.ExecuteSQL(sql)

    End Function
    Private Function articleData1003to1004() As Boolean
        articleData1003to1004 = True
        Dim sess As CDbSession = CArticleData._session
        ' Begin and Finish bracket the whole loop, and Finish is also reached after an error
        ' breaks out of it.
        sess.Begin()
        Dim deliveryList As List(Of CDeliveryData) = CDeliveryData.retrieveList("")
        If (deliveryList IsNot Nothing) Then
            For Each deliv As CDeliveryData In deliveryList
                ' Every retrieved delivery is marked as ok. The first update error stops the loop
                ' and fails the step, leaving the remaining deliveries unchanged.
                deliv.deliveryOk = True
                deliv.update(False)
                If (deliv.hasError) Then
                    articleData1003to1004 = False
                    Exit For
                End If
            Next
        End If
        sess.Finish()
    End Function
    Private Function articleData1002to1003() As Boolean
        articleData1002to1003 = False
        Dim sess As CDbSession = CArticleData._session
        ' AddNewLookup returning 0 is treated as failure, and any other value as success.
        articleData1002to1003 = (sess.AddNewLookup("artikeltyp", "Qualitätsmuster", "bezeichnung", 4, "id") <> 0)

    End Function
End Class
