Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportสรุปRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dataยอดถูก_2ล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.Dataยอดถูก_2ล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(31294), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.Dataยอดถูก_2ล่างColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dataยอดถูก_วิ่งบน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.Dataยอดถูก_วิ่งบนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(31442), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.Dataยอดถูก_วิ่งบนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dataยอดถูก_วิ่งล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.Dataยอดถูก_วิ่งล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(31592), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.Dataยอดถูก_วิ่งล่างColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dataยอดถูก_3ล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.Dataยอดถูก_3ล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(31746), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.Dataยอดถูก_3ล่างColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dataยอดถูก_2โต๊ด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.Dataยอดถูก_2โต๊ดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(31894), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.Dataยอดถูก_2โต๊ดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เก็บCheck() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เก็บCheckColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(32042), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เก็บCheckColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จำนวนเงิน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.จำนวนเงินColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(32176), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.จำนวนเงินColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จ่ายCheck() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.จ่ายCheckColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(32310), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.จ่ายCheckColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมถูก() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.รวมถูกColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(32444), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.รวมถูกColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เก็บจ่ายSTR() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เก็บจ่ายSTRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(32572), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เก็บจ่ายSTRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอด1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอด1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(32710), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอด1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอด2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอด2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(32834), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอด2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอด3() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอด3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(32958), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอด3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอด4() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอด4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(33082), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอด4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอด5() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอด5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(33206), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอด5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอด6() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอด6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(33330), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอด6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอด7() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอด7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(33454), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอด7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอด8() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอด8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(33578), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอด8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เปอ1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เปอ1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(33702), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เปอ1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เปอ2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เปอ2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(33826), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เปอ2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เปอ3() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เปอ3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(33950), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เปอ3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เปอ4() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เปอ4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(34074), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เปอ4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เปอ5() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เปอ5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(34198), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เปอ5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เปอ6() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เปอ6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(34322), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เปอ6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เปอ7() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เปอ7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(34446), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เปอ7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เปอ8() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เปอ8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(34570), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เปอ8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เก็บเต็ม1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เก็บเต็ม1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(34694), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เก็บเต็ม1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เก็บเต็ม2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เก็บเต็ม2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(34828), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เก็บเต็ม2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เก็บเต็ม3() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เก็บเต็ม3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(34962), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เก็บเต็ม3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เก็บเต็ม4() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เก็บเต็ม4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(35096), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เก็บเต็ม4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เก็บเต็ม5() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เก็บเต็ม5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO.RKjsGMCY9(35230), e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เก็บเต็ม5Column) = value
            End Set
        End Property
        
    End Class
    
End Class
