Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportWInWinRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property W1_4() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.W1_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(59330), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.W1_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property W1_5() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.W1_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(59458), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.W1_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property W1_6() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.W1_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(59586), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.W1_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property W1_7() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.W1_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(59714), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.W1_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property W1_8() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.W1_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(59842), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.W1_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property W2_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.W2_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(59970), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.W2_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property W2_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.W2_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(60098), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.W2_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property W2_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.W2_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(60226), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.W2_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property W2_4() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.W2_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(60354), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.W2_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property W2_5() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.W2_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(60482), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.W2_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property W2_6() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.W2_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(60610), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.W2_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property W2_7() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.W2_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(60738), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.W2_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property W2_8() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.W2_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(60866), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.W2_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property W3_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.W3_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(60994), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.W3_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property W3_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.W3_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(61122), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.W3_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property W3_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.W3_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(61250), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.W3_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property W3_4() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.W3_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(61378), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.W3_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property W3_5() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.W3_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(61506), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.W3_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property W3_6() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.W3_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(61634), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.W3_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property W3_7() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.W3_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(61762), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.W3_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property W3_8() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.W3_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(61890), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.W3_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B1_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B1_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(62018), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B1_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B1_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B1_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(62146), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B1_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B1_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B1_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(62274), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B1_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B1_4() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B1_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(62402), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B1_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B1_5() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B1_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(62530), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B1_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B1_6() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B1_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(62658), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B1_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B1_7() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B1_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(62786), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B1_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B1_8() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B1_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(62914), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B1_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B2_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B2_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(63042), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B2_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B2_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B2_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(63170), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B2_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B2_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B2_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringDecoder.Strings.Decode(63298), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B2_3Column) = value
            End Set
        End Property
        
    End Class
    
End Class
