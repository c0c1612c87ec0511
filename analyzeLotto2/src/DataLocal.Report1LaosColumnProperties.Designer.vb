Option Strict Off
Option Explicit On

Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Report_1_laosDataTable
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
        Public ReadOnly Property หน้าใหม่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnหน้าใหม่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ชื่อColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnชื่อ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property แผ่นทั้งหมดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnแผ่นทั้งหมด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รหัสที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรหัสที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property วันที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnวันที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เลขหวยออกColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเลขหวยออก
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ลำดับที่Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnลำดับที่
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ซื้อColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnซื้อ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _4ตรงColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column4ตรง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _4โต๊ดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column4โต๊ด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _3หน้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column3หน้า
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _3หลังColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column3หลัง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _3โต๊ดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column3โต๊ด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _2หน้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column2หน้า
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _2หลังColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column2หลัง
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _3โต๊ดหน้าColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column3โต๊ดหน้า
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _2หน้ากลับColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column2หน้ากลับ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property _2หลังกลับColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column2หลังกลับ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวม0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวม0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวม1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวม1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวม2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวม2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวม3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวม3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวม4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวม4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวม5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวม5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวม6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวม6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวม7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวม7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวม8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวม8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวม9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวม9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวม10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวม10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property อัตรา0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnอัตรา0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property อัตรา1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnอัตรา1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property อัตรา2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnอัตรา2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property อัตรา3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnอัตรา3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property อัตรา4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnอัตรา4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property อัตรา5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnอัตรา5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property อัตรา6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnอัตรา6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property อัตรา7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnอัตรา7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property อัตรา8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnอัตรา8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property อัตรา9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnอัตรา9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property อัตรา10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnอัตรา10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เป็นเงิน0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเป็นเงิน0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เป็นเงิน1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเป็นเงิน1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เป็นเงิน2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเป็นเงิน2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เป็นเงิน3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเป็นเงิน3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เป็นเงิน4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเป็นเงิน4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เป็นเงิน5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเป็นเงิน5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เป็นเงิน6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเป็นเงิน6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เป็นเงิน7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเป็นเงิน7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เป็นเงิน8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเป็นเงิน8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เป็นเงิน9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเป็นเงิน9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เป็นเงิน10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnเป็นเงิน10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ส่วนลดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnส่วนลด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดซื้อคงเหลือColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดซื้อคงเหลือ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property รวมถูกชุดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnรวมถูกชุด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ยอดถูกทั้งหมดColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnยอดถูกทั้งหมด
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property สรุปชื่อColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnสรุปชื่อ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property เก็บจ่ายราคาColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnเก็บจ่ายราคา
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ราคาต่อแผ่นColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnราคาต่อแผ่น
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Report_1_laosRow
            Get
                Return CType(Me.Rows(index),Report_1_laosRow)
            End Get
        End Property
        
        Public Event Report_1_laosRowChanging As Report_1_laosRowChangeEventHandler
        
        Public Event Report_1_laosRowChanged As Report_1_laosRowChangeEventHandler
        
        Public Event Report_1_laosRowDeleting As Report_1_laosRowChangeEventHandler
        
        Public Event Report_1_laosRowDeleted As Report_1_laosRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReport_1_laosRow(ByVal row As Report_1_laosRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReport_1_laosRow( _
                    ByVal หน้าใหม่ As String,  _
                    ByVal ชื่อ As String,  _
                    ByVal แผ่นทั้งหมด As String,  _
                    ByVal รหัสที่ As String,  _
                    ByVal วันที่ As String,  _
                    ByVal เลขหวยออก As String,  _
                    ByVal ลำดับที่ As String,  _
                    ByVal ซื้อ As String,  _
                    ByVal _4ตรง As String,  _
                    ByVal _4โต๊ด As String,  _
                    ByVal _3หน้า As String,  _
                    ByVal _3หลัง As String,  _
                    ByVal _3โต๊ด As String,  _
                    ByVal _2หน้า As String,  _
                    ByVal _2หลัง As String,  _
                    ByVal _3โต๊ดหน้า As String,  _
                    ByVal _2หน้ากลับ As String,  _
                    ByVal _2หลังกลับ As String,  _
                    ByVal รวม0 As String,  _
                    ByVal รวม1 As String,  _
                    ByVal รวม2 As String,  _
                    ByVal รวม3 As String,  _
                    ByVal รวม4 As String,  _
                    ByVal รวม5 As String,  _
                    ByVal รวม6 As String,  _
                    ByVal รวม7 As String,  _
                    ByVal รวม8 As String,  _
                    ByVal รวม9 As String,  _
                    ByVal รวม10 As String,  _
                    ByVal อัตรา0 As String,  _
                    ByVal อัตรา1 As String,  _
                    ByVal อัตรา2 As String,  _
                    ByVal อัตรา3 As String,  _
                    ByVal อัตรา4 As String,  _
                    ByVal อัตรา5 As String,  _
                    ByVal อัตรา6 As String,  _
                    ByVal อัตรา7 As String,  _
                    ByVal อัตรา8 As String,  _
                    ByVal อัตรา9 As String,  _
                    ByVal อัตรา10 As String,  _
                    ByVal เป็นเงิน0 As String,  _
                    ByVal เป็นเงิน1 As String,  _
                    ByVal เป็นเงิน2 As String,  _
                    ByVal เป็นเงิน3 As String,  _
                    ByVal เป็นเงิน4 As String,  _
                    ByVal เป็นเงิน5 As String,  _
                    ByVal เป็นเงิน6 As String,  _
                    ByVal เป็นเงิน7 As String,  _
                    ByVal เป็นเงิน8 As String,  _
                    ByVal เป็นเงิน9 As String,  _
                    ByVal เป็นเงิน10 As String,  _
                    ByVal ส่วนลด As String,  _
                    ByVal ยอดซื้อคงเหลือ As String,  _
                    ByVal รวมถูกชุด As String,  _
                    ByVal ยอดถูกทั้งหมด As String,  _
                    ByVal สรุปชื่อ As String,  _
                    ByVal เก็บจ่ายราคา As String,  _
                    ByVal ราคาต่อแผ่น As String) As Report_1_laosRow
            Dim rowReport_1_laosRow As Report_1_laosRow = CType(Me.NewRow,Report_1_laosRow)
            Dim columnValuesArray() As Object = New Object() {หน้าใหม่, ชื่อ, แผ่นทั้งหมด, รหัสที่, วันที่, เลขหวยออก, ลำดับที่, ซื้อ, _4ตรง, _4โต๊ด, _3หน้า, _3หลัง, _3โต๊ด, _2หน้า, _2หลัง, _3โต๊ดหน้า, _2หน้ากลับ, _2หลังกลับ, รวม0, รวม1, รวม2, รวม3, รวม4, รวม5, รวม6, รวม7, รวม8, รวม9, รวม10, อัตรา0, อัตรา1, อัตรา2, อัตรา3, อัตรา4, อัตรา5, อัตรา6, อัตรา7, อัตรา8, อัตรา9, อัตรา10, เป็นเงิน0, เป็นเงิน1, เป็นเงิน2, เป็นเงิน3, เป็นเงิน4, เป็นเงิน5, เป็นเงิน6, เป็นเงิน7, เป็นเงิน8, เป็นเงิน9, เป็นเงิน10, ส่วนลด, ยอดซื้อคงเหลือ, รวมถูกชุด, ยอดถูกทั้งหมด, สรุปชื่อ, เก็บจ่ายราคา, ราคาต่อแผ่น}
            rowReport_1_laosRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReport_1_laosRow)
            Return rowReport_1_laosRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Report_1_laosDataTable = CType(MyBase.Clone,Report_1_laosDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Report_1_laosDataTable
        End Function
        
    End Class
    
End Class
