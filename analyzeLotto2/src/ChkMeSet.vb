''' <summary>
''' Holds the suffix that FrmTOP.Load3UP adds to "tb" to name the table it reads.
''' </summary>
Public Module ChkMeSet
    Public chk As String = ""
End Module
