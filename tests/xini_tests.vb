''' <summary>
''' Covers the Xini settings file: nested sections and entries saved and loaded with and without a
''' key, and the NodeChanged event that each edit raises. It also covers the tmx language table,
''' with its fallback and template aliases.
''' </summary>
Public Class xini_tests

    ''' <summary>
    ''' Builds a nested section, an entry beside it and a non-ASCII value, saves them, then loads
    ''' into a new instance set to the same key. The raw XML is passed back through saved_xml.
    ''' </summary>
    Private Function round_trip(ByVal key As String, ByRef saved_xml As String) As Xini.XiniFile
        Dim x As New Xini.XiniFile
        x.x_key = key
        x.Sections("albums").Sections("summer").Entries("caption").Value = "Beach at noon"
        x.Sections("albums").Entries("count").Value = "1"
        x.Sections("settings").Entries("lang").Value = "Français"
        Dim f As String = Path.Combine(temp_dir(), "x.xml")
        x.Save(f)
        saved_xml = File.ReadAllText(f)
        Dim back As New Xini.XiniFile
        back.x_key = key
        back.Load(f)
        Return back
    End Function

    <Fact>
    Public Sub saved_file_loads_back_the_same_nodes_with_and_without_a_key()
        For Each key As String In {"", "long string int double base64"}
            Dim xml As String = Nothing
            Dim back As Xini.XiniFile = round_trip(key, xml)
            Assert.Equal("Beach at noon", back.Sections("albums").Sections("summer").Entries("caption").Value)
            Assert.Equal("1", back.Sections("albums").Entries("count").Value)
            Assert.Equal("Français", back.Sections("settings").Entries("lang").Value)
            Dim names As New List(Of String)
            For Each s As Xini.Section In back.Sections
                names.Add(s.Name)
            Next
            ' Sections come back in the order they were created.
            Assert.Equal({"albums", "settings"}, names.ToArray)
            Assert.Contains("<xini name=", xml)
            ' The root element stays readable either way, but names and values appear in the file
            ' only when the key is empty.
            Assert.Equal(key = "", xml.Contains("Beach at noon"))
            Assert.Equal(key = "", xml.Contains("caption"))
        Next
    End Sub

    <Fact>
    Public Sub node_changes_raise_NodeChanged()
        Dim x As New Xini.XiniFile
        Dim seen As New List(Of Xini.NodeChange)
        AddHandler x.NodeChanged, Sub(sender, e) seen.Add(e.Change)
        Dim s As Xini.Section = x.Sections.Add("a")
        Dim e1 As Xini.Entry = s.Entries.Add("b")
        e1.Value = "v"
        ' Renaming raises its own change kind, and Exists then finds the section only under the
        ' new name.
        s.Name = "c"
        e1.Name = "d"
        Assert.Equal({Xini.NodeChange.SectionAdded, Xini.NodeChange.EntryAdded, Xini.NodeChange.EntryChanged,
                      Xini.NodeChange.SectionRenamed, Xini.NodeChange.EntryRenamed}, seen.ToArray)
        Assert.True(x.Sections.Exists("c"))
        Assert.False(x.Sections.Exists("a"))
    End Sub

    <Fact>
    Public Sub tmx_falls_back_to_english_and_switches_language()
        Dim t As New tmx
        Assert.Equal({"English", "French", "German"}, t.enum_languages.ToArray)
        Assert.Equal("en", t.html_lang)
        Assert.Equal("Home", t.text(1))
        ' An unknown language is refused, and the current language then reads English.
        t.current_language = "Klingon"
        Assert.Equal("English", t.current_language)
        t.current_language = "German"
        Assert.Equal("de", t.html_lang)
        Assert.Equal("Startseite", t.text(1))
        ' Entry 4 still reads in English after switching to German.
        Assert.Equal("Next", t.text(4))
        Dim aliases As New Dictionary(Of String, String)
        For Each a As template_alias In t.GetTextsAliases
            aliases(a.name) = a.value
        Next
        Assert.Equal("Alben", aliases("2"))
        Assert.Equal("de", aliases("html_lang"))
    End Sub
End Class
