Partial Class frmOptions_BarcodeLabels
    Inherits System.Windows.Forms.Form

    Protected Friend WithEvents XpGroupBox2 As NETXP.Controls.XPGroupBox
    Protected Friend WithEvents XpGroupBox3 As NETXP.Controls.XPGroupBox
    Protected Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Protected Friend WithEvents XpGroupBox5 As NETXP.Controls.XPGroupBox
    Protected Friend WithEvents XpGroupBox7 As NETXP.Controls.XPGroupBox
    Protected Friend WithEvents XpGroupBox8 As NETXP.Controls.XPGroupBox
    Protected Friend WithEvents XpGroupBox4 As NETXP.Controls.XPGroupBox
    Protected Friend WithEvents XpGroupBox6 As NETXP.Controls.XPGroupBox
End Class
