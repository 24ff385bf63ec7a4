Imports System.IO


''' <summary>
''' One picture in an album, with its caption, comment, price and rotation. displayname, exists and
''' IsPhoto all build a FileInfo from filename, so filename must be set before they are read.
''' </summary>
Public Class album_item

    Public albumid As String
    Public filename As String
    Public comment As String
    Public caption As String
    Public price As Long
    Public orient As RotateFlipType
    Public project As tm_project
    Private m_barcode As String

    Public is_default As Boolean

    Public ReadOnly Property displayname


        Get
            Dim fi As FileInfo = New FileInfo(filename)
            displayname = fi.Name
        End Get

    End Property

    Public ReadOnly Property exists
        Get
            Dim fi As FileInfo = New FileInfo(filename)
            exists = fi.Exists
        End Get
    End Property

    Public ReadOnly Property IsPhoto() As Boolean
        Get
            IsPhoto = False
            ' A missing file gives False before the text is checked. Len counts Nothing as zero,
            ' so an unset caption or comment also gives False.
            If exists() Then
                If Len(caption) > 0 And Len(comment) > 0 Then
                    IsPhoto = True
                End If
            End If
        End Get
    End Property

    Public Sub New()
    End Sub

    Public Property barcode() As String
        Get
            ' The code is made on the first read and then kept, so later reads return the same
            ' digits. Assigning Nothing makes the next read create a fresh code.
            If m_barcode Is Nothing Then
                m_barcode = GenBarCode()
            End If
            Return m_barcode
        End Get

        Set(ByVal value As String)
            m_barcode = value
        End Set
    End Property


End Class


''' <summary>
''' Keeps the licence in an Xini file under the common application data folder, in a section named
''' after the running assembly. is_registered reads it and fills m_licenced_to.
''' </summary>
Public Class protection

    Private m_lics As Xini.XiniFile
    Private m_licfiles As New FileInfo(Environment.GetFolderPath( _
                                       Environment.SpecialFolder.CommonApplicationData) _
                                       + "\tuulics.xml")

    Public m_licenced_to As String

    Public Sub New()
        m_lics = New Xini.XiniFile
        m_lics.x_key = "long string int double base64"

        If (m_licfiles.Exists()) Then
            m_lics.Load(m_licfiles.FullName)
        End If

        m_licenced_to = ""
    End Sub

    Public Function is_registered() As Boolean

        Dim licbuf As Byte()

        ' Cleared first, so a failed check leaves no name from an earlier call.
        m_licenced_to = ""

        If Not m_lics.Sections.Exists(My.Application.Info.AssemblyName) Then
            is_registered = False
            Return False
        End If

        ' Any failure while reading the entry, parsing the hex or decrypting counts as not
        ' registered.
        Try
            Dim encstring As String
            encstring = m_lics.Sections(My.Application.Info.AssemblyName).Entries("licence").Value
            licbuf = HexToBuf(encstring)
            m_licenced_to = Decrypt(licbuf)
            is_registered = True
            Return True
        Catch ex As Exception
            is_registered = False
            Return False
        End Try

    End Function

    Public Sub savelicence(ByVal szcode As String)
        ' The code is stored as given, without checking. It is only tested on the next
        ' is_registered call.
        m_lics.Sections(My.Application.Info.AssemblyName).Entries("licence").Value = szcode
        m_lics.Save(m_licfiles.FullName)
    End Sub


End Class


Public Class template_alias
    Public name As String
    Public value As String

    Public Sub New(ByVal pname As String, ByVal pvalue As String)
        name = pname
        value = pvalue
    End Sub
End Class


Public Module misc

    ''' <summary>The program's one protection instance.</summary>
    Public licence As New protection

    Private m_random As New Random

    ''' <summary>RFC 822 date text, e.g. "Tue, 15 Dec 2026 22:15:31 GMT".</summary>
    Public Function DHToRFC822(ByVal d As Date) As String
        ' The invariant culture keeps day and month names in English whatever the user's locale.
        Return d.ToString("ddd, dd MMM yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) + " GMT"
    End Function

    ''' <summary>A new EAN-13 code: 12 random digits and their check digit.</summary>
    Public Function GenBarCode() As String
        Dim code As String = ""
        Dim sum As Integer = 0
        For i As Integer = 0 To 11
            Dim digit As Integer = m_random.Next(10)
            code += CStr(digit)
            ' Even positions weigh 1 and odd positions weigh 3. For 400638133393 the sum is 89, so
            ' the check digit is (10 - 9) Mod 10 = 1. A sum of 90 gives 0 because of the outer
            ' Mod.
            sum += digit * If(i Mod 2 = 0, 1, 3)
        Next
        Return code + CStr((10 - sum Mod 10) Mod 10)
    End Function

    ''' <summary>Two hex digits a byte; bad text throws.</summary>
    Public Function HexToBuf(ByVal hex As String) As Byte()
        If hex.Length Mod 2 <> 0 Then Throw New FormatException("odd number of hex digits")
        ' For "A1F0" this makes two bytes, &HA1 and &HF0. An empty string gives a zero-length
        ' array.
        Dim buf(hex.Length \ 2 - 1) As Byte
        For i As Integer = 0 To buf.Length - 1
            buf(i) = Byte.Parse(hex.Substring(i * 2, 2), Globalization.NumberStyles.AllowHexSpecifier)
        Next
        Return buf
    End Function

    ''' <summary>An OpenFileDialog filter for the picture files that can be read.</summary>
    Public Function build_photo_files_filter() As String
        Dim exts As New List(Of String)
        For Each codec As Imaging.ImageCodecInfo In Imaging.ImageCodecInfo.GetImageDecoders()
            ' Each decoder's pattern list is added first in lower case and then as given, so
            ' "*.PNG" becomes "*.png;*.PNG" and both spellings match.
            exts.Add(codec.FilenameExtension.ToLower + ";" + codec.FilenameExtension)
        Next
        Return "Pictures|" + String.Join(";", exts.ToArray) + "|All files|*.*"
    End Function

    ''' <summary>True when the file loads as an image.</summary>
    Public Function IsReadablePicture(ByVal path As String) As Boolean
        Try
            ' Using disposes the image at once, so the file is not left open. Any load error,
            ' including an unsupported format, returns False.
            Using img As Image = Image.FromFile(path)
                Return True
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

End Module
