''' <summary>
''' Holds the currently selected cash register as shared state and offers lookups over registers and
''' their closings. Create builds one instance lazily and returns it on every later call.
''' CurrentCashAccount is shared by all callers, and the methods that fall back to it need it to be
''' assigned first. SetStandardCashAccount and GetStandardCashAccount work on the standard flag of
''' the records returned by an unfiltered retrieveList. The closing lookups delegate to
''' CCashCloseData and differ in how a missing closing is reported.
''' </summary>
Public Class CCashAccount
    Protected Shared [this] As CCashAccount
    Protected Shared _cashAcc As CCashAccountData
    Public Shared Property CurrentCashAccount As CCashAccountData
        Get
            Return _cashAcc
        End Get
        Set(value As CCashAccountData)
            _cashAcc = value
        End Set
    End Property
    ' Singleton
    Public Shared Function Create() As CCashAccount
        ' Only the first call builds the instance; later calls return the same object.
        If [this] Is Nothing Then
            [this] = CreateInstance()
        End If

        ' Rückgabe der Instanz
        Return [this]
    End Function

    Public Shared Function CreateInstance() As CCashAccount
        ' Factory-Methode zum Erstellen der Instanz
        Return New CCashAccount()
    End Function

    Public Sub ResetVATSKRData()
        ' The current register must be assigned; it is reloaded before the VAT/SKR cache is reset.
        CurrentCashAccount.retrieve()
        GlobalCache.VatSkr.reset()
    End Sub

    Public Sub SetStandardCashAccount(id As Integer)
        ' Every register is rewritten inside one session, with the flag set only for the matching
        ' id. An id that matches no register leaves all registers unflagged.
        CCashAccountData._session.Begin()
        Dim sol As List(Of CDbSessionObject) = CCashAccountData.retrieveList("")
        If sol IsNot Nothing Then
            For Each item As CCashAccountData In sol
                If item.id = id Then
                    item.standard = True
                Else
                    item.standard = False
                End If
                item.update()
            Next item
        End If
        CCashAccountData._session.Finish()
    End Sub

    Public Shared Function GetStandardCashAccount() As CCashAccountData
        Dim result As CCashAccountData = Nothing
        Dim sol As List(Of CDbSessionObject) = CCashAccountData.retrieveList("")
        If sol Is Nothing Then
            Return result
        End If
        ' The first flagged register in list order wins; Nothing is returned when the list is
        ' Nothing or no register is flagged.
        For Each item As CCashAccountData In sol
            If item.standard Then
                result = item
                Exit For
            End If
        Next item
        Return result
    End Function

    Public Function GetCashAccount(id As Integer) As CCashAccountData
        Return New CCashAccountData(id)
    End Function

    ''' <summary>
    ''' Gibt den letzten Abrechnungstermin zurück (auch wenn er durch eine Kassenbuchabrechnung erfolgt ist)
    ''' </summary>
    Friend Function GetLatestCashClose(Optional cashAccountId As Integer = 0) As CCashCloseData
        Dim result As CCashCloseData = Nothing
        ' Zero or a negative id means the current register, and an exception is thrown when that
        ' register's id is not positive either.
        If cashAccountId <= 0 Then
            cashAccountId = CurrentCashAccount.id
            If cashAccountId <= 0 Then
                Throw New System.Exception("Keine gültige Kasse. Bitte wenden Sie sich an Ihren Systemadmin.")
            End If
        End If

        Try
            ' Database errors are shown to the user and Nothing is returned instead of an
            ' exception.
            result = CCashCloseData.retrieveLatestCashClose(cashAccountId)
        Catch ex As Exception
            MsgBox("Es ist folgender Fehler aufgetreten: " + vbCrLf + ex.Message, MsgBoxStyle.OkOnly, "Fehler")
        End Try

        Return result
    End Function

    Friend Function GetCashClose(billingDate As Date,
                                 cashAccountId As Integer) As CCashCloseData
        Dim result As New CCashCloseData
        result.retrieveLocal(billingDate, cashAccountId)
        ' An id of 0 after retrieveLocal means no closing was found for that date and register.
        If result.id = 0 Then
            result = Nothing
        End If
        Return result
    End Function

    ''' <summary>
    ''' Prüft, ob die gegebene Kasse am gegegeben Termin geöffnet ist
    ''' </summary>
    ''' <param name="billingDate"></param>
    ''' <param name="cashAccountId"></param>
    ''' <returns></returns>
    Friend Function isCashAccountOpen(billingDate As Date,
                                      cashAccountId As Integer) As Boolean
        ' True exactly when findCashClose returns a record for the given date and register.
        Return IIf(CCashCloseData.findCashClose(billingDate, cashAccountId) IsNot Nothing, True, False)
    End Function

End Class
