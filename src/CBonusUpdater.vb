' Migrates bonus storage between versions. SchemaUpdate adds columns to the bonussystem table, and
' DataUpdate fills existing records to fit them. Each call runs at most one step, picked by the
' current version, then advances that version. Schema and data versions are held separately, in
' existingVer and existingVerData.
Imports System.Collections.Generic

Public Class CBonusUpdater
    Inherits CUpdaterGeneric

    Public Sub New(ByVal exVer As CVersion, ByVal reqVer As CVersion)
        MyBase.New(exVer, reqVer)
    End Sub

    Public Overrides Function DataUpdate() As Boolean
        Dim res As Boolean = True
        Select Case Me.existingVerData.Int
            Case 1000
                If Me.requiredVerData.Int >= 1001 Then res = Me.bonus1000to1001Data()
        End Select
        ' When no case matches, or the required version is lower, res stays True and the data
        ' version still advances.
        If res = True Then Me.existingVerData.IncPatch()
        Return res
    End Function

    Public Overrides Function SchemaUpdate() As Boolean
        Dim res As Boolean = True
        Select Case Me.existingVer.Int
            Case 1000
                If Me.requiredVer.Int >= 1001 Then res = Me.bonus1000to1001()
        End Select
        ' A version of 0 is set to 1000 without running any step; otherwise the version advances
        ' only after a successful step.
        If Me.existingVer.Int = 0 Then Me.existingVer.Int = 1000 Else If res = True Then Me.existingVer.IncPatch()
        Return res
    End Function

    Private Function bonus1000to1001() As Boolean
        Dim res As Boolean = True
        Dim db As CDbSession = CBonus._session
        Dim onceColumn As CAdoCol = New CAdoCol("once", DbType.Boolean, False, False, False, 0, False, False, 0, False, Nothing)
        Dim creditsColumn As CAdoCol = New CAdoCol("credits", DbType.Int32, False, False, False, 0, False, False, 0, False, Nothing)
        ' And does not short-circuit, so the credits column is still attempted if adding once
        ' fails.
        res = res And db.AddColumnToTable("bonussystem", onceColumn)
        res = res And db.AddColumnToTable("bonussystem", creditsColumn)
        Return res
    End Function

    Private Function bonus1000to1001Data() As Boolean
        Dim res As Boolean = True
        CBonusSystem._session.Begin()
        Dim bonussystemList As List(Of CDbSessionObject) = CBonusSystem.retrieveList("")
        If Not bonussystemList Is Nothing Then
            For Each obj As CBonusSystem In bonussystemList
                ' After the first failed update the loop stops, but the CBonus pass and Finish
                ' still run.
                If obj.individualBonus = False Then
                    obj.credits = 1
                    obj.update()
                    If obj.hasError = True Then
                        res = False
                        Exit For
                    End If
                End If
            Next
            bonussystemList.Clear()
        End If
        bonussystemList = CBonus.retrieveList("")
        If Not bonussystemList Is Nothing Then
            For Each obj As CBonus In bonussystemList
                ' The old credits value moves into value and credits becomes 1; for example,
                ' credits 5 becomes value 5 and credits 1.
                If obj.typ = bonusType.bonusOnProductSum OrElse obj.typ = bonusType.bonusOnServiceSum OrElse obj.typ = bonusType.bonusOnWholeInvoice Then
                    obj.value = obj.credits
                    obj.credits = 1
                    obj.update()
                    If obj.hasError = True Then
                        res = False
                        Exit For
                    End If
                End If
            Next
            bonussystemList.Clear()
        End If
        CBonusSystem._session.Finish()
        Return res
    End Function

End Class
