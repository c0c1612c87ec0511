Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataInDBsemiRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Mode() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDBsemi.ModeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ 'Mode' ใน table 'DataInDBsemi' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDBsemi.ModeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Price2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDBsemi.Price2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ 'Price2' ใน table 'DataInDBsemi' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDBsemi.Price2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Chanel() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDBsemi.ChanelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ 'Chanel' ใน table 'DataInDBsemi' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDBsemi.ChanelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_Com() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDBsemi.C_ComColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ 'C_Com' ใน table 'DataInDBsemi' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDBsemi.C_ComColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_Cust() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDBsemi.C_CustColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ 'C_Cust' ใน table 'DataInDBsemi' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDBsemi.C_CustColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_Page() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDBsemi.C_PageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ 'C_Page' ใน table 'DataInDBsemi' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDBsemi.C_PageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property C_time() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataInDBsemi.C_timeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ 'C_time' ใน table 'DataInDBsemi' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableDataInDBsemi.C_timeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsN1Null() As Boolean
            Return Me.IsNull(Me.tableDataInDBsemi.N1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetN1Null()
            Me(Me.tableDataInDBsemi.N1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice1Null() As Boolean
            Return Me.IsNull(Me.tableDataInDBsemi.Price1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice1Null()
            Me(Me.tableDataInDBsemi.Price1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModeNull() As Boolean
            Return Me.IsNull(Me.tableDataInDBsemi.ModeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModeNull()
            Me(Me.tableDataInDBsemi.ModeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrice2Null() As Boolean
            Return Me.IsNull(Me.tableDataInDBsemi.Price2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrice2Null()
            Me(Me.tableDataInDBsemi.Price2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChanelNull() As Boolean
            Return Me.IsNull(Me.tableDataInDBsemi.ChanelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChanelNull()
            Me(Me.tableDataInDBsemi.ChanelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_ComNull() As Boolean
            Return Me.IsNull(Me.tableDataInDBsemi.C_ComColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_ComNull()
            Me(Me.tableDataInDBsemi.C_ComColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_CustNull() As Boolean
            Return Me.IsNull(Me.tableDataInDBsemi.C_CustColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_CustNull()
            Me(Me.tableDataInDBsemi.C_CustColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_PageNull() As Boolean
            Return Me.IsNull(Me.tableDataInDBsemi.C_PageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_PageNull()
            Me(Me.tableDataInDBsemi.C_PageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_timeNull() As Boolean
            Return Me.IsNull(Me.tableDataInDBsemi.C_timeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_timeNull()
            Me(Me.tableDataInDBsemi.C_timeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Report_1_laosRow
        Inherits Global.System.Data.DataRow
        
        Private tableReport_1_laos As Report_1_laosDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReport_1_laos = CType(Me.Table,Report_1_laosDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property หน้าใหม่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.หน้าใหม่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ 'หน้าใหม่' ใน table 'Report_1_laos' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.หน้าใหม่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ชื่อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.ชื่อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ 'ชื่อ' ใน table 'Report_1_laos' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.ชื่อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property แผ่นทั้งหมด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.แผ่นทั้งหมดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ 'แผ่นทั้งหมด' ใน table 'Report_1_laos' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.แผ่นทั้งหมดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รหัสที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.รหัสที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ 'รหัสที่' ใน table 'Report_1_laos' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.รหัสที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property วันที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.วันที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ 'วันที่' ใน table 'Report_1_laos' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.วันที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property เลขหวยออก() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.เลขหวยออกColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ 'เลขหวยออก' ใน table 'Report_1_laos' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.เลขหวยออกColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ลำดับที่() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.ลำดับที่Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ 'ลำดับที่' ใน table 'Report_1_laos' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.ลำดับที่Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ซื้อ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos.ซื้อColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ 'ซื้อ' ใน table 'Report_1_laos' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos.ซื้อColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _4ตรง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos._4ตรงColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ '4ตรง' ใน table 'Report_1_laos' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos._4ตรงColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _4โต๊ด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos._4โต๊ดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ '4โต๊ด' ใน table 'Report_1_laos' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos._4โต๊ดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _3หน้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos._3หน้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ '3หน้า' ใน table 'Report_1_laos' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos._3หน้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _3หลัง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos._3หลังColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ '3หลัง' ใน table 'Report_1_laos' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos._3หลังColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _3โต๊ด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos._3โต๊ดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ '3โต๊ด' ใน table 'Report_1_laos' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos._3โต๊ดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _2หน้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos._2หน้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ '2หน้า' ใน table 'Report_1_laos' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos._2หน้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _2หลัง() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos._2หลังColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ '2หลัง' ใน table 'Report_1_laos' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos._2หลังColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _3โต๊ดหน้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos._3โต๊ดหน้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ '3โต๊ดหน้า' ใน table 'Report_1_laos' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos._3โต๊ดหน้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _2หน้ากลับ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1_laos._2หน้ากลับColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("ค่าคอลัมน์ '2หน้ากลับ' ใน table 'Report_1_laos' เป็น DBNull", e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1_laos._2หน้ากลับColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
