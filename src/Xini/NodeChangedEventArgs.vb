Namespace Xini
''' <summary>
''' Event arguments giving a Node that has changed.
''' </summary>
Public Class NodeChangedEventArgs
   Inherits EventArgs

   Private m_node As Node
   Private m_change As NodeChange

   Public Sub New(ByVal node As Node, ByVal change As NodeChange)
      MyBase.New()
      Me.m_node = node
      Me.m_change = change
   End Sub

   ''' <summary>The Node that fired this event.</summary>
   Public ReadOnly Property Node() As Node
      Get
         Return Me.m_node
      End Get
   End Property

   ''' <summary>The type of change the Node experienced.</summary>
   Public ReadOnly Property Change() As NodeChange
      Get
         Return Me.m_change
      End Get
   End Property

End Class

End Namespace
