Imports System.Xml

Namespace Xini
''' <summary>The root Section of an xini document, read from and written to an XML file.</summary>
Public Class XiniFile : Inherits Section
   Private m_x_key As String = ""

   ''' <summary>Raised for every node added, renamed or changed in this file.</summary>
   Public Event NodeChanged As NodeChangedEventHandler

   Public Sub New()
      MyBase.New(Nothing, Nothing, "xini")
   End Sub

   ''' <summary>The key that entries' names and values are encoded with; "" leaves them plain.</summary>
   Public Property x_key() As String
      Get
         Return Me.m_x_key
      End Get
      Set(ByVal value As String)
         Me.m_x_key = value
      End Set
   End Property

   ''' <summary>Loads the sections and entries of an xini XML file.</summary>
   Public Sub Load(ByVal path As String)
      Dim doc As New XmlDocument
      doc.Load(path)
      Me.LoadFromXML(doc.DocumentElement)
   End Sub

   ''' <summary>Loads the sections and entries from xini XML text and returns this file.</summary>
   Public Function LoadContent(ByVal xml As String) As XiniFile
      Dim doc As New XmlDocument
      doc.LoadXml(xml)
      Me.LoadFromXML(doc.DocumentElement)
      Return Me
   End Function

   ''' <summary>Writes the whole file as XML, its root element named xini.</summary>
   Public Sub Save(ByVal path As String)
      Dim doc As New XmlDocument
      Me.SaveAsXML(doc)
      doc.Save(path)
   End Sub

   Friend Sub FireNodeChanged(ByVal node As Node, ByVal change As NodeChange)
      RaiseEvent NodeChanged(Me, New NodeChangedEventArgs(node, change))
   End Sub
End Class

End Namespace
