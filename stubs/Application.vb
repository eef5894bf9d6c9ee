' Stand-in for Excel's Application (there is no Excel and no COM here): it keeps its workbooks
' in memory and raises WorkbookBeforeClose when one of them is closed.
Namespace Microsoft.Office.Interop.Excel

    Public Delegate Sub AppEvents_WorkbookBeforeCloseEventHandler(ByVal Wb As Workbook, ByRef Cancel As Boolean)

    Public Interface AppEvents_Event
        Event WorkbookBeforeClose As AppEvents_WorkbookBeforeCloseEventHandler
    End Interface

    Public Class Application
        Implements AppEvents_Event

        Public Event WorkbookBeforeClose As AppEvents_WorkbookBeforeCloseEventHandler Implements AppEvents_Event.WorkbookBeforeClose

        Public Property Visible As Boolean

        Public ReadOnly Property Workbooks As Workbooks

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        ' Asks the handlers whether the workbook may close; True when none of them cancels.
        Friend Function OnBeforeClose(ByVal Wb As Workbook) As Boolean
            Dim Cancel As Boolean = False
            RaiseEvent WorkbookBeforeClose(Wb, Cancel)
            Return Not Cancel
        End Function
    End Class

    Public Class Workbooks
        Private ReadOnly app As Application

        Friend Sub New(ByVal app As Application)
            Me.app = app
        End Sub

        ' A new workbook holds one empty sheet; the template is not read.
        Public Function Add(Optional ByVal Template As Object = Nothing) As Workbook
            Return New Workbook(app)
        End Function
    End Class

End Namespace
