' Stores and loads colour-treatment records and the colour-tone catalogue through parameterised
' SQL on an OleDb connection. CFormColorValue carries one rezeptur_farbe row plus its list of
' CColorData components, and CColorTone carries one collection_farbton row. Every database method
' uses the same inherited call sequence: PrepareSelect, one AddParam per numbered placeholder in
' order, ExecuteSelect, then Read/Value or GetId, and FinishSelect, with AbortSelect in the catch
' block. Header rows are written here, while component rows are written by the CColorData objects
' themselves through insert, update and delete. Where header and component work share one call,
' the component step sits between LeaveTransactionOpen and TransactionCanBeClosed, before
' FinishSelect.
Partial Public Class CColorTreatment
    Inherits CDbObjectGeneric


#Region "Public Class Definitions"
    ''' <summary>
    ''' Shared cache used by Create. It stays Nothing until CreateInstance obtains a connection, so
    ''' a failed attempt is retried on the next Create call.
    ''' </summary>
    Protected Shared this As CColorTreatment

    ''' <summary>
    ''' Returns the shared instance and builds it on first use. It returns Nothing for as long as
    ''' CreateInstance keeps failing.
    ''' </summary>
    Public Shared Function Create() As CColorTreatment
        If this Is Nothing Then
            this = CreateInstance()
        End If
        Return this
    End Function

    ''' <summary>
    ''' Builds a new, unshared instance on every call, using the "kunde" connection from
    ''' CDatabaseManager. It returns Nothing when GetConnection gives no connection, so callers must
    ''' check the result.
    ''' </summary>
    Public Shared Function CreateInstance() As CColorTreatment
        Dim result As CColorTreatment = Nothing
        Dim con As System.Data.OleDb.OleDbConnection = CDatabaseManager.Create.GetConnection("kunde", "")

        If Not con Is Nothing Then
            result = New CColorTreatment(con)
        End If
        Return result
    End Function


    ''' <summary>
    ''' Holds one rezeptur_farbe row in memory. Its fields map one-to-one onto the columns written
    ''' by AddColorTreatment and UpdateColorTreatment and read by readColorTreatment, and colors
    ''' holds the component rows.
    ''' </summary>
    Public Class CFormColorValue
        Public ID As Integer
        Public customerID As Integer
        Public employeeID As Integer
        Public treatmentDate As Date
        Public typ As Integer
        Public technique As Integer
        Public pretreatment As String
        Public aftertreatment As String
        ''' <summary>
        ''' The list is typed as CDbSessionObject, but every loop in this class casts each element
        ''' to CColorData, so an element of another type raises InvalidCastException there.
        ''' </summary>
        Public colors As List(Of CDbSessionObject)
        Public time As Integer
        Public heat As Boolean
        Public Remark As String
        Public colorRequested As String
        Public startColorVolume As Byte
        Public price As Decimal

        ''' <summary>
        ''' Seeds the list with one CColorData built from 1 and three empty strings, so a freshly
        ''' built value has one component slot until a loader replaces the list.
        ''' </summary>
        Public Sub New()
            colors = New List(Of CDbSessionObject)
            colors.Add(New CColorData(1, "", "", ""))
        End Sub

        ''' <summary>
        ''' Resolves typ to display text through the "farbtyp_lu" lookup of the shared CColorData
        ''' session; techniqueAsString does the same for technique with "farbtechnik_lu".
        ''' </summary>
        Public ReadOnly Property typAsString() As String
            Get
                Return CColorData._session.GetLookup("farbtyp_lu", typ)
            End Get
        End Property

        Public ReadOnly Property techniqueAsString() As String
            Get
                Return CColorData._session.GetLookup("farbtechnik_lu", technique)
            End Get
        End Property

        ''' <summary>
        ''' Builds a summary with one line per colour. Only non-empty components are printed, and i
        ''' counts only printed ones. For components [empty, A, B], A appears as "Farbe 1" and B as
        ''' "Farbe 2". The heat and treatment lines are added only inside the colors check, so when
        ''' colors is Nothing just the first three lines appear.
        ''' </summary>
        Public Overrides Function ToString() As String

            Dim res As String = ""

            res &= "Art der Colorisation: " & typAsString
            res &= vbCrLf & "Colorisationstechnik: " & techniqueAsString
            res &= vbCrLf & "Ausgangsfarbe: " & startColorVolume.ToString & vbCrLf & vbCrLf
            If Not colors Is Nothing Then
                Dim i As Integer = 0
                For Each col As CColorData In colors
                    If Not col.isEmpty() Then
                        res &= "Farbe " & (i + 1).ToString & ":  " & col.col & "  -   " & col.oxy & "  (" & col.remark & ")" & vbCrLf
                        i += 1
                    End If
                Next
                If heat Then
                    res &= vbCrLf & "Wärme"
                End If
                If pretreatment <> "" Then
                    res &= vbCrLf & "Vorbehandlung: " & pretreatment
                End If

                If aftertreatment <> "" Then
                    res &= vbCrLf & "Nachbehandlung: " & aftertreatment
                End If
            End If
            Return res

        End Function

        ''' <summary>
        ''' Multi-line variant of ToString. Each colour gets its own block separated by blank lines,
        ''' and a long comma-separated colour is broken up one part per line.
        ''' </summary>
        Public Function ToStringWithCR() As String
            Dim res As String = ""
            res &= "Art der Colorisation: " & typAsString
            res &= vbCrLf & "Colorisationstechnik: " & techniqueAsString
            res &= vbCrLf & "Ausgangsfarbe: " & startColorVolume.ToString
            If Not colors Is Nothing Then
                Dim i As Integer = 0
                For Each curColor As CColorData In colors
                    If Not curColor.isEmpty() Then
                        ' Split on an empty col yields one element, so that case always takes the
                        ' single-line branch below.
                        Dim colComp As String() = Split(curColor.col, ",")
                        ' A colour is broken up only when it has at least two parts and the
                        ' average part length exceeds 15 characters; the division is
                        ' floating-point. Example: a 40-character col with two parts gives 20 >
                        ' 15, so each part goes on its own line; "6/0,7/1" gives 7 / 2 = 3.5, so
                        ' it stays on one line.
                        If (colComp.Length > 1) AndAlso ((curColor.col.Length / colComp.Length) > 15) Then
                            res &= String.Format("{0}{0}Farbe {1}:{0}", vbCrLf, i + 1)
                            For Each col In colComp
                                res &= col + vbCrLf
                            Next
                            ' Each part already ends with CrLf, so oxy and remark land on their
                            ' own line after the last part.
                            res &= String.Format("{0} [{1}]", curColor.oxy, curColor.remark)
                        Else
                            res &= String.Format("{0}{0}Farbe {1}:{0}{2} {0}{3} [{4}]", vbCrLf, i + 1, curColor.col, curColor.oxy, curColor.remark)
                        End If
                        i += 1
                    End If

                Next
                If heat Then
                    res &= vbCrLf & vbCrLf & "Wärme"
                End If
                If pretreatment <> "" Then
                    res &= vbCrLf & "Vorbehandlung: " & pretreatment
                End If
                If aftertreatment <> "" Then
                    res &= vbCrLf & "Nachbehandlung: " & aftertreatment
                End If
                ' The trailing blank lines are added only when colors is not Nothing.
                res &= vbCrLf & vbCrLf
            End If
            Return res
        End Function
    End Class

    ''' <summary>
    ''' Holds one collection_farbton row. description, colortone, oxy, manufacturer,
    ''' startColorvolume and colortoneGroup map to bezeichnung, farbton_rezept, entwickler,
    ''' hersteller, ausgangstonhoehe and farbtongruppe.
    ''' </summary>
    Public Class CColorTone
        Public id As Integer
        Public description As String
        Public colortone As String
        Public oxy As String
        Public manufacturer As String
        Public startColorvolume As Byte
        Public colortoneGroup As Integer
    End Class
#End Region


#Region "Construtor"
    ''' <summary>
    ''' The transaction is optional. Both values are stored in members used by the inherited query
    ''' methods.
    ''' </summary>
    Public Sub New(ByVal _connection As OleDb.OleDbConnection, Optional ByVal _transaction As OleDb.OleDbTransaction = Nothing)
        connection = _connection
        transaction = _transaction
    End Sub
#End Region 'Construtor


#Region "Formulas"

    ''' <summary>
    ''' Inserts a row that holds only kunden_id and datum and returns the id from GetId. It returns
    ''' 0 only when a step fails before GetId.
    ''' </summary>
    Public Function AddEmptyColorTreatment(ByVal customerID As Integer, ByVal treatmentDate As Date) As Integer
        Dim res As Integer = 0
        Try
            ' Insert new entry in database
            PrepareSelect("INSERT INTO rezeptur_farbe (kunden_id, datum) VALUES (@p1, @p2)")
            AddParam("kunden_id", customerID, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("datum", treatmentDate, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            res = GetId()

            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Inserts the full header row, then inserts each component with the new header id as its
    ''' formulaID. It returns that id. It returns 0 only when the failure comes before GetId; a
    ''' component failure still returns the id after AbortSelect.
    ''' </summary>
    Public Function AddColorTreatment(ByVal Value As CFormColorValue) As Integer
        Dim res As Integer = 0
        Try
            ' Insert new entry in database
            PrepareSelect("INSERT INTO rezeptur_farbe (kunden_id, mitarbeiter_id, typ, datum, technik, vorbehandlung, nachbehandlung, ewz, waerme, bemerkung, wunschfarbe, ausgangstonhoehe, preis) VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13)")
            ' The thirteen AddParam calls follow @p1 to @p13 in order; keep both lists aligned
            ' when a column is added or moved.
            AddParam("kunden_id", Value.customerID, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("mitarbeiter_id", Value.employeeID, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("typ", Value.typ, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("datum", Value.treatmentDate, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("technik", Value.technique, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("vorbehandlung", Value.pretreatment, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("nachbehandlung", Value.aftertreatment, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("ewz", Value.time, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("waerme", Value.heat, DbType.Boolean, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("bemerkung", Value.Remark, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("wunschfarbe", Value.colorRequested, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("ausgangstonhoehe", Value.startColorVolume, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("preis", Value.price, DbType.Currency, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            res = GetId()

            ' When colors is Nothing, only the header is written. Otherwise the component inserts
            ' run between LeaveTransactionOpen and TransactionCanBeClosed, before FinishSelect.
            If Not Value.colors Is Nothing Then
                LeaveTransactionOpen()
                AddColorComponentList(res, Value.colors)
                TransactionCanBeClosed()
            End If
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Creates a blank component at the given position under the treatment and returns the id that
    ''' insert leaves on the new CColorData.
    ''' </summary>
    Public Function AddEmptyColorComponent(ByVal colorTreatmentID As Integer, ByVal position As Byte) As Integer
        Dim col As New CColorData
        col.formulaID = colorTreatmentID
        col.position = position
        col.insert()
        Return col.id
    End Function

    ''' <summary>
    ''' col is the same object as colComponent, so the caller's object receives formulaID and, after
    ''' insert, its id. Setting col to Nothing only drops the local reference.
    ''' </summary>
    Public Function AddColorComponent(ByVal colorTreatmentID As Integer, ByVal colComponent As CColorData) As Integer
        Dim col As CColorData
        col = colComponent
        col.formulaID = colorTreatmentID
        col.insert()
        col = Nothing
        Return colComponent.id
    End Function

    ''' <summary>
    ''' Every element must be a CColorData. Each one gets the treatment id as formulaID and then
    ''' inserts its own row.
    ''' </summary>
    Public Sub AddColorComponentList(ByVal colorTreatmentID As Integer, ByVal cols As List(Of CDbSessionObject))
        Dim col As CColorData
        For Each col In cols
            AddParam("rezeptur_id", colorTreatmentID, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            With col
                .formulaID = colorTreatmentID
                .insert()
            End With
        Next
    End Sub

    ''' <summary>
    ''' Deletes the header row first, then its components. It returns True only when both steps
    ''' finish; any failure ends in AbortSelect and False.
    ''' </summary>
    Friend Function RemoveColorTreatment(ByVal id As Integer) As Boolean
        Dim res As Boolean = False
        Try
            PrepareSelect("DELETE FROM rezeptur_farbe WHERE id=@p1")
            AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            LeaveTransactionOpen()

            ' RemoveColorComponentsOfTreatment reports failure by returning False, so the result
            ' is turned into an exception here to reach the shared AbortSelect path.
            ' TransactionCanBeClosed is called first to pair with LeaveTransactionOpen.
            If Not RemoveColorComponentsOfTreatment(id) Then
                TransactionCanBeClosed()
                Throw New Exception("Error while removing color formulas")
            End If

            TransactionCanBeClosed()
            FinishSelect()
            res = True
        Catch ex As Exception
            AbortSelect()
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Returns True even when no row matched the id; False comes only from an exception.
    ''' </summary>
    Friend Function RemoveColorComponent(ByVal id As Integer) As Boolean
        Dim res As Boolean = False
        Try
            PrepareSelect("DELETE FROM rezeptur_teilfarben WHERE id=@p1")
            AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            FinishSelect()
            res = True
        Catch ex As Exception
            AbortSelect()
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Deletes every component of one treatment. It returns True even when zero rows match, and
    ''' False only on an exception.
    ''' </summary>
    Friend Function RemoveColorComponentsOfTreatment(ByVal colorTreatmentID As Integer) As Boolean
        Dim res As Boolean = False
        Try
            PrepareSelect("DELETE FROM rezeptur_teilfarben WHERE rezeptur_id=@p1")
            AddParam("rezeptur_id", colorTreatmentID, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            FinishSelect()
            res = True
        Catch ex As Exception
            AbortSelect()
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Rewrites all thirteen columns of row Value.ID, then synchronises the components. It returns
    ''' Value.ID on success and 0 on any exception. As a side effect, Value.colors is emptied. If
    ''' Value.colors is Nothing, every stored component of the treatment is deleted.
    ''' </summary>
    Public Function UpdateColorTreatment(ByVal Value As CFormColorValue) As Integer
        Dim res As Integer = 0
        Try
            PrepareSelect("UPDATE rezeptur_farbe SET kunden_id=@p1, mitarbeiter_id=@p2, typ=@p3, datum=@p4, technik=@p5, vorbehandlung=@p6, nachbehandlung=@p7, ewz=@p8, waerme=@p9, bemerkung=@p10, wunschfarbe=@p11, ausgangstonhoehe=@p12, preis=@p13 WHERE id=@p14")
            AddParam("kunden_id", Value.customerID, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("mitarbeiter_id", Value.employeeID, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("typ", Value.typ, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("datum", Value.treatmentDate, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("technik", Value.technique, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("vorbehandlung", Value.pretreatment, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("nachbehandlung", Value.aftertreatment, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("ewz", Value.time, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("waerme", Value.heat, DbType.Boolean, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("bemerkung", Value.Remark, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("wunschfarbe", Value.colorRequested, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("ausgangstonhoehe", Value.startColorVolume, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("preis", Value.price, DbType.Currency, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            ' The id is added last because it fills @p14 in the WHERE clause.
            AddParam("id", Value.ID, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            LeaveTransactionOpen()
            UpdateColorComponentList(Value.ID, Value.colors)
            TransactionCanBeClosed()
            ConnectionCanBeClosed()
            FinishSelect()
            res = Value.ID
        Catch ex As Exception
            AbortSelect()
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Matches components by id. Example: stored ids 10, 11 and 12, incoming list with id 10 and
    ''' one id that matches none. Id 10 is updated, the unmatched entry is inserted through
    ''' AddColorComponent, and 11 and 12 are deleted.
    ''' </summary>
    Public Sub UpdateColorComponentList(ByVal colorTreatmentID As Integer, ByVal cols As List(Of CDbSessionObject))
        Try
            Dim orgColComp As List(Of CDbSessionObject) = CColorData.retrieveList(colorTreatmentID, "")
            If Not cols Is Nothing Then
                Dim newCol As CColorData
                For Each newCol In cols
                    Dim found As Boolean = False
                    If Not orgColComp Is Nothing Then
                        Dim oldCol As CColorData
                        For Each oldCol In orgColComp
                            If newCol.id = oldCol.id Then
                                newCol.formulaID = colorTreatmentID
                                newCol.update()
                                ' Removing from orgColComp while it is being enumerated works only
                                ' because Exit For follows at once; continuing the loop after
                                ' Remove would raise InvalidOperationException. Whatever is left
                                ' in orgColComp at the end has no counterpart in cols.
                                orgColComp.Remove(oldCol)
                                found = True
                                Exit For
                            End If
                        Next
                    End If
                    If Not found Then
                        AddColorComponent(colorTreatmentID, newCol)
                    End If
                Next
                ' Empties the caller's list, including Value.colors when called from
                ' UpdateColorTreatment.
                cols.Clear()
            End If
            If Not orgColComp Is Nothing Then
                If orgColComp.Count > 0 Then
                    Dim removeCol As CColorData
                    For Each removeCol In orgColComp
                        removeCol.delete()
                    Next
                End If
            End If
        Catch ex As Exception
            ' Any failure is replaced by an exception with a fixed message. In
            ' UpdateColorTreatment it lands in the catch block, which calls AbortSelect and
            ' returns 0.
            Throw New Exception("Error while updating color formulas")
        End Try
    End Sub

    ''' <summary>
    ''' Returns Nothing when no row has this id. Otherwise the component list from
    ''' CColorData.retrieveList replaces the one-entry default.
    ''' </summary>
    Public Function GetColorTreatment(ByVal id As Integer) As CFormColorValue
        Dim myFormula As CFormColorValue = Nothing
        Try
            PrepareSelect("SELECT * FROM rezeptur_farbe WHERE id=@p1")
            AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            If ExecuteSelect() Then
                If Read() Then
                    myFormula = readColorTreatment()
                    myFormula.colors = CColorData.retrieveList(myFormula.ID, "")
                End If
            End If
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try

        Return myFormula
    End Function

    ''' <summary>
    ''' Duplicates the customer's latest treatment, with its components, under a new date. It also
    ''' returns True when the customer has no treatment, in which case nothing is copied. It returns
    ''' False when the insert yields 0 or when an exception occurs.
    ''' </summary>
    Public Function CopyLastColorTreatment(ByVal customerId As Integer, ByVal treatmentDate As Date) As Boolean
        Dim res As Boolean = False
        Dim cftv As CFormColorValue = Nothing
        Try
            ' Descending date order makes the first row read the most recent treatment, and only
            ' that row is used.
            PrepareSelect("SELECT * FROM rezeptur_farbe WHERE kunden_id=@p1 ORDER BY datum DESC")
            AddParam("kunden_id", customerId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            If ExecuteSelect() Then
                If Read() Then
                    cftv = readColorTreatment()
                End If
            End If
            ' FinishSelect must end this query before AddColorTreatment starts its own.
            FinishSelect()

            If Not cftv Is Nothing Then
                cftv.treatmentDate = treatmentDate
                cftv.colors = CColorData.retrieveList(cftv.ID, "")
                ' The components are the objects loaded for the old treatment;
                ' AddColorComponentList gives each one the new header id as formulaID before it is
                ' inserted.
                cftv.ID = AddColorTreatment(cftv)
                ' 0 means AddColorTreatment failed before it obtained an id.
                If cftv.ID = 0 Then Return False
            End If

            res = True
        Catch ex As Exception
            AbortSelect()
        End Try

        Return res
    End Function

    ''' <summary>
    ''' Returns the first row whose customer and date both match exactly, with its components.
    ''' </summary>
    Public Function GetColorTreatment(ByVal customer_id As Integer, ByVal treatmentDate As Date) As CFormColorValue
        Dim res As CFormColorValue = Nothing
        Try
            PrepareSelect("SELECT * FROM rezeptur_farbe WHERE kunden_id=@p1 and datum=@p2")
            AddParam("kunden_id", customer_id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("datum", treatmentDate, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            If ExecuteSelect() Then
                If Read() Then
                    res = readColorTreatment()
                End If

                LeaveTransactionOpen()
                res.colors = CColorData.retrieveList(res.ID, "")
                TransactionCanBeClosed()

            End If
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try

        Return res
    End Function

    ''' <summary>
    ''' Must be called only after Read returned True, because it maps the current row column by
    ''' column. colors keeps the constructor's one-entry default until the caller replaces it.
    ''' </summary>
    Private Function readColorTreatment() As CFormColorValue
        Dim res As New CFormColorValue
        With res
            .ID = Value("id", "Integer")
            .customerID = Value("kunden_id", "Integer")
            .employeeID = Value("mitarbeiter_id", "Integer")
            .treatmentDate = Value("datum", "Date")
            .typ = Value("typ", "Integer")
            .technique = Value("technik", "Integer")
            .pretreatment = Value("vorbehandlung", "String")
            .aftertreatment = Value("nachbehandlung", "String")
            .time = Value("ewz", "Integer")
            .heat = Value("waerme", "Boolean")
            .Remark = Value("bemerkung", "String")
            .colorRequested = Value("wunschfarbe", "String")
            .startColorVolume = Value("ausgangstonhoehe", "Byte")
            .price = Value("preis", "Currency")
        End With

        Return res
    End Function

    ''' <summary>
    ''' Inserts a catalogue tone and returns the id from GetId.
    ''' </summary>
    Public Function AddColorTone(ByVal value As CColorTone) As Integer
        Try
            PrepareSelect("INSERT INTO collection_farbton (bezeichnung, farbton_rezept, entwickler, hersteller, ausgangstonhoehe, farbtongruppe) VALUES (@p1, @p2, @p3, @p4, @p5, @p6)")
            AddParam("bezeichnung", value.description, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("farbton_rezept", value.colortone, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("entwickler", value.oxy, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("hersteller", value.manufacturer, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("ausgangstonhoehe", value.startColorvolume, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("farbtongruppe", value.colortoneGroup, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            Dim id As Integer = GetId()
            FinishSelect()
            Return id
        Catch ex As Exception
            AbortSelect()
        End Try
    End Function

    ''' <summary>
    ''' Rewrites all six columns of tone value.id. It returns value.id on success and 0 on an
    ''' exception.
    ''' </summary>
    Public Function UpdateColorTone(ByVal value As CColorTone) As Integer
        Dim res As Integer = 0
        Try
            PrepareSelect("UPDATE collection_farbton SET bezeichnung=@p1, farbton_rezept=@p2, entwickler=@p3, hersteller=@p4, ausgangstonhoehe=@p5, farbtongruppe=@p6 WHERE id=@p7")
            AddParam("bezeichnung", value.description, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("farbton_rezept", value.colortone, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("entwickler", value.oxy, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("hersteller", value.manufacturer, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("ausgangstonhoehe", value.startColorvolume, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("farbtongruppe", value.colortoneGroup, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("id", value.id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            res = value.id
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Errors end in AbortSelect only, so the caller receives no signal that the delete failed.
    ''' </summary>
    Public Sub RemoveColorTone(ByVal id As Integer)
        Try
            PrepareSelect("DELETE FROM collection_farbton WHERE id=@p1")
            AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try
    End Sub

    ''' <summary>
    ''' returns a list of CColorTone objects which matches for the criteria 
    ''' </summary>
    Public Function GetColorToneListByGroup(ByVal colortoneGroup As Integer, Optional ByVal startColorVol As Byte = 0) As List(Of CColorTreatment.CColorTone)
        ' The result stays Nothing when ExecuteSelect returns False or a failure comes before the
        ' list is created. It is an empty list when no rows match.
        Dim res As List(Of CColorTreatment.CColorTone) = Nothing
        Dim colortone As CColorTreatment.CColorTone = Nothing


        Dim sql As String = "SELECT * FROM collection_farbton WHERE farbtongruppe=@p1 "
        ' A startColorVol of 0 means no filter. Example: group 3 with 0 gives "...
        ' farbtongruppe=@p1 ORDER BY bezeichnung", while 5 adds "AND ausgangstonhoehe=@p2". For a
        ' Byte, the > 0 test below is the same condition, so the placeholder and its parameter
        ' always appear together.
        sql += IIf(startColorVol = 0, "", "AND ausgangstonhoehe=@p2 ")
        sql &= "ORDER BY bezeichnung"

        Try
            PrepareSelect(sql)
            AddParam("farbtongruppe", colortoneGroup, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            If startColorVol > 0 Then
                AddParam("ausgangstonhoehe", startColorVol, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            End If

            If ExecuteSelect() Then
                res = New List(Of CColorTreatment.CColorTone)
                ' Builds one CColorTone per row, in bezeichnung order.
                While Read()
                    colortone = New CColorTreatment.CColorTone
                    colortone.id = Value("id", "Int32")
                    colortone.description = Value("bezeichnung", "String")
                    colortone.colortone = Value("farbton_rezept", "String")
                    colortone.manufacturer = Value("hersteller", "String")
                    colortone.oxy = Value("entwickler", "String")
                    colortone.startColorvolume = Value("ausgangstonhoehe", "Byte")
                    colortone.colortoneGroup = Value("farbtongruppe", "Int32")
                    res.Add(colortone)
                End While
            End If
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Returns the tone with this id, or Nothing when no row matches or the query fails.
    ''' </summary>
    Public Function GetColorTone(ByVal id As Integer) As CColorTreatment.CColorTone
        Dim res As CColorTreatment.CColorTone = Nothing

        Dim sql As String = "SELECT * FROM collection_farbton WHERE id=@p1"

        Try
            PrepareSelect(sql)
            AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)

            If ExecuteSelect() Then
                If Read() Then
                    res = New CColorTreatment.CColorTone
                    res.id = Value("id", "Int32")
                    res.description = Value("bezeichnung", "String")
                    res.colortone = Value("farbton_rezept", "String")
                    res.manufacturer = Value("hersteller", "String")
                    res.oxy = Value("entwickler", "String")
                    res.startColorvolume = Value("ausgangstonhoehe", "Byte")
                    res.colortoneGroup = Value("farbtongruppe", "Int32")
                End If
            End If
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try
        Return res
    End Function

#End Region

End Class
