Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ReportสรุปRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เก็บเต็ม6() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เก็บเต็ม6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'เก็บเต็ม6' in table 'Reportสรุป' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เก็บเต็ม6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เก็บเต็ม7() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เก็บเต็ม7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'เก็บเต็ม7' in table 'Reportสรุป' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เก็บเต็ม7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เก็บเต็ม8() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เก็บเต็ม8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'เก็บเต็ม8' in table 'Reportสรุป' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เก็บเต็ม8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอด9() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอด9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ยอด9' in table 'Reportสรุป' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอด9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เปอ9() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เปอ9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'เปอ9' in table 'Reportสรุป' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เปอ9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เก็บเต็ม9() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เก็บเต็ม9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'เก็บเต็ม9' in table 'Reportสรุป' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เก็บเต็ม9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ถูกอื่นๆ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ถูกอื่นๆColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ถูกอื่นๆ' in table 'ReportสรุปExcel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ถูกอื่นๆColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดถูกอื่นๆ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอดถูกอื่นๆColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ยอดถูกอื่นๆ' in table 'ReportสรุปExcel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอดถูกอื่นๆColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ข้อความอื่นๆ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ข้อความอื่นๆColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ข้อความอื่นๆ' in table 'ReportสรุปExcel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ข้อความอื่นๆColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property old_ตรง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.old_ตรงColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'old_ตรง' in table 'ReportสรุปExcel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.old_ตรงColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property old_ตรงP() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.old_ตรงPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'old_ตรงP' in table 'ReportสรุปExcel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.old_ตรงPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property old_ตรงT() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.old_ตรงTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'old_ตรงT' in table 'ReportสรุปExcel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.old_ตรงTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property old_วิ่ง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.old_วิ่งColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'old_วิ่ง' in table 'ReportสรุปExcel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.old_วิ่งColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property old_วิ่งP() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.old_วิ่งPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'old_วิ่งP' in table 'ReportสรุปExcel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.old_วิ่งPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property old_วิ่งT() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.old_วิ่งTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'old_วิ่งT' in table 'ReportสรุปExcel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.old_วิ่งTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property หวยออก() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.หวยออกColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'หวยออก' in table 'ReportสรุปExcel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.หวยออกColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอด10() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอด10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ยอด10' in table 'ReportสรุปExcel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอด10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอด11() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอด11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ยอด11' in table 'ReportสรุปExcel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอด11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เปอ10() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เปอ10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'เปอ10' in table 'ReportสรุปExcel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เปอ10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เปอ11() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เปอ11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'เปอ11' in table 'ReportสรุปExcel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เปอ11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เก็บเต็ม10() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เก็บเต็ม10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'เก็บเต็ม10' in table 'ReportสรุปExcel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เก็บเต็ม10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เก็บเต็ม11() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.เก็บเต็ม11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'เก็บเต็ม11' in table 'ReportสรุปExcel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.เก็บเต็ม11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคายอดถูก_4โต๊ด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ราคายอดถูก_4โต๊ดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ราคายอดถูก_4โต๊ด' in table 'ReportสรุปExcel' is DBNul" & _
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ราคายอดถูก_4โต๊ดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคายอดถูก_5โต๊ด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ราคายอดถูก_5โต๊ดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ราคายอดถูก_5โต๊ด' in table 'ReportสรุปExcel' is DBNul" & _
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ราคายอดถูก_5โต๊ดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดถูก_4โต๊ด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอดถูก_4โต๊ดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ยอดถูก_4โต๊ด' in table 'ReportสรุปExcel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอดถูก_4โต๊ดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดถูก_5โต๊ด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportสรุป.ยอดถูก_5โต๊ดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ยอดถูก_5โต๊ด' in table 'ReportสรุปExcel' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReportสรุป.ยอดถูก_5โต๊ดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsสำเนาNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.สำเนาColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetสำเนาNull()
            Me(Me.tableReportสรุป.สำเนาColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isเลขที่Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เลขที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setเลขที่Null()
            Me(Me.tableReportสรุป.เลขที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่Null() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.วันที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวันที่Null()
            Me(Me.tableReportสรุป.วันที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsเดือนNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.เดือนColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetเดือนNull()
            Me(Me.tableReportสรุป.เดือนColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsปีNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ปีColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetปีNull()
            Me(Me.tableReportสรุป.ปีColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isชื่อNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.ชื่อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setชื่อNull()
            Me(Me.tableReportสรุป.ชื่อColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isบ้านNull() As Boolean
            Return Me.IsNull(Me.tableReportสรุป.บ้านColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setบ้านNull()
            Me(Me.tableReportสรุป.บ้านColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
