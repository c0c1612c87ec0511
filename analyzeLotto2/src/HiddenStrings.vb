' The program's own lookup of the strings that it hides from a reader, written here because the
' first commit calls it under many names and holds none of them. The calls share one key space:
' every name below hands its key on to HiddenString.Text, which decodes nothing and holds no
' table; it gives back the key's own digits as text (GetString(108684) gives "108684").

Friend NotInheritable Class HiddenString
    ''' <summary>
    ''' Every name in this file ends up here, so changing this one line changes what all of them
    ''' return. The key is formatted with the invariant culture, so the text does not depend on the
    ''' machine's regional settings: 353322 gives "353322" with no group separators, a negative key
    ''' such as -7 gives "-7" with the invariant minus sign, and zero gives "0".
    ''' </summary>
    Friend Shared Function Text(ByVal key As Integer) As String
        ' ToString with no format string uses the general format, so the digits come back
        ' unpadded. Key 12 gives "12", never "000012", and two different keys never give the same
        ' text.
        Return key.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function
End Class

' Names that the callers reach unqualified, with no Imports.
<HideModuleName()> _
Friend Module HiddenStringCalls
    ''' <summary>
    ''' As a member of a module marked HideModuleName, this is found by a bare call such as
    ''' GETString(4418), which gives "4418". The four functions in this module are interchangeable,
    ''' since each hands its Integer straight through.
    ''' </summary>
    Friend Function GETString(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
    ''' <summary>
    ''' Same result as GETString for the same key: Long_CNAME(4460) gives "4460".
    ''' </summary>
    Friend Function Long_CNAME(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
    ''' <summary>
    ''' The leading underscore is part of the name as callers write it; the key is formatted like
    ''' every other key here.
    ''' </summary>
    Friend Function _StrFormat(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
    ''' <summary>
    ''' GetMess(12872) gives "12872". Nothing is looked up, so any Integer key returns its digits.
    ''' </summary>
    Friend Function GetMess(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
End Module

' C is called unqualified in FrmTOPกระจาย and FrmTOPkeep. It is each form's own member, not a
' module's: a name that the whole namespace sees would also catch the loop variables that other
' classes declare by inference (For c = ...).
Partial Class FrmTOPกระจาย
    ''' <summary>
    ''' Private keeps this C out of other classes. Shared lets both shared and instance members of
    ''' the form call it. For example, C(4460) gives "4460".
    ''' </summary>
    Private Shared Function C(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
End Class

Partial Class FrmTOPkeep
    ''' <summary>
    ''' Both forms' copies forward to HiddenString.Text, so they give the same text for the same
    ''' key. Editing one copy leaves the other form untouched.
    ''' </summary>
    Private Shared Function C(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
End Class

' Three entry screens hide strings behind a key that is not a number: a list of keys, or text.
' Each hands its key back as it is.
Partial Class FrmLottoSP4_server
    ''' <summary>
    ''' The argument comes back as the same String, unchanged. A list of keys written as text keeps
    ''' its separators and spaces as they were, and Nothing comes back as Nothing.
    ''' </summary>
    Private Shared Function DesEncrypt(ByVal key As String) As String
        Return key
    End Function
End Class

Partial Class FrmLottoSP4_LAOS
    ''' <summary>
    ''' Nothing is converted from Base64 here: the text passed in is the text returned, whatever
    ''' characters it holds.
    ''' </summary>
    Private Shared Function Base64Decode(ByVal key As String) As String
        Return key
    End Function
End Class

Partial Class FrmLottoSP4_SEMI_NEW
    ''' <summary>
    ''' Returns its argument as it is. No null check or conversion happens despite the name.
    ''' </summary>
    Private Shared Function CheckNulltoSpaceInTextboxAndConvert(ByVal key As String) As String
        Return key
    End Function
End Class

' Two send screens hide strings under names of their own: FrmTOPSendServer_onTOP's layout under
' ChrW (every key is a number, most beyond any character), FrmTOPwin_PAGE_NEW under Progress, whose
' key is text and is handed back as it is.
Partial Class FrmTOPSendServer_onTOP
    ''' <summary>
    ''' Inside FrmTOPSendServer_onTOP, an unqualified ChrW finds this class member before the Visual
    ''' Basic runtime's ChrW. So ChrW(65) here gives "65", not a one-character string. Unlike the
    ''' runtime function, which only accepts keys from -32768 to 65535, this one takes any Integer,
    ''' so a key such as 120246 gives "120246" and does not throw.
    ''' </summary>
    Private Shared Function ChrW(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
End Class

Partial Class FrmTOPwin_PAGE_NEW
    ''' <summary>
    ''' The text key is returned unchanged, so the page shows whatever text the caller passed.
    ''' </summary>
    Private Shared Function Progress(ByVal key As String) As String
        Return key
    End Function
End Class

' FrmLottoMainF6_TOTAL's report hides its cultures and number format behind
' EncryptKBThaiSub.DeCode of the Data_Other texts: each text is its own name, handed back as it is.
Friend NotInheritable Class EncryptKBThaiSub
    ''' <summary>
    ''' DeCode reverses nothing: it returns its argument. Paired with the Data_Other fields below,
    ''' each call gives back that field's own name.
    ''' </summary>
    Friend Shared Function DeCode(ByVal key As String) As String
        Return key
    End Function
End Class

Partial Class FrmLottoMainF6_TOTAL
    ''' <summary>
    ''' NameOf is fixed when the code compiles, so Data_Other holds "Data_Other" and
    ''' DeCode(Data_Other) gives the same. Renaming a field changes the text the report receives.
    ''' </summary>
    Private Shared ReadOnly Data_Other As String = NameOf(Data_Other)
    Private Shared ReadOnly Data_Other1 As String = NameOf(Data_Other1)
    Private Shared ReadOnly Data_Other6 As String = NameOf(Data_Other6)
    ''' <summary>
    ''' Data_Other_UI holds "Data_Other_UI", underscores included.
    ''' </summary>
    Private Shared ReadOnly Data_Other_UI As String = NameOf(Data_Other_UI)
End Class

' Frm_สู้รวม reads its texts and formats from numbered SEP members, each giving its own name.
Partial Class Frm_สู้รวม
    ''' <summary>
    ''' SEP4 holds "SEP4". The number is part of the text, not a key for HiddenString.Text, so these
    ''' fields never go through the key lookup.
    ''' </summary>
    Private Shared ReadOnly SEP4 As String = NameOf(SEP4)
    Private Shared ReadOnly SEP5 As String = NameOf(SEP5)
    Private Shared ReadOnly SEP23 As String = NameOf(SEP23)
    Private Shared ReadOnly SEP29 As String = NameOf(SEP29)
    Private Shared ReadOnly SEP30 As String = NameOf(SEP30)
    Private Shared ReadOnly SEP46 As String = NameOf(SEP46)
    Private Shared ReadOnly SEP47 As String = NameOf(SEP47)
    Private Shared ReadOnly SEP48 As String = NameOf(SEP48)
    Private Shared ReadOnly SEP52 As String = NameOf(SEP52)
    Private Shared ReadOnly SEP53 As String = NameOf(SEP53)
    Private Shared ReadOnly SEP54 As String = NameOf(SEP54)
    ''' <summary>
    ''' SEP146 holds "SEP146". As with every SEP field, renaming it changes the text the form reads.
    ''' </summary>
    Private Shared ReadOnly SEP146 As String = NameOf(SEP146)
End Class

''' <summary>
''' Both shared members and both nested classes forward to HiddenString.Text. So
''' StringTable.GetString(4418), StringTable.Lookup(4418), StringTable.Decoder.GetString(4418) and
''' StringTable.Resources.GetText(4418) all give "4418".
''' </summary>
Friend Class StringTable
    Friend Shared Function GetString(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
    Friend Shared Function Lookup(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
    ''' <summary>
    ''' A nested class is reached through its outer name, as StringTable.Decoder, so it does not
    ''' clash with the Decoder classes nested in other holders.
    ''' </summary>
    Friend Class Decoder
        Friend Shared Function GetString(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
    ''' <summary>
    ''' The member is GetText, not GetString; callers must use that exact name on
    ''' StringTable.Resources.
    ''' </summary>
    Friend Class Resources
        Friend Shared Function GetText(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
End Class

''' <summary>
''' Decode, Lookup and Decrypt are three names for one result. None of them reverses, checks or
''' caches anything.
''' </summary>
Friend Class ProtectedStrings
    Friend Shared Function Decode(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
    Friend Shared Function Lookup(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
    ''' <summary>
    ''' Decrypt takes no secret and does no decryption: Decrypt(496962) gives "496962".
    ''' </summary>
    Friend Shared Function Decrypt(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
    Friend Class Decoder
        Friend Shared Function GetString(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
    ''' <summary>
    ''' ProtectedStrings.StringStore.GetString(497034) gives "497034", the same as every other
    ''' holder for that key.
    ''' </summary>
    Friend Class StringStore
        Friend Shared Function GetString(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
End Class

''' <summary>
''' This StringDecoder lives in the project's root namespace. The StringDecoder class under
''' Global.StringProtection and the namespace Global.StringDecoder are separate, so which one a call
''' reaches depends on how the name is qualified.
''' </summary>
Friend Class StringDecoder
    Friend Shared Function Decode(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
    Friend Shared Function GetString(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
    ''' <summary>
    ''' Inside StringDecoder, an unqualified StringTable means this nested class, not the top-level
    ''' StringTable. Both give the same text for a key, so the choice does not change results.
    ''' </summary>
    Friend Class StringTable
        Friend Shared Function GetString(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
    ''' <summary>
    ''' StringDecoder.Strings offers GetString, while the class Strings in namespace
    ''' Global.StringDecoder offers Decode; the member name must match the holder used.
    ''' </summary>
    Friend Class Strings
        Friend Shared Function GetString(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
    ''' <summary>
    ''' Table.GetText(353356) gives "353356".
    ''' </summary>
    Friend Class Table
        Friend Shared Function GetText(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
End Class

''' <summary>
''' EncodedStrings here is a class in the project's root namespace. The namespace
''' Global.EncodedStrings further down is a different holder, with a StringStore offering GetText.
''' </summary>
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

''' <summary>
''' EncStrings.Decoder.Decode(4418) gives "4418".
''' </summary>
Friend Class EncStrings
    Friend Class Decoder
        Friend Shared Function Decode(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
End Class

''' <summary>
''' GetText reads no image or resource; it returns the key's digits.
''' </summary>
Friend Class hidden_text_image
    Friend Shared Function GetText(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
End Class

''' <summary>
''' GetCompString(482992) gives "482992".
''' </summary>
Friend Class CompStr
    Friend Shared Function GetCompString(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
End Class

''' <summary>
''' L.str(490308) gives "490308", like every other holder.
''' </summary>
Friend Class L
    Friend Shared Function str(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
End Class

''' <summary>
''' StringDecoding.EncodedStrings is nested and separate from the top-level EncodedStrings class;
''' its only member is Read.
''' </summary>
Friend Class StringDecoding
    Friend Class EncodedStrings
        Friend Shared Function Read(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
End Class

''' <summary>
''' StringResource (singular) has GetText directly. StringResources (plural), below, puts its
''' methods under Decoder.
''' </summary>
Friend Class StringResource
    Friend Shared Function GetText(ByVal key As Integer) As String
        Return HiddenString.Text(key)
    End Function
End Class

''' <summary>
''' GetString and GetText on this Decoder give the same text for the same key.
''' </summary>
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

''' <summary>
''' The method is Lookup, reached as TextResources.StringStore.Lookup(key).
''' </summary>
Friend Class TextResources
    Friend Class StringStore
        Friend Shared Function Lookup(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
End Class

''' <summary>
''' Table.Read, Store.Decode and StringTable.Decode under EncodedText all return the key's digits.
''' The class Decoder in namespace Global.LottoAnalyze.EncodedText is a separate holder.
''' </summary>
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
    ''' <summary>
    ''' EncodedText.StringTable is distinct from the top-level StringTable and from
    ''' StringDecoder.StringTable; within EncodedText, the bare name means this one.
    ''' </summary>
    Friend Class StringTable
        Friend Shared Function Decode(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
End Class

Namespace StringProtection
    ''' <summary>
    ''' This namespace is declared without Global, so it sits under the project's root namespace.
    ''' Global.StringProtection further down is another namespace whose StringDecoder has only
    ''' Decode.
    ''' </summary>
    Friend Class StringDecoder
        Friend Shared Function GetString(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
        ''' <summary>
        ''' DecodeString and GetString return identical text for the same key.
        ''' </summary>
        Friend Shared Function DecodeString(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
    ''' <summary>
    ''' StringProtection.StringStore.GetString(497056) gives "497056".
    ''' </summary>
    Friend Class StringStore
        Friend Shared Function GetString(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
End Namespace

Namespace tEmJcLITC8aeWAqhPA
    ''' <summary>
    ''' This copy is under the project's root namespace and serves callers that reach the namespace
    ''' relative to the project.
    ''' </summary>
    Friend Class GOZuFrNRq1XKEntOOO
        Friend Shared Function RKjsGMCY9(ByVal key As Integer) As String
            Return HiddenString.Text(key)
        End Function
    End Class
End Namespace

' Names that the callers reach through Global. or through an Imports, both of which start at the
' global namespace.
Namespace Global.tEmJcLITC8aeWAqhPA
    ''' <summary>
    ''' This copy sits at the global root and serves callers that write Global.tEmJcLITC8aeWAqhPA or
    ''' import that namespace. Both copies give the same text for a key.
    ''' </summary>
    Friend Class GOZuFrNRq1XKEntOOO
        Friend Shared Function RKjsGMCY9(ByVal key As Integer) As String
            ' The full path is needed because code in a namespace declared under Global does not
            ' search the project's root namespace, so the bare name HiddenString would not resolve
            ' here.
            Return Global.analyze_Lotto2.HiddenString.Text(key)
        End Function
    End Class
End Namespace

Namespace Global.StringProtection
    ''' <summary>
    ''' Only Decode is offered on this StringDecoder. A call to GetString on it would not bind, even
    ''' though the project-level StringDecoder has one.
    ''' </summary>
    Friend Class StringDecoder
        Friend Shared Function Decode(ByVal key As Integer) As String
            Return Global.analyze_Lotto2.HiddenString.Text(key)
        End Function
    End Class
End Namespace

Namespace Global.EncodedStrings
    ''' <summary>
    ''' Global.EncodedStrings.StringStore.GetText(497086) gives "497086".
    ''' </summary>
    Friend Class StringStore
        Friend Shared Function GetText(ByVal key As Integer) As String
            Return Global.analyze_Lotto2.HiddenString.Text(key)
        End Function
    End Class
End Namespace

Namespace Global.LottoAnalyze.EncodedText
    ''' <summary>
    ''' This Decoder is found only through the full path Global.LottoAnalyze.EncodedText or an
    ''' Imports of it, not through the EncodedText class in the project.
    ''' </summary>
    Friend Class Decoder
        Friend Shared Function GetString(ByVal key As Integer) As String
            Return Global.analyze_Lotto2.HiddenString.Text(key)
        End Function
    End Class
End Namespace

Namespace Global.Lang
    ''' <summary>
    ''' Language.GetString(497114) gives "497114". No language or culture is selected; the invariant
    ''' digits come back.
    ''' </summary>
    Friend Class Language
        Friend Shared Function GetString(ByVal key As Integer) As String
            Return Global.analyze_Lotto2.HiddenString.Text(key)
        End Function
    End Class
End Namespace

Namespace Global.StringDecoder
    ''' <summary>
    ''' Namespace Global.StringDecoder shares its name with the StringDecoder class in the project.
    ''' Through Global, Strings.Decode is reached here.
    ''' </summary>
    Friend Class Strings
        Friend Shared Function Decode(ByVal key As Integer) As String
            Return Global.analyze_Lotto2.HiddenString.Text(key)
        End Function
    End Class
End Namespace

' Holders that the callers read a hidden string from by a member's name rather than by a key: each
' member gives its own name as text, or, where its name carries a key, that key's digits.
Friend Class RM
    ''' <summary>
    ''' The argument is a name, not a key, and comes back as the same string: RM.GetString("Title")
    ''' gives "Title".
    ''' </summary>
    Friend Shared Function GetString(ByVal name As String) As String
        Return name
    End Function
End Class

Friend Class ClassStr
    ''' <summary>
    ''' Each field passes the number in its own name to HiddenString.Text, so String118374 holds
    ''' "118374". The shared fields are set once, when ClassStr is first used, and do not change
    ''' after.
    ''' </summary>
    Friend Shared ReadOnly String118374 As String = HiddenString.Text(118374)
    Friend Shared ReadOnly String118458 As String = HiddenString.Text(118458)
    Friend Shared ReadOnly String120246 As String = HiddenString.Text(120246)
    Friend Shared ReadOnly String12872 As String = HiddenString.Text(12872)
    Friend Shared ReadOnly String168924 As String = HiddenString.Text(168924)
    Friend Shared ReadOnly String350010 As String = HiddenString.Text(350010)
    Friend Shared ReadOnly String351258 As String = HiddenString.Text(351258)
    Friend Shared ReadOnly String351760 As String = HiddenString.Text(351760)
    Friend Shared ReadOnly String353322 As String = HiddenString.Text(353322)
    Friend Shared ReadOnly String353332 As String = HiddenString.Text(353332)
    Friend Shared ReadOnly String353342 As String = HiddenString.Text(353342)
    Friend Shared ReadOnly String353356 As String = HiddenString.Text(353356)
    ''' <summary>
    ''' String4418 holds "4418". Names with fewer digits get shorter text, as the key is not padded.
    ''' </summary>
    Friend Shared ReadOnly String4418 As String = HiddenString.Text(4418)
    Friend Shared ReadOnly String4460 As String = HiddenString.Text(4460)
    Friend Shared ReadOnly String482992 As String = HiddenString.Text(482992)
    Friend Shared ReadOnly String490308 As String = HiddenString.Text(490308)
    Friend Shared ReadOnly String496962 As String = HiddenString.Text(496962)
    Friend Shared ReadOnly String497034 As String = HiddenString.Text(497034)
    Friend Shared ReadOnly String497056 As String = HiddenString.Text(497056)
    Friend Shared ReadOnly String497086 As String = HiddenString.Text(497086)
    ''' <summary>
    ''' Adding a field here needs its name's number and its key to agree, since callers pick the
    ''' field by name.
    ''' </summary>
    Friend Shared ReadOnly String497114 As String = HiddenString.Text(497114)
End Class

Friend Class FixString
    ''' <summary>
    ''' NameOf keeps every character of the identifier, Thai and other scripts included, so each
    ''' FixString field holds exactly its own name.
    ''' </summary>
    Friend Shared ReadOnly B2GRThบคส As String = NameOf(B2GRThบคส)
    Friend Shared ReadOnly B2上ULRบคล As String = NameOf(B2上ULRบคล)
    Friend Shared ReadOnly B2上ทบคส As String = NameOf(B2上ทบคส)
    ''' <summary>
    ''' No00 through No99 hold the texts "No00" through "No99", one field per repeated digit.
    ''' </summary>
    Friend Shared ReadOnly No00 As String = NameOf(No00)
    Friend Shared ReadOnly No11 As String = NameOf(No11)
    Friend Shared ReadOnly No22 As String = NameOf(No22)
    Friend Shared ReadOnly No33 As String = NameOf(No33)
    Friend Shared ReadOnly No44 As String = NameOf(No44)
    Friend Shared ReadOnly No55 As String = NameOf(No55)
    Friend Shared ReadOnly No66 As String = NameOf(No66)
    Friend Shared ReadOnly No77 As String = NameOf(No77)
    Friend Shared ReadOnly No88 As String = NameOf(No88)
    Friend Shared ReadOnly No99 As String = NameOf(No99)
    ''' <summary>
    ''' WinTypeほ holds its own name, the final character included.
    ''' </summary>
    Friend Shared ReadOnly WinTypeほ As String = NameOf(WinTypeほ)
End Class

Friend Class MySQLClass
    ''' <summary>
    ''' The text keeps the name's exact case, "Data_local", so a case-sensitive comparison treats it
    ''' as different from "data_local".
    ''' </summary>
    Friend Shared ReadOnly Data_local As String = NameOf(Data_local)
    ''' <summary>
    ''' Each txt_ field holds its name with the "txt_" prefix: txt_1220 holds "txt_1220", not
    ''' "1220".
    ''' </summary>
    Friend Shared ReadOnly txt_1220 As String = NameOf(txt_1220)
    Friend Shared ReadOnly txt_b30 As String = NameOf(txt_b30)
    Friend Shared ReadOnly txt_b40 As String = NameOf(txt_b40)
    Friend Shared ReadOnly txt_b50 As String = NameOf(txt_b50)
    Friend Shared ReadOnly txt_b60 As String = NameOf(txt_b60)
    Friend Shared ReadOnly txt_b70 As String = NameOf(txt_b70)
    Friend Shared ReadOnly txt_b80 As String = NameOf(txt_b80)
    Friend Shared ReadOnly txt_b90 As String = NameOf(txt_b90)
    Friend Shared ReadOnly txt_b91 As String = NameOf(txt_b91)
    Friend Shared ReadOnly txt_b92 As String = NameOf(txt_b92)
    Friend Shared ReadOnly txt_d22 As String = NameOf(txt_d22)
    Friend Shared ReadOnly txt_d220 As String = NameOf(txt_d220)
    Friend Shared ReadOnly txt_d23 As String = NameOf(txt_d23)
    Friend Shared ReadOnly txt_d271 As String = NameOf(txt_d271)
    Friend Shared ReadOnly txt_down As String = NameOf(txt_down)
    Friend Shared ReadOnly txt_dpan As String = NameOf(txt_dpan)
    Friend Shared ReadOnly txt_num1 As String = NameOf(txt_num1)
    Friend Shared ReadOnly txt_num10 As String = NameOf(txt_num10)
    Friend Shared ReadOnly txt_num11 As String = NameOf(txt_num11)
    Friend Shared ReadOnly txt_num1514 As String = NameOf(txt_num1514)
    Friend Shared ReadOnly txt_num16 As String = NameOf(txt_num16)
    Friend Shared ReadOnly txt_num2 As String = NameOf(txt_num2)
    Friend Shared ReadOnly txt_num5 As String = NameOf(txt_num5)
    Friend Shared ReadOnly txt_num9 As String = NameOf(txt_num9)
    ''' <summary>
    ''' txt_upper holds "txt_upper", in lower case as written.
    ''' </summary>
    Friend Shared ReadOnly txt_upper As String = NameOf(txt_upper)
End Class

Friend Class Texts
    ''' <summary>
    ''' Each Texts field holds its own name: s0 holds "s0" and s410 holds "s410".
    ''' </summary>
    Friend Shared ReadOnly dda As String = NameOf(dda)
    Friend Shared ReadOnly s0 As String = NameOf(s0)
    Friend Shared ReadOnly s201 As String = NameOf(s201)
    Friend Shared ReadOnly s208 As String = NameOf(s208)
    Friend Shared ReadOnly s217 As String = NameOf(s217)
    Friend Shared ReadOnly s224 As String = NameOf(s224)
    Friend Shared ReadOnly s25 As String = NameOf(s25)
    Friend Shared ReadOnly s4 As String = NameOf(s4)
    Friend Shared ReadOnly s410 As String = NameOf(s410)
    Friend Shared ReadOnly s7 As String = NameOf(s7)
    Friend Shared ReadOnly s8 As String = NameOf(s8)
    Friend Shared ReadOnly s9 As String = NameOf(s9)
End Class

Friend Class LocalizedCompany
    ''' <summary>
    ''' DefaultFontName holds the text "DefaultFontName", not the name of any font.
    ''' </summary>
    Friend Shared ReadOnly DefaultFontName As String = NameOf(DefaultFontName)
End Class

Namespace Global
    ''' <summary>
    ''' Declared inside Namespace Global, MyResources sits at the root of all namespaces. It is
    ''' reached as MyResources or Global.MyResources, not through the project's root namespace.
    ''' </summary>
    Friend Class MyResources
        Friend Shared ReadOnly ADD_DLUCK_DETAIL As String = NameOf(ADD_DLUCK_DETAIL)
        Friend Shared ReadOnly ADD_POINT As String = NameOf(ADD_POINT)
        Friend Shared ReadOnly ALL As String = NameOf(ALL)
        Friend Shared ReadOnly ANALYZE_LOTTO As String = NameOf(ANALYZE_LOTTO)
        Friend Shared ReadOnly BENCHMARK As String = NameOf(BENCHMARK)
        Friend Shared ReadOnly BENCHMARK_2_UST As String = NameOf(BENCHMARK_2_UST)
        Friend Shared ReadOnly BENCHMARK_5_WIN As String = NameOf(BENCHMARK_5_WIN)
        Friend Shared ReadOnly BENCHMARK_UST As String = NameOf(BENCHMARK_UST)
        Friend Shared ReadOnly BENCMARK_WIN As String = NameOf(BENCMARK_WIN)
        ''' <summary>
        ''' The brackets let a keyword serve as a field name, and NameOf drops them. So [CLASS]
        ''' holds "CLASS", and [DATE] holds "DATE".
        ''' </summary>
        Friend Shared ReadOnly [CLASS] As String = NameOf([CLASS])
        Friend Shared ReadOnly CLST_POINT_CLM As String = NameOf(CLST_POINT_CLM)
        Friend Shared ReadOnly CNT_DELETE As String = NameOf(CNT_DELETE)
        Friend Shared ReadOnly CONTEXT_MENU As String = NameOf(CONTEXT_MENU)
        Friend Shared ReadOnly DATA_GRID_VIEW1 As String = NameOf(DATA_GRID_VIEW1)
        Friend Shared ReadOnly [DATE] As String = NameOf([DATE])
        Friend Shared ReadOnly DELETE As String = NameOf(DELETE)
        Friend Shared ReadOnly DGV2_RUT_CODE_CLM As String = NameOf(DGV2_RUT_CODE_CLM)
        Friend Shared ReadOnly DISCORD As String = NameOf(DISCORD)
        Friend Shared ReadOnly ESC As String = NameOf(ESC)
        Friend Shared ReadOnly ESC_EXIT As String = NameOf(ESC_EXIT)
        ''' <summary>
        ''' F holds "F" and F2 holds "F2". A field named by its key gives that name, not a key's
        ''' digits.
        ''' </summary>
        Friend Shared ReadOnly F As String = NameOf(F)
        Friend Shared ReadOnly F2 As String = NameOf(F2)
        Friend Shared ReadOnly F2_DICT As String = NameOf(F2_DICT)
        Friend Shared ReadOnly FCHK_CST As String = NameOf(FCHK_CST)
        Friend Shared ReadOnly FCHK_UST As String = NameOf(FCHK_UST)
        Friend Shared ReadOnly FCHK_VIP As String = NameOf(FCHK_VIP)
        Friend Shared ReadOnly FRM_STAT_LOTTO_ANALYZE_MAIN_04 As String = NameOf(FRM_STAT_LOTTO_ANALYZE_MAIN_04)
        Friend Shared ReadOnly F_DICT As String = NameOf(F_DICT)
        Friend Shared ReadOnly HIT As String = NameOf(HIT)
        Friend Shared ReadOnly IN_SHOP As String = NameOf(IN_SHOP)
        Friend Shared ReadOnly LS_PRICE_ACCUM As String = NameOf(LS_PRICE_ACCUM)
        Friend Shared ReadOnly LS_PRICE_WIN As String = NameOf(LS_PRICE_WIN)
        Friend Shared ReadOnly LS_PRICE_WIN_DIVIDE As String = NameOf(LS_PRICE_WIN_DIVIDE)
        Friend Shared ReadOnly LS_PRICE_WIN_HDR As String = NameOf(LS_PRICE_WIN_HDR)
        Friend Shared ReadOnly LUCK_LOTTO As String = NameOf(LUCK_LOTTO)
        Friend Shared ReadOnly Ligh As String = NameOf(Ligh)
        Friend Shared ReadOnly MAIN_LUCK As String = NameOf(MAIN_LUCK)
        Friend Shared ReadOnly NAME_SHOP As String = NameOf(NAME_SHOP)
        Friend Shared ReadOnly NCLASS As String = NameOf(NCLASS)
        Friend Shared ReadOnly NO_WIN_10 As String = NameOf(NO_WIN_10)
        Friend Shared ReadOnly NO_WIN_L As String = NameOf(NO_WIN_L)
        Friend Shared ReadOnly NROW As String = NameOf(NROW)
        Friend Shared ReadOnly NUMBER As String = NameOf(NUMBER)
        Friend Shared ReadOnly PANEL_EX2 As String = NameOf(PANEL_EX2)
        Friend Shared ReadOnly PAY As String = NameOf(PAY)
        Friend Shared ReadOnly PRICE_DIVIDE As String = NameOf(PRICE_DIVIDE)
        Friend Shared ReadOnly RUT_CODE_CLM As String = NameOf(RUT_CODE_CLM)
        Friend Shared ReadOnly SAVE_LOTTO_ALL_CLASS As String = NameOf(SAVE_LOTTO_ALL_CLASS)
        Friend Shared ReadOnly SHOP_RECORD As String = NameOf(SHOP_RECORD)
        Friend Shared ReadOnly SHOW_TOTAL_WIN As String = NameOf(SHOW_TOTAL_WIN)
        Friend Shared ReadOnly SL_BILL As String = NameOf(SL_BILL)
        Friend Shared ReadOnly SL_BILL_WIN As String = NameOf(SL_BILL_WIN)
        Friend Shared ReadOnly SL_BILL_WIN_UNIT As String = NameOf(SL_BILL_WIN_UNIT)
        Friend Shared ReadOnly STAT_ADD_DLUCK_DETAIL As String = NameOf(STAT_ADD_DLUCK_DETAIL)
        Friend Shared ReadOnly STAT_ADD_POINT As String = NameOf(STAT_ADD_POINT)
        Friend Shared ReadOnly STAT_ALL As String = NameOf(STAT_ALL)
        Friend Shared ReadOnly STAT_ALL_CLASS As String = NameOf(STAT_ALL_CLASS)
        Friend Shared ReadOnly STAT_ALL_WIN As String = NameOf(STAT_ALL_WIN)
        Friend Shared ReadOnly STAT_ANALYZE_CLASS As String = NameOf(STAT_ANALYZE_CLASS)
        Friend Shared ReadOnly STAT_BENCHMARK As String = NameOf(STAT_BENCHMARK)
        Friend Shared ReadOnly STAT_CLASS As String = NameOf(STAT_CLASS)
        Friend Shared ReadOnly STAT_DATE As String = NameOf(STAT_DATE)
        Friend Shared ReadOnly STAT_DISCORD As String = NameOf(STAT_DISCORD)
        Friend Shared ReadOnly STAT_IN_SHOP As String = NameOf(STAT_IN_SHOP)
        Friend Shared ReadOnly STAT_NAME As String = NameOf(STAT_NAME)
        Friend Shared ReadOnly STAT_PAY As String = NameOf(STAT_PAY)
        Friend Shared ReadOnly STAT_SHOP_RECORD As String = NameOf(STAT_SHOP_RECORD)
        Friend Shared ReadOnly STAT_TAKE As String = NameOf(STAT_TAKE)
        Friend Shared ReadOnly STAT_TOTAL_CLASS As String = NameOf(STAT_TOTAL_CLASS)
        Friend Shared ReadOnly STAT_WIN As String = NameOf(STAT_WIN)
        Friend Shared ReadOnly SUM_ACCUM_CLM As String = NameOf(SUM_ACCUM_CLM)
        Friend Shared ReadOnly SUM_ACCUM_DETAIL_WINNER As String = NameOf(SUM_ACCUM_DETAIL_WINNER)
        Friend Shared ReadOnly SUM_LUCK As String = NameOf(SUM_LUCK)
        Friend Shared ReadOnly SUM_LUCK_CLM As String = NameOf(SUM_LUCK_CLM)
        Friend Shared ReadOnly SUM_PAY_CLM As String = NameOf(SUM_PAY_CLM)
        Friend Shared ReadOnly SUM_WINP_CLM As String = NameOf(SUM_WINP_CLM)
        Friend Shared ReadOnly SUM_WIN_CLM As String = NameOf(SUM_WIN_CLM)
        Friend Shared ReadOnly SUM_WIN_HDR_CLM As String = NameOf(SUM_WIN_HDR_CLM)
        Friend Shared ReadOnly TAKE As String = NameOf(TAKE)
        ''' <summary>
        ''' TEXT holds "TEXT" and TXT holds "TXT"; the two fields give different text.
        ''' </summary>
        Friend Shared ReadOnly TEXT As String = NameOf(TEXT)
        Friend Shared ReadOnly TEXT_BOX_X14 As String = NameOf(TEXT_BOX_X14)
        Friend Shared ReadOnly TEXT_BOX_X9 As String = NameOf(TEXT_BOX_X9)
        Friend Shared ReadOnly TEXT_BOX_X_7 As String = NameOf(TEXT_BOX_X_7)
        Friend Shared ReadOnly TEXT_BOX_X_BORDER As String = NameOf(TEXT_BOX_X_BORDER)
        Friend Shared ReadOnly TEXT_FILE_TXT As String = NameOf(TEXT_FILE_TXT)
        Friend Shared ReadOnly TOTAL_CLASS_ACCUM As String = NameOf(TOTAL_CLASS_ACCUM)
        Friend Shared ReadOnly TXT As String = NameOf(TXT)
        Friend Shared ReadOnly UST_LOTTO As String = NameOf(UST_LOTTO)
        Friend Shared ReadOnly UST_POINT_CLM As String = NameOf(UST_POINT_CLM)
        Friend Shared ReadOnly UST_SUB_POINT_CLM As String = NameOf(UST_SUB_POINT_CLM)
        Friend Shared ReadOnly V_TAKE As String = NameOf(V_TAKE)
        ''' <summary>
        ''' WIN holds "WIN"; like every MyResources field, it is set once when the class is first
        ''' used.
        ''' </summary>
        Friend Shared ReadOnly WIN As String = NameOf(WIN)
    End Class
End Namespace

' The start-up calls of the string protection: there is nothing to set up, as nothing is decoded.
Friend Class RuntimeProtection
    ''' <summary>
    ''' Initialize has an empty body, so calling it once, many times or never gives the same result.
    ''' No lookup in this file depends on it.
    ''' </summary>
    Friend Class ProtectionRuntime
        Friend Shared Sub Initialize()
        End Sub
    End Class
End Class

Friend Class RuntimeSupport
    ''' <summary>
    ''' Startup.Initialize likewise does nothing. Its place in the start-up order has no effect on
    ''' any string returned above.
    ''' </summary>
    Friend Class Startup
        Friend Shared Sub Initialize()
        End Sub
    End Class
End Class
