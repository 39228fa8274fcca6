' A stand-in for Excel, the host program, which cannot run here: one sheet of cells kept in
' memory, with only the members that the add-in calls.
Public Class Application
    Friend Cells As New Dictionary(Of String, Object)
    Friend Active As Range

    Public Sub New()
        Active = New Range(Me, 1, 1)
    End Sub

    Public ReadOnly Property ActiveCell() As Range
        Get
            Return Active
        End Get
    End Property

    Public ReadOnly Property Application() As Application
        Get
            Return Me
        End Get
    End Property

    Public Property ReferenceStyle() As XlReferenceStyle = XlReferenceStyle.xlA1
End Class

Public Enum XlReferenceStyle
    xlA1 = 1
    xlR1C1 = -4150
End Enum
