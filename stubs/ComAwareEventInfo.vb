' Stand-in for System.Runtime.InteropServices.ComAwareEventInfo, which Mono leaves unimplemented.
' Found by Form3's call Runtime.InteropServices.ComAwareEventInfo before the System import.
Namespace Runtime.InteropServices

    Public Class ComAwareEventInfo
        Private ReadOnly info As System.Reflection.EventInfo

        Public Sub New(ByVal type As System.Type, ByVal eventName As String)
            info = type.GetEvent(eventName)
        End Sub

        ' Removes the handler through the event of the type, as for an object that is not a COM object.
        Public Sub RemoveEventHandler(ByVal target As Object, ByVal handler As System.Delegate)
            info.RemoveEventHandler(target, handler)
        End Sub
    End Class

End Namespace
