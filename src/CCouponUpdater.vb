' Migrates the coupon table between versions. SchemaUpdate adds the remainingValue column for
' version 1000 and containsVat for 1001. DataUpdate fills those columns on existing rows. Each
' call runs at most one step, picked by its version field, then advances that field. Steps that
' hit an exception return False after calling AbortSelect on the coupon session.
Imports System.Collections.Generic

Public Class CCouponUpdater
    Inherits CUpdaterGeneric

    Public Sub New(ByVal exVer As CVersion, ByVal reqVer As CVersion)
        MyBase.New(exVer, reqVer)
    End Sub

    Public Overrides Function DataUpdate() As Boolean
        Dim res As Boolean = True
        Select Case Me.existingVerData.Int
            Case 1000
                If Me.requiredVerData.Int >= 1001 Then res = Me.coupon1000to1001Data()
            Case 1001
                If Me.requiredVerData.Int >= 1002 Then
                    res = Me.coupon1001to1002Data()
                End If
        End Select
        ' The data version advances even when no case matched, so long as res is still True.
        If res = True Then Me.existingVerData.IncPatch()
        Return res
    End Function

    Public Overrides Function SchemaUpdate() As Boolean
        Dim res As Boolean = True
        Select Case Me.existingVer.Int
            Case 1000
                If Me.requiredVer.Int >= 1001 Then res = Me.coupon1000to1001()
            Case 1001
                If Me.requiredVer.Int >= 1002 Then
                    res = Me.coupon1001to1002()
                End If
        End Select
        ' A schema version of 0 is first set to 1000, and no step runs on that call.
        If Me.existingVer.Int = 0 Then Me.existingVer.Int = 1000 Else If res = True Then Me.existingVer.IncPatch()
        Return res
    End Function

    Private Function coupon1000to1001() As Boolean
        Dim res As Boolean = True
        Dim db As CDbSession = CCouponData._session
        Dim remainingColumn As CAdoCol = New CAdoCol("remainingValue", DbType.Currency, False, False, False, 0, False, False, 0, False, Nothing)
        ' AddColumnToTable's result becomes the step's result.
        res = res And db.AddColumnToTable("coupon", remainingColumn)
        Return res
    End Function

    Private Function coupon1001to1002() As Boolean
        Dim res As Boolean = True
        Dim db As CDbSession = CCouponData._session
        Try
            Dim containsVatColumn As CAdoCol = New CAdoCol("containsVat", DbType.Boolean, False, False, False, 0, False, False, 0, False, Nothing)
            res = db.AddColumnToTable("coupon", containsVatColumn)
        Catch ex As Exception
            res = False
            CCouponData._session.AbortSelect()
        End Try
        Return res
    End Function

    Private Function coupon1000to1001Data() As Boolean
        Dim res As Boolean = True
        Dim db As CDbSession = CCouponData._session
        Try
            db.Begin()
            Dim couponList As List(Of CDbSessionObject) = CCouponData.retrieveList("")
            If Not couponList Is Nothing Then
                For Each obj As CCouponData In couponList
                    ' Encashed coupons keep 0, and the rest take their billingValue; a
                    ' billingValue of 20 gives a remainingValue of 20 only if not encashed.
                    obj.remainingValue = 0
                    If obj.encashed = False Then
                        obj.remainingValue = obj.billingValue
                    End If
                    obj.update()
                Next
                couponList.Clear()
            End If
            ' An exception inside the loop skips Finish and goes to AbortSelect instead.
            db.Finish()
        Catch ex As Exception
            res = False
            db.AbortSelect()
        End Try
        Return res
    End Function

    Private Function coupon1001to1002Data() As Boolean
        Dim res As Boolean = True
        Dim db As CDbSession = CCouponData._session
        Try
            db.Begin()
            ' Sets containsVat to false on every coupon row in one statement rather than updating
            ' each object.
            res = db.ExecuteSQL("UPDATE coupon SET containsVat=no")
            db.Finish()
        Catch ex As Exception
            res = False
            db.AbortSelect()
        End Try
        Return res
    End Function

End Class
