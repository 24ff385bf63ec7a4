Namespace Xini
''' <summary>The Sections or the Entries held by a Section, in the order they were added.</summary>
Public MustInherit Class NodeList(Of T As Node)
   Implements System.Collections.IEnumerable
   Protected m_owner As Section
   Protected m_list As New System.Collections.ArrayList

   Friend Sub New(ByVal owner As Section)
      Me.m_owner = owner
   End Sub

   ''' <summary>Adds a new node, even when one of that name exists.</summary>
   Public MustOverride Function Add(ByVal name As String) As T

   Public MustOverride Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator

   Protected Function Append(ByVal node As T, ByVal change As NodeChange) As T
      Me.m_list.Add(node)
      Me.m_owner.Root.FireNodeChanged(node, change)
      Return node
   End Function

   Public Function Exists(ByVal name As String) As Boolean
      Return Me.Find(name) IsNot Nothing
   End Function

   ''' <summary>The named node; a missing one is added.</summary>
   Default Public ReadOnly Property Item(ByVal name As String) As T
      Get
         Dim node As T = Me.Find(name)
         If node Is Nothing Then node = Me.Add(name)
         Return node
      End Get
   End Property

   Private Function Find(ByVal name As String) As T
      For Each node As T In Me.m_list
         If node.Name = name Then Return node
      Next
      Return Nothing
   End Function
End Class

End Namespace
