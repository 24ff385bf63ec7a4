' Stand-in for the maker's licence decoding, which cannot be had: it refuses every licence code,
' so protection.is_registered stays False and the licence check stays in force.
Public Module licence_decrypt
    Public Function Decrypt(ByVal buf As Byte()) As String
        Throw New System.Security.SecurityException("this licence code is not valid")
    End Function
End Module
