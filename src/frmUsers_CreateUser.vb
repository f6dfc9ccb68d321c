#Region "Imports"
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Drawing
Imports NETXP.Components
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Windows.Forms
#End Region

Partial Public Class frmUsers_CreateUser
    Inherits System.Windows.Forms.Form
End Class
