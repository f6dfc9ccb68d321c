Partial Class frmkeyboard
#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    Friend WithEvents BlendPanel1 As VbPowerPack.BlendPanel
    Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents cmdCancel As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents cmdOK As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem2 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Friend WithEvents tbxTypedString As System.Windows.Forms.TextBox
    Friend WithEvents cmdA As NETXP.Controls.XPButton
    Friend WithEvents cmdQ As NETXP.Controls.XPButton
    Friend WithEvents cmdW As NETXP.Controls.XPButton
    Friend WithEvents cmdS As NETXP.Controls.XPButton
    Friend WithEvents cmdD As NETXP.Controls.XPButton
    Friend WithEvents cmdE As NETXP.Controls.XPButton
    Friend WithEvents cmdR As NETXP.Controls.XPButton
    Friend WithEvents cmdF As NETXP.Controls.XPButton
    Friend WithEvents cmdT As NETXP.Controls.XPButton
    Friend WithEvents cmdY As NETXP.Controls.XPButton
    Friend WithEvents cmdU As NETXP.Controls.XPButton
    Friend WithEvents cmdI As NETXP.Controls.XPButton
    Friend WithEvents cmdO As NETXP.Controls.XPButton
    Friend WithEvents cmdP As NETXP.Controls.XPButton
    Friend WithEvents cmdBack As NETXP.Controls.XPButton
    Friend WithEvents cmdZ As NETXP.Controls.XPButton
    Friend WithEvents cmdX As NETXP.Controls.XPButton
    Friend WithEvents cmdC As NETXP.Controls.XPButton
    Friend WithEvents cmdV As NETXP.Controls.XPButton
    Friend WithEvents cmdG As NETXP.Controls.XPButton
    Friend WithEvents cmdB As NETXP.Controls.XPButton
    Friend WithEvents cmdN As NETXP.Controls.XPButton
    Friend WithEvents cmdH As NETXP.Controls.XPButton
    Friend WithEvents cmdJ As NETXP.Controls.XPButton
    Friend WithEvents cmdK As NETXP.Controls.XPButton
    Friend WithEvents cmdL As NETXP.Controls.XPButton
    Friend WithEvents cmdM As NETXP.Controls.XPButton
    Friend WithEvents cmdSpace As NETXP.Controls.XPButton
    Friend WithEvents cmdCaps As NETXP.Controls.XPButton
    Friend WithEvents cmdShift As NETXP.Controls.XPButton

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmkeyboard))
        Me.cmdA = New NETXP.Controls.XPButton
        Me.cmdQ = New NETXP.Controls.XPButton
        Me.cmdZ = New NETXP.Controls.XPButton
        Me.BlendPanel1 = New VbPowerPack.BlendPanel
        Me.cmdW = New NETXP.Controls.XPButton
        Me.cmdS = New NETXP.Controls.XPButton
        Me.cmdX = New NETXP.Controls.XPButton
        Me.cmdD = New NETXP.Controls.XPButton
        Me.cmdE = New NETXP.Controls.XPButton
        Me.cmdC = New NETXP.Controls.XPButton
        Me.cmdV = New NETXP.Controls.XPButton
        Me.cmdR = New NETXP.Controls.XPButton
        Me.cmdF = New NETXP.Controls.XPButton
        Me.cmdT = New NETXP.Controls.XPButton
        Me.cmdG = New NETXP.Controls.XPButton
        Me.cmdB = New NETXP.Controls.XPButton
        Me.cmdN = New NETXP.Controls.XPButton
        Me.cmdY = New NETXP.Controls.XPButton
        Me.cmdH = New NETXP.Controls.XPButton
        Me.cmdJ = New NETXP.Controls.XPButton
        Me.cmdU = New NETXP.Controls.XPButton
        Me.cmdI = New NETXP.Controls.XPButton
        Me.cmdO = New NETXP.Controls.XPButton
        Me.cmdP = New NETXP.Controls.XPButton
        Me.cmdK = New NETXP.Controls.XPButton
        Me.cmdL = New NETXP.Controls.XPButton
        Me.cmdM = New NETXP.Controls.XPButton
        Me.cmdBack = New NETXP.Controls.XPButton
        Me.cmdSpace = New NETXP.Controls.XPButton
        Me.cmdCaps = New NETXP.Controls.XPButton
        Me.cmdShift = New NETXP.Controls.XPButton
        Me.tbxTypedString = New System.Windows.Forms.TextBox
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdCancel = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.cmdOK = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem2 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.BlendPanel1.SuspendLayout()
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdA
        '
        Me.cmdA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdA.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdA.Location = New System.Drawing.Point(56, 104)
        Me.cmdA.Name = "cmdA"
        Me.cmdA.Size = New System.Drawing.Size(80, 48)
        Me.cmdA.TabIndex = 0
        Me.cmdA.Text = "A"
        '
        'cmdQ
        '
        Me.cmdQ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdQ.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdQ.Location = New System.Drawing.Point(8, 56)
        Me.cmdQ.Name = "cmdQ"
        Me.cmdQ.Size = New System.Drawing.Size(80, 48)
        Me.cmdQ.TabIndex = 0
        Me.cmdQ.Text = "Q"
        '
        'cmdZ
        '
        Me.cmdZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdZ.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZ.Location = New System.Drawing.Point(128, 152)
        Me.cmdZ.Name = "cmdZ"
        Me.cmdZ.Size = New System.Drawing.Size(80, 48)
        Me.cmdZ.TabIndex = 0
        Me.cmdZ.Text = "Z"
        '
        'BlendPanel1
        '
        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.SystemColors.InactiveCaption, System.Drawing.SystemColors.Window)
        Me.BlendPanel1.Controls.Add(Me.cmdQ)
        Me.BlendPanel1.Controls.Add(Me.cmdA)
        Me.BlendPanel1.Controls.Add(Me.cmdZ)
        Me.BlendPanel1.Controls.Add(Me.cmdW)
        Me.BlendPanel1.Controls.Add(Me.cmdS)
        Me.BlendPanel1.Controls.Add(Me.cmdX)
        Me.BlendPanel1.Controls.Add(Me.cmdD)
        Me.BlendPanel1.Controls.Add(Me.cmdE)
        Me.BlendPanel1.Controls.Add(Me.cmdC)
        Me.BlendPanel1.Controls.Add(Me.cmdV)
        Me.BlendPanel1.Controls.Add(Me.cmdR)
        Me.BlendPanel1.Controls.Add(Me.cmdF)
        Me.BlendPanel1.Controls.Add(Me.cmdT)
        Me.BlendPanel1.Controls.Add(Me.cmdG)
        Me.BlendPanel1.Controls.Add(Me.cmdB)
        Me.BlendPanel1.Controls.Add(Me.cmdN)
        Me.BlendPanel1.Controls.Add(Me.cmdY)
        Me.BlendPanel1.Controls.Add(Me.cmdH)
        Me.BlendPanel1.Controls.Add(Me.cmdJ)
        Me.BlendPanel1.Controls.Add(Me.cmdU)
        Me.BlendPanel1.Controls.Add(Me.cmdI)
        Me.BlendPanel1.Controls.Add(Me.cmdO)
        Me.BlendPanel1.Controls.Add(Me.cmdP)
        Me.BlendPanel1.Controls.Add(Me.cmdK)
        Me.BlendPanel1.Controls.Add(Me.cmdL)
        Me.BlendPanel1.Controls.Add(Me.cmdM)
        Me.BlendPanel1.Controls.Add(Me.cmdBack)
        Me.BlendPanel1.Controls.Add(Me.cmdSpace)
        Me.BlendPanel1.Controls.Add(Me.cmdCaps)
        Me.BlendPanel1.Controls.Add(Me.cmdShift)
        Me.BlendPanel1.Location = New System.Drawing.Point(8, 64)
        Me.BlendPanel1.Name = "BlendPanel1"
        Me.BlendPanel1.Size = New System.Drawing.Size(816, 304)
        Me.BlendPanel1.TabIndex = 1
        '
        'cmdW
        '
        Me.cmdW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdW.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdW.Location = New System.Drawing.Point(88, 56)
        Me.cmdW.Name = "cmdW"
        Me.cmdW.Size = New System.Drawing.Size(80, 48)
        Me.cmdW.TabIndex = 0
        Me.cmdW.Text = "W"
        '
        'cmdS
        '
        Me.cmdS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdS.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdS.Location = New System.Drawing.Point(136, 104)
        Me.cmdS.Name = "cmdS"
        Me.cmdS.Size = New System.Drawing.Size(80, 48)
        Me.cmdS.TabIndex = 0
        Me.cmdS.Text = "S"
        '
        'cmdX
        '
        Me.cmdX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdX.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdX.Location = New System.Drawing.Point(208, 152)
        Me.cmdX.Name = "cmdX"
        Me.cmdX.Size = New System.Drawing.Size(80, 48)
        Me.cmdX.TabIndex = 0
        Me.cmdX.Text = "X"
        '
        'cmdD
        '
        Me.cmdD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdD.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdD.Location = New System.Drawing.Point(216, 104)
        Me.cmdD.Name = "cmdD"
        Me.cmdD.Size = New System.Drawing.Size(80, 48)
        Me.cmdD.TabIndex = 0
        Me.cmdD.Text = "D"
        '
        'cmdE
        '
        Me.cmdE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdE.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdE.Location = New System.Drawing.Point(168, 56)
        Me.cmdE.Name = "cmdE"
        Me.cmdE.Size = New System.Drawing.Size(80, 48)
        Me.cmdE.TabIndex = 0
        Me.cmdE.Text = "E"
        '
        'cmdC
        '
        Me.cmdC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdC.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdC.Location = New System.Drawing.Point(288, 152)
        Me.cmdC.Name = "cmdC"
        Me.cmdC.Size = New System.Drawing.Size(80, 48)
        Me.cmdC.TabIndex = 0
        Me.cmdC.Text = "C"
        '
        'cmdV
        '
        Me.cmdV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdV.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdV.Location = New System.Drawing.Point(368, 152)
        Me.cmdV.Name = "cmdV"
        Me.cmdV.Size = New System.Drawing.Size(80, 48)
        Me.cmdV.TabIndex = 0
        Me.cmdV.Text = "V"
        '
        'cmdR
        '
        Me.cmdR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdR.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdR.Location = New System.Drawing.Point(248, 56)
        Me.cmdR.Name = "cmdR"
        Me.cmdR.Size = New System.Drawing.Size(80, 48)
        Me.cmdR.TabIndex = 0
        Me.cmdR.Text = "R"
        '
        'cmdF
        '
        Me.cmdF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdF.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdF.Location = New System.Drawing.Point(296, 104)
        Me.cmdF.Name = "cmdF"
        Me.cmdF.Size = New System.Drawing.Size(80, 48)
        Me.cmdF.TabIndex = 0
        Me.cmdF.Text = "F"
        '
        'cmdT
        '
        Me.cmdT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdT.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdT.Location = New System.Drawing.Point(328, 56)
        Me.cmdT.Name = "cmdT"
        Me.cmdT.Size = New System.Drawing.Size(80, 48)
        Me.cmdT.TabIndex = 0
        Me.cmdT.Text = "T"
        '
        'cmdG
        '
        Me.cmdG.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdG.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdG.Location = New System.Drawing.Point(376, 104)
        Me.cmdG.Name = "cmdG"
        Me.cmdG.Size = New System.Drawing.Size(80, 48)
        Me.cmdG.TabIndex = 0
        Me.cmdG.Text = "G"
        '
        'cmdB
        '
        Me.cmdB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdB.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdB.Location = New System.Drawing.Point(448, 152)
        Me.cmdB.Name = "cmdB"
        Me.cmdB.Size = New System.Drawing.Size(80, 48)
        Me.cmdB.TabIndex = 0
        Me.cmdB.Text = "B"
        '
        'cmdN
        '
        Me.cmdN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdN.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdN.Location = New System.Drawing.Point(528, 152)
        Me.cmdN.Name = "cmdN"
        Me.cmdN.Size = New System.Drawing.Size(80, 48)
        Me.cmdN.TabIndex = 0
        Me.cmdN.Text = "N"
        '
        'cmdY
        '
        Me.cmdY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdY.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdY.Location = New System.Drawing.Point(408, 56)
        Me.cmdY.Name = "cmdY"
        Me.cmdY.Size = New System.Drawing.Size(80, 48)
        Me.cmdY.TabIndex = 0
        Me.cmdY.Text = "Y"
        '
        'cmdH
        '
        Me.cmdH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdH.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdH.Location = New System.Drawing.Point(456, 104)
        Me.cmdH.Name = "cmdH"
        Me.cmdH.Size = New System.Drawing.Size(80, 48)
        Me.cmdH.TabIndex = 0
        Me.cmdH.Text = "H"
        '
        'cmdJ
        '
        Me.cmdJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdJ.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdJ.Location = New System.Drawing.Point(536, 104)
        Me.cmdJ.Name = "cmdJ"
        Me.cmdJ.Size = New System.Drawing.Size(80, 48)
        Me.cmdJ.TabIndex = 0
        Me.cmdJ.Text = "J"
        '
        'cmdU
        '
        Me.cmdU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdU.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdU.Location = New System.Drawing.Point(488, 56)
        Me.cmdU.Name = "cmdU"
        Me.cmdU.Size = New System.Drawing.Size(80, 48)
        Me.cmdU.TabIndex = 0
        Me.cmdU.Text = "U"
        '
        'cmdI
        '
        Me.cmdI.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdI.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdI.Location = New System.Drawing.Point(568, 56)
        Me.cmdI.Name = "cmdI"
        Me.cmdI.Size = New System.Drawing.Size(80, 48)
        Me.cmdI.TabIndex = 0
        Me.cmdI.Text = "I"
        '
        'cmdO
        '
        Me.cmdO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdO.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdO.Location = New System.Drawing.Point(648, 56)
        Me.cmdO.Name = "cmdO"
        Me.cmdO.Size = New System.Drawing.Size(80, 48)
        Me.cmdO.TabIndex = 0
        Me.cmdO.Text = "O"
        '
        'cmdP
        '
        Me.cmdP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdP.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdP.Location = New System.Drawing.Point(728, 56)
        Me.cmdP.Name = "cmdP"
        Me.cmdP.Size = New System.Drawing.Size(80, 48)
        Me.cmdP.TabIndex = 0
        Me.cmdP.Text = "P"
        '
        'cmdK
        '
        Me.cmdK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdK.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdK.Location = New System.Drawing.Point(616, 104)
        Me.cmdK.Name = "cmdK"
        Me.cmdK.Size = New System.Drawing.Size(80, 48)
        Me.cmdK.TabIndex = 0
        Me.cmdK.Text = "K"
        '
        'cmdL
        '
        Me.cmdL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdL.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdL.Location = New System.Drawing.Point(696, 104)
        Me.cmdL.Name = "cmdL"
        Me.cmdL.Size = New System.Drawing.Size(80, 48)
        Me.cmdL.TabIndex = 0
        Me.cmdL.Text = "L"
        '
        'cmdM
        '
        Me.cmdM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdM.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdM.Location = New System.Drawing.Point(608, 152)
        Me.cmdM.Name = "cmdM"
        Me.cmdM.Size = New System.Drawing.Size(80, 48)
        Me.cmdM.TabIndex = 0
        Me.cmdM.Text = "M"
        '
        'cmdBack
        '
        Me.cmdBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBack.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBack.Image = CType(resources.GetObject("cmdBack.Image"), System.Drawing.Image)
        Me.cmdBack.Location = New System.Drawing.Point(704, 8)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(104, 48)
        Me.cmdBack.TabIndex = 0
        Me.cmdBack.Text = "BACK"
        '
        'cmdSpace
        '
        Me.cmdSpace.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSpace.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSpace.Location = New System.Drawing.Point(248, 200)
        Me.cmdSpace.Name = "cmdSpace"
        Me.cmdSpace.Size = New System.Drawing.Size(328, 48)
        Me.cmdSpace.TabIndex = 0
        Me.cmdSpace.Text = "SPACE"
        '
        'cmdCaps
        '
        Me.cmdCaps.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCaps.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCaps.Location = New System.Drawing.Point(128, 200)
        Me.cmdCaps.Name = "cmdCaps"
        Me.cmdCaps.Size = New System.Drawing.Size(120, 48)
        Me.cmdCaps.TabIndex = 0
        Me.cmdCaps.Text = "CAPS"
        '
        'cmdShift
        '
        Me.cmdShift.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdShift.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShift.Location = New System.Drawing.Point(576, 200)
        Me.cmdShift.Name = "cmdShift"
        Me.cmdShift.Size = New System.Drawing.Size(112, 48)
        Me.cmdShift.TabIndex = 0
        Me.cmdShift.Text = "SHIFT"
        '
        'tbxTypedString
        '
        Me.tbxTypedString.Location = New System.Drawing.Point(8, 40)
        Me.tbxTypedString.Name = "tbxTypedString"
        Me.tbxTypedString.Size = New System.Drawing.Size(816, 20)
        Me.tbxTypedString.TabIndex = 2
        Me.tbxTypedString.Text = ""
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 927
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdCancel, Me.CommandBarSeparatorItem1, Me.cmdOK, Me.CommandBarSeparatorItem2})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(826, 35)
        Me.CommandBar1.TabIndex = 3
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = ""
        '
        'cmdCancel
        '
        Me.cmdCancel.PadHorizontal = 15
        Me.cmdCancel.ShowText = True
        Me.cmdCancel.Text = "Cancel"
        '
        'cmdOK
        '
        Me.cmdOK.PadHorizontal = 25
        Me.cmdOK.ShowText = True
        Me.cmdOK.Text = "OK"
        '
        'frmkeyboard
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(826, 392)
        Me.Controls.Add(Me.CommandBar1)
        Me.Controls.Add(Me.tbxTypedString)
        Me.Controls.Add(Me.BlendPanel1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmkeyboard"
        Me.ShowInTaskbar = False
        Me.Text = "Virtual Keyboard"
        Me.BlendPanel1.ResumeLayout(False)
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
