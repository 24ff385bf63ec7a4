' Holds the plain fields of one RSS entry, which is keyed elsewhere by its Guid string.
Option Compare Text
Option Strict Off
Option Explicit On

Public Class RSSItem
    Public Title As String
    Public Guid As String
    Public url As String
    Public description As String
    Public pubdate As String
End Class
