Namespace Xini
''' <summary>The Sections held by a Section, in the order they were added.</summary>
Public Class Sections
   Implements System.Collections.IEnumerable
   Private m_owner As Section
   Private m_list As New System.Collections.ArrayList

   Friend Sub New(ByVal owner As Section)
      Me.m_owner = owner
   End Sub

   ''' <summary>Adds a new Section, even when one of that name exists.</summary>
   Public Function Add(ByVal name As String) As Section
      Dim s As New Section(Me.m_owner.Root, Me.m_owner, name)
      Me.m_list.Add(s)
      Me.m_owner.Root.FireNodeChanged(s, NodeChange.SectionAdded)
      Return s
   End Function

   Public Function Exists(ByVal name As String) As Boolean
      Return Me.Find(name) IsNot Nothing
   End Function

   ''' <summary>The named Section; a missing one is added.</summary>
   Default Public ReadOnly Property Item(ByVal name As String) As Section
      Get
         Dim s As Section = Me.Find(name)
         If s Is Nothing Then s = Me.Add(name)
         Return s
      End Get
   End Property

   Private Function Find(ByVal name As String) As Section
      For Each s As Section In Me.m_list
         If s.Name = name Then Return s
      Next
      Return Nothing
   End Function

   Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
      Return New SectionsEnum(Me.m_list)
   End Function
End Class

End Namespace
