''' <summary>
''' Shows a modal dialog that lets the user build and edit a three-level tree: target groups from a
''' lookup table, the plan services under each group, and the task plannings under each service.
''' FillTree loads everything inside one session, and each node's Tag holds the data object it
''' shows. The context-menu handlers pick an action from the Tag's type name and open DlgPlanning or
''' DlgPlanningDetail. Deletions are only queued in two lists. The wizard's finish handler saves the
''' tree and then runs the queued deletes, all within one session.
''' </summary>
Public Class DlgPlanserviceEdit
    Private edittext As String
    Private Shared tabname As String
    ''' <summary>
    ''' Holds the services of the target group being loaded by FillTree; FillNodeService reads it,
    ''' so it must be set just before each FillNodeService call.
    ''' </summary>
    Dim list As List(Of CDbSessionObject)
    ''' <summary>
    ''' Services removed in the tree, kept until the finish handler deletes the ones that have a
    ''' database id.
    ''' </summary>
    Dim delPlanServ As New List(Of CDbSessionObject)
    ''' <summary>
    ''' Task plannings removed directly or with their service, deleted in the finish handler before
    ''' the services.
    ''' </summary>
    Dim delDetailServ As New List(Of CDbSessionObject)
    Dim myDb As CDbObjectGeneric
    Private currentService As CPlanServiceData
    Dim root As TreeNode
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        FillTree()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Translates the form's controls from the "service.cfg" localization source.
        LocalizationManager.translateComponents(Me, "service.cfg")
    End Sub
    Private Function GetLocalizedString(ByVal code As Integer) As String
        Return LocalizationManager.GetLocalizedString("service.cfg", code)
    End Function

    ''' <summary>
    ''' Insert a new detail planning instruction for a planservice. The data will be injected in the form data component
    ''' for editing. The object in the list will be replaced by the edited data if the user's choice is confirmed to 
    ''' save the data.
    ''' </summary>
    ''' <param name="pserv">the desired planservice object</param>
    ''' <returns>the added or nothing if the user canceled the process</returns>
    Private Function NewDetailPlanning(pserv As CPlanServiceData) As CTaskPlanningData
        ' A fresh object is handed to the dialog; on cancel the function returns Nothing and the
        ' service is left untouched.
        Dim p As New CTaskPlanningData()

        Using frm As New DlgPlanningDetail
            frm.data = p
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                p = frm.data
                ' The task is tied to the service's tempID for now; saveTree later overwrites
                ' serviceId with the parent's id for unsaved tasks.
                p.serviceId = pserv.tempID
                pserv.addTask(p)
            Else
                p = Nothing
            End If
        End Using

        Return p
    End Function

    Private Sub EditDetailPlanning(t As CTaskPlanningData)
        If Not t Is Nothing Then
            Using frm As New DlgPlanningDetail
                If Not t Is Nothing Then
                    frm.data = t
                    If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            ' The dialog's data is copied back into t, the object the tree node's
                            ' Tag holds, so the caller only needs to refresh the node text.
                            frm.data.copy(t)
                    End If
                End If
            End Using
        End If
    End Sub

    Private Sub RemoveDetailPlanning(pserv As CPlanServiceData, t As CTaskPlanningData)
        If Not t Is Nothing Then
            delDetailServ.Add(t)
            ' The task is queued for deletion and also taken out of the service's plannedTasks by
            ' tempID, so a later FillNodeTask no longer shows it.
            pserv.removeTask(t.tempID)
        End If
    End Sub

    Private Function NewPlanservice(targetGroup As CLookup) As CPlanServiceData
        Dim serv As New CPlanServiceData
        Using frm As New DlgPlanning
            frm.data = serv
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                frm.data.copy(serv)
                ' The new service belongs to the target group whose lookup node was selected, for
                ' example the lookup with id 3 gives targetGroup 3.
                serv.targetGroup = targetGroup.id
            Else
                ' Returning Nothing tells the caller not to add a node.
                serv = Nothing
            End If
        End Using
        Return serv
    End Function

    Private Sub EditPlanService(ps As CPlanServiceData)
        Using frm As New DlgPlanning
            If Not ps Is Nothing Then
                frm.data = ps
                If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    frm.data.copy(ps)
                End If
            End If
        End Using
    End Sub

    Private Sub RemovePlanService(l As CPlanServiceData)
        ' Only queues the service; its tasks are queued as well so the finish handler can delete
        ' them before it deletes their service.
        delPlanServ.Add(l)
        If (Not l.plannedTasks Is Nothing AndAlso l.plannedTasks.Count > 0) Then
            For Each ds As CTaskPlanningData In l.plannedTasks
                delDetailServ.Add(ds)
            Next
        End If
    End Sub

    Private Sub FillTree()

        PlanServiceTree.Nodes.Clear()
        ' The root node has no Tag and no parent; the context menu relies on the missing parent to
        ' stay closed on it.
        root = New TreeNode(GetLocalizedString(11))
        root.ImageIndex = 2
        root.SelectedImageIndex = 2
        root.Expand()
        PlanServiceTree.Nodes.Add(root)
        ' Begin and Finish bracket all loading, and the Finally block always ends the session and
        ' disconnects the task class, even if a lookup or retrieve call throws.
        CPlanServiceData._session.Begin()
        Try
        CTaskPlanningData.ConnectToSession(CPlanServiceData._session)
        ' Target groups come from the "zielgruppe_lu" lookup through a separate "system" session.
        Dim dblocal As New CDbSession("system")
        Dim sl As List(Of CLookup) = dblocal.GetLookupWithBez("zielgruppe_lu")
        If Not (sl Is Nothing) Then
            For Each l As CLookup In sl
                Dim tn As New TreeNode(l.description)
                tn.Tag = l
                tn.ImageIndex = 3
                tn.SelectedImageIndex = 3
                root.Nodes.Add(tn)
                ' Loads this group's services ordered by "bezeichnung" into the shared field that
                ' FillNodeService reads next.
                list = CPlanServiceData.retrieveList(l.id, "=", False, "bezeichnung")
                FillNodeService(tn)
            Next
            
        End If
        Finally
        CPlanServiceData._session.Finish()
        CTaskPlanningData.DisconnectFromSession()
        End Try
    End Sub

    
    Private Sub FillNodeService(parentNode As TreeNode)
        If Not (parentNode Is Nothing) Then

            ' Existing children are cleared first, so calling this again rebuilds the node instead
            ' of duplicating entries.
            parentNode.Nodes.Clear()
            If Not (list Is Nothing) Then
                For Each r As CPlanServiceData In list
                    Dim row As New TreeNode(r.ToString)
                    row.ImageIndex = 0
                    row.SelectedImageIndex = 0
                    row.Tag = r
                    parentNode.Nodes.Add(row)
                    FillNodeTask(r, row)
                Next
            End If
        End If
    End Sub

    Private Sub FillNodeTask(ps As CPlanServiceData, parentNode As TreeNode)
        If Not (parentNode Is Nothing) Then

            ' Children are rebuilt from plannedTasks, which is how new or removed tasks show up
            ' after NewDetailPlanning or RemoveDetailPlanning.
            parentNode.Nodes.Clear()
            Dim source = ps.plannedTasks
            If Not (source Is Nothing) Then
                For Each r As CTaskPlanningData In source
                    Dim row As New TreeNode(r.ToString)
                    row.Tag = r
                    row.ImageIndex = 1
                    row.SelectedImageIndex = 1
                    parentNode.Nodes.Add(row)
                Next
            End If
        End If
    End Sub

    Private Sub PlanServiceTree_DoubleClick(sender As Object, e As EventArgs) Handles PlanServiceTree.DoubleClick

        Try
            If Me.PlanServiceTree.SelectedNode IsNot Nothing Then
                With Me.PlanServiceTree

                    ' Dispatch is done by the Tag's class name as a string, so renaming a data
                    ' class silently stops these cases from matching; only task nodes react to a
                    ' double click.
                    Select Case .SelectedNode.Tag.GetType.Name
                        Case "CTaskPlanningData"
                            EditDetailPlanning(.SelectedNode.Tag)
                            .SelectedNode.Text = .SelectedNode.Tag.ToString
                    End Select

                End With
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub NeuToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles cmdNewNode.Click

        Try
            If Me.PlanServiceTree.SelectedNode IsNot Nothing Then
                With Me.PlanServiceTree

                    ' On a group node a new service is created and appended as a child; on a
                    ' service node a new task is added and the task children are rebuilt.
                    Select Case .SelectedNode.Tag.GetType.Name
                        Case "CLookup"
                            Dim service As CPlanServiceData = NewPlanservice(.SelectedNode.Tag)
                            If service IsNot Nothing Then
                                Dim Tn As TreeNode = New TreeNode(service.ToString)
                                Tn.Tag = service
                                .SelectedNode.Nodes.Add(Tn)
                                .SelectedNode.Expand()
                            End If
                        Case "CPlanServiceData"
                            NewDetailPlanning(.SelectedNode.Tag)
                            ' Runs even when the user cancelled; the rebuild then simply shows the
                            ' unchanged task list.
                            FillNodeTask(.SelectedNode.Tag, .SelectedNode)
                            .SelectedNode.Expand()
                    End Select

                End With
            End If
        Catch ex As Exception

        End Try


    End Sub

    Private Sub BearbeitenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles cmdEditNode.Click
        Try
            If Me.PlanServiceTree.SelectedNode IsNot Nothing Then
                With Me.PlanServiceTree

                    Select Case .SelectedNode.Tag.GetType.Name
                        ' Group nodes come from the lookup table and cannot be edited here.
                        Case "CLookup"
                        Case "CPlanServiceData"
                            EditPlanService(.SelectedNode.Tag)
                            .SelectedNode.Text = .SelectedNode.Tag.ToString
                        Case "CTaskPlanningData"
                            EditDetailPlanning(.SelectedNode.Tag)
                            .SelectedNode.Text = .SelectedNode.Tag.ToString
                    End Select

                End With
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub EntfernenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles cmdRemoveNode.Click

        Try
            If Me.PlanServiceTree.SelectedNode IsNot Nothing Then
                With Me.PlanServiceTree

                    Select Case .SelectedNode.Tag.GetType.Name
                        Case "CLookup"
                        Case "CPlanServiceData"
                            ' Removing the node also drops its tasks from the tree, while
                            ' RemovePlanService has already queued them for deletion.
                            RemovePlanService(.SelectedNode.Tag)
                            .SelectedNode.Remove()
                        Case "CTaskPlanningData"
                            ' The parent node's Tag is the service that owns the task.
                            RemoveDetailPlanning(.SelectedNode.Parent.Tag, .SelectedNode.Tag)
                            .SelectedNode.Remove()
                    End Select

                End With
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TreeContextMenu_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TreeContextMenu.Opening
        If Me.PlanServiceTree.SelectedNode IsNot Nothing Then
            With Me.PlanServiceTree.SelectedNode

                ' Only the root has no parent, so the menu is suppressed there. Tasks cannot have
                ' children, so New is off. Groups only allow New, and services allow all three.
                If .Parent Is Nothing Then
                    e.Cancel = True
                ElseIf .Tag.GetType.Name = "CTaskPlanningData" Then
                    cmdNewNode.Enabled = False
                    cmdRemoveNode.Enabled = True
                    cmdEditNode.Enabled = True
                Else
                    If .Tag.GetType.Name = "CLookup" Then
                        cmdNewNode.Enabled = True
                        cmdRemoveNode.Enabled = False
                        cmdEditNode.Enabled = False
                    Else
                        cmdNewNode.Enabled = True
                        cmdRemoveNode.Enabled = True
                        cmdEditNode.Enabled = True
                    End If

                End If

            End With
        End If
    End Sub

    Private Sub AssistentPlanService_FinishClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles AssistentPlanService.FinishClick
        Dim session As CDbSession = CPlanServiceData._session
        ' The task class is connected before Begin and disconnected after Finish, the reverse of
        ' FillTree's order, within the same Try/Finally guarantee.
        CTaskPlanningData.ConnectToSession(session)
        session.Begin()
        Try
        ' Inserts and updates run before any deletes, and queued tasks are deleted before queued
        ' services.
        saveTree(root)
        If (delDetailServ.Count > 0) Then
            For Each ds As CTaskPlanningData In delDetailServ
                ' An id of 0 marks an object that was never stored, so there is nothing to delete.
                If ds.id > 0 Then
                    ds.delete()
                End If
            Next
        End If
        If (delPlanServ.Count > 0) Then
            For Each ds As CPlanServiceData In delPlanServ
                If ds.id > 0 Then
                    ds.delete()
                End If
            Next
        End If
        Finally
        session.Finish()
        CTaskPlanningData.DisconnectFromSession()
        End Try
    End Sub

    ''' <summary>
    ''' Walks the tree in pre-order, so a service is inserted or updated before its tasks read
    ''' node.Parent.Tag.id.
    ''' </summary>
    Private Sub saveTree(node As TreeNode)
        If Not node.Tag Is Nothing Then
            Select Case node.Tag.GetType.Name
                Case "CLookup"
                    'do nothing 
                Case "CPlanServiceData"
                    Dim d As CPlanServiceData = node.Tag
                    ' id 0 means not yet stored, so it is inserted; any other id means it is
                    ' updated.
                    If d.id = 0 Then
                        d.insert()
                    Else
                        d.update()
                    End If
                Case "CTaskPlanningData"
                    Dim d As CTaskPlanningData = node.Tag
                    If d.id = 0 Then
                        ' Unsaved tasks take their service's database id here, replacing the
                        ' tempID set in NewDetailPlanning.
                        d.serviceId = node.Parent.Tag.id
                        d.insert()
                    Else
                        d.update()
                    End If

            End Select
        End If
        If Not node.Nodes Is Nothing Then
            For Each n As TreeNode In node.Nodes
                saveTree(n)
            Next
        End If
    End Sub

    Private Sub PlanServiceTree_BeforeExpand(sender As Object, e As TreeViewCancelEventArgs) Handles PlanServiceTree.BeforeExpand
        If Not e.Node Is Nothing Then

            If Not e.Node.Tag Is Nothing Then
                ' Only group nodes change their icon, to index 4 while expanded; the collapse
                ' handler below switches them back to index 3, which FillTree also uses.
                If e.Node.Tag.GetType.Name = "CLookup" Then
                    If e.Action = TreeViewAction.Expand Then
                        e.Node.ImageIndex = 4
                        e.Node.SelectedImageIndex = 4
                    End If

                End If
            End If
        End If
    End Sub

    Private Sub PlanServiceTree_BeforeCollapse(sender As Object, e As TreeViewCancelEventArgs) Handles PlanServiceTree.BeforeCollapse
        If Not e.Node Is Nothing Then

            If Not e.Node.Tag Is Nothing Then
                If e.Node.Tag.GetType.Name = "CLookup" Then
                    If e.Action = TreeViewAction.Collapse Then
                        e.Node.ImageIndex = 3
                        e.Node.SelectedImageIndex = 3
                    End If

                End If
            End If
        End If
    End Sub
End Class
