Imports NETXP.Controls.Bars


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region


#Region "Controls"

#End Region


End Class
