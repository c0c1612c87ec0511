''' <summary>
''' Sets up the program's users: the same editor as FrmUser.
''' </summary>
Public Class FormSetUser
    Inherits FrmUser
End Class
