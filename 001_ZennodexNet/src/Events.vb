''' <summary>
''' Declares two event-handler delegate signatures following the .NET sender-plus-arguments pattern.
''' </summary>
Public Delegate Sub ConnectionEventHandler(ByVal sender As Object, ByVal e As ConnectionEventArgs)
Public Delegate Sub MessageReceivedEventHandler(ByVal sender As Object, ByVal e As MessageReceivedEventArgs)
