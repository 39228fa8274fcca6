' The example host: does Excel's part and no more. It opens the stand-in workbook (stubs/Excel),
' loads the add-in with it, calls its startup, and runs the message loop until the Capture window
' closes. Each cell the add-in sets is printed as it is set.
Module Program
    Sub Main()
        Dim addIn As New PQA.ThisAddIn(New Microsoft.Office.Interop.Excel.Application)
        addIn.ThisAddIn_Startup(addIn, EventArgs.Empty)
        System.Windows.Forms.Application.Run(System.Windows.Forms.Application.OpenForms(0))
    End Sub
End Module
