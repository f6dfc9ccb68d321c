Partial Public Class frmUsers_CreateUser
    Inherits System.Windows.Forms.Form

End Class
