Namespace Xini
''' <summary>A Node in an XiniFile.</summary>
Public MustInherit Class Node
   Private m_owner As Section
   Private m_root As XiniFile
   Private m_name As String

   Protected Sub New(ByVal root As XiniFile, ByVal owner As Section, ByVal name As String)
      If root Is Nothing Then
         Me.m_root = CType(Me, XiniFile)
      Else
         Me.m_root = root
      End If

      Me.m_owner = owner
      Me.m_name = name
   End Sub

   ''' <summary>The XiniFile this Node belongs to.</summary>
   Public ReadOnly Property Root() As XiniFile
      Get
         Return Me.m_root
      End Get
   End Property

   ''' <summary>The Section this Node belongs to.</summary>
   Public ReadOnly Property Owner() As Section
      Get
         Return Me.m_owner
      End Get
   End Property

   ''' <summary>The name of this Node.</summary>
   Public Property Name() As String
      Get
         Return Me.m_name
      End Get
      Set(ByVal value As String)
         Me.m_name = value
         Me.Root.FireNodeChanged(Me, If(TypeOf Me Is Section, NodeChange.SectionRenamed, NodeChange.EntryRenamed))
      End Set
   End Property
End Class

End Namespace
