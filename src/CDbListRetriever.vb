' Loads every row that matches an id or a prebuilt where clause into a list of objects of one
' session-object type. A sample object supplies the table name and the session and is cloned once
' per row, and each clone fills itself through readData. The sample also carries the error flag
' and message of the call.
Imports System.Data.OleDb

Public Class CDbListRetriever(Of T As CDbSessionObject)
    Public Function retrieveList(sampleObject As T, id As Integer, Optional orderByField As String = "") As List(Of CDbSessionObject)
        Dim rv As List(Of CDbSessionObject) = Nothing
        sampleObject.hasError = False

        Dim sess As CDbSession = sampleObject.DbgSession
        Try
            sess.PrepareSelect(String.Format("SELECT * FROM {0} WHERE id=@p1{1}", sampleObject.DbgTablename, IIf(orderByField <> "", " ORDER BY " + orderByField, "")))
            sess.AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Integer, Data.ParameterDirection.Input, True, 4)

            If sess.ExecuteSelect() Then
                rv = New List(Of CDbSessionObject)
                Do While sess.Read()
                    ' A Nothing clone stays Nothing after CType and is caught by the check below;
                    ' a clone of another type makes CType throw, which the Catch handles.
                    Dim obj As T = CType(sampleObject.clone(), T)
                    If obj Is Nothing Then
                        Throw New Exception("sample object has no clone method")
                    End If
                    ' The clone reads the current row from the sample's session, which is the same
                    ' object as sess.
                    obj.readData(sampleObject.DbgSession)
                    rv.Add(obj)
                Loop
            End If
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            sampleObject.hasError = True
            sampleObject.errMessage = ex.Message
            If rv IsNot Nothing Then
                rv.Clear()
            End If
        End Try
        sess = Nothing
        Return rv
    End Function
    Public Function retrieveList(sampleObject As T, where As CDbSession.CWhereTupel, Optional orderByField As String = "") As List(Of CDbSessionObject)
        Dim rv As List(Of CDbSessionObject) = Nothing
        sampleObject.hasError = False

        Dim sess As CDbSession = sampleObject.DbgSession
        Try
            ' where.where is appended directly after the table name, so a non-empty clause must
            ' bring its own leading space, e.g. " WHERE x=@p1". Its parameters are added in list
            ' order to match the placeholders.
            sess.PrepareSelect(String.Format("SELECT * FROM {0}{1}{2}", sampleObject.DbgTablename, where.where, IIf(orderByField <> "", " ORDER BY " + orderByField, "")))
            For Each param As OleDbParameter In where.paramL
                sess.AddParam(param)
            Next

            If sess.ExecuteSelect() Then
                rv = New List(Of CDbSessionObject)
                Do While sess.Read()
                    Dim obj As T = CType(sampleObject.clone(), T)
                    If obj Is Nothing Then
                        Throw New Exception("sample object has no clone method")
                    End If
                    obj.readData(sampleObject.DbgSession)
                    rv.Add(obj)
                Loop
            End If
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            sampleObject.hasError = True
            sampleObject.errMessage = ex.Message
            If rv IsNot Nothing Then
                rv.Clear()
            End If
        End Try
        sess = Nothing
        Return rv
    End Function
End Class
