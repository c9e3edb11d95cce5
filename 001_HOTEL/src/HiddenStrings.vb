' Stand-in for the string decoders that the code calls under 13 names (plus RuntimeGuard).
' The hidden strings stay hidden: every name returns the same placeholder made from its key.
Public Class HiddenString
    Public Shared Function GetString(ByVal key As Integer) As String
        Return "{hidden " & key & "}"
    End Function
    Public Shared Function Decode(ByVal key As Integer) As String
        Return GetString(key)
    End Function
    Public Shared Function Lookup(ByVal key As Integer) As String
        Return GetString(key)
    End Function
    Public Shared Function Decrypt(ByVal key As Integer) As String
        Return GetString(key)
    End Function
    Public Shared Function GetText(ByVal key As Integer) As String
        Return GetString(key)
    End Function
    Public Shared Function GetVarMsg(ByVal key As Integer) As String
        Return GetString(key)
    End Function
End Class

' The names the callers use, all the one class above.
Namespace ProtectedStrings
    Public Class Decoder : Inherits HiddenString : End Class
    Public Class StringDecoder : Inherits HiddenString : End Class
    Public Class StringTable : Inherits HiddenString : End Class
End Namespace
Namespace EncodedStrings
    Public Class Decoder : Inherits HiddenString : End Class
    Public Class StringTable : Inherits HiddenString : End Class
End Namespace
Namespace StringTable
    Public Class Decoder : Inherits HiddenString : End Class
End Namespace
Namespace StringDecryptor
    Public Class Strings : Inherits HiddenString : End Class
End Namespace
Namespace StringResources
    Public Class Decoder : Inherits HiddenString : End Class
End Namespace
Namespace Global.Protection
    Public Class StringTable : Inherits Global.HOTEL.HiddenString : End Class
    Public Class StringDecoder : Inherits Global.HOTEL.HiddenString : End Class
End Namespace
Namespace Global.Obfuscation
    Public Class StringDecoder : Inherits Global.HOTEL.HiddenString : End Class
End Namespace
Namespace Global.vbLibrary
    Public Class gm_function : Inherits Global.HOTEL.HiddenString : End Class
End Namespace
Namespace Global.RuntimeGuard
    Public Class Initializer
        ' The guard the generated rows call; there is nothing to guard here.
        Public Shared Sub Run()
        End Sub
    End Class
End Namespace
