Namespace Xini
''' <summary>The Entries held by a Section, in the order they were added.</summary>
Public Class Entries
   Implements System.Collections.IEnumerable
   Private m_owner As Section
   Private m_list As New System.Collections.ArrayList

   Friend Sub New(ByVal owner As Section)
      Me.m_owner = owner
   End Sub

   ''' <summary>Adds a new Entry, even when one of that name exists.</summary>
   Public Function Add(ByVal name As String) As Entry
      Dim e As New Entry(Me.m_owner.Root, Me.m_owner, name)
      Me.m_list.Add(e)
      Me.m_owner.Root.FireNodeChanged(e, NodeChange.EntryAdded)
      Return e
   End Function

   Public Function Exists(ByVal name As String) As Boolean
      Return Me.Find(name) IsNot Nothing
   End Function

   ''' <summary>The named Entry; a missing one is added.</summary>
   Default Public ReadOnly Property Item(ByVal name As String) As Entry
      Get
         Dim e As Entry = Me.Find(name)
         If e Is Nothing Then e = Me.Add(name)
         Return e
      End Get
   End Property

   Private Function Find(ByVal name As String) As Entry
      For Each e As Entry In Me.m_list
         If e.Name = name Then Return e
      Next
      Return Nothing
   End Function

   Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
      Return New EntriesEnum(Me.m_list)
   End Function
End Class

End Namespace
