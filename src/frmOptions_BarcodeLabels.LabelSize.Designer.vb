Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.IO.Path

Partial Public Class frmOptions_BarcodeLabels
    Inherits System.Windows.Forms.Form

    Protected Friend WithEvents grpLabelSize As NETXP.Controls.XPGroupBox
    Protected Friend WithEvents BlendPanel3 As VbPowerPack.BlendPanel
End Class
