''' <summary>
''' Calls a method by name on an object from any thread. A control gets the call on the thread
''' that made its handle, where alone a form and the map may be changed.
''' </summary>
Public Class clsSafeInvokeHandler
    Private Delegate Function InvokeDelegate(ByVal Target As Object, ByVal MethodName As String, ByVal Args() As Object) As Object

    Public Shared Function Invoke(ByVal Target As Object, ByVal MethodName As String, ByVal ParamArray Args() As Object) As Object
        Dim TargetControl As Control = TryCast(Target, Control)
        If TargetControl IsNot Nothing AndAlso TargetControl.InvokeRequired Then
            Return TargetControl.Invoke(New InvokeDelegate(AddressOf Invoke), Target, MethodName, Args)
        End If
        Return CallByName(Target, MethodName, CallType.Method, Args)
    End Function
End Class
