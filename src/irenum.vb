' Wraps a RotateFlipType so that strvalue can give the enum member's name as text.
Option Compare Text
Option Strict Off
Option Explicit On
Imports System.Drawing
Public Class IREnum

    Public value As RotateFlipType

    Public ReadOnly Property strvalue() As String
    Get
        strvalue = value.ToString
    End Get
    End Property

    Sub New(ByVal i As RotateFlipType)
        value = i
    End Sub
End Class
