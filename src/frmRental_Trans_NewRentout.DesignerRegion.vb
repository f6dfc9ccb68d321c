Imports System.Data.OleDb
Imports NETXP.Controls
Imports NETXP.Library

Partial Public Class frmRental_Trans_NewRentout

    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
