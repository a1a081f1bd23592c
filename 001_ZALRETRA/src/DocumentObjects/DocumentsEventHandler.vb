' Signature for document event handlers, which take the raising object and a DocumentEventArgs.
Namespace DocumentObjects
Public Delegate Sub DocumentsEventHandler(ByVal sender As Object, ByVal e As DocumentEventArgs)
End Namespace
