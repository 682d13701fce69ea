''' <summary>
''' Exports one database table for a CDbSessionObject type to a file named after the table plus .csv
''' in the target folder. With a date range, it reads rows whose ExportInfo date field runs from
''' fromDate to before the day after untilDate (untilDate 29 Feb gives &lt; 1 Mar); when the type
''' names a parent, it filters on the parent's field. Without a range, rows are joined to a parent
''' or to lookup tables and sorted by the ExportInfo order field. Primary keys come first, then
''' non-excluded columns. Any existing file is deleted before CExport writes the rows, and failures
''' show a message box.
''' </summary>
Public Class TableExporter(Of ExportType As {New, CDbSessionObject})
    Implements IExportTable

    Private dbname As String
    Protected tablename As String
    Protected description As String
    Protected session As CDbSession

    Protected dataFileName As String

    Protected excludedColumns As List(Of String)

    Public Function FileName() As String Implements IExportTable.FileName
        Return dataFileName
    End Function

    Public Sub New(dbname As String, tablename As String, description As String, Optional excludedColumns As List(Of String) = Nothing)
        Init(dbname, tablename, description, excludedColumns)
    End Sub

    Protected Sub Init(dbname As String, tablename As String, description As String, excludedColumns As List(Of String))
        Me.dbname = dbname
        Me.tablename = tablename
        Me.description = description
        Me.excludedColumns = excludedColumns

        Me.session = New CDbSession(dbname)
        dataFileName = tablename & ".csv"
    End Sub

    ''' <summary>
    ''' Checks, wether the given taregtPath ends with \\. If not, \\ is added
    ''' </summary>
    ''' <param name="targetPath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function NormalizePath(targetPath As String) As String
        If targetPath <> "" Then
            If Right(targetPath, 2) <> "\\" Then
                targetPath &= "\\"
            End If
        End If

        Return targetPath
    End Function


    ''' <summary>
    ''' Exports all entries betwwen fromDate and untilDate from the given table and database to a given targetPath
    ''' Using the a CExport<ExportClasstype>
    ''' </summary>
    ''' <param name="fromDate"></param>
    ''' <param name="untilDate"></param>
    ''' <param name="targetPath"></param>
    ''' <remarks></remarks>
    Public Overridable Sub ExportTable(fromDate As Date, untilDate As Date, targetPath As String) Implements IExportTable.ExportTable
        Dim impl As New CExport(Of ExportType)

        Dim linstance As New ExportType
        targetPath = NormalizePath(targetPath)

        If targetPath <> "" Then
            Dim exportFile As New IO.FileInfo(String.Format("{0}{1}", targetPath, dataFileName))
            Dim fullFilePath As String = exportFile.FullName

            Dim lst As List(Of CDbSessionObject)
            Dim fkey As String
            Dim parentTablename As String = linstance.GetParentTable
            If parentTablename IsNot Nothing Then
                fkey = linstance.GetForeignKeyOfTable(parentTablename)
                lst = RetrieveValuesOfTable(fromDate, untilDate, parentTablename, fkey)
            Else
                lst = RetrieveValuesOfTable(fromDate, untilDate)
            End If

            If lst Is Nothing Then
                MsgBox("Der Export konnte nicht durchgeführt werden.")
                Return
            End If
            Dim data As IEnumerable(Of ExportType) = lst.Cast(Of ExportType)
            Dim dbcol As New TableColumns
            dbcol.Colnames = Me.GetColumnNames

            dbcol.PrimaryKeys = Me.GetPrimaryKeyColumnNames

            Dim colnames As List(Of String) = dbcol.PrimaryKeys

            colnames.AddRange(dbcol.GetColumnsWithoutPrimaryKeys)

            Try
                If fullFilePath <> "" Then
                    If IO.File.Exists(fullFilePath) Then
                        IO.File.Delete(fullFilePath)

                    End If

                    impl.Colnames = colnames
                    impl.ExportAll(fullFilePath, data, False)
                End If
            Catch ex As Exception
                MsgBox(String.Format("Der Export konnte nicht durchgeführt werden. Grund: {0}", ex.Message))
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Exports all the entries of  ExportType from the given table and database to a given targetPath
    ''' Using the a CExport<ExportClasstype>
    ''' </summary>
    ''' <param name="targetPath"></param>
    ''' <remarks></remarks>
    Public Overridable Sub ExportTable(targetPath As String) Implements IExportTable.ExportTable
        Dim impl As New CExport(Of ExportType)

        Dim linstance As New ExportType
        targetPath = NormalizePath(targetPath)

        If targetPath <> "" Then
            Dim exportFile As New IO.FileInfo(String.Format("{0}{1}", targetPath, dataFileName))
            Dim fullFilePath As String = exportFile.FullName

            Dim lst As List(Of CDbSessionObject)
            Dim fkey As String
            Dim parentTablename As String = linstance.GetParentTable
            Dim lkupTables As Dictionary(Of String, String) = linstance.GetLookUpTables
            Dim expInfo As ExportInfo = GetExportInfo(GetType(ExportType))
            Dim orderBy As String = ""
            If expInfo IsNot Nothing Then
                orderBy = expInfo.GetOrderField
            End If

            If parentTablename IsNot Nothing Then
                fkey = linstance.GetForeignKeyOfTable(parentTablename)
                lst = RetrieveValuesOfTable(parentTablename, fkey, orderBy)
            ElseIf lkupTables.Count > 0 Then
                lst = RetrieveValuesOfTable(lkupTables, orderBy)
            Else
                lst = RetrieveValuesOfTable(orderBy)
            End If

            If lst Is Nothing Then
                MsgBox("Der Export konnte nicht durchgeführt werden.")
                Return
            End If
            Dim data As IEnumerable(Of ExportType) = lst.Cast(Of ExportType)
            Dim dbcol As New TableColumns
            dbcol.Colnames = Me.GetColumnNames

            dbcol.PrimaryKeys = Me.GetPrimaryKeyColumnNames

            Dim colnames As List(Of String) = dbcol.PrimaryKeys

            colnames.AddRange(dbcol.GetColumnsWithoutPrimaryKeys)

            Try
                If fullFilePath <> "" Then
                    If IO.File.Exists(fullFilePath) Then
                        IO.File.Delete(fullFilePath)

                    End If

                    impl.Colnames = colnames
                    impl.ExportAll(fullFilePath, data, False)
                End If
            Catch ex As Exception
                MsgBox(String.Format("Der Export konnte nicht durchgeführt werden. Grund: {0}", ex.Message))
            End Try

        End If
    End Sub

    Private Function GetExportInfo(t As Type) As ExportInfo
        Dim attributes As Attribute() = Attribute.GetCustomAttributes(t)
        Dim exportAttrib As Attribute

        For Each exportAttrib In attributes
            Dim exportInfo As ExportInfo = TryCast(exportAttrib, ExportInfo)
            If exportInfo IsNot Nothing Then
                Return exportInfo
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the data entries in the requested table
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function RetrieveValuesOfTable(fromDate As Date, untilDate As Date) As List(Of CDbSessionObject)
        Dim lst As List(Of CDbSessionObject) = Nothing
        Dim i As ExportType = Nothing

        With session
            Try
                Dim expInfo As ExportInfo = GetExportInfo(GetType(ExportType))

                If expInfo IsNot Nothing Then
                    .PrepareSelect(String.Format("SELECT * FROM [{0}] where {1}>=@p1 and {1}<@p2", tablename, expInfo.GetDateField))
                    .AddParam("p1", fromDate, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                    .AddParam("p2", untilDate.AddDays(1), DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                Else
                    .PrepareSelect(String.Format("SELECT * FROM [{0}]", tablename))
                End If

                .ExecuteSelect()

                lst = New List(Of CDbSessionObject)
                While .Read
                    i = New ExportType
                    i.readData(session)
                    lst.Add(i)
                End While

                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
            End Try
        End With

        Return lst
    End Function


    Private Function RetrieveValuesOfTable(fromDate As Date, untilDate As Date, parentTable As String, ForeignKeyToParent As String) As List(Of CDbSessionObject)
        Dim lst As List(Of CDbSessionObject) = Nothing
        Dim i As ExportType = Nothing

        With session
            Try
                Dim expInfo As ExportInfo = GetExportInfo(GetType(ExportType))

                If expInfo IsNot Nothing Then
                    .PrepareSelect(String.Format("SELECT [{0}].* FROM [{0}] INNER JOIN {2} ON [{0}].{3}={2}.id WHERE {2}.{1}>=@p1 and {2}.{1}<@p2", tablename, expInfo.GetDateField, parentTable, ForeignKeyToParent))
                    .AddParam("p1", fromDate, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                    .AddParam("p2", untilDate.AddDays(1), DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                Else
                    .PrepareSelect(String.Format("SELECT * FROM [{0}]", tablename))
                End If

                .ExecuteSelect()

                lst = New List(Of CDbSessionObject)
                While .Read
                    i = New ExportType
                    i.readData(session)
                    lst.Add(i)
                End While

                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
            End Try
        End With

        Return lst
    End Function

    Private Function RetrieveValuesOfTable(parentTable As String, ForeignKeyToParent As String, orderBy As String) As List(Of CDbSessionObject)
        Dim val As List(Of CDbSessionObject) = Nothing
        Dim i As ExportType = Nothing

        With session
            Try

                If Not String.IsNullOrEmpty(orderBy) Then
                    .PrepareSelect(String.Format("SELECT [{0}].* FROM [{0}] INNER JOIN {1} ON [{0}].{2}={1}.id ORDER BY {3}", tablename, parentTable, ForeignKeyToParent, orderBy))
                Else
                    .PrepareSelect(String.Format("SELECT [{0}].* FROM [{0}] INNER JOIN {1} ON [{0}].{2}={1}.id", tablename, parentTable, ForeignKeyToParent))
                End If

                .ExecuteSelect()

                val = New List(Of CDbSessionObject)
                While .Read
                    i = New ExportType
                    i.readData(session)
                    val.Add(i)
                End While

                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
            End Try
        End With

        Return val
    End Function

    Private Function RetrieveValuesOfTable(ByRef lookupTables As Dictionary(Of String, String), orderBy As String) As List(Of CDbSessionObject)
        Dim val As List(Of CDbSessionObject) = Nothing
        Dim i As ExportType = Nothing

        With session
            Try

                Dim sql As String = String.Format("SELECT [{0}].*", tablename)
                'Add lookupfields

                Dim idx As Integer = 0
                For Each lup As KeyValuePair(Of String, String) In lookupTables
                    Dim shortalias As String = String.Format("{0}{1}", lup.Value, idx)
                    idx += 1
                    sql &= String.Format(", [{0}].[bezeichnung] AS {1}", lup.Key, shortalias)
                Next

                ' This gives one opening parenthesis per join, each closed after its LEFT JOIN,
                ' as Access/Jet SQL requires for chained joins. With two lookups: FROM (([t] LEFT
                ' JOIN [a] ON ...) LEFT JOIN [b] ON ...).
                Dim BracketText As String = ""
                For bracket As Integer = 1 To lookupTables.Count
                    BracketText &= "("
                Next
                sql &= String.Format(" FROM {0}[{1}] ", BracketText, tablename)

                For Each lup As KeyValuePair(Of String, String) In lookupTables
                    sql &= String.Format("LEFT JOIN [{1}] ON [{0}].[{2}]=[{1}].[id]) ", tablename, lup.Key, lup.Value)
                Next

                If Not String.IsNullOrEmpty(orderBy) Then
                    sql &= String.Format(" ORDER BY {0}", orderBy)
                End If

                .PrepareSelect(sql)

                .ExecuteSelect()

                val = New List(Of CDbSessionObject)
                While .Read
                    i = New ExportType
                    i.readData(session)
                    val.Add(i)
                End While

                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
            End Try
        End With

        Return val
    End Function

    Private Function RetrieveValuesOfTable(orderBy As String) As List(Of CDbSessionObject)
        Dim val As List(Of CDbSessionObject) = Nothing
        Dim i As ExportType = Nothing

        With session
            Try
                If Not String.IsNullOrEmpty(orderBy) Then
                    .PrepareSelect(String.Format("SELECT [{0}].* FROM [{0}] ORDER BY {1}", tablename, orderBy))
                Else
                    .PrepareSelect(String.Format("SELECT [{0}].* FROM [{0}]", tablename))
                End If

                .ExecuteSelect()

                val = New List(Of CDbSessionObject)
                While .Read
                    i = New ExportType
                    i.readData(session)
                    val.Add(i)
                End While

                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
            End Try
        End With

        Return val
    End Function


    ''' <summary>
    ''' Retrieve all table column names without the excluded columns
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function GetColumnNames() As List(Of String)
        Dim colnames As List(Of String) = Nothing

        If tablename <> "" Then
            With session
                colnames = .GetTableCols(tablename)

                If excludedColumns IsNot Nothing Then
                    For Each excolname As String In excludedColumns
                        colnames.Remove(excolname)
                    Next
                End If
            End With
        End If

        Return colnames
    End Function

    Protected Function GetPrimaryKeyColumnNames() As List(Of String)
        Return session.GetPrimaryKeyCols(tablename)
    End Function

    Protected Class TableColumns
        Public Colnames As List(Of String)
        Public PrimaryKeys As List(Of String)

        Public Iterator Function GetColumnsWithoutPrimaryKeys() As IEnumerable(Of String)

            For Each cname As String In Colnames
                If PrimaryKeys.Contains(cname) = False Then
                    Yield cname
                End If

            Next
        End Function
    End Class


End Class
