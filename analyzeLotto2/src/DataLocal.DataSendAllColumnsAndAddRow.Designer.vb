Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Data_SEND_ALLDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property บน3_ราคาColumn() As Global.System.Data.DataColumn 
            Get
                Return Me.columnบน3_ราคา
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ล่าง2Column() As Global.System.Data.DataColumn 
            Get
                Return Me.columnล่าง2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ล่าง2_ราคาColumn() As Global.System.Data.DataColumn 
            Get
                Return Me.columnล่าง2_ราคา
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ล่าง3Column() As Global.System.Data.DataColumn 
            Get
                Return Me.columnล่าง3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ล่าง3_ราคาColumn() As Global.System.Data.DataColumn 
            Get
                Return Me.columnล่าง3_ราคา
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property โต๊ด2Column() As Global.System.Data.DataColumn 
            Get
                Return Me.columnโต๊ด2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property โต๊ด2_ราคาColumn() As Global.System.Data.DataColumn 
            Get
                Return Me.columnโต๊ด2_ราคา
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property โต๊ด3Column() As Global.System.Data.DataColumn 
            Get
                Return Me.columnโต๊ด3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property โต๊ด3_ราคาColumn() As Global.System.Data.DataColumn 
            Get
                Return Me.columnโต๊ด3_ราคา
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วิ่งบนColumn() As Global.System.Data.DataColumn 
            Get
                Return Me.columnวิ่งบน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วิ่งบน_ราคาColumn() As Global.System.Data.DataColumn 
            Get
                Return Me.columnวิ่งบน_ราคา
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วิ่งล่างColumn() As Global.System.Data.DataColumn 
            Get
                Return Me.columnวิ่งล่าง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วิ่งล่าง_ราคาColumn() As Global.System.Data.DataColumn 
            Get
                Return Me.columnวิ่งล่าง_ราคา
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมบน2Column() As Global.System.Data.DataColumn 
            Get
                Return Me.columnรวมบน2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมบน3Column() As Global.System.Data.DataColumn 
            Get
                Return Me.columnรวมบน3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมล่าง2Column() As Global.System.Data.DataColumn 
            Get
                Return Me.columnรวมล่าง2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมล่าง3Column() As Global.System.Data.DataColumn 
            Get
                Return Me.columnรวมล่าง3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมโต๊ด2Column() As Global.System.Data.DataColumn 
            Get
                Return Me.columnรวมโต๊ด2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมโต๊ด3Column() As Global.System.Data.DataColumn 
            Get
                Return Me.columnรวมโต๊ด3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมวิ่งบนColumn() As Global.System.Data.DataColumn 
            Get
                Return Me.columnรวมวิ่งบน
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมวิ่งล่างColumn() As Global.System.Data.DataColumn 
            Get
                Return Me.columnรวมวิ่งล่าง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รหัสColumn() As Global.System.Data.DataColumn 
            Get
                Return Me.columnรหัส
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ชื่อColumn() As Global.System.Data.DataColumn 
            Get
                Return Me.columnชื่อ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ที่อยู่Column() As Global.System.Data.DataColumn 
            Get
                Return Me.columnที่อยู่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property โทรColumn() As Global.System.Data.DataColumn 
            Get
                Return Me.columnโทร
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วันที่Column() As Global.System.Data.DataColumn 
            Get
                Return Me.columnวันที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เวลาColumn() As Global.System.Data.DataColumn 
            Get
                Return Me.columnเวลา
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมตรงColumn() As Global.System.Data.DataColumn 
            Get
                Return Me.columnรวมตรง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมวิ่งColumn() As Global.System.Data.DataColumn 
            Get
                Return Me.columnรวมวิ่ง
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Data_SEND_ALLRow
            Get
                Return CType(Me.Rows(index),Data_SEND_ALLRow)
            End Get
        End Property
        
        Public Event Data_SEND_ALLRowChanging As Data_SEND_ALLRowChangeEventHandler
        
        Public Event Data_SEND_ALLRowChanged As Data_SEND_ALLRowChangeEventHandler
        
        Public Event Data_SEND_ALLRowDeleting As Data_SEND_ALLRowChangeEventHandler
        
        Public Event Data_SEND_ALLRowDeleted As Data_SEND_ALLRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddData_SEND_ALLRow(ByVal row As Data_SEND_ALLRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddData_SEND_ALLRow( _
                    ByVal text As String,  _
                    ByVal ลำดับ As String,  _
                    ByVal บน2 As String,  _
                    ByVal บน2_ราคา As String,  _
                    ByVal บน3 As String,  _
                    ByVal บน3_ราคา As String,  _
                    ByVal ล่าง2 As String,  _
                    ByVal ล่าง2_ราคา As String,  _
                    ByVal ล่าง3 As String,  _
                    ByVal ล่าง3_ราคา As String,  _
                    ByVal โต๊ด2 As String,  _
                    ByVal โต๊ด2_ราคา As String,  _
                    ByVal โต๊ด3 As String,  _
                    ByVal โต๊ด3_ราคา As String,  _
                    ByVal วิ่งบน As String,  _
                    ByVal วิ่งบน_ราคา As String,  _
                    ByVal วิ่งล่าง As String,  _
                    ByVal วิ่งล่าง_ราคา As String,  _
                    ByVal รวมบน2 As String,  _
                    ByVal รวมบน3 As String,  _
                    ByVal รวมล่าง2 As String,  _
                    ByVal รวมล่าง3 As String,  _
                    ByVal รวมโต๊ด2 As String,  _
                    ByVal รวมโต๊ด3 As String,  _
                    ByVal รวมวิ่งบน As String,  _
                    ByVal รวมวิ่งล่าง As String,  _
                    ByVal รหัส As String,  _
                    ByVal ชื่อ As String,  _
                    ByVal ที่อยู่ As String,  _
                    ByVal โทร As String,  _
                    ByVal วันที่ As String,  _
                    ByVal เวลา As String,  _
                    ByVal รวมตรง As String,  _
                    ByVal รวมวิ่ง As String) As Data_SEND_ALLRow
            Dim rowData_SEND_ALLRow As Data_SEND_ALLRow = CType(Me.NewRow,Data_SEND_ALLRow)
            Dim columnValuesArray() As Object = New Object() {text, ลำดับ, บน2, บน2_ราคา, บน3, บน3_ราคา, ล่าง2, ล่าง2_ราคา, ล่าง3, ล่าง3_ราคา, โต๊ด2, โต๊ด2_ราคา, โต๊ด3, โต๊ด3_ราคา, วิ่งบน, วิ่งบน_ราคา, วิ่งล่าง, วิ่งล่าง_ราคา, รวมบน2, รวมบน3, รวมล่าง2, รวมล่าง3, รวมโต๊ด2, รวมโต๊ด3, รวมวิ่งบน, รวมวิ่งล่าง, รหัส, ชื่อ, ที่อยู่, โทร, วันที่, เวลา, รวมตรง, รวมวิ่ง}
            rowData_SEND_ALLRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowData_SEND_ALLRow)
            Return rowData_SEND_ALLRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Data_SEND_ALLDataTable = CType(MyBase.Clone,Data_SEND_ALLDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Data_SEND_ALLDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columntext = MyBase.Columns("text")
            Me.columnลำดับ = MyBase.Columns("ลำดับ")
            Me.columnบน2 = MyBase.Columns("บน2")
            Me.columnบน2_ราคา = MyBase.Columns("บน2_ราคา")
            Me.columnบน3 = MyBase.Columns("บน3")
            Me.columnบน3_ราคา = MyBase.Columns("บน3_ราคา")
            Me.columnล่าง2 = MyBase.Columns("ล่าง2")
            Me.columnล่าง2_ราคา = MyBase.Columns("ล่าง2_ราคา")
            Me.columnล่าง3 = MyBase.Columns("ล่าง3")
            Me.columnล่าง3_ราคา = MyBase.Columns("ล่าง3_ราคา")
            Me.columnโต๊ด2 = MyBase.Columns("โต๊ด2")
            Me.columnโต๊ด2_ราคา = MyBase.Columns("โต๊ด2_ราคา")
            Me.columnโต๊ด3 = MyBase.Columns("โต๊ด3")
            Me.columnโต๊ด3_ราคา = MyBase.Columns("โต๊ด3_ราคา")
            Me.columnวิ่งบน = MyBase.Columns("วิ่งบน")
            Me.columnวิ่งบน_ราคา = MyBase.Columns("วิ่งบน_ราคา")
            Me.columnวิ่งล่าง = MyBase.Columns("วิ่งล่าง")
            Me.columnวิ่งล่าง_ราคา = MyBase.Columns("วิ่งล่าง_ราคา")
            Me.columnรวมบน2 = MyBase.Columns("รวมบน2")
            Me.columnรวมบน3 = MyBase.Columns("รวมบน3")
            Me.columnรวมล่าง2 = MyBase.Columns("รวมล่าง2")
            Me.columnรวมล่าง3 = MyBase.Columns("รวมล่าง3")
            Me.columnรวมโต๊ด2 = MyBase.Columns("รวมโต๊ด2")
            Me.columnรวมโต๊ด3 = MyBase.Columns("รวมโต๊ด3")
            Me.columnรวมวิ่งบน = MyBase.Columns("รวมวิ่งบน")
            Me.columnรวมวิ่งล่าง = MyBase.Columns("รวมวิ่งล่าง")
            Me.columnรหัส = MyBase.Columns("รหัส")
            Me.columnชื่อ = MyBase.Columns("ชื่อ")
            Me.columnที่อยู่ = MyBase.Columns("ที่อยู่")
            Me.columnโทร = MyBase.Columns("โทร")
            Me.columnวันที่ = MyBase.Columns("วันที่")
            Me.columnเวลา = MyBase.Columns("เวลา")
            Me.columnรวมตรง = MyBase.Columns("รวมตรง")
            Me.columnรวมวิ่ง = MyBase.Columns("รวมวิ่ง")
        End Sub
        
    End Class
    
End Class
