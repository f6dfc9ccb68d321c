Imports System.Drawing.Bitmap
Imports System.ComponentModel
Imports System.Drawing.Printing

Imports VB = Microsoft.VisualBasic

Imports System.Data.OleDb

Imports Video_Junky_2006.Computations
Imports Video_Junky_2006.DBCon
Imports Video_Junky_2006.DASetup
Imports Video_Junky_2006.FileCopy
Imports Video_Junky_2006.frmShowWarnings
Imports Video_Junky_2006.Security
Imports Video_Junky_2006.modBarcode

Partial Public Class frmRental_Trans_NewRentout
    Inherits System.Windows.Forms.Form

#Region " Boilerplate Windows Forms Designer Code "

#End Region

End Class
