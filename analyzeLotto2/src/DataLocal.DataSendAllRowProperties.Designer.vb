Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Data_SEND_ALLRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ลำดับ() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.ลำดับColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ลำดับ in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.ลำดับColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property บน2() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.บน2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column บน2 in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.บน2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property บน2_ราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.บน2_ราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column บน2_ราคา in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.บน2_ราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property บน3() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.บน3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column บน3 in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.บน3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property บน3_ราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.บน3_ราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column บน3_ราคา in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.บน3_ราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ล่าง2() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.ล่าง2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ล่าง2 in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.ล่าง2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ล่าง2_ราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.ล่าง2_ราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ล่าง2_ราคา in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.ล่าง2_ราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ล่าง3() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.ล่าง3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ล่าง3 in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.ล่าง3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ล่าง3_ราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.ล่าง3_ราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ล่าง3_ราคา in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.ล่าง3_ราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property โต๊ด2() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.โต๊ด2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column โต๊ด2 in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.โต๊ด2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property โต๊ด2_ราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.โต๊ด2_ราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column โต๊ด2_ราคา in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.โต๊ด2_ราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property โต๊ด3() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.โต๊ด3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column โต๊ด3 in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.โต๊ด3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property โต๊ด3_ราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.โต๊ด3_ราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column โต๊ด3_ราคา in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.โต๊ด3_ราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property วิ่งบน() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.วิ่งบนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column วิ่งบน in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.วิ่งบนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property วิ่งบน_ราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.วิ่งบน_ราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column วิ่งบน_ราคา in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.วิ่งบน_ราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property วิ่งล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.วิ่งล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column วิ่งล่าง in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.วิ่งล่างColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property วิ่งล่าง_ราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.วิ่งล่าง_ราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column วิ่งล่าง_ราคา in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.วิ่งล่าง_ราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property รวมบน2() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.รวมบน2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column รวมบน2 in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.รวมบน2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property รวมบน3() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.รวมบน3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column รวมบน3 in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.รวมบน3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property รวมล่าง2() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.รวมล่าง2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column รวมล่าง2 in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.รวมล่าง2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property รวมล่าง3() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.รวมล่าง3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column รวมล่าง3 in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.รวมล่าง3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property รวมโต๊ด2() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.รวมโต๊ด2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column รวมโต๊ด2 in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.รวมโต๊ด2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property รวมโต๊ด3() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.รวมโต๊ด3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column รวมโต๊ด3 in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.รวมโต๊ด3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property รวมวิ่งบน() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.รวมวิ่งบนColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column รวมวิ่งบน in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.รวมวิ่งบนColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property รวมวิ่งล่าง() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.รวมวิ่งล่างColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column รวมวิ่งล่าง in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.รวมวิ่งล่างColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property รหัส() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.รหัสColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column รหัส in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.รหัสColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ชื่อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.ชื่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ชื่อ in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.ชื่อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ที่อยู่() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.ที่อยู่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column ที่อยู่ in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.ที่อยู่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property โทร() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.โทรColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column โทร in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.โทรColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property วันที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableData_SEND_ALL.วันที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column วันที่ in table Data_SEND_ALL is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableData_SEND_ALL.วันที่Column) = value
            End Set
        End Property
        
    End Class
    
End Class
