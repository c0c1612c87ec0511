Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Report_1Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รหัสที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รหัสที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ࣰࡵࡰഥሤẤ⹦㡨㩪Ṭர๲፴ᐶᴸ⸺㵼⵾ࡀᅂፄ᱆᥈㩊ᵌᕎ๐ᥒ㵔䕖᝘ᵚ๜ᥞᝠᥢ㉤㡦㹨㭪⥬㵮⁰㝲㥴㍶㝸㍺㱼㭾㍀㝂㝄ᡆ㽈㱊㉌㱎Ⅹ㹚㵜㍞㙠㝢㵤╦㬨㰪ു㈲ᔴᄶᘸ┺㬼㐾", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รหัสที่Column) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.วันที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ࣈͲثᰪᜬ⭮㽰⹲ώ", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.วันที่Column) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เลขหวยออก() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.เลขหวยออกColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ࣆ̾ةᰘย᱂ⵊࡌⱎᡐẒᰔᵖಘ๚ᴜⵞ㵠Ḣᝤᝦ½ࡢᡤ㡦ᝨᱪᱬ㝮ᐰ㑲㕴㝶⥸㱺ᱼ㝾ᑀ᱂ῄ⁆ᝈᡊ呌㝎㑐≒㕔㱖╘ⱚ㽜ᕞ■⩢㱤Ⅶ", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.เลขหวยออกColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ลำดับที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.ลำดับที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ࣔͦثᰪᜬ⭮▰ề㑲ˌŝℜࡆࡈํࡌᅎ᱐⭒㍔ₖ┘㹚ⵜᑞᙠ࡬", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.ลำดับที่Column) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ตรง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.ตรงColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ࣅͥةᰘย᱂ⵊࡌⱎᡐẒᰔå", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.ตรงColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วิ่ง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.วิ่งColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ࣈͲثᰪᜬ⭮㽰⹲ώ", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.วิ่งColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property สองตัวบน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.สองตัวบนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ࣔͦثᰪᜬ⭮▰⩲࣐ἴ᥶㑸㩺Ⅼᑾ㍀บᙤὦẨ⹪㹬㵮⥰ㅲᥴᡶ㭸㵺㍼", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.สองตัวบนColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property สามตัวบน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.สามตัวบนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ࣔͦثᰪᜬ⭮▰⩲࣐ἴ᥶㑸㩺Ⅼᑾ㍀บᝂῄ⁆ᠨὦẨ⹪㹬㵮⥰ㅲᥴᡶ㭸㵺㍼", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.สามตัวบนColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property สองตัวล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.สองตัวล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("࣌ͮت᱘ᱪᱬᝮ⑰ᱲᵴᕶᵸ᡺೼᥾ᝀ᱂᱄ᙆᴈẊ᱌ⅎ᱐᱒ᑔᙖ⹘ᙚᱜᵞ", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.สองตัวล่างColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property สามตัวล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.สามตัวล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("࣌ͮت᱘ᱪᱬᝮ⑰ᱲᵴᕶᵸ᡺೼᥾ᝀ᱂᱄ᙆᴈẊ᱌ⅎ᱐᱒ᑔᙖ⹘⑚ᱜᵞ", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.สามตัวล่างColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property โต๊ด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.โต๊ดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ࣔͥؠ᱘Ỡ᜺ᱼ⅞", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.โต๊ดColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วิ่งบน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.วิ่งบนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ࣈͲثᰪᜬ⭮㽰ῲ⩴㕶Ṹ", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.วิ่งบนColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วิ่งล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.วิ่งล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ࣈͲثᰪᜬ⭮㽰⩲࣐ἴ᥶Ẹ", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.วิ่งล่างColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property สองโต๊ด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.สองโต๊ดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("࣌ͮت᱘Ỡ᜺ᱼⅾ㕶Ṹ", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.สองโต๊ดColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมตรง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมตรงColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("࣏ͦجᰩᜫ⭧▯Ộ⹳⍵ῷ", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมตรงColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมวิ่ง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมวิ่งColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("࣏ͦجᰩᜫ⭧▯Ẹ㹺㕼ⅾࣄᝆ", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมวิ่งColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวม2ตัวบน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวม2ตัวบนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("࣏ͦجᰩᜫ⭧▯⩲࣐ἴ᥶㑸㩺Ⅼᑾ", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวม2ตัวบนColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวม3ตัวบน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวม3ตัวบนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("࣏ͦجᰩᜫ⭧▯⩲࣐ἴ᥶㑸㩺Ⅼᑾ⅀᝜ὦẨ⹪㹬㵮⥰ㅲᥴᡶ㭸㵺㍼", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวม3ตัวบนColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวม2ตัวล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวม2ตัวล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("࣏ͦجᰩᜫ⭧▯࣌ͮت᱘ᱪᱬᝮ⑰ᱲᵴᕶᵸ᡺೼", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวม2ตัวล่างColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวม3ตัวล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวม3ตัวล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("࣏ͦجᰩᜫ⭧▯࣌ͮت᱘ᱪᱬᝮ⑰ᱲᵴᕶᵸ᡺೼㽀᱂⅄", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวม3ตัวล่างColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมโต๊ด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมโต๊ดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("࣏ͦجᰩᜫ⭧▯ؠ᱘Ỡ", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมโต๊ดColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมวิ่งบน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมวิ่งบนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("࣏ͦجᰩᜫ⭧▯Ẹ㹺㕼ⅾࣄᝆῲ⩴㕶Ṹ", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมวิ่งบนColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมวิ่งล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมวิ่งล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("࣏ͦجᰩᜫ⭧▯Ẹ㹺㕼ⅾࣄᝆ⩲࣐ἴ᥶Ẹ", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมวิ่งล่างColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมสองโต๊ด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมสองโต๊ดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("࣏ͦجᰩᜫ⭧▯࣌ͮت᱘Ỡ᜺ᱼⅾ㕶Ṹ", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมสองโต๊ดColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จ่ายตรง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.จ่ายตรงColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ࣚͬخ᱒ᱴ᱖ḙ᭛᭝ҟࡡࡣ", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.จ่ายตรงColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จ่ายวิ่ง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.จ่ายวิ่งColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ࣚͬخ᱒ᱴ᱖ḙ᭛᭝Ҝ٥", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.จ่ายวิ่งColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จ่าย2ตัวบน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.จ่าย2ตัวบนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ࣚͬخ᱒ᱴ᱖ḙ᭛᭝ᡐௐⵒⵔ㑖೘࡚", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.จ่าย2ตัวบนColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จ่าย3ตัวบน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.จ่าย3ตัวบนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ࣚͬخ᱒ᱴ᱖ḙ᭛᭝ᡐௐⵒⵔ㑖೘⅚", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.จ่าย3ตัวบนColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จ่าย2ตัวล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.จ่าย2ตัวล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ࣚͬخ᱒ᱴ᱖ḙ᭛᭝ٜࣘࡐ࣒ࣖ࣢ࣄࡤ", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.จ่าย2ตัวล่างColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จ่าย3ตัวล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.จ่าย3ตัวล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ࣚͬخ᱒ᱴ᱖ḙ᭛᭝ٜࣘࡐ࣒ࣖ࣢ࣄࡤ⅚", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.จ่าย3ตัวล่างColumn) = CType(value,String)
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จ่ายโต๊ด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.จ่ายโต๊ดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ࣚͬخ᱒ᱴ᱖ḙ᭛᭝᡼䡾噀", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.จ่ายโต๊ดColumn) = CType(value,String)
            End Set
        End Property
        
    End Class
    
End Class
