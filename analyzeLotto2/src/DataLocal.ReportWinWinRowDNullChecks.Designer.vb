Partial Public Class DataLocal
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReportWInWinRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property สรุปเก็บจ่าย() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.สรุปเก็บจ่ายColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.EncodedStrings.StringDecoder.GetString(67494), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.สรุปเก็บจ่ายColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property สรุปเก็บจ่ายยอด() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.สรุปเก็บจ่ายยอดColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.EncodedStrings.StringDecoder.GetString(67638), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.สรุปเก็บจ่ายยอดColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property หัวกระดาษ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.หัวกระดาษColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.EncodedStrings.StringDecoder.GetString(67788), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.หัวกระดาษColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ยอด3โต๊ดหน้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.ยอด3โต๊ดหน้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.EncodedStrings.StringDecoder.GetString(67926), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.ยอด3โต๊ดหน้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ราคา3โต๊ดหน้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.ราคา3โต๊ดหน้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.EncodedStrings.StringDecoder.GetString(68070), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.ราคา3โต๊ดหน้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property รวม3โต๊ดหน้า() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.รวม3โต๊ดหน้าColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.EncodedStrings.StringDecoder.GetString(68216), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.รวม3โต๊ดหน้าColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ยอด2หน้ากลับ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.ยอด2หน้ากลับColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.EncodedStrings.StringDecoder.GetString(68360), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.ยอด2หน้ากลับColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ราคา2หน้ากลับ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.ราคา2หน้ากลับColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.EncodedStrings.StringDecoder.GetString(68504), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.ราคา2หน้ากลับColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property รวม2หน้ากลับ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.รวม2หน้ากลับColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.EncodedStrings.StringDecoder.GetString(68650), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.รวม2หน้ากลับColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ยอด2หลังกลับ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.ยอด2หลังกลับColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.EncodedStrings.StringDecoder.GetString(68794), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.ยอด2หลังกลับColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ราคา2หลังกลับ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.ราคา2หลังกลับColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.EncodedStrings.StringDecoder.GetString(68938), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.ราคา2หลังกลับColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property รวม2หลังกลับ() As String
            Get
                Try 
                    Return CType(Me(Me.tableReportWInWin.รวม2หลังกลับColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.analyze_Lotto2.EncodedStrings.StringDecoder.GetString(69084), e)
                End Try
            End Get
            Set
                Me(Me.tableReportWInWin.รวม2หลังกลับColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_2up1Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_2up1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_2up1Null()
            Me(Me.tableReportWInWin.D_2up1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_3up1Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_3up1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_3up1Null()
            Me(Me.tableReportWInWin.D_3up1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_2down1Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_2down1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_2down1Null()
            Me(Me.tableReportWInWin.D_2down1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_3down1Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_3down1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_3down1Null()
            Me(Me.tableReportWInWin.D_3down1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_3down2Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_3down2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_3down2Null()
            Me(Me.tableReportWInWin.D_3down2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_3down3Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_3down3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_3down3Null()
            Me(Me.tableReportWInWin.D_3down3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_3down4Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_3down4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_3down4Null()
            Me(Me.tableReportWInWin.D_3down4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_2tod1Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_2tod1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_2tod1Null()
            Me(Me.tableReportWInWin.D_2tod1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_2tod2Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_2tod2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_2tod2Null()
            Me(Me.tableReportWInWin.D_2tod2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_2tod3Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_2tod3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_2tod3Null()
            Me(Me.tableReportWInWin.D_2tod3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_2tod4Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_2tod4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_2tod4Null()
            Me(Me.tableReportWInWin.D_2tod4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_2tod5Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_2tod5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_2tod5Null()
            Me(Me.tableReportWInWin.D_2tod5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_2tod6Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_2tod6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_2tod6Null()
            Me(Me.tableReportWInWin.D_2tod6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_3tod1Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_3tod1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_3tod1Null()
            Me(Me.tableReportWInWin.D_3tod1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_3tod2Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_3tod2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_3tod2Null()
            Me(Me.tableReportWInWin.D_3tod2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_3tod3Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_3tod3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_3tod3Null()
            Me(Me.tableReportWInWin.D_3tod3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_3tod4Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_3tod4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_3tod4Null()
            Me(Me.tableReportWInWin.D_3tod4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_3tod5Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_3tod5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_3tod5Null()
            Me(Me.tableReportWInWin.D_3tod5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_3tod6Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_3tod6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_3tod6Null()
            Me(Me.tableReportWInWin.D_3tod6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_runUp1Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_runUp1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_runUp1Null()
            Me(Me.tableReportWInWin.D_runUp1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_runUp2Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_runUp2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_runUp2Null()
            Me(Me.tableReportWInWin.D_runUp2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_runUp3Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_runUp3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_runUp3Null()
            Me(Me.tableReportWInWin.D_runUp3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_runDown1Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_runDown1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_runDown1Null()
            Me(Me.tableReportWInWin.D_runDown1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsD_runDown2Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.D_runDown2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetD_runDown2Null()
            Me(Me.tableReportWInWin.D_runDown2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsW1_1Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.W1_1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetW1_1Null()
            Me(Me.tableReportWInWin.W1_1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsW1_2Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.W1_2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetW1_2Null()
            Me(Me.tableReportWInWin.W1_2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsW1_3Null() As Boolean
            Return Me.IsNull(Me.tableReportWInWin.W1_3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetW1_3Null()
            Me(Me.tableReportWInWin.W1_3Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
