' A stand-in for Excel, the host program: one cell of the stand-in's sheet.
Public Class Range
    Private ReadOnly sheet As Application
    Private ReadOnly row As Int32
    Private ReadOnly column As Int32

    Friend Sub New(ByVal sheet As Application, ByVal row As Int32, ByVal column As Int32)
        Me.sheet = sheet
        Me.row = row
        Me.column = column
    End Sub

    ' The A1 form: columns after Z go on as AA, AB and so on.
    Public ReadOnly Property Address(Optional ByVal RowAbsolute As Boolean = True, Optional ByVal ColumnAbsolute As Boolean = True, Optional ByVal ReferenceStyle As XlReferenceStyle = XlReferenceStyle.xlA1) As String
        Get
            Dim letters As String = ""
            Dim n As Int32 = column
            Do While n > 0
                letters = Chr(Asc("A") + (n - 1) Mod 26) & letters
                n = (n - 1) \ 26
            Loop
            Return If(ColumnAbsolute, "$", "") & letters & If(RowAbsolute, "$", "") & row
        End Get
    End Property

    ' Setting a value stores it and prints it, so that a user sees the sheet fill.
    Public Property Value() As Object
        Get
            Dim stored As Object = Nothing
            sheet.Cells.TryGetValue(Address(False, False), stored)
            Return stored
        End Get
        Set(ByVal value As Object)
            sheet.Cells(Address(False, False)) = value
            Console.WriteLine(Address(False, False) & " = " & value)
        End Set
    End Property

    Public ReadOnly Property Offset(Optional ByVal RowOffset As Int32 = 0, Optional ByVal ColumnOffset As Int32 = 0) As Range
        Get
            Return New Range(sheet, row + RowOffset, column + ColumnOffset)
        End Get
    End Property

    Public Function Activate() As Object
        sheet.Active = Me
        Return True
    End Function
End Class
