' Holds generated HTML and a thumbnail file with its width and height.
Option Compare Text
Option Strict Off
Option Explicit On

Public Class GPOutput
    Public html_code As String
    Public thumb_file As System.IO.FileInfo
    Public thumb_width As Long
    Public thumb_height As Long
End Class
