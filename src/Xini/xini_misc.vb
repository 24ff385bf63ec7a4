Namespace Xini
''' <summary>The file format's encoding of entries' names and values under a key.</summary>
Friend Module xini_misc
   ''' <summary>With a key, the UTF-8 bytes XOR-ed with the key's bytes, in Base64; without, the text as it is.</summary>
   Friend Function encrypt_text(ByVal text As String, ByVal key As String) As String
      If text Is Nothing OrElse String.IsNullOrEmpty(key) Then Return text
      Return System.Convert.ToBase64String(xor_key(System.Text.Encoding.UTF8.GetBytes(text), key))
   End Function

   Friend Function decrypt_text(ByVal text As String, ByVal key As String) As String
      If text Is Nothing OrElse String.IsNullOrEmpty(key) Then Return text
      Return System.Text.Encoding.UTF8.GetString(xor_key(System.Convert.FromBase64String(text), key))
   End Function

   Private Function xor_key(ByVal buf As Byte(), ByVal key As String) As Byte()
      Dim k As Byte() = System.Text.Encoding.UTF8.GetBytes(key)
      For i As Integer = 0 To buf.Length - 1
         buf(i) = buf(i) Xor k(i Mod k.Length)
      Next
      Return buf
   End Function
End Module

End Namespace
