Namespace Xini
''' <summary>The Sections held by a Section.</summary>
Public Class Sections : Inherits NodeList(Of Section)

   Friend Sub New(ByVal owner As Section)
      MyBase.New(owner)
   End Sub

   Public Overrides Function Add(ByVal name As String) As Section
      ' Each call appends a new child section, even under a name already taken, and raises
      ' SectionAdded through the root file.
      Return Me.Append(New Section(Me.m_owner.Root, Me.m_owner, name), NodeChange.SectionAdded)
   End Function

   Public Overrides Function GetEnumerator() As System.Collections.IEnumerator
      Return New SectionsEnum(Me.m_list)
   End Function
End Class

End Namespace
