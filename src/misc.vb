Imports System.IO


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
            If exists() Then
                If caption.Length > 0 And comment.Length > 0 Then
                    IsPhoto = True
                End If
            End If
        End Get
    End Property

    Public Sub New()
    End Sub

    Public Overloads Property barcode() As String
        Get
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

        m_licenced_to = ""

        If Not m_lics.Sections.Exists(My.Application.Info.AssemblyName) Then
            is_registered = False
            Return False
        End If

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
