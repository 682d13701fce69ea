''' <summary>
''' A customer as the customer list shows it: id and name only.
''' </summary>
Public Class CCustomerDataXS
    Public id As Integer
    Public nachname As String = ""
    Public vorname As String = ""
End Class

''' <summary>
''' Reads the slim customer records (CCustomerDataXS) of table kunde for the customer list.
''' </summary>
Public Class CCustomerDataListXS

    Private cdl As New List(Of CCustomerDataXS)
    Public hasError As Boolean
    Public errMessage As String = ""

    Public Sub New()
    End Sub

    ''' <summary>
    ''' All customers ordered by name. The list returned is this object's own and is refilled by the next call.
    ''' </summary>
    Public Function retrieveAllCustomers() As List(Of CCustomerDataXS)
        cdl.Clear()
        Dim sess As CDbSession = CCustomerDataList._session
        With sess
            Try
                .PrepareSelect("SELECT id, nachname, vorname FROM kunde ORDER BY nachname, vorname")
                If .ExecuteSelect() Then
                    While .Read()
                        cdl.Add(New CCustomerDataXS With {.id = sess.Value("id", DbType.Int32), .nachname = sess.Value("nachname", DbType.AnsiString), .vorname = sess.Value("vorname", DbType.AnsiString)})
                    End While
                End If
                .FinishSelect()
                hasError = False
            Catch ex As Exception
                .AbortSelect()
                errMessage = "Abbruch Lesen Kundenliste " + vbNewLine + ex.Message
                hasError = True
            End Try
        End With
        Return cdl
    End Function

End Class
