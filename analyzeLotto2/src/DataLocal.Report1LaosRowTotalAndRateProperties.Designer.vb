Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Report_1_laosRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _2หลังกลับ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos._2หลังกลับColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(87438), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos._2หลังกลับColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวม0() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.รวม0Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(87578), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.รวม0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวม1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.รวม1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(87708), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.รวม1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวม2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.รวม2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(87838), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.รวม2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวม3() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.รวม3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(87968), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.รวม3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวม4() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.รวม4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(88098), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.รวม4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวม5() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.รวม5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(88228), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.รวม5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวม6() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.รวม6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(88358), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.รวม6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวม7() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.รวม7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(88488), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.รวม7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวม8() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.รวม8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(88618), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.รวม8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวม9() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.รวม9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(88748), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.รวม9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวม10() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.รวม10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(88878), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.รวม10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property อัตรา0() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.อัตรา0Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(89010), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.อัตรา0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property อัตรา1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.อัตรา1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(89144), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.อัตรา1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property อัตรา2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.อัตรา2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(89278), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.อัตรา2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property อัตรา3() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.อัตรา3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(89412), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.อัตรา3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property อัตรา4() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.อัตรา4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(89546), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.อัตรา4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property อัตรา5() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.อัตรา5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(89680), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.อัตรา5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property อัตรา6() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.อัตรา6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(89814), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.อัตรา6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property อัตรา7() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.อัตรา7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(89948), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.อัตรา7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property อัตรา8() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.อัตรา8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(90082), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.อัตรา8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property อัตรา9() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.อัตรา9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(90216), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.อัตรา9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property อัตรา10() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.อัตรา10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(90350), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.อัตรา10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เป็นเงิน0() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.เป็นเงิน0Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(90486), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.เป็นเงิน0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เป็นเงิน1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.เป็นเงิน1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(90626), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.เป็นเงิน1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เป็นเงิน2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.เป็นเงิน2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(90766), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.เป็นเงิน2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เป็นเงิน3() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.เป็นเงิน3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(90906), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.เป็นเงิน3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เป็นเงิน4() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.เป็นเงิน4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(91046), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.เป็นเงิน4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เป็นเงิน5() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.เป็นเงิน5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(91186), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.เป็นเงิน5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เป็นเงิน6() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.เป็นเงิน6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(91326), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.เป็นเงิน6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เป็นเงิน7() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.เป็นเงิน7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringDecoder.Table.GetText(91466), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.เป็นเงิน7Column) = value
            End Set
        End Property
        
    End Class
    
End Class
