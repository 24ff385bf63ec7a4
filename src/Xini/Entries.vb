Namespace Xini
''' <summary>The Entries held by a Section.</summary>
Public Class Entries : Inherits NodeList(Of Entry)

   ''' <summary>
   ''' Only the owning Section builds its Entries, which fixes the section that new entries belong
   ''' to.
   ''' </summary>
   Friend Sub New(ByVal owner As Section)
      MyBase.New(owner)
   End Sub

   Public Overrides Function Add(ByVal name As String) As Entry
      ' Each call appends a new entry, even under a name already present, and raises EntryAdded
      ' through the root file.
      Return Me.Append(New Entry(Me.m_owner.Root, Me.m_owner, name), NodeChange.EntryAdded)
   End Function

   Public Overrides Function GetEnumerator() As System.Collections.IEnumerator
      Return New EntriesEnum(Me.m_list)
   End Function
End Class

End Namespace
