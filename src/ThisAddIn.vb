Public Class ThisAddIn
    ' The workbook's application, handed in by the host that loads the add-in.
    Public ReadOnly Application As Microsoft.Office.Interop.Excel.Application

    Public Sub New(ByVal application As Microsoft.Office.Interop.Excel.Application)
        Me.Application = application
        Globals.ThisAddIn = Me
    End Sub

    ' Called by the host once the add-in is loaded: opens the Capture window beside the workbook.
    Public Sub ThisAddIn_Startup(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim capture As New Capture
        capture.Show()
    End Sub

End Class

Friend Class Globals
    Friend Shared ThisAddIn As ThisAddIn
End Class
