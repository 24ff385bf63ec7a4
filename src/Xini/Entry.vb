Imports System.Xml

Namespace Xini
''' <summary>Represents an entry in an XiniFile.</summary>
Public Class Entry : Inherits Node
   Private m_value As String

   Friend Sub New(ByVal root As XiniFile, ByVal owner As Section, ByVal name As String)
      MyBase.New(root, owner, name)
   End Sub

   ' Saves this entry to the XmlNode as it's node value
   Friend Sub SaveAsXML(ByVal parent As XmlNode)
       Dim xe As XmlElement = parent.OwnerDocument.CreateElement("entry")
       parent.AppendChild(xe)

       Dim xa As XmlAttribute = xe.OwnerDocument.CreateAttribute("name")
       xa.Value = xini_misc.encrypt_text(Me.Name, Root.x_key)
       xe.Attributes.Append(xa)

       Dim xa2 As XmlAttribute = xe.OwnerDocument.CreateAttribute("value")
       xa2.Value = xini_misc.encrypt_text(Me.Value, Root.x_key)
       xe.Attributes.Append(xa2)
   End Sub

   ' Loads this entry from the XmlNode it's value is stored in
   Friend Sub LoadFromXML(ByVal node As XmlNode)
       Dim xa As XmlAttribute = node.Attributes("name")
       Dim xa2 As XmlAttribute = node.Attributes("value")

       If xa Is Nothing OrElse xa2 Is Nothing Then
         Throw New Exception
      End If

      Me.Name = xini_misc.decrypt_text(xa.Value, Root.x_key)
      Me.Value = xini_misc.decrypt_text(xa2.Value, Root.x_key)
   End Sub

   ''' <summary>The value of this entry.</summary>
   Public Property Value() As String
      Get
         Return Me.m_value
      End Get
      Set(ByVal value As String)
         Me.m_value = value
         Me.Root.FireNodeChanged(Me, NodeChange.EntryChanged)
      End Set
   End Property

End Class

End Namespace
