''' <summary>
''' Number formats of the winner pages: each pads a number with zeros to the count of digits that
''' its name gives.
''' </summary>
Namespace Global.SharedObject_ZALVEDOR

    Public Class ข้อความ
        Public Const หนึ่งหลัก As String = "0"
        Public Const สองหลัก As String = "00"
        Public Const สามหลัก As String = "000"
        Public Const ห้าหลัก As String = "00000"
    End Class

    Public Class คำสั่งเลข
        Public Const String_4Digit As String = "0000"
    End Class

    Public Class SugnedTooply
    End Class

End Namespace
