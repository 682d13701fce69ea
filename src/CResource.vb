''' <summary>
''' Offers shared helpers that create, delete, check and reorder resource rows through
''' CResourceData, each finding a resource by its resource id. Creation and deletion turn a recorded
''' hasError into a thrown Exception with a German message, while reordering reports failures in a
''' message box. ExchangeIndex relies on RenumberIndices to make resource_order values distinct
''' before it swaps two of them.
''' </summary>
Public Class CResource

    Friend Shared Sub RemoveResource(ByVal resourceID As Integer)
        Dim res As CResourceData
        Dim errText As String

        res = CResourceData.newByRID(resourceID)
        res.delete()
        If res.hasError Then
            errText = "Resource konnte nicht gelöscht werden. Grund:" & res.errMessage
            Throw New Exception(errText)
        End If

    End Sub

    ''' <summary>
    ''' A new object has id 0, so AssignResource takes its insert path; an employee with id 0
    ''' produces nothing and no error.
    ''' </summary>
    Friend Shared Sub NewResource(ByVal empl As CEmployeeData)
        Dim res As CResourceData
        Dim errText As String

        If empl.id > 0 Then
            res = New CResourceData
            res.AssignResource(empl)
            If res.hasError Then
                errText = "Resource konnte nicht angelegt werden. Grund:" & res.errMessage
                Throw New Exception(errText)
            End If
        End If

    End Sub

    ''' <summary>
    ''' newByRID leaves id at 0 when no row matches, so a positive id means a row with this resource
    ''' id was read.
    ''' </summary>
    Friend Shared Function ExistResource(ByVal resourceID As Integer) As Boolean
        Dim resource As CResourceData
        ExistResource = False
        resource = CResourceData.newByRID(resourceID)
        If resource.id > 0 Then
            ExistResource = True
        End If
    End Function

    ''' <summary>
    ''' Rewrites resource_order as 0, 1, 2, ... in the current sort order; for example, orders 4, 4,
    ''' 9 become 0, 1, 2.
    ''' </summary>
    Friend Shared Sub RenumberIndices()
        Dim resourceList As List(Of CResourceData)
        Dim ix As Integer = 0
        resourceList = CResourceData.retrieveList("resource_order")
        For Each singleResource As CResourceData In resourceList
            singleResource.resource_order = ix
            singleResource.update()
            ix = ix + 1
        Next
    End Sub

    Friend Shared Sub ExchangeIndex(ByVal id1 As Integer, ByVal id2 As Integer)
        Dim resource1 As CResourceData
        Dim resource2 As CResourceData
        Dim swapVar As Integer
        resource1 = CResourceData.newByRID(id1)
        resource2 = CResourceData.newByRID(id2)
        If id1 = id2 OrElse resource1.id <= 0 OrElse resource2.id <= 0 Then
            Exit Sub
        End If
        If resource1.resource_order = resource2.resource_order Then
            ' Wenn Änderungen der Indices des Scheduling-Outlooks nicht gespeichert wurden, müssen die
            ' Neuen Indices hergestellt werden.
            RenumberIndices()
            ' After renumbering, the orders are distinct, so this repeated call normally reaches
            ' the swap branch.
            ExchangeIndex(id1, id2)
        Else
            swapVar = resource1.resource_order
            resource1.resource_order = resource2.resource_order
            resource2.resource_order = swapVar
            resource1.update()
            If resource1.hasError Then
                MsgBox("Reihenfolge konnte nicht getauscht werden. Grund:" & resource1.errMessage, MsgBoxStyle.OkOnly, "Fehler")
                Exit Sub
            End If
            ' If this update fails, resource1 gets its old order back and is saved again; orders 2
            ' and 5 then stay 2 and 5.
            resource2.update()
            If resource2.hasError Then
                resource1.resource_order = swapVar
                resource1.update()
                MsgBox("Reihenfolge konnte nicht getauscht werden. Grund:" & resource2.errMessage, MsgBoxStyle.OkOnly, "Fehler")
            End If
        End If
    End Sub

End Class
