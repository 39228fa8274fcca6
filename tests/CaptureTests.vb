' The add-in started as its host starts it, on the stand-in workbook (stubs/Excel); keys are
' sent to the input box as the keyboard sends them, and the menus are clicked.
Public Class CaptureTests
    Implements IDisposable

    Private ReadOnly excel As New Microsoft.Office.Interop.Excel.Application
    Private ReadOnly capture As Capture

    Public Sub New()
        Dim addIn As New ThisAddIn(excel)
        addIn.ThisAddIn_Startup(addIn, EventArgs.Empty)
        ' Single throws unless exactly one Capture window is open, so each test depends on Dispose
        ' having closed the window that the previous test opened.
        capture = Application.OpenForms.OfType(Of Capture).Single
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ExitClosesTheWindow has already disposed the window by this point, so the guard keeps
        ' Close from running on a disposed form.
        If Not capture.IsDisposed Then capture.Close()
    End Sub

    ' Each character goes to the input box as a WM_CHAR message, so it passes through KeyPress.
    Private Sub Type(ByVal text As String)
        ' The lookup finds TextBox's own non-public WndProc override. Invoking it runs the message
        ' handling at once, inside this call, without going through the message queue.
        Dim wndProc As Reflection.MethodInfo = GetType(TextBox).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        For Each c As Char In text
            ' The character code travels in wParam, and lParam stays zero.
            wndProc.Invoke(capture.TextBoxPQAInput, New Object() {Message.Create(capture.TextBoxPQAInput.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
        Next
    End Sub

    ' The values of five cells from the given one rightwards.
    Private Function Row(ByVal first As Microsoft.Office.Interop.Excel.Range) As Object()
        ' Value gives Nothing for a cell that was never set, so a trailing Nothing means the
        ' report wrote nothing there.
        Return Enumerable.Range(0, 5).Select(Function(c) first.Offset(0, c).Value).ToArray
    End Function

    <Fact>
    Public Sub StartOpensTheCaptureWindow()
        Assert.True(capture.Visible)
        Assert.Equal("Current Cell: A1", capture.CurrentCellToolStripMenuItem.Text)
        ' The current year is built in so the expected text keeps matching in later years.
        Assert.Equal("Copyright © 2013 - " & Date.Today.Year & " MidaDex.com, Inc.", capture.LabelCopyRight.Text)
        Assert.True(capture.PictureBoxEnablePQA.Visible)
        Assert.NotNull(capture.PictureBoxEnablePQA.Image)
        Assert.False(capture.PictureBoxDisablePQA.Visible)
        Assert.True(capture.TextBoxPQAInput.Focused)
    End Sub

    <Fact>
    Public Sub TwoReportsLandOnRowsOneAndTwo()
        ' The expected rows below show the rule. Lines before the PQA line are joined with <CR>
        ' into column A, the PQA line goes to B, and later lines follow rightwards. The empty line
        ' writes "" and ends the report.
        Type("12345" & vbCr & "67890" & vbCr & "PQA 1" & vbCr & "ok" & vbCr & vbCr)
        Assert.Equal("Current Cell: A2", capture.CurrentCellToolStripMenuItem.Text)
        Assert.Equal("", capture.TextBoxPQAInput.Text)
        Assert.False(capture.PictureBoxEnablePQA.Visible)
        Assert.True(capture.PictureBoxDisablePQA.Visible)
        Type("555" & vbCr & "PQA 2" & vbCr & vbCr)
        Assert.Equal("Current Cell: A3", capture.CurrentCellToolStripMenuItem.Text)
        ' ActiveCell is A3 at this point, so an offset of -2 reads row 1.
        Assert.Equal(New Object() {"12345<CR>67890", "PQA 1", "ok", "", Nothing}, Row(excel.ActiveCell.Offset(-2, 0)))
        Assert.Equal(New Object() {"555", "PQA 2", "", Nothing, Nothing}, Row(excel.ActiveCell.Offset(-1, 0)))
    End Sub

    <Fact>
    Public Sub TabAndVerticalTabAreMarkedAndPqaIsFoundInAnyCase()
        Type("a" & vbTab & "b" & vbVerticalTab & vbCr & "x pqa" & vbCr & vbCr)
        Assert.Equal(New Object() {"a<TAB>b<VT>", "x pqa", "", Nothing, Nothing}, Row(excel.ActiveCell.Offset(-1, 0)))
    End Sub

    ' 21 barcodes and 20 report lines fill the slots; each line past them is dropped with "Maximum Hit".
    <Fact>
    Public Sub LinesPastTheSlotsAreDroppedWithMaximumHit()
        ' The set holds each message window once, so Count is the number of distinct messages
        ' shown.
        Dim messages As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        ' A message window runs its own message loop while Type waits, so this Tick fires during
        ' it and closes it.
        AddHandler timer.Tick, Sub()
                                   For Each shown As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot capture).ToList
                                       messages.Add(shown)
                                       shown.Close()
                                   Next
                               End Sub
        timer.Start()
        Try
            ' This sends b0 through b21, which is 22 barcodes against 21 slots, so only b21 is
            ' dropped.
            Type(String.Concat(Enumerable.Range(0, 22).Select(Function(i) "b" & i & vbCr)))
            Assert.Equal(1, messages.Count)
            ' The PQA line plus r2 through r20 makes 20 report lines. The closing empty line is
            ' the 21st, which gives the second message.
            Type("PQA" & vbCr & String.Concat(Enumerable.Range(2, 19).Select(Function(i) "r" & i & vbCr)) & vbCr)
        Finally
            ' Stopping the timer in Finally keeps it from firing into later tests when an assert
            ' fails.
            timer.Stop()
        End Try
        Assert.Equal(2, messages.Count)
        Assert.Equal("Current Cell: A2", capture.CurrentCellToolStripMenuItem.Text)
        Assert.Equal(String.Join("<CR>", Enumerable.Range(0, 21).Select(Function(i) "b" & i)), excel.ActiveCell.Offset(-1, 0).Value)
        ' PQA sits at column offset 1, so r20 lands at offset 20.
        Assert.Equal("r20", excel.ActiveCell.Offset(-1, 20).Value)
    End Sub

    <Fact>
    Public Sub ResetForgetsTheLinesSoFar()
        ' The first report fills row 1. Then 111, PQA and half are left as an unfinished report
        ' when Reset is clicked.
        Type("PQA" & vbCr & vbCr & "111" & vbCr & "PQA" & vbCr & "half" & vbCr)
        capture.ResetToolStripMenuItem.PerformClick()
        Assert.Equal("", capture.TextBoxPQAInput.Text)
        Assert.Equal("Current Cell: A2", capture.CurrentCellToolStripMenuItem.Text)
        Assert.True(capture.PictureBoxEnablePQA.Visible)
        Assert.False(capture.PictureBoxDisablePQA.Visible)
        Type("PQA" & vbCr & vbCr)
        ' Neither 111 nor half appears in row 2, because Reset discarded them.
        Assert.Equal(New Object() {"", "PQA", "", Nothing, Nothing}, Row(excel.ActiveCell.Offset(-1, 0)))
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        capture.ExitToolStripMenuItem.PerformClick()
        Assert.True(capture.IsDisposed)
    End Sub

    <Fact>
    Public Sub AboutOpensModallyAndOkClosesIt()
        Dim shown As About = Nothing
        Dim wasModal As Boolean
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' The timer stops first, so the handler runs only once.
                                   timer.Stop()
                                   shown = Application.OpenForms.OfType(Of About).Single
                                   wasModal = shown.Modal
                                   CType(shown.AcceptButton, Button).PerformClick()
                                   ' Closing the window anyway keeps the test from hanging. The
                                   ' DialogResult assert below still catches the failure.
                                   If shown.Visible Then shown.Close() ' OK failed to close it
                               End Sub
        timer.Start()
        ' PerformClick does not return until the modal About window closes, and the timer is what
        ' closes it.
        capture.AboutToolStripMenuItem.PerformClick()
        Assert.True(wasModal)
        Assert.False(shown.Visible)
        Assert.Equal(DialogResult.OK, shown.DialogResult)
    End Sub
End Class
