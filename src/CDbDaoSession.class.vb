' Base class for objects that map to one row of a database table, identified by the integer id and
' bound to a session and table name that each subclass supplies. retrieve and delete send a
' parameterised statement through the session in the order PrepareSelect, AddParam, ExecuteSelect,
' then FinishSelect, or AbortSelect when an exception occurs. Errors are not rethrown; they are
' recorded in hasError and errMessage. The CSV and assignment methods turn fields into text and
' back, using the table's column list and column types from the session and going through the
' overridable GetValue and SetValue.
Option Explicit On


Public MustInherit Class CDbSessionObject
    Implements IExportable

    ''' <summary>
    ''' A positive id means the object has a stored row. retrieve sets it to 0 when no row matches,
    ''' and GetTransientId sets it to a value of zero or below.
    ''' </summary>
    Property id() As Integer

    ''' <summary>
    ''' Indicates, that an object could't be read from or stored to database. It contains sql-exception information.
    ''' </summary>
    Public hasError As Boolean

    ''' <summary>
    ''' Keeps error message
    ''' </summary>
    Public errMessage As String

    ''' <summary>
    ''' These are Shared, so one value is held across all instances of every subclass, unlike the
    ''' per-instance hasError and errMessage above.
    ''' </summary>
    Protected Friend Shared _hasError As Boolean
    Protected Friend Shared _errMessage As String

    ''' <summary>
    ''' Provides some information about this object for any other.
    ''' </summary>
    Public Tag As Object

    ''' <summary>
    ''' The session used to access the database
    ''' </summary>
    Protected MustOverride ReadOnly Property session() As CDbSession

    ''' <summary>
    ''' The name of the underlying table
    ''' </summary>
    Protected MustOverride ReadOnly Property tablename() As String

    ''' <summary>
    ''' Returns the used CDbSession
    ''' </summary>
    Public ReadOnly Property DbgSession() As CDbSession
        Get
            Return session
        End Get
    End Property

    ''' <summary>
    ''' Returns the used tablename
    ''' </summary>
    Public ReadOnly Property DbgTablename() As String
        Get
            Return tablename
        End Get
    End Property

    ''' <summary>
    ''' Describes a column of this table that refers to TargetColumn in TargetTable;
    ''' GetForeignKeyOfTable searches a list of these.
    ''' </summary>
    Class ForeignKey
        Public ColumnName As String
        Public TargetTable As String
        Public TargetColumn As String

        Public Sub New(columnName As String, targetTable As String, targetColumn As String)
            Me.ColumnName = columnName
            Me.TargetTable = targetTable
            Me.TargetColumn = targetColumn
        End Sub
    End Class

    Public Function IsPersistent() As Boolean
        ' Zero or negative ids count as not stored, so objects given an id by GetTransientId are
        ' never persistent.
        Return (id > 0)
    End Function

    Public Sub New()

    End Sub

    Public Overridable Function PrimaryKey() As String
        Return "id"
    End Function

    Public Overridable Function GetForeignKeys() As List(Of ForeignKey)
        ' Returning Nothing means no foreign keys; GetForeignKeyOfTable checks for Nothing before
        ' looping.
        Return Nothing
    End Function


    Public Overridable Function GetParentTable() As String
        Return Nothing
    End Function

    ''' <summary>
    '''  Used for loading lookup data prior to displaying an object. The dictionary's key indicates the 
    '''  foreign key name, its value the associated table. A GetData on the session will be performed 
    '''  for each associated table. The parent object will not be automatically populated with foreign
    '''  data. However, all values are available in the related data sets.
    ''' </summary>
    Public Overridable Function GetLookUpTables() As Dictionary(Of String, String)
        Return Nothing
    End Function

    Public Overridable Function GetForeignKeyOfTable(ByVal table As String) As String
        ' Returns the ColumnName of the first foreign key whose TargetTable equals the given name.
        ' It returns Nothing when there is no list or no match.
        If (GetForeignKeys() IsNot Nothing) Then
            For Each fk As ForeignKey In GetForeignKeys()
                If (fk.TargetTable = table) Then
                    Return fk.ColumnName
                End If
            Next
        End If
        Return Nothing
    End Function

    Public Overridable Function clone() As CDbSessionObject
        Return Nothing
    End Function

    ''' <summary>
    ''' Deletes an object from the database.
    ''' </summary>
    Public Sub delete(ByVal table As String)
        ' The flag is reset first so that after the call it reflects only this delete.
        hasError = False
        With session
            Try
                ' The table name is placed into the SQL text in brackets, while the id goes in as
                ' a parameter.
                .PrepareSelect(String.Format("DELETE FROM [{0}] WHERE (id = @param)", table))
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                ' On failure the statement is aborted instead of finished, and the message is
                ' stored instead of thrown, so callers must check hasError.
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

    Public Shared Function InternalCount(ByVal tablename As String, ByVal session As CDbSession) As Integer
        ' A shared helper that needs no instance; counting is left to the session.
        Return session.Count(tablename)
    End Function

    Public Overridable Sub delete()
        ' Deletes from the subclass's own table by the current id.
        delete(tablename)
    End Sub

    Public MustOverride Sub clear()

    ''' <summary>
    ''' Sets value of a property identified by its name.
    ''' </summary>
    Public Overridable Sub SetValue(ByVal fieldName As String, ByVal value As Object, Optional ByVal onlyCheck As Boolean = False)

    End Sub

    ''' <summary>
    ''' Gets the value of a property identified by its name.
    ''' </summary>
    Public Overridable Function GetValue(ByVal fieldName As String) As Object
        ' The default returns an empty string, so the export methods write empty values unless a
        ' subclass overrides this.
        Return ""
    End Function


    Public Shared Sub _readData(ByVal sess As CDbSession, ByRef value As CDbSessionObject)
        ' A shared entry point that forwards to the instance's readData with the given session.
        value.readData(sess)
    End Sub

    Public MustOverride Sub readData(ByRef sess As CDbSession)

    Public Overridable Sub retrieve()
        ' Loads the row whose id equals the current id, replacing the object's fields through
        ' readData.
        hasError = False
        With session
            Try
                .PrepareSelect(String.Format("SELECT * FROM {0} WHERE (id= @param)", tablename))
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .ExecuteSelect()
                ' Only the first returned row is read.
                If (.Read()) Then
                    ' readData runs while the session is still positioned on the row, which is
                    ' before FinishSelect.
                    readData(session)
                Else
                    ' When no row matches, the id is set to 0 and clear is called, so the object
                    ' stops counting as persistent.
                    id = 0
                    clear()
                End If
                .FinishSelect()
            Catch ex As Exception
                hasError = True
                errMessage = ex.Message
                .AbortSelect()
            End Try
        End With
    End Sub


    ''' <summary>
    ''' Returns the column names of the underlying table as csv
    ''' </summary>
    Friend Function GetColumNamesAsCSV(Optional ByVal separator As String = ";") As String
        Dim out As String = ""
        Dim first As Boolean = True

        ' With no table name the result is an empty string.
        If tablename <> "" Then
            With session

                Dim colNames As List(Of String) = .GetTableCols(tablename)

                ' sep starts empty so the first column gets no leading separator; for example, the
                ' columns id, name and age give "id;name;age".
                Dim sep As String = ""
                For Each colName As String In colNames
                    out &= sep & colName
                    If sep = "" Then sep = separator
                Next

            End With
        End If

        Return out
    End Function

    ''' <summary>
    ''' Returns the column names of the underlying table as a string list
    ''' </summary>
    Public Function GetColumnNames() As List(Of String)
        If (tablename <> "") Then
            ' Returns Nothing when there is no table name.
            Return session.GetTableCols(tablename)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the entity's fields as values.
    ''' </summary>
    Friend Function GetDataAsCSV(Optional ByVal separator As String = ";") As String
        Dim out As String = ""
        Dim first As Boolean = True

        If tablename <> "" Then
            With session

                Dim colNames As List(Of String) = .GetTableCols(tablename)

                Dim sep As String = ""
                Dim value As Object = Nothing
                ' Values follow the same GetTableCols order as GetColumNamesAsCSV, so the two
                ' lines pair up column for column.
                For Each colName As String In colNames
                    value = GetValue(colName).ToString()
                    If Not value Is Nothing Then
                        out &= sep & value.ToString()
                    Else
                        out &= sep
                    End If

                    If sep = "" Then sep = separator
                Next
            End With
        End If

        Return out
    End Function


    ''' <summary>
    ''' Sets the entity's fields as values.
    ''' </summary>
    Friend Function SetDataAsCSV(ByVal columnNames As String, ByVal data As String, Optional ByVal separator As String = ";") As Boolean
        Dim ret As Boolean = False

        ' CChar keeps only the first character of separator. A value that contains that character
        ' shifts all later columns.
        Dim colNames() As String = columnNames.Split(CChar(separator))
        Dim vals() As String = data.Split(CChar(separator))

        ' If the name and value counts differ, no field is set and False is returned. For example,
        ' "id;name" with "5;Bob" sets two fields, while "5;Bob;x" returns False.
        If colNames.Length = vals.Length Then
            Dim colName As String = Nothing
            Dim val As String = Nothing
            Dim value As Object = Nothing

            For i = 0 To colNames.Length - 1
                colName = colNames(i)
                val = vals(i)
                value = val
                With session
                    Dim type As DbType = .GetTableColType(tablename, colName)
                    Select Case type
                        Case DbType.Int32, DbType.Int16
                            ' If an integer's text length differs from its round-tripped form, the
                            ' raw text is kept. For example, "007" becomes 7, which is "7" of
                            ' length 1, not 3, so the string "007" is passed on. "42" becomes 42,
                            ' and "" becomes 0. Text that CInt cannot convert throws out of this
                            ' function.
                            If val <> "" AndAlso val.Length <> CInt(val).ToString.Length Then
                                value = val
                            Else
                                value = If(val <> "", CInt(val), 0)
                            End If
                        Case DbType.Date, DbType.DateTime
                            ' An empty date leaves value as the empty string. Column types not
                            ' listed here also keep the raw text.
                            If val <> "" Then
                                value = CDate(val)
                            End If
                        Case DbType.Boolean
                            value = GetBool(val)
                        Case DbType.String, DbType.AnsiString, DbType.AnsiStringFixedLength, DbType.StringFixedLength
                            value = val
                        Case DbType.Byte
                            value = If(val <> "", CByte(val), CByte(0))
                        Case DbType.Single, DbType.Currency
                            value = If(val <> "", CSng(val), 0)
                    End Select
                    ' What a field does with the converted value is decided by the subclass's
                    ' SetValue.
                    SetValue(colName, value)
                End With

            Next
            ret = True

        End If

        Return ret
    End Function
    ''' <summary>
    ''' Returns the entity's fields as assigments.
    ''' </summary>
    Friend Function GetDataAsAssigns(Optional ByVal separator As String = ";") As String
        Dim out As String = ""
        Dim first As Boolean = True

        If tablename <> "" Then
            With session

                ' Moves a UID column to the front so it is written first.
                Dim colNames As List(Of String) = .GetTableCols(tablename)
                ' Ensure that the UID column is moved to the front
                For Each colName In colNames
                    If colName = "UID" Then
                        colNames.Remove("UID")
                        colNames.Insert(0, "UID")
                        ' Exiting right after changing the list ends the enumeration before it is
                        ' advanced again.
                        Exit For
                    End If
                Next

                Dim sep As String = ""
                Dim value As Object = Nothing
                For Each colName As String In colNames
                    value = GetValue(colName)
                    If Not value Is Nothing Then
                        ' A Nothing value still writes the name and "=". For example,
                        ' "UID=abc;id=5;name=".
                        out &= sep & colName & "=" & value.ToString()
                    Else
                        out &= sep & colName & "="
                    End If

                    If sep = "" Then sep = separator
                Next
            End With
        End If

        Return out
    End Function

    ''' <summary>
    ''' Sets the entity's fields as values.
    ''' </summary>
    Friend Sub SetDataAsAssigns(ByVal data As String, Optional ByVal separator As String = ";")
        ' Entries are split on the first character of separator only.
        Dim assigns() As String = data.Split(CChar(separator))
        Dim name As String = Nothing
        Dim value As String = Nothing
        Dim pos As Integer = 0
        Dim ret As Boolean = False

        For Each assign As String In assigns
            Dim val As Object = Nothing
            pos = assign.IndexOf("=")
            ' pos > 0 requires a non-empty name, so entries without "=" or that start with "=" are
            ' skipped.
            If pos > 0 AndAlso pos < assign.Length Then
                ' Mid is 1-based. For "name=Bob", pos is 4, so the name is "name" and the value,
                ' Mid from 6, is "Bob". For "a=b=c" the value is "b=c".
                name = Mid(assign, 1, pos)
                value = Mid(assign, pos + 2)
                With session
                    ' The same conversions apply as in SetDataAsCSV.
                    Dim type As DbType = .GetTableColType(tablename, name)
                    Select Case type
                        Case DbType.Int32, DbType.Int16
                            If value <> "" AndAlso value.Length <> CInt(value).ToString.Length Then
                                val = value
                            Else
                                val = If(value <> "", CInt(value), 0)
                            End If
                        Case DbType.Date, DbType.DateTime
                            If value <> "" Then
                                val = CDate(value)
                            End If
                        Case DbType.Boolean
                            val = GetBool(value)
                        Case DbType.String, DbType.AnsiString, DbType.AnsiStringFixedLength, DbType.StringFixedLength
                            val = value
                        Case DbType.Byte
                            val = If(value <> "", CByte(value), CByte(0))
                        Case DbType.Single, DbType.Currency
                            val = If(value <> "", CSng(value), 0)
                    End Select

                    ' Fields are set one at a time as they are parsed, so an exception part way
                    ' through leaves the earlier fields already set.
                    SetValue(name, val)
                End With
            End If
        Next
    End Sub


    Protected Function GetBool(ByVal value As Object) As Boolean
        ' Booleans are returned unchanged. Any other value is lower-cased and compared as text.
        If (value.GetType().Name = "Boolean") Then
            Return CBool(value)
        End If

        Dim ret As Boolean = False

        Dim trueValues As String = "%x %j %y %ja %yes %t %true %w %wahr"
        Dim falseValues As String = "%n %nein %no %f %false %falsch"

        Dim temp As String = value.ToString.ToLower()

        ' The match tests whether "%" plus the text occurs anywhere in the list, so prefixes also
        ' count. For example, "ye" matches "%yes" and "tr" matches "%true".
        If temp <> "" And trueValues.Contains("%" & temp) Then
            ret = True
        ElseIf temp <> "" And falseValues.Contains("%" & temp) Then
            ret = False
        Else
            ' Text found in neither list is True when non-empty, so "maybe" gives True and ""
            ' gives False.
            ret = IIf(temp <> "", True, False)
        End If

        Return ret
    End Function
    ''' <summary>
    ''' Returns an object of type DBNull.value, if the date d equals DateTime.MinValue. Otherwise
    ''' the date itself.
    ''' </summary>
    Friend Overridable Function dnull(ByVal d As Date) As Object
        ' DateTime.MinValue is treated as "no date" and written as DBNull.
        If d.Equals(DateTime.MinValue) OrElse d.Equals(DateTime.MinValue) Then
            Return DBNull.Value
        End If

        Return d
    End Function


    Protected Function GetTransientId() As Integer
        ' Rnd returns a value in [0, 1), so the id lies between -65535 and 0 and IsPersistent
        ' stays False.
        id = CInt(Rnd() * -&HFFFF)
        Return id
    End Function

End Class
