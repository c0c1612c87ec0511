Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportสรุปRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เลขที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เลขที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เลขที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.วันที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.วันที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เดือน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เดือนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เดือนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ปี() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ปีColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ปีColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชื่อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ชื่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ชื่อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property บ้าน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.บ้านColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.บ้านColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property จำนวนใบ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.จำนวนใบColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.จำนวนใบColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดตรง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอดตรงColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอดตรงColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดตรงหักpercent() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอดตรงหักpercentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอดตรงหักpercentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดตรงเหลือ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอดตรงเหลือColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอดตรงเหลือColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดลอย() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอดลอยColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอดลอยColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดลอยหักpercent() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอดลอยหักpercentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอดลอยหักpercentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดลอยคงเหลือ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอดลอยคงเหลือColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอดลอยคงเหลือColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _รวมตรง_ลอย() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป._รวมตรง_ลอยColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป._รวมตรง_ลอยColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ค้างชำระ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ค้างชำระColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ค้างชำระColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวม() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.รวมColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.รวมColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชำระไว้() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ชำระไว้Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ชำระไว้Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เหลือเก็บ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เหลือเก็บColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เหลือเก็บColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชำระไว้เกิน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ชำระไว้เกินColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ชำระไว้เกินColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดถูก_3ตรง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอดถูก_3ตรงColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอดถูก_3ตรงColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดถูก_3โต๊ด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอดถูก_3โต๊ดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอดถูก_3โต๊ดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดถูก_2บน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอดถูก_2บนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอดถูก_2บนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดถูก_2ล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอดถูก_2ล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอดถูก_2ล่างColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดถูก_วิ่งบน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอดถูก_วิ่งบนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอดถูก_วิ่งบนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดถูก_วิ่งล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอดถูก_วิ่งล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอดถูก_วิ่งล่างColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดถูก_3ล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอดถูก_3ล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอดถูก_3ล่างColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดถูก_2โต๊ด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอดถูก_2โต๊ดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอดถูก_2โต๊ดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dataยอดถูก_3ตรง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.Dataยอดถูก_3ตรงColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.Dataยอดถูก_3ตรงColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dataยอดถูก_3โต๊ด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.Dataยอดถูก_3โต๊ดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.Dataยอดถูก_3โต๊ดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Dataยอดถูก_2บน() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.Dataยอดถูก_2บนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.Dataยอดถูก_2บนColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
