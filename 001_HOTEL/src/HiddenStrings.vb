' Stand-in for the string decoders that the code called under 13 names (its callers now call it).
' The hidden strings stay hidden: it returns a placeholder made from the key.
Public Class HiddenString
    Public Shared Function GetString(ByVal key As Integer) As String
        Return "{hidden " & key & "}"
    End Function
End Class

Namespace Global.RuntimeGuard
    Public Class Initializer
        ' The guard the generated rows call; there is nothing to guard here.
        Public Shared Sub Run()
        End Sub
    End Class
End Namespace
