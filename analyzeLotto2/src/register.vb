''' <summary>
''' The registration data set that save_reg writes to Register.sys (as XML) before it is encrypted
''' into Register.dat.
''' </summary>
Public Class register
    Inherits Global.System.Data.DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "register"
    End Sub
End Class
