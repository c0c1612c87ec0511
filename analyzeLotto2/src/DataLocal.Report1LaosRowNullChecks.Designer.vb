Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Report_1_laosRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เป็นเงิน8() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.เป็นเงิน8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.My.Resources.Resources.Errorเป็นเงิน8_Report_1_laos_DataSet1, e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.เป็นเงิน8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เป็นเงิน9() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.เป็นเงิน9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.My.Resources.Resources.Errorเป็นเงิน9_Report_1_laos_DataSet1, e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.เป็นเงิน9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เป็นเงิน10() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.เป็นเงิน10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.My.Resources.Resources.Errorเป็นเงิน10_Report_1_laos_DataSet1, e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.เป็นเงิน10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ส่วนลด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.ส่วนลดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.My.Resources.Resources.Errorส่วนลดReport_1_laos, e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.ส่วนลดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดซื้อคงเหลือ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.ยอดซื้อคงเหลือColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.My.Resources.Resources.ErrorยอดซอคงเหลอReport_1_laos, e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.ยอดซื้อคงเหลือColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมถูกชุด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.รวมถูกชุดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.My.Resources.Resources.ErrorรวมถูกชดReport_1_laos, e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.รวมถูกชุดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดถูกทั้งหมด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.ยอดถูกทั้งหมดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.My.Resources.Resources.ErrorยอดถูกทงหมดReport_1_laos, e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.ยอดถูกทั้งหมดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property สรุปชื่อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.สรุปชื่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.My.Resources.Resources.ErrorสรปชอReport_1_laos, e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.สรุปชื่อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เก็บจ่ายราคา() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.เก็บจ่ายราคาColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.My.Resources.Resources.ErrorเกบจายราคาReport_1_laos, e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.เก็บจ่ายราคาColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ราคาต่อแผ่น() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.ราคาต่อแผ่นColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.My.Resources.Resources.ErrorราคาตอแผนReport_1_laos, e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.ราคาต่อแผ่นColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isหน้าใหม่Null() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos.หน้าใหม่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setหน้าใหม่Null()
            Me(Me.tableReport_1_laos.หน้าใหม่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isชื่อNull() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos.ชื่อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setชื่อNull()
            Me(Me.tableReport_1_laos.ชื่อColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isแผ่นทั้งหมดNull() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos.แผ่นทั้งหมดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setแผ่นทั้งหมดNull()
            Me(Me.tableReport_1_laos.แผ่นทั้งหมดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรหัสที่Null() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos.รหัสที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรหัสที่Null()
            Me(Me.tableReport_1_laos.รหัสที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isวันที่Null() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos.วันที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setวันที่Null()
            Me(Me.tableReport_1_laos.วันที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsเลขหวยออกNull() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos.เลขหวยออกColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetเลขหวยออกNull()
            Me(Me.tableReport_1_laos.เลขหวยออกColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isลำดับที่Null() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos.ลำดับที่Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setลำดับที่Null()
            Me(Me.tableReport_1_laos.ลำดับที่Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isซื้อNull() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos.ซื้อColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setซื้อNull()
            Me(Me.tableReport_1_laos.ซื้อColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_4ตรงNull() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos._4ตรงColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_4ตรงNull()
            Me(Me.tableReport_1_laos._4ตรงColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_4โต๊ดNull() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos._4โต๊ดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_4โต๊ดNull()
            Me(Me.tableReport_1_laos._4โต๊ดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_3หน้าNull() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos._3หน้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_3หน้าNull()
            Me(Me.tableReport_1_laos._3หน้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_3หลังNull() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos._3หลังColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_3หลังNull()
            Me(Me.tableReport_1_laos._3หลังColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_3โต๊ดNull() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos._3โต๊ดColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_3โต๊ดNull()
            Me(Me.tableReport_1_laos._3โต๊ดColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_2หน้าNull() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos._2หน้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_2หน้าNull()
            Me(Me.tableReport_1_laos._2หน้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_2หลังNull() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos._2หลังColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_2หลังNull()
            Me(Me.tableReport_1_laos._2หลังColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_3โต๊ดหน้าNull() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos._3โต๊ดหน้าColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_3โต๊ดหน้าNull()
            Me(Me.tableReport_1_laos._3โต๊ดหน้าColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_2หน้ากลับNull() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos._2หน้ากลับColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_2หน้ากลับNull()
            Me(Me.tableReport_1_laos._2หน้ากลับColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_2หลังกลับNull() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos._2หลังกลับColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_2หลังกลับNull()
            Me(Me.tableReport_1_laos._2หลังกลับColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวม0Null() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos.รวม0Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวม0Null()
            Me(Me.tableReport_1_laos.รวม0Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวม1Null() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos.รวม1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวม1Null()
            Me(Me.tableReport_1_laos.รวม1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวม2Null() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos.รวม2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวม2Null()
            Me(Me.tableReport_1_laos.รวม2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวม3Null() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos.รวม3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวม3Null()
            Me(Me.tableReport_1_laos.รวม3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวม4Null() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos.รวม4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวม4Null()
            Me(Me.tableReport_1_laos.รวม4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวม5Null() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos.รวม5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวม5Null()
            Me(Me.tableReport_1_laos.รวม5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวม6Null() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos.รวม6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวม6Null()
            Me(Me.tableReport_1_laos.รวม6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวม7Null() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos.รวม7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวม7Null()
            Me(Me.tableReport_1_laos.รวม7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวม8Null() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos.รวม8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวม8Null()
            Me(Me.tableReport_1_laos.รวม8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวม9Null() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos.รวม9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวม9Null()
            Me(Me.tableReport_1_laos.รวม9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isรวม10Null() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos.รวม10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setรวม10Null()
            Me(Me.tableReport_1_laos.รวม10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isอัตรา0Null() As Boolean
            Return Me.IsNull(Me.tableReport_1_laos.อัตรา0Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setอัตรา0Null()
            Me(Me.tableReport_1_laos.อัตรา0Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
