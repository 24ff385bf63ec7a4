''' <summary>
''' Looks up interface text from a translation table loaded out of an embedded UTF-8 resource, with
''' one Xini section per language and entries keyed by numeric id written as text. The current
''' language starts as "English", and the setter ignores names that have no section. text reads the
''' current section and falls back to the "English" section for ids the current one lacks.
''' enum_languages lists the section names, GetTextsAliases wraps the current section's entries as
''' template_alias pairs, and html_lang reads that section's "html_lang" entry.
''' </summary>
Public Class tmx
    Private m_xini As Xini.XiniFile
    Private m_current_language As String

    Public Sub New()
        m_xini = New Xini.XiniFile
        m_xini = m_xini.LoadContent(System.Text.Encoding.UTF8.GetString(My.Resources.tmx))
        m_current_language = "English"
    End Sub

    Public Property current_language() As String
        Get
            Return m_current_language
        End Get
        Set(ByVal value As String)
            If Not m_xini.Sections.Exists(value) Then
                Exit Property
            End If

            m_current_language = value

        End Set
    End Property

    Public Function text(ByVal id As Long) As String
        If m_xini.Sections(m_current_language).Entries.Exists(CStr(id)) Then
            text = m_xini.Sections(m_current_language).Entries.Item(CStr(id)).Value
        Else
            text = m_xini.Sections("English").Entries.Item(CStr(id)).Value
        End If
    End Function

    Public Function GetTextsAliases() As Microsoft.VisualBasic.Collection

        Dim ret As New Microsoft.VisualBasic.Collection()

        For Each Item As Xini.Entry In m_xini.Sections(m_current_language).Entries
            ret.Add(New template_alias(Item.Name, Item.Value))
        Next

        Return ret

    End Function

    Public Function enum_languages() As Collections.ArrayList

        Dim ret As New Collections.ArrayList

        For Each Item As Xini.Section In m_xini.Sections
            ret.Add(Item.Name)
        Next

        Return ret
    End Function

    Public ReadOnly Property html_lang()
        Get
            Return m_xini.Sections(m_current_language).Entries.Item("html_lang").Value
        End Get
    End Property

End Class
