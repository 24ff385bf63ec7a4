' Describes a print item by Guid, caption, width, height and default price.
Option Compare Text
Option Strict Off
Option Explicit On
Public Class PrintItem
    Public Guid As String
    Public caption As String
    Public width As Double
    Public height As Double
    Public def_price As Double
End Class
