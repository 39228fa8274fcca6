''' <summary>
''' Collects lines typed into a text box and writes each finished batch across one row of the active
''' Excel worksheet. Keystrokes build currentLine, and a carriage return hands it to processCR.
''' processCR files lines into ArrayBarcode until a line contains "PQA", then files lines into
''' ArrayPQA starting at slot 1. A following empty line calls dumpDataToWorksheet. That method joins
''' the barcode lines into slot 0, writes every slot left to right from the active cell, moves down
''' a row and calls reSet. The counters, arrays and currentLine are shared state, so reSet must
''' restore them before the next batch.
''' </summary>
Public Class Capture
    Dim currentLine As String = ""
    Dim max As Int32 = 20
    ''' <summary>
    ''' VB array bounds are inclusive, so each array has max + 1 = 21 slots.
    ''' </summary>
    Dim ArrayBarcode(max) As String
    Dim ArrayPQA(max) As String
    Dim iBarcode As Int32 = 0
    ''' <summary>
    ''' Starts at 1 because slot 0 is filled later by joinBarcode with the joined barcode text.
    ''' </summary>
    Dim iPQA As Int32 = 1

    Private Sub Capture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form is shown first so the later Focus call can move focus to the visible text box.
        Me.Show()
        ' The address is relative and uses whatever A1 or R1C1 style Excel is currently set to.
        CurrentCellToolStripMenuItem.Text = "Current Cell: " & Globals.ThisAddIn.Application.ActiveCell.Address(RowAbsolute:=False, ColumnAbsolute:=False, ReferenceStyle:=Globals.ThisAddIn.Application.Application.ReferenceStyle)
        PictureBoxDisablePQA.Visible = False
        Dim strYear As String
        ' Builds a year range from a fixed start year up to the current year.
        If DateTime.Today.Year() > 2013 Then
            strYear = "2013 - " & DateTime.Today.Year
        Else
            strYear = "2013"
        End If

        LabelCopyRight.Text = "Copyright © " & strYear & " MidaDex.com, Inc."

        TextBoxPQAInput.Focus()

    End Sub

    Private Sub TextBoxPQAInput_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxPQAInput.KeyPress

        ' Tab and vertical tab become text markers and are suppressed in the box, and CR ends the
        ' line. All other characters are appended and still appear in the text box.
        Select Case Convert.ToInt32(e.KeyChar)
            Case Asc(vbTab)
                e.Handled = True
                currentLine = currentLine & "<TAB>"
            Case Asc(vbVerticalTab)
                e.Handled = True
                currentLine = currentLine & "<VT>"
            Case Asc(vbCr)
                e.Handled = True
                processCR()
            Case Else
                currentLine = currentLine & e.KeyChar

        End Select

    End Sub

    Public Sub processCR()
        ' Example: typing "ABC", "DEF", "PQA1", "X" and then an empty line gives barcodes ABC and
        ' DEF. It also gives PQA slots 1 to 3 as "PQA1", "X" and "", with iPQA = 4.
        If currentLine.ToUpper.Contains("PQA") = True Or iPQA > 1 Then
            If iPQA < ArrayPQA.Length Then ArrayPQA(iPQA) = currentLine
            incrementElement("iPQA")
            ' The empty line has already been stored and counted, so it is written as the last
            ' cell of the row.
            If currentLine = "" Then
                dumpDataToWorksheet()
            End If
            currentLine = ""
        ElseIf iPQA = 1 Then
            If iBarcode < ArrayBarcode.Length Then ArrayBarcode(iBarcode) = currentLine
            incrementElement("iBarcode")
            currentLine = ""
        End If

    End Sub

    Public Sub joinBarcode()  ' Join all iBarcode with (CR)
        Dim joinedString As String = ""
        ' When iBarcode is 0 the loop does not run, and slot 0 becomes "".
        For i As Int32 = 0 To iBarcode - 1
            If i < iBarcode - 1 Then
                joinedString = joinedString & ArrayBarcode(i) & "<CR>"
            Else
                joinedString = joinedString & ArrayBarcode(i)
            End If

            ArrayBarcode(i) = ""
        Next
        ArrayPQA(0) = joinedString

    End Sub

    Public Sub dumpDataToWorksheet()
        joinBarcode()

        Dim i As Int32
        ' In the example this writes "ABC<CR>DEF", "PQA1", "X" and "" into four adjacent cells.
        For i = 0 To iPQA - 1

            Globals.ThisAddIn.Application.ActiveCell.Value = ArrayPQA(i)
            Globals.ThisAddIn.Application.ActiveCell.Offset(0, 1).Activate()
            ArrayPQA(i) = ""

        Next
        ' After the loop, i equals iPQA. The offset therefore returns to the starting column, one
        ' row down.
        Globals.ThisAddIn.Application.ActiveCell.Offset(1, -1 * i).Activate()
        reSet()
        PictureBoxEnablePQA.Visible = False
        PictureBoxDisablePQA.Visible = True

    End Sub

    Public Sub reSet()
        iBarcode = 0
        iPQA = 1
        currentLine = ""
        TextBoxPQAInput.Text = ""
        TextBoxPQAInput.Focus()
        CurrentCellToolStripMenuItem.Text = "Current Cell: " & Globals.ThisAddIn.Application.ActiveCell.Address(RowAbsolute:=False, ColumnAbsolute:=False, ReferenceStyle:=Globals.ThisAddIn.Application.Application.ReferenceStyle)
    End Sub

    ''' <summary>
    ''' A counter can reach the array length itself, which is why processCR checks the index before
    ''' writing. An unrecognized name changes nothing.
    ''' </summary>
    Public Sub incrementElement(ByVal counterName As String)
        Select Case counterName
            Case "iBarcode"
                Try
                    If iBarcode < ArrayBarcode.Length Then
                        iBarcode = iBarcode + 1
                    Else
                        MsgBox("Maximum Hit")
                    End If
                Catch e As Exception
                    MsgBox("Maximum Hit")
                End Try


            Case "iPQA"
                Try
                    If iPQA < ArrayPQA.Length Then
                        iPQA = iPQA + 1
                    Else
                        MsgBox("Maximum Hit")
                    End If
                Catch e As Exception
                    MsgBox("Maximum Hit")
                End Try

        End Select

    End Sub

    Private Sub ResetToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResetToolStripMenuItem.Click
        reSet()
        ' Unlike dumpDataToWorksheet, a manual reset shows the enable image again.
        PictureBoxEnablePQA.Visible = True
        PictureBoxDisablePQA.Visible = False

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub AlwaysOnTopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Dim about As New About
        about.ShowDialog()
        ' A form shown with ShowDialog is not disposed when closed, so it is disposed here.
        about.Dispose()
    End Sub

    Private Sub PictureBoxDisablePQA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxDisablePQA.Click

    End Sub

    Private Sub OnlineTutorialToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OnlineTutorialToolStripMenuItem.Click
        ' Opens the online tutorial page with the system's default handler.
        System.Diagnostics.Process.Start("http://www.midadex.com/barcode-scanners/programming-manuals/sc7usb2d-pqa-add-in-for-excel.html")
    End Sub

End Class
