' Defines a Windows form's constructor, its disposal, and the control and data-access fields it
' holds. The fields include command bar buttons, image buttons, a report tree view, a progress
' panel, typed datasets, and an OLE DB connection, adapter and commands.
Imports System.Data.OleDb
Partial Public Class frmReportManager
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' Base form setup runs before InitializeComponent so the form exists when its controls are
        ' built and attached.
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, not during
        ' finalization.
        If disposing Then
            ' The container can be Nothing when no component needed one, so this check avoids a
            ' null dereference.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed in both cases so it frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Class-level Dim is private and starts as False.
    ''' </summary>
    Dim CanSelectReport As Boolean

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

    Protected Friend WithEvents CommandBar7 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents cmdSep1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents tskframeCustomers As VbPowerPack.TaskFrame
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents ImageButton4 As VbPowerPack.ImageButton
    Friend WithEvents cmdCusReports As VbPowerPack.ImageButton
    Friend WithEvents trvReportList As System.Windows.Forms.TreeView
    Friend WithEvents imgBK As NETXP.Components.ImageStore
    Friend WithEvents imgSelected As NETXP.Components.ImageStore
    Friend WithEvents imgHover As NETXP.Components.ImageStore
    Friend WithEvents cmdRentals As VbPowerPack.ImageButton
    Friend WithEvents cmdReservations As VbPowerPack.ImageButton
    Friend WithEvents cmdRevenue As VbPowerPack.ImageButton
    Friend WithEvents Ds_Customers_AllCustomers1 As Video_Junky_2006.ds_Customers_AllCustomers
    ''' <summary>
    ''' These three fields are a busy indicator: a panel with a message label and a progress bar.
    ''' </summary>
    Friend WithEvents panelProgress As System.Windows.Forms.Panel
    Friend WithEvents lblBusyMsg As System.Windows.Forms.Label
    Friend WithEvents pgbar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents cmdLoadReport As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents DS_AllVideoJunky1 As Video_Junky_2006.DS_AllVideoJunky
    ''' <summary>
    ''' The adapter, select command and insert command below go with this connection.
    ''' </summary>
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents cmdTransactions As VbPowerPack.ImageButton
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
End Class
