Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Report_1Row
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน12() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(47104), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน12Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน13() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(47234), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน13Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน14() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(47364), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน14Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน15() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(47494), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน15Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน16() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(47624), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน16Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน17() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(47754), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน17Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน18() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(47884), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน18Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน21() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(48014), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน21Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน22() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(48144), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน22Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน23() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(48274), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน23Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน24() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(48404), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน24Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน25() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(48534), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน25Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน26() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(48664), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน26Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน27() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(48794), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน27Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน28() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(48924), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน28Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน31() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(49054), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน31Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน32() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน32Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(49184), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน32Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน33() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน33Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(49314), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน33Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน34() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน34Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(49444), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน34Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน35() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน35Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(49574), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน35Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน36() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน36Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(49704), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน36Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน37() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน37Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(49834), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน37Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property รวมเงิน38() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.รวมเงิน38Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(49964), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.รวมเงิน38Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดซื้อ1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.ยอดซื้อ1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(50094), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.ยอดซื้อ1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดซื้อ2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.ยอดซื้อ2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(50222), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.ยอดซื้อ2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดซื้อ3() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.ยอดซื้อ3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(50350), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.ยอดซื้อ3Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดซื้อ4() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.ยอดซื้อ4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(50478), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.ยอดซื้อ4Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดซื้อ5() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.ยอดซื้อ5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(50606), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.ยอดซื้อ5Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดซื้อ6() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.ยอดซื้อ6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(50734), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.ยอดซื้อ6Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดซื้อ7() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.ยอดซื้อ7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(50862), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.ยอดซื้อ7Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ยอดซื้อ8() As String
            Get
                Try 
                    Return CType(Me(Me.tableReport_1.ยอดซื้อ8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(StringTable.Resources.GetText(50990), e)
                End Try
            End Get
            Set
                Me(Me.tableReport_1.ยอดซื้อ8Column) = value
            End Set
        End Property

	End Class

End Class
