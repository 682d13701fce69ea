' Maps rows of the table named in _tablename to CParkListPosition objects, each of which links to
' a parked list through ParklistId. The shared _session property picks the database session for
' every operation: the session passed to ConnectToSession if there is one, otherwise the class's
' own default session. Instance operations reach that same session through the overridden session
' property. Each database operation runs PrepareSelect, then AddParam calls, then ExecuteSelect,
' then FinishSelect. If an exception occurs it calls AbortSelect and records the message in an
' error field instead of throwing. Shared methods report through _hasError and _errMessage, and
' instance methods through hasError and errMessage.
Option Explicit On 
Option Strict Off

Imports System.Data
Imports System.Data.OleDb

Public Class CParkListPosition
    Inherits CDbSessionObject


#Region "Members"

    ''' <summary>
    ''' Holds the key of the parked list that owns this position. It is stored in id_kassenbon,
    ''' which DeletePositionsOfIncome and retrieveList also use to filter rows.
    ''' </summary>
    Public ParklistId As Integer
    Public PositionNo As Integer
    Public Description As String
    Public ArticleNo As String
    ''' <summary>
    ''' Held as Integer but read and bound with DbType.Int16, so only values from -32768 to 32767
    ''' fit the column.
    ''' </summary>
    Public Amount As Integer
    Public Vat As Decimal
    Public EmployeeId As Integer
    Public Employee As String
    Public AssistentId As Integer
    Public Assistent As String
    Public Account As String
    Public Category As Integer

    Public Price As Decimal
    Public Sum As Decimal

    ''' <summary>
    ''' A Byte, so the range is 0 to 255. It is read and bound with DbType.Byte.
    ''' </summary>
    Public ProductKind As Byte
    Public ProductGroup As String

    Public PremiumId As Integer

    ' Bonusplan 2012
    Public BonusCredits As Integer


#End Region

#Region "Shared Methods"

    ''' <summary>
    ''' When set, it replaces the default session for every instance and every shared call of this
    ''' class, because the field is shared by all instances.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing

    Protected Shared _tablename As String = "offene_position"

    ''' <summary>
    ''' Created once when the class is initialized, and used whenever no session has been connected.
    ''' </summary>
    Protected Shared __session As CDbSession = New CDbSession("rechnung")


    ''' <summary>
    ''' Although sess is passed ByRef, only the object reference is stored. If the caller later
    ''' assigns a new session to its variable, this class does not see the change.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub


    ''' <summary>
    ''' After this call, _session falls back to the default session.
    ''' </summary>
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub


    ''' <summary>
    ''' Removes every row whose id_kassenbon equals the given key. The result of ExecuteSelect is
    ''' ignored, so deleting zero rows is not an error; only an exception sets _hasError.
    ''' </summary>
    Public Shared Sub DeletePositionsOfIncome(ByVal _parklistID As Integer)
        '
        ' Löscht alle Positionen zu einem offenen Kassenbon
        '
        _hasError = False
        With _session
            Try
                .PrepareSelect("DELETE FROM " & _tablename & " WHERE (id_kassenbon = @param)")
                .AddParam("id_kassenbon", _parklistID, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
    End Sub


#End Region


#Region "Properties"

    ''' <summary>
    ''' Sends base-class operations such as retrieve to the same session that the shared methods
    ''' use, so connecting a session affects both.
    ''' </summary>
    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            Return _session
        End Get
    End Property

    ''' <summary>
    ''' It is checked on every access, so ConnectToSession and DisconnectFromSession take effect for
    ''' the next statement without rebuilding any objects.
    ''' </summary>
    Friend Shared ReadOnly Property _session() As CDbSession
        Get
            If Not _connectedSession Is Nothing Then
                Return _connectedSession
            Else
                Return __session
            End If
        End Get
    End Property


    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return _tablename
        End Get
    End Property


#End Region


#Region "Constructor"

    ''' <summary>
    ''' Starts with every field cleared, which avoids leftover values that the field initializers
    ''' would otherwise leave undefined.
    ''' </summary>
    Public Sub New()
        Me.clear()
    End Sub


    ''' <summary>
    ''' Clears the fields first and sets id before calling the inherited retrieve, so the load uses
    ''' this key. Any field retrieve does not fill keeps its cleared value.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        Me.clear()
        Me.id = _id
        Me.retrieve()
    End Sub


#End Region


