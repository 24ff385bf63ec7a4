' Walks the items of an ArrayList in index order through the non-generic IEnumerator contract:
' callers call MoveNext before each read of Current, and Reset returns to the start.
Imports System.Collections

Namespace Xini
    Public Class SectionsEnum
        Implements IEnumerator
        Public _section As ArrayList
        ''' <summary>
        ''' Starting at -1 puts the cursor before the first item, so the first MoveNext lands on
        ''' index 0.
        ''' </summary>
        Dim position As Integer = -1
        Public Sub New(ByVal list As ArrayList)
            _section = list
        End Sub ' New

        Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
            position = position + 1
            Return position < _section.Count
        End Function ' MoveNext

        Public Sub Reset() Implements IEnumerator.Reset
            position = -1
        End Sub

        Public ReadOnly Property Current() As Object Implements IEnumerator.Current
            Get
                Try
                    Return _section(position)
                Catch ex As ArgumentOutOfRangeException
                    ' A position outside the list, from reading before the first MoveNext or after
                    ' MoveNext returns False, is reported as InvalidOperationException, as
                    ' IEnumerator callers expect.
                    Throw New InvalidOperationException
                End Try
            End Get
        End Property
    End Class
End Namespace ' Qualeria.Xini
