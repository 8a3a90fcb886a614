Namespace Resources2

    ''' <summary>
    ''' The library's hidden strings and flags. None of them is held here: every string reads as empty
    ''' and every flag as False.
    ''' </summary>
    Friend NotInheritable Class ResourceStrings

        Public Shared Function GetString(ByVal id As Integer) As String
            Return String.Empty
        End Function

        Public Shared Function GetFlag(ByVal id As Integer) As Boolean
            Return False
        End Function

        ''' <summary>
        ''' Each character's code is combined by exclusive or with the key's character at the same
        ''' place (the key repeats), and the UTF-8 bytes of the result are written as Base64.
        ''' </summary>
        Public Shared Function Encrypt(ByVal text As String, ByVal key As String) As String
            Dim coded(text.Length - 1) As Char
            For i As Integer = 0 To text.Length - 1
                coded(i) = ChrW(AscW(text(i)) Xor AscW(key(i Mod key.Length)))
            Next
            Return Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(coded))
        End Function

        ''' <summary>A short wait.</summary>
        Public Shared Sub Stall()
            Threading.Thread.Sleep(100)
        End Sub

    End Class

End Namespace
