Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportWInWinRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B2_4() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B2_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(63426), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B2_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B2_5() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B2_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(63554), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B2_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B2_6() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B2_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(63682), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B2_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B2_7() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B2_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(63810), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B2_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B2_8() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B2_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(63938), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B2_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B3_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B3_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(64066), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B3_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B3_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B3_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(64194), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B3_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B3_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B3_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(64322), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B3_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B3_4() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B3_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(64450), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B3_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B3_5() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B3_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(64578), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B3_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B3_6() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B3_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(64706), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B3_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B3_7() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B3_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(64834), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B3_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B3_8() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.B3_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(64962), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.B3_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T1_1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.T1_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(65090), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.T1_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T1_2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.T1_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(65218), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.T1_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T1_3() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.T1_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(65346), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.T1_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T1_4() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.T1_4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(65474), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.T1_4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T1_5() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.T1_5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(65602), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.T1_5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T1_6() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.T1_6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(65730), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.T1_6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T1_7() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.T1_7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(65858), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.T1_7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property T1_8() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.T1_8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(65986), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.T1_8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property สรุปกำไร() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.สรุปกำไรColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(66114), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.สรุปกำไรColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.ราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(66250), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.ราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SUM1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.SUM1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(66378), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.SUM1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SUM2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.SUM2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(66506), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.SUM2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดส่งออก() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.ยอดส่งออกColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(66634), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.ยอดส่งออกColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดส่งออกหัก() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.ยอดส่งออกหักColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(66772), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.ยอดส่งออกหักColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดถูก() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.ยอดถูกColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(66916), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.ยอดถูกColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เหลิอเก็บจ่าย() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.เหลิอเก็บจ่ายColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(67048), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.เหลิอเก็บจ่ายColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดส่งออกคงเหลือ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.ยอดส่งออกคงเหลือColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(67194), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.ยอดส่งออกคงเหลือColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมราคายอดเก็บ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.รวมราคายอดเก็บColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(ProtectedStrings.Decoder.GetString(67346), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.รวมราคายอดเก็บColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
