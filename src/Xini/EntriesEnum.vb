Namespace Xini
Public Class EntriesEnum
   Implements System.Collections.IEnumerator

   ' Note that the 'magic' property name fo this
   ' constructor is 'section', not a specific name.
   Public _section As System.Collections.ArrayList
   Dim position As Integer = -1

   Public Sub New(ByVal list As System.Collections.ArrayList)
      Me._section = List
   End Sub

   Public Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext
      ' Move along to the next item in the collection
      position += 1

      If position < Me._section.Count Then
         Return True
      Else
         Return False
      End If
   End Function

   Public Sub Reset() Implements System.Collections.IEnumerator.Reset
      ' Set position to the beginning ot start a new enumeration
      position = -1
   End Sub

   Public ReadOnly Property Current() As Object Implements System.Collections.IEnumerator.Current
      Get
         Try
            Return Me._section(position)
         Catch obe As IndexOutOfRangeException
            ' IEnumerator.Current is expected to throw this!
            Throw New InvalidOperationException()
         End Try
      End Get
   End Property
End Class

End Namespace
