' The program's own lookup of the strings that it hides from a reader, written here because the
' first commit calls it under many names and holds none of them. The calls share one key space:
' every name below hands its key on to HiddenString.Text, which decodes nothing and holds no
' table; it gives back the key's own digits as text (GetString(108684) gives "108684").

Friend NotInheritable Class HiddenString
    Friend Shared Function Text(ByVal key As Integer) As String
        Return key.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function
End Class

' Names that the callers reach unqualified, with no Imports.
<HideModuleName()> _
Friend Module HiddenStringCalls
    Friend Function C(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
    Friend Function GETString(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
    Friend Function Long_CNAME(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
    Friend Function _StrFormat(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
    Friend Function GetMess(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
End Module

Friend Class StringTable
    Friend Shared Function GetString(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
    Friend Shared Function Lookup(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
    Friend Class Decoder
        Friend Shared Function GetString(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
    Friend Class Resources
        Friend Shared Function GetText(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
End Class

Friend Class ProtectedStrings
    Friend Shared Function Decode(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
    Friend Shared Function Lookup(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
    Friend Shared Function Decrypt(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
    Friend Class Decoder
        Friend Shared Function GetString(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
    Friend Class StringStore
        Friend Shared Function GetString(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
End Class

Friend Class StringDecoder
    Friend Shared Function Decode(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
    Friend Shared Function GetString(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
    Friend Class StringTable
        Friend Shared Function GetString(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
    Friend Class Strings
        Friend Shared Function GetString(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
    Friend Class Table
        Friend Shared Function GetText(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
End Class

Friend Class EncodedStrings
    Friend Class StringDecoder
        Friend Shared Function Decode(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
        Friend Shared Function GetString(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
End Class

Friend Class EncStrings
    Friend Class Decoder
        Friend Shared Function Decode(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
End Class

Friend Class hidden_text_image
    Friend Shared Function GetText(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
End Class

Friend Class CompStr
    Friend Shared Function GetCompString(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
End Class

Friend Class L
    Friend Shared Function str(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
End Class

Friend Class StringDecoding
    Friend Class EncodedStrings
        Friend Shared Function Read(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
End Class

Friend Class StringResource
    Friend Shared Function GetText(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
End Class

Friend Class StringResources
    Friend Class Decoder
        Friend Shared Function GetString(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
        Friend Shared Function GetText(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
End Class

Friend Class TextResources
    Friend Class StringStore
        Friend Shared Function Lookup(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
End Class

Friend Class EncodedText
    Friend Class Table
        Friend Shared Function Read(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
    Friend Class Store
        Friend Shared Function Decode(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
    Friend Class StringTable
        Friend Shared Function Decode(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
End Class

Namespace StringProtection
    Friend Class StringDecoder
        Friend Shared Function GetString(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
        Friend Shared Function DecodeString(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
    Friend Class StringStore
        Friend Shared Function GetString(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
End Namespace

Namespace tEmJcLITC8aeWAqhPA
    Friend Class GOZuFrNRq1XKEntOOO
        Friend Shared Function RKjsGMCY9(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
End Namespace

' Names that the callers reach through Global. or through an Imports, both of which start at the
' global namespace.
Namespace Global.tEmJcLITC8aeWAqhPA
    Friend Class GOZuFrNRq1XKEntOOO
        Friend Shared Function RKjsGMCY9(ByVal key As Integer) As String
            Return Global.analyze_Lotto2.HiddenString.Text(key)
        End Function
    End Class
End Namespace

Namespace Global.StringProtection
    Friend Class StringDecoder
        Friend Shared Function Decode(ByVal key As Integer) As String
            Return Global.analyze_Lotto2.HiddenString.Text(key)
        End Function
    End Class
End Namespace

Namespace Global.EncodedStrings
    Friend Class StringStore
        Friend Shared Function GetText(ByVal key As Integer) As String
            Return Global.analyze_Lotto2.HiddenString.Text(key)
        End Function
    End Class
End Namespace

Namespace Global.LottoAnalyze.EncodedText
    Friend Class Decoder
        Friend Shared Function GetString(ByVal key As Integer) As String
            Return Global.analyze_Lotto2.HiddenString.Text(key)
        End Function
    End Class
End Namespace

Namespace Global.Lang
    Friend Class Language
        Friend Shared Function GetString(ByVal key As Integer) As String
            Return Global.analyze_Lotto2.HiddenString.Text(key)
        End Function
    End Class
End Namespace

Namespace Global.StringDecoder
    Friend Class Strings
        Friend Shared Function Decode(ByVal key As Integer) As String
            Return Global.analyze_Lotto2.HiddenString.Text(key)
        End Function
    End Class
End Namespace
