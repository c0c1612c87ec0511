Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Data_SEND_ALL_2DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property textColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntext
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ลำดับColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnลำดับ
            End Get
        End Property
        
        '''<summary>
        '''บน2
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property บน2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnบน2
            End Get
        End Property
        
        '''<summary>
        '''บน2_ราคา
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property บน2_ราคาColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnบน2_ราคา
            End Get
        End Property
        
        '''<summary>
        '''บน3
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property บน3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnบน3
            End Get
        End Property
        
        '''<summary>
        '''บน3_ราคา
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property บน3_ราคาColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnบน3_ราคา
            End Get
        End Property
        
        '''<summary>
        '''ล่าง2
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ล่าง2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnล่าง2
            End Get
        End Property
        
        '''<summary>
        '''ล่าง2_ราคา
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ล่าง2_ราคาColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnล่าง2_ราคา
            End Get
        End Property
        
        '''<summary>
        '''ล่าง3
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ล่าง3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnล่าง3
            End Get
        End Property
        
        '''<summary>
        '''ล่าง3_ราคา
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ล่าง3_ราคาColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnล่าง3_ราคา
            End Get
        End Property
        
        '''<summary>
        '''โต๊ด2
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property โต๊ด2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnโต๊ด2
            End Get
        End Property
        
        '''<summary>
        '''โต๊ด2_ราคา
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property โต๊ด2_ราคาColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnโต๊ด2_ราคา
            End Get
        End Property
        
        '''<summary>
        '''โต๊ด3
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property โต๊ด3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnโต๊ด3
            End Get
        End Property
        
        '''<summary>
        '''โต๊ด3_ราคา
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property โต๊ด3_ราคาColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnโต๊ด3_ราคา
            End Get
        End Property
        
        '''<summary>
        '''วิ่งบน
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วิ่งบนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnวิ่งบน
            End Get
        End Property
        
        '''<summary>
        '''วิ่งบน_ราคา
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วิ่งบน_ราคาColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnวิ่งบน_ราคา
            End Get
        End Property
        
        '''<summary>
        '''วิ่งล่าง
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วิ่งล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnวิ่งล่าง
            End Get
        End Property
        
        '''<summary>
        '''วิ่งล่าง_ราคา
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วิ่งล่าง_ราคาColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnวิ่งล่าง_ราคา
            End Get
        End Property
        
        '''<summary>
        '''รวมบน2
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมบน2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมบน2
            End Get
        End Property
        
        '''<summary>
        '''รวมบน3
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมบน3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมบน3
            End Get
        End Property
        
        '''<summary>
        '''รวมล่าง2
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมล่าง2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมล่าง2
            End Get
        End Property
        
        '''<summary>
        '''รวมล่าง3
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมล่าง3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมล่าง3
            End Get
        End Property
        
        '''<summary>
        '''รวมโต๊ด2
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมโต๊ด2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมโต๊ด2
            End Get
        End Property
        
        '''<summary>
        '''รวมโต๊ด3
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมโต๊ด3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมโต๊ด3
            End Get
        End Property
        
        '''<summary>
        '''รวมวิ่งบน
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมวิ่งบนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมวิ่งบน
            End Get
        End Property
        
        '''<summary>
        '''รวมวิ่งล่าง
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมวิ่งล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมวิ่งล่าง
            End Get
        End Property
        
        '''<summary>
        '''รหัส
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รหัสColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรหัส
            End Get
        End Property
        
        '''<summary>
        '''ชื่อ
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ชื่อColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnชื่อ
            End Get
        End Property
        
        '''<summary>
        '''ที่อยู่
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ที่อยู่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnที่อยู่
            End Get
        End Property
        
        '''<summary>
        '''โทร
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property โทรColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnโทร
            End Get
        End Property
        
        '''<summary>
        '''วันที่
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วันที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnวันที่
            End Get
        End Property
        
        '''<summary>
        '''เวลา
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เวลาColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเวลา
            End Get
        End Property
        
        '''<summary>
        '''รวมตรง
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมตรงColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมตรง
            End Get
        End Property
        
        '''<summary>
        '''รวมวิ่ง
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมวิ่งColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมวิ่ง
            End Get
        End Property
        
        '''<summary>
        '''p2บน
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property p2บนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnp2บน
            End Get
        End Property
        
        '''<summary>
        '''p2ล่าง
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property p2ล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnp2ล่าง
            End Get
        End Property
        
        '''<summary>
        '''p3บน
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property p3บนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnp3บน
            End Get
        End Property
        
        '''<summary>
        '''p3ล่าง
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property p3ล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnp3ล่าง
            End Get
        End Property
        
        '''<summary>
        '''p2โต๊ด
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property p2โต๊ดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnp2โต๊ด
            End Get
        End Property
        
        '''<summary>
        '''p3โต๊ด
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property p3โต๊ดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnp3โต๊ด
            End Get
        End Property
        
        '''<summary>
        '''pวิ่งบน
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pวิ่งบนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpวิ่งบน
            End Get
        End Property
        
        '''<summary>
        '''pวิ่งล่าง
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pวิ่งล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpวิ่งล่าง
            End Get
        End Property
        
        '''<summary>
        '''เหลือ_2บน
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เหลือ_2บนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเหลือ_2บน
            End Get
        End Property
        
        '''<summary>
        '''เหลือ_2ล่าง
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เหลือ_2ล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเหลือ_2ล่าง
            End Get
        End Property
        
        '''<summary>
        '''เหลือ_3บน
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เหลือ_3บนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเหลือ_3บน
            End Get
        End Property
        
        '''<summary>
        '''เหลือ_3ล่าง
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เหลือ_3ล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเหลือ_3ล่าง
            End Get
        End Property
        
        '''<summary>
        '''เหลือ_2โต๊ด
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เหลือ_2โต๊ดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเหลือ_2โต๊ด
            End Get
        End Property
        
        '''<summary>
        '''เหลือ_3โต๊ด
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เหลือ_3โต๊ดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเหลือ_3โต๊ด
            End Get
        End Property
        
        '''<summary>
        '''เหลือ_วิ่งบน
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เหลือ_วิ่งบนColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเหลือ_วิ่งบน
            End Get
        End Property
        
        '''<summary>
        '''เหลือ_วิ่งล่าง
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เหลือ_วิ่งล่างColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเหลือ_วิ่งล่าง
            End Get
        End Property
        
        '''<summary>
        '''ยอดรวมหักp
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดรวมหักpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดรวมหักp
            End Get
        End Property
        
        '''<summary>
        '''ยอดรวมวิ่งหักp
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดรวมวิ่งหักpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดรวมวิ่งหักp
            End Get
        End Property
        
        '''<summary>
        '''ยอดรวมหักทั้งหมด
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดรวมหักทั้งหมดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดรวมหักทั้งหมด
            End Get
        End Property
        
        '''<summary>
        '''คงเหลือตรง
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property คงเหลือตรงColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnคงเหลือตรง
            End Get
        End Property
        
        '''<summary>
        '''คงเหลือวิ่ง
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property คงเหลือวิ่งColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnคงเหลือวิ่ง
            End Get
        End Property
        
        '''<summary>
        '''รวมคงเหลือ
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมคงเหลือColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมคงเหลือ
            End Get
        End Property
        
        '''<summary>
        '''รวมเปอร์
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมเปอร์Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมเปอร์
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Data_SEND_ALL_2Row
            Get
                Return CType(Me.Rows(index),Data_SEND_ALL_2Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddData_SEND_ALL_2Row(ByVal row As Data_SEND_ALL_2Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddData_SEND_ALL_2Row(ByVal text As String, ByVal ลำดับ As String, ByVal บน2 As String, ByVal บน2_ราคา As String, ByVal บน3 As String, ByVal บน3_ราคา As String, ByVal ล่าง2 As String, ByVal ล่าง2_ราคา As String, ByVal ล่าง3 As String, ByVal ล่าง3_ราคา As String, ByVal โต๊ด2 As String, ByVal โต๊ด2_ราคา As String, ByVal โต๊ด3 As String, ByVal โต๊ด3_ราคา As String, ByVal วิ่งบน As String, ByVal วิ่งบน_ราคา As String, ByVal วิ่งล่าง As String, ByVal วิ่งล่าง_ราคา As String, ByVal รวมบน2 As String, ByVal รวมบน3 As String, ByVal รวมล่าง2 As String, ByVal รวมล่าง3 As String, ByVal รวมโต๊ด2 As String, ByVal รวมโต๊ด3 As String, ByVal รวมวิ่งบน As String, ByVal รวมวิ่งล่าง As String, ByVal รหัส As String, ByVal ชื่อ As String, ByVal ที่อยู่ As String, ByVal โทร As String, ByVal วันที่ As String, ByVal เวลา As String, ByVal รวมตรง As String, ByVal รวมวิ่ง As String, ByVal p2บน As String, ByVal p2ล่าง As String, ByVal p3บน As String, ByVal p3ล่าง As String, ByVal p2โต๊ด As String, ByVal p3โต๊ด As String, ByVal pวิ่งบน As String, ByVal pวิ่งล่าง As String, ByVal เหลือ_2บน As String, ByVal เหลือ_2ล่าง As String, ByVal เหลือ_3บน As String, ByVal เหลือ_3ล่าง As String, ByVal เหลือ_2โต๊ด As String, ByVal เหลือ_3โต๊ด As String, ByVal เหลือ_วิ่งบน As String, ByVal เหลือ_วิ่งล่าง As String, ByVal ยอดรวมหักp As String, ByVal ยอดรวมวิ่งหักp As String, ByVal ยอดรวมหักทั้งหมด As String, ByVal คงเหลือตรง As String, ByVal คงเหลือวิ่ง As String, ByVal รวมคงเหลือ As String, ByVal รวมเปอร์ As String) As Data_SEND_ALL_2Row
            Dim rowData_SEND_ALL_2Row As Data_SEND_ALL_2Row = CType(Me.NewRow,Data_SEND_ALL_2Row)
            Dim columnValuesArray() As Object = New Object() {text, ลำดับ, บน2, บน2_ราคา, บน3, บน3_ราคา, ล่าง2, ล่าง2_ราคา, ล่าง3, ล่าง3_ราคา, โต๊ด2, โต๊ด2_ราคา, โต๊ด3, โต๊ด3_ราคา, วิ่งบน, วิ่งบน_ราคา, วิ่งล่าง, วิ่งล่าง_ราคา, รวมบน2, รวมบน3, รวมล่าง2, รวมล่าง3, รวมโต๊ด2, รวมโต๊ด3, รวมวิ่งบน, รวมวิ่งล่าง, รหัส, ชื่อ, ที่อยู่, โทร, วันที่, เวลา, รวมตรง, รวมวิ่ง, p2บน, p2ล่าง, p3บน, p3ล่าง, p2โต๊ด, p3โต๊ด, pวิ่งบน, pวิ่งล่าง, เหลือ_2บน, เหลือ_2ล่าง, เหลือ_3บน, เหลือ_3ล่าง, เหลือ_2โต๊ด, เหลือ_3โต๊ด, เหลือ_วิ่งบน, เหลือ_วิ่งล่าง, ยอดรวมหักp, ยอดรวมวิ่งหักp, ยอดรวมหักทั้งหมด, คงเหลือตรง, คงเหลือวิ่ง, รวมคงเหลือ, รวมเปอร์}
            rowData_SEND_ALL_2Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowData_SEND_ALL_2Row)
            Return rowData_SEND_ALL_2Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Data_SEND_ALL_2DataTable = CType(MyBase.Clone,Data_SEND_ALL_2DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Data_SEND_ALL_2DataTable
        End Function
        
    End Class
    
End Class
