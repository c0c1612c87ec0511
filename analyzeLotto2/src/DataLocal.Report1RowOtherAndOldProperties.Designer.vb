Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Report_1Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property อื่นๆซื้อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.อื่นๆซื้อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;อื่นๆซื้อ&#3623;  ของ ตาราง   Report_1 เป็น &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.อื่นๆซื้อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property อืนๆถูก() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.อืนๆถูกColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;อืนๆถูก&#3623;  ของ ตาราง   Report_1 เป็น &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.อืนๆถูกColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ซื้อรวม9() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.ซื้อรวม9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;ซื้อรวม9&#3623;  ของ ตาราง   Report_1 เป็น &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.ซื้อรวม9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ซื้อper9() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.ซื้อper9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;ซื้อper9&#3623;  ของ ตาราง   Report_1 เป็น &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.ซื้อper9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เหลือ9() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.เหลือ9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;เหลือ9&#3623;  ของ ตาราง   Report_1 เป็น &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.เหลือ9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ถูกรวม9() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.ถูกรวม9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;ถูกรวม9&#3623;  ของ ตาราง   Report_1 เป็น &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.ถูกรวม9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ถูกper9() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.ถูกper9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;ถูกper9&#3623;  ของ ตาราง   Report_1 เป็น &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.ถูกper9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ถูกเหลือ9() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.ถูกเหลือ9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;ถูกเหลือ9&#3623;  ของ ตาราง   Report_1 เป็น &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.ถูกเหลือ9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ข้อความ9() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.ข้อความ9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;ข้อความ9&#3623;  ของ ตาราง   Report_1 เป็น &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.ข้อความ9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property old_ตรง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.old_ตรงColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;old_ตรง&#3623;  ของ ตาราง   Report_1 เป็น &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.old_ตรงColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property old_วิ่ง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.old_วิ่งColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;old_วิ่ง&#3623;  ของ ตาราง   Report_1 เป็น &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.old_วิ่งColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property old_รวมตรง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.old_รวมตรงColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;old_รวมตรง&#3623;  ของ ตาราง   Report_1 เป็น &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.old_รวมตรงColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property old_รวมวิ่ง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.old_รวมวิ่งColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;old_รวมวิ่ง&#3623;  ของ ตาราง   Report_1 เป็น &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.old_รวมวิ่งColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property old_per_ตรง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.old_per_ตรงColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;old_per_ตรง&#3623;  ของ ตาราง   Report_1 เป็น &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.old_per_ตรงColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property old_per_วิ่ง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.old_per_วิ่งColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;old_per_วิ่ง&#3623;  ของ ตาราง   Report_1 เป็น &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.old_per_วิ่งColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property old_เหลือ_ตรง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.old_เหลือ_ตรงColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;old_เหลือ_ตรง&#3623;  ของ ตาราง   Report_1 เป็น &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.old_เหลือ_ตรงColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property old_เหลือ_วิ่ง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.old_เหลือ_วิ่งColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;old_เหลือ_วิ่ง&#3623;  ของ ตาราง   Report_1 เป็น &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.old_เหลือ_วิ่งColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property old_ยอดเงินตรง_per() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.old_ยอดเงินตรง_perColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;old_ยอดเงินตรง_per&#3623;  ของ ตาราง" & _ 
                            "   Report_1 เป็น &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.old_ยอดเงินตรง_perColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property old_ยอดเงินวิ่ง_per() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.old_ยอดเงินวิ่ง_perColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;old_ยอดเงินวิ่ง_per&#3623;  ของ ตาราง" & _ 
                            "   Report_1 เป็น &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.old_ยอดเงินวิ่ง_perColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดซื้อ10() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.ยอดซื้อ10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;ยอดซื้อ10&#3623;  ของ ตาราง   Report_1 &#3648;&#3611;&#3655;&#3609; &#3651;" & _ 
                            "Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.ยอดซื้อ10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดซื้อ11() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.ยอดซื้อ11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;ยอดซื้อ11&#3623;  ของ ตาราง   Report_1 &#3648;&#3611;&#3655;&#3609; &#3651;" & _ 
                            "Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.ยอดซื้อ11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน1_10() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน1_10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;รวมเงิน1_10&#3623;  ของ ตาราง   Report_1" & _ 
                            " &#3648;&#3611;&#3655;&#3609; &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน1_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน1_11() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน1_11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;รวมเงิน1_11&#3623;  ของ ตาราง   Report_1" & _ 
                            " &#3648;&#3611;&#3655;&#3609; &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน1_11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน2_10() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน2_10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;รวมเงิน2_10&#3623;  ของ ตาราง   Report_1" & _ 
                            " &#3648;&#3611;&#3655;&#3609; &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน2_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน2_11() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน2_11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;รวมเงิน2_11&#3623;  ของ ตาราง   Report_1" & _ 
                            " &#3648;&#3611;&#3655;&#3609; &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน2_11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน3_10() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน3_10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;รวมเงิน3_10&#3623;  ของ ตาราง   Report_1" & _ 
                            " &#3648;&#3611;&#3655;&#3609; &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน3_10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน3_11() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน3_11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;รวมเงิน3_11&#3623;  ของ ตาราง   Report_1" & _ 
                            " &#3648;&#3611;&#3655;&#3609; &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน3_11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ถูก4() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.ถูก4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;ถูก4&#3623;  ของ ตาราง   Report_1 &#3648;&#3611;&#3655;" & _ 
                            "&#3609; &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.ถูก4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ถูก5() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.ถูก5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;ถูก5&#3623;  ของ ตาราง   Report_1 &#3648;&#3611;&#3655;" & _ 
                            "&#3609; &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.ถูก5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมถูก4() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมถูก4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;รวมถูก4&#3623;  ของ ตาราง   Report_1 &#3648;" & _ 
                            "&#3611;&#3655;&#3609; &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมถูก4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมถูก5() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมถูก5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่า  ใน คอลัมน์  &#3591;&#3639;&#3656;&#3609;&#3614;&#3607;&#3658;รวมถูก5&#3623;  ของ ตาราง   Report_1 &#3648;" & _ 
                            "&#3611;&#3655;&#3609; &#3651;Null", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมถูก5Column) = value
            End Set
        End Property
        
    End Class
    
End Class
