Imports System.Xml

Namespace Xini
''' <summary>Represents a section in an XiniFile.</summary>
Public Class Section : Inherits Node
   Private m_sections As Sections
   Private m_entries As Entries

   Friend Sub New(ByVal root As XiniFile, ByVal owner As Section, ByVal name As String)
      MyBase.New(root, owner, name)
      Me.m_sections = New Sections(Me)
      Me.m_entries = New Entries(Me)
   End Sub

    ''' <summary>The Sections in this Section.</summary>
    Public ReadOnly Property Sections() As Sections
        Get
            Return Me.m_sections
        End Get
    End Property

   ''' <summary>The Entries in this Section.</summary>
   Public ReadOnly Property Entries() As Entries
      Get
         Return Me.m_entries
      End Get
   End Property

   ' Save the Section and all subnodes in Xml format
   Friend Sub SaveAsXML(ByVal parent As XmlNode)
        ' Construct 'section' node
        Dim xe As XmlElement

        If parent.NodeType = XmlNodeType.Document Then
            ' This is the Root node
            xe = (CType(parent, XmlDocument)).CreateElement("xini")
        Else
            xe = parent.OwnerDocument.CreateElement("section")
        End If

        parent.AppendChild(xe)

        ' Construct and add attributes
        Dim xa As XmlAttribute = xe.OwnerDocument.CreateAttribute("name")
        xa.Value = Name
        xe.Attributes.Append(xa)

        ' Recursively save child sections
        For Each section As Section In Me.Sections
            section.SaveAsXML(xe)
        Next

        ' Save entries to nodes
        For Each entry As Entry In Me.Entries
            entry.SaveAsXML(xe)
        Next
   End Sub

   ' Load the Section and all subnodes from Xml
   Friend Sub LoadFromXML(ByVal node As XmlNode)
      ' Load attributes
      Dim xa As XmlAttribute = node.Attributes("name")

      If xa Is Nothing Then
         Throw New Exception
      End If

      Me.Name = xa.Value

      Dim si As XmlNode
        For Each si In node.SelectNodes("section")
            Dim s As Section = Me.Sections.Add("")
            s.LoadFromXML(si)
      Next

      Dim xn As XmlNode
      For Each xn In node.SelectNodes("entry")
         Dim e As Entry = Me.Entries.Add("")
         e.LoadFromXML(xn)
      Next
   End Sub

   ''' <summary>Clones all sub Sections and Entries to the given Section.</summary>
   Public Sub CloneIn(ByVal section As Section)
      If section Is Nothing Then Return

      Dim s As Section
      For Each sSrc As Section In Me.Sections
        s = section.Sections.Add(sSrc.Name)
        sSrc.CloneIn(s)
        Next

        Dim e As Entry
        For Each eSrc As Entry In Me.Entries
            e = section.Entries.Add(eSrc.Name)
            e.Value = eSrc.Value
        Next
    End Sub

End Class

End Namespace
