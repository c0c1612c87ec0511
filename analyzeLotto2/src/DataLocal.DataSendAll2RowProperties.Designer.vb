Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Data_SEND_ALL_2Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมโต๊ด2() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.รวมโต๊ด2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.รวมโต๊ด2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมโต๊ด3() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.รวมโต๊ด3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.รวมโต๊ด3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมวิ่งบน() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.รวมวิ่งบนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.รวมวิ่งบนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมวิ่งล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.รวมวิ่งล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.รวมวิ่งล่างColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รหัส() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.รหัสColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.รหัสColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชื่อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.ชื่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.ชื่อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ที่อยู่() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.ที่อยู่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.ที่อยู่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property โทร() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.โทรColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.โทรColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.วันที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.วันที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เวลา() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.เวลาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.เวลาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมตรง() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.รวมตรงColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.รวมตรงColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมวิ่ง() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.รวมวิ่งColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.รวมวิ่งColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property p2บน() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.p2บนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.p2บนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property p2ล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.p2ล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.p2ล่างColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property p3บน() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.p3บนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.p3บนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property p3ล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.p3ล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.p3ล่างColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property p2โต๊ด() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.p2โต๊ดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.p2โต๊ดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property p3โต๊ด() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.p3โต๊ดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.p3โต๊ดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pวิ่งบน() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.pวิ่งบนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.pวิ่งบนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pวิ่งล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.pวิ่งล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.pวิ่งล่างColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เหลือ_2บน() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.เหลือ_2บนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.เหลือ_2บนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เหลือ_2ล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.เหลือ_2ล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.เหลือ_2ล่างColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เหลือ_3บน() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.เหลือ_3บนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.เหลือ_3บนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เหลือ_3ล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.เหลือ_3ล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.เหลือ_3ล่างColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เหลือ_2โต๊ด() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.เหลือ_2โต๊ดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.เหลือ_2โต๊ดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เหลือ_3โต๊ด() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.เหลือ_3โต๊ดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.เหลือ_3โต๊ดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เหลือ_วิ่งบน() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.เหลือ_วิ่งบนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.เหลือ_วิ่งบนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เหลือ_วิ่งล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.เหลือ_วิ่งล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.เหลือ_วิ่งล่างColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดรวมหักp() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.ยอดรวมหักpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.ยอดรวมหักpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดรวมวิ่งหักp() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL_2.ยอดรวมวิ่งหักpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL_2.ยอดรวมวิ่งหักpColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
