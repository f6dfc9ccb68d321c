' Declares part of a Windows Forms dialog: the constructor builds the controls through
' InitializeComponent, Dispose releases the component container before the base form, and the
' fields hold the toolbar buttons, group boxes, tabs, photo box, a photo-capture form reference, a
' bitmap and caller-supplied strings.
Option Strict Off
Option Explicit On 
Imports System.ComponentModel
Imports NETXP.Controls.Bars

Partial Public Class frmUsers_EditUserInfo
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Every control field below stays Nothing until InitializeComponent runs, so setup code must
    ''' follow that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only when disposing is True, and the Nothing check covers a
        ' form whose container was never created.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these buttons' events.
    ''' </summary>
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSave As NETXP.Controls.Bars.CommandBarButtonItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Protected Friend WithEvents grpUserDetails As NETXP.Controls.XPGroupBox
    Protected Friend WithEvents grpPermissions As NETXP.Controls.XPGroupBox
    Protected Friend WithEvents XpGroupBox1 As NETXP.Controls.XPGroupBox
    Public WithEvents picCustPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tabCustomers As System.Windows.Forms.TabPage
    Friend WithEvents tabRentalItems As System.Windows.Forms.TabPage
    Friend WithEvents tabTransactions As System.Windows.Forms.TabPage
#End Region

    Dim AddPhoto As frmCustomer_CapPhoto
    ''' <summary>
    ''' A single Dim makes both FormRef and FormNum Strings, and Public lets other forms assign
    ''' them.
    ''' </summary>
    Public FormRef, FormNum As String
    Friend UserID As String

    Dim m_Bitmap As Bitmap

End Class