#Region "Methods"


    ''' <summary>
    ''' Resets every data field to zero or empty, and also resets the error state. id is not
    ''' touched, so the constructor can set id after calling clear.
    ''' </summary>
    Public Overrides Sub clear()
        ParklistId = 0
        PositionNo = 0
        Description = ""
        ArticleNo = ""
        Amount = 0
        Vat = 0

        EmployeeId = 0
        Employee = ""
        AssistentId = 0
        Assistent = ""
        Account = ""
        Category = 0

        Price = 0
        Sum = 0
        ProductKind = 0
        ProductGroup = ""

        PremiumId = 0

        ' Bonusplan 2012
        BonusCredits = 0

        hasError = False
        errMessage = ""
    End Sub

    ''' <summary>
    ''' Copies the current row of sess into the fields, so the caller must already have advanced the
    ''' reader with Read. If sess is Nothing, the object stays unchanged. enthaltene_mwst is the
    ''' only column read without a DbType.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        If Not sess Is Nothing Then
            With sess
                Me.id = CType(.Value("id", DbType.Int32), Integer)
                Me.ParklistId = CType(.Value("id_kassenbon", DbType.Int32), Integer)
                Me.PositionNo = CType(.Value("position", DbType.Int32), Integer)
                Me.Description = CType(.Value("bezeichnung", DbType.AnsiString), String)
                Me.ArticleNo = CType(.Value("artikelnummer", DbType.AnsiString), String)
                Me.Amount = CType(.Value("anzahl", DbType.Int16), Integer)
                Me.Price = CType(.Value("preis", DbType.Currency), Decimal)
                Me.Sum = CType(.Value("summe", DbType.Currency), Decimal)
                Me.Vat = CType(.Value("enthaltene_mwst"), Decimal)

                Me.EmployeeId = CType(.Value("mitarbeiter_id", DbType.Int32), Integer)
                Me.AssistentId = CType(.Value("assistent_id", DbType.Int32), Integer)
                Me.Employee = CType(.Value("mitarbeiter", DbType.AnsiString), String)
                Me.Assistent = CType(.Value("assistent", DbType.AnsiString), String)
                Me.Account = CType(.Value("konto", DbType.AnsiString), String)
                Me.Category = CType(.Value("kategorie", DbType.Int32), Integer)
                Me.ProductKind = CType(.Value("produktart", DbType.Byte), Byte)
                Me.ProductGroup = CType(.Value("produktgruppe", DbType.AnsiString), String)
                Me.PremiumId = CType(.Value("premium_id", DbType.Int32), Integer)

                Me.BonusCredits = CType(.Value("bonus_credits", DbType.Int32), Integer)
            End With
        End If
    End Sub


    ''' <summary>
    ''' Maps a column name to the matching field. Unknown names, and "id", are ignored without any
    ''' error. CType converts loosely under Option Strict Off; for example, the string "3" becomes 3
    ''' for "anzahl". A value that cannot be converted raises an InvalidCastException to the caller.
    ''' </summary>
    Public Overloads Overrides Sub SetValue(ByVal fieldName As String, _
        ByVal _value As Object, _
        Optional ByVal onlyCheck As Boolean = False)
        '
        ' Setzt den Member fieldName auf einen neuen Wert
        '
        Select Case fieldName
            Case "id_kassenbon"
                Me.ParklistId = CType(_value, Integer)
            Case "position"
                Me.PositionNo = CType(_value, Integer)
            Case "bezeichnung"
                Me.Description = CType(_value, String)
            Case "artikelnummer"
                Me.ArticleNo = CType(_value, String)
            Case "anzahl"
                Me.Amount = CType(_value, Integer)
            Case "preis"
                Me.Price = CType(_value, Decimal)
            Case "summe"
                Me.Sum = CType(_value, Decimal)
            Case "enthaltene_mwst"
                Me.Vat = CType(_value, Decimal)

            Case "mitarbeiter"
                Me.Employee = CType(_value, String)
            Case "mitarbeiter_id"
                Me.EmployeeId = CType(_value, Integer)
            Case "assistent"
                Me.Assistent = CType(_value, String)
            Case "assistent_id"
                Me.AssistentId = CType(_value, Integer)
            Case "konto"
                Me.Account = CType(_value, String)
            Case "kategorie"
                Me.Category = CType(_value, Integer)
            Case "produktart"
                Me.ProductKind = CType(_value, Byte)
            Case "produktgruppe"
                Me.ProductGroup = CType(_value, String)
            Case "premium_id"
                Me.PremiumId = CType(_value, Integer)
            Case "bonus_credits"
                Me.BonusCredits = CType(_value, Integer)
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same column names as SetValue and also returns id. Any unknown name yields Nothing
    ''' rather than an error.
    ''' </summary>
    Public Overloads Overrides Function GetValue( _
      ByVal fieldName As String) As Object
        '
        ' Gibt den Wert des Members fieldName zurück
        '
        Select Case fieldName
            Case "id"
                Return Me.id
            Case "id_kassenbon"
                Return Me.ParklistId
            Case "position"
                Return Me.PositionNo
            Case "bezeichnung"
                Return Me.Description
            Case "artikelnummer"
                Return Me.ArticleNo
            Case "anzahl"
                Return Me.Amount
            Case "preis"
                Return Me.Price
            Case "summe"
                Return Me.Sum
            Case "enthaltene_mwst"
                Return Me.Vat

            Case "mitarbeiter"
                Return Me.Employee
            Case "mitarbeiter_id"
                Return Me.EmployeeId
            Case "assistent"
                Return Me.Assistent
            Case "assistent_id"
                Return Me.AssistentId
            Case "konto"
                Return Me.Account
            Case "kategorie"
                Return Me.Category
            Case "produktart"
                Return Me.ProductKind
            Case "produktgruppe"
                Return Me.ProductGroup
            Case "premium_id"
                Return Me.PremiumId

            Case "bonus_credits"
                Return Me.BonusCredits

            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Writes every field except id as a new row, then stores the key that GetId returns in id. If
    ''' execution throws, id keeps its previous value and hasError is set.
    ''' </summary>
    Public Sub insert()
        hasError = False
        With Me.session

            Try
                .PrepareSelect("INSERT INTO " & tablename & " (id_kassenbon, [position], " & _
                  "bezeichnung, artikelnummer, anzahl, enthaltene_mwst, mitarbeiter, " & _
                  "mitarbeiter_id, assistent, assistent_id, konto, kategorie, preis, summe, " & _
                  "produktart, produktgruppe, premium_id, " & _
                  "bonus_credits) VALUES " & _
                  "(@Param1, @Param2, @Param3, @Param4, @Param5, @Param6, @Param7, @Param8, " & _
                  "@Param9, @Param10, @Param11, @Param12, @Param13, @Param14, @p15, @p16, @p17, @p18)")
                ' The AddParam calls follow the column order of the INSERT list. When a column is
                ' added, its parameter must go in the matching position.
                .AddParam("id_kassenbon", ParklistId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("position", PositionNo, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bezeichnung", Description, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("artikelnummer", ArticleNo, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl", Amount, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("enthaltene_mwst", Vat, DbType.Decimal, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                .AddParam("mitarbeiter", Employee, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter_id", EmployeeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("assistent", Assistent, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("assistent_id", AssistentId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("konto", Account, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kategorie", Category, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("preis", Price, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("summe", Sum, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                .AddParam("produktart", ProductKind, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("produktgruppe", ProductGroup, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("premium_id", PremiumId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                .AddParam("bonus_credits", BonusCredits, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                .ExecuteSelect()
                ' The new key is read after execution and before FinishSelect ends the statement.
                Me.id = .GetId()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub


    ''' <summary>
    ''' Builds one object per row. With the default of 0, it returns every position in the table.
    ''' With a key such as 7, it returns only the rows whose id_kassenbon is 7.
    ''' </summary>
    Public Shared Function retrieveList(Optional ByVal parklistID As Integer = 0) As List(Of CDbSessionObject)
        _hasError = False
        Dim position As CParkListPosition
        Dim ergebnis As New List(Of CDbSessionObject)
        With _session
            Try
                ' Using 0 as "no filter" means a parked list whose key is 0 cannot be selected on
                ' its own.
                If parklistID = 0 Then
                    .PrepareSelect("SELECT * FROM " & _tablename)
                Else
                    .PrepareSelect("SELECT * FROM " & _tablename & _
                      " WHERE (id_kassenbon = @param)")
                    .AddParam("id", parklistID, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                End If
                ' If ExecuteSelect returns False, the result is an empty list with _hasError still
                ' False.
                If .ExecuteSelect() = True Then
                    Do While .Read() = True
                        position = New CParkListPosition()
                        ' Each new object reads the current row from _session, which is the same
                        ' session the loop reads from.
                        position.readData(_session)
                        ergebnis.Add(position)
                    Loop
                End If
                .FinishSelect()
            Catch ex As System.Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If Not ergebnis Is Nothing Then
                    ergebnis.Clear()
                End If
            End Try
        End With
        Return ergebnis

    End Function

    ''' <summary>
    ''' Overwrites every data column of the row whose key equals id. The id parameter is added last
    ''' to match the WHERE clause, after the 18 SET values. If the statement throws, hasError and
    ''' errMessage are set and the object keeps its values.
    ''' </summary>
    Public Sub update()
        hasError = False
        With Me.session
            Try
                .PrepareSelect("UPDATE " & tablename & " SET id_kassenbon=@p1, [position]=@p2, " & _
                  "bezeichnung=@p3, artikelnummer=@p4, anzahl=@p5, enthaltene_mwst=@p6, " & _
                  "mitarbeiter=@p7, mitarbeiter_id=@p8, assistent=@p9, assistent_id=@p10, " & _
                  "konto=@p11, kategorie=@p12, preis=@p13, summe=@p14, produktart=@p15, " & _
                  "produktgruppe=@p16, premium_id=@17, bonus_credits=@p18 WHERE id=@p20")
                .AddParam("id_kassenbon", ParklistId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("position", PositionNo, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bezeichnung", Description, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("artikelnummer", ArticleNo, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("anzahl", Amount, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("enthaltene_mwst", Vat, DbType.Decimal, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                .AddParam("mitarbeiter", Employee, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter_id", EmployeeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("assistent", Assistent, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("assistent_id", AssistentId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("konto", Account, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kategorie", Category, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                .AddParam("preis", Price, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("summe", Sum, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("produktart", ProductKind, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("produktgruppe", ProductGroup, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                .AddParam("premium_id", PremiumId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bonus_credits", BonusCredits, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)


                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

#End Region


End Class
