''' <summary>
''' Offloads work to background threads and marshals calls onto the UI thread. The RunAsync
''' overloads start a delegate with BeginInvoke and pass its own EndInvoke as the completion
''' callback, so each call is ended when it finishes. The RunGui overloads go through
''' GuiCrossInvoke. If no form is open, the action does not run at all. If the first open form needs
''' invoking, the action is posted with BeginInvoke and RunGui returns at once. Otherwise the action
''' runs synchronously on the calling thread. The ParamArray overload joins its arguments into one
''' string for an Action(Of String).
''' </summary>
Public Module CrossThreadX

    Public Sub RunAsync(Of T1, T2, T3)(ByVal Action As Action(Of T1, T2, T3), ByVal Arg1 As T1, ByVal Arg2 As T2, ByVal Arg3 As T3)
        Action.BeginInvoke(Arg1, Arg2, Arg3, AddressOf Action.EndInvoke, Nothing)
    End Sub

    Public Sub RunAsync(Of T1, T2)(ByVal Action As Action(Of T1, T2), ByVal Arg1 As T1, ByVal Arg2 As T2)
        Action.BeginInvoke(Arg1, Arg2, AddressOf Action.EndInvoke, Nothing)
    End Sub

    Public Sub RunAsync(Of T1)(ByVal Action As Action(Of T1), ByVal Arg1 As T1)
        Action.BeginInvoke(Arg1, AddressOf Action.EndInvoke, Nothing)
    End Sub

    Public Sub RunAsync(ByVal Action As Action)
        Action.BeginInvoke(AddressOf Action.EndInvoke, Nothing)
    End Sub

    Private Function GuiCrossInvoke(ByVal Action As [Delegate], ByVal ParamArray Args() As Object) As Boolean
        If System.Windows.Forms.Application.OpenForms.Count = 0 Then
            Return True
        End If
        If System.Windows.Forms.Application.OpenForms(0).InvokeRequired Then
            System.Windows.Forms.Application.OpenForms(0).BeginInvoke(Action, Args)
            Return True
        Else
        End If
        Return False
    End Function

    Public Sub RunGui(Of T1, T2, T3)(ByVal Action As Action(Of T1, T2, T3), ByVal Arg1 As T1, ByVal Arg2 As T2, ByVal Arg3 As T3)
        If Not GuiCrossInvoke(Action, Arg1, Arg2, Arg3) Then
            Action.Invoke(Arg1, Arg2, Arg3)
        End If
    End Sub

    Public Sub RunGui(Of T1, T2)(ByVal Action As Action(Of T1, T2), ByVal Arg1 As T1, ByVal Arg2 As T2)
        If Not GuiCrossInvoke(Action, Arg1, Arg2) Then
            Action.Invoke(Arg1, Arg2)
        End If
    End Sub

    Public Sub RunGui(Of T1)(ByVal Action As Action(Of T1), ByVal Arg1 As T1)
        If Not GuiCrossInvoke(Action, Arg1) Then
            Action.Invoke(Arg1)
        End If
    End Sub

    Public Sub RunGui(ByVal Action As Action)
        If Not GuiCrossInvoke(Action) Then
            Action.Invoke()
        End If
    End Sub

    Public Sub RunGui(ByVal Action As Action(Of String), ByVal ParamArray args() As Object)
        RunGui(Of String)(Action, String.Concat(args))
    End Sub


End Module
