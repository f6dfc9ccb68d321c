Partial Class frmEULA
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cmdClose As NETXP.Controls.Bars.CommandBarButtonItem
    Friend WithEvents CommandBarSeparatorItem1 As NETXP.Controls.Bars.CommandBarSeparatorItem
    Protected Friend WithEvents CommandBar1 As NETXP.Controls.Bars.CommandBar
    Friend WithEvents tbxEULA As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEULA))
        Me.CommandBar1 = New NETXP.Controls.Bars.CommandBar
        Me.cmdClose = New NETXP.Controls.Bars.CommandBarButtonItem
        Me.CommandBarSeparatorItem1 = New NETXP.Controls.Bars.CommandBarSeparatorItem
        Me.tbxEULA = New System.Windows.Forms.TextBox
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CommandBar1
        '
        Me.CommandBar1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBar1.CustomizeText = "&Customize Toolbar..."
        Me.CommandBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CommandBar1.Font = New System.Drawing.Font("James Fajardo", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandBar1.ID = 26018
        Me.CommandBar1.Items.AddRange(New NETXP.Controls.Bars.CommandBarItem() {Me.cmdClose, Me.CommandBarSeparatorItem1})
        Me.CommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.CommandBar1.Margins.Bottom = 1
        Me.CommandBar1.Margins.Left = 1
        Me.CommandBar1.Margins.Right = 1
        Me.CommandBar1.Margins.Top = 1
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.Size = New System.Drawing.Size(570, 37)
        Me.CommandBar1.TabIndex = 2
        Me.CommandBar1.TabStop = False
        Me.CommandBar1.Text = ""
        '
        'cmdClose
        '
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.PadHorizontal = 10
        Me.cmdClose.PadVertical = 0
        Me.cmdClose.ShowText = True
        Me.cmdClose.Text = "Close"
        '
        'tbxEULA
        '
        Me.tbxEULA.BackColor = System.Drawing.Color.White
        Me.tbxEULA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxEULA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxEULA.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.tbxEULA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbxEULA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tbxEULA.Location = New System.Drawing.Point(0, 37)
        Me.tbxEULA.Multiline = True
        Me.tbxEULA.Name = "tbxEULA"
        Me.tbxEULA.ReadOnly = True
        Me.tbxEULA.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tbxEULA.Size = New System.Drawing.Size(570, 371)
        Me.tbxEULA.TabIndex = 3
        Me.tbxEULA.TabStop = False
        Me.tbxEULA.Text = "JOHN DOE – VIDEO JUNKY 2006 © 2005 – 2007 ALL RIGHTS RESERVED" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IMPORTANT NOTICE: THE VIDEO STORE SOFTWARE AND COMPONENTS IS THE COPYRIGHT OF JOHN" & _
            " DOE AND MAY NOT BE STORED ON ANY COMPUTER OR COPIED WITHOUT THE LICENCE OF " & _
            "JOHN DOE. YOU ARE OFFERED A LICENCE ON THE TERMS OF THE END USER LICENCE AG" & _
            "REEMENT (""EULA"") SET OUT BELOW. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IF YOU ACCEPT THE" & _
            " TERMS OF THE LICENCE AGREEMENT, SELECT ""YES""." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SELECTING ""I ACCEPT"" AND" & _
            " INSTALLING THE SOFTWARE CONSTITUTES ACCEPTANCE OF THE TERMS OF THE EULA. PLEASE " & _
            "READ CAREFULLY AND ACCEPT THE TERMS AND CONDITIONS OF THE EULA BEFORE INSTALLING " & _
            "THE SOFTWARE.  DO NOT INSTALL THE SOFTWARE IF YOU DO NOT AGREE TO THE TERMS AND C" & _
            "ONDITIONS OF THE EULA." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IF YOU DO NOT ACCEPT THESE T" & _
            "ERMS AND YOU HAVE PURCHASED THE SOFTWARE, YOU MAY WITHIN 7 DAYS OF PURCHASE RETU" & _
            "RN THE CD-ROM CONTAINING THE SOFTWARE, UNUSED AND INTACT OR IN THE CASE OF A DOWN" & _
            "LOAD, A LETTER OF DESTRUCTION MUST BE SENT TO THE DEVELOPER TOGETHER WITH PROOF O" & _
            "F PURCHASE FOR A FULL REFUND. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "VIDEO JUNKY END USER LICENCE" & _
            " AGREEMENT (""EULA"")" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "YOU ARE PERMITTED TO:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(1)" & Global.Microsoft.VisualBasic.ChrW(9) & "LOAD OR DOWNLOAD THE SOFTWARE AND USE IT ONLY ON A SINGLE CLIENT COMPUTER WHICH " & _
            "IS UNDER YOUR PERSONAL CONTROL;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(2)" & Global.Microsoft.VisualBasic.ChrW(9) & "TRANSFER THE SOFTWARE FROM ONE COMPUTER TO ANOTHER PROVIDED IT IS USED ON ONLY " & _
            "ONE COMPUTER AT ANY ONE TIME;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(3)" & Global.Microsoft.VisualBasic.ChrW(9) & "MAKE ONE COPY OF THE SOFTWARE FOR BACK-UP PURPOSES ONLY IN SUPPORT OF THE PERM" & _
            "ITTED USE.  THE COPIES MUST REPRODUCE AND INCLUDE VIDEO JUNKY’S COPYRIGHT NOTICES" & _
            ";" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(4)" & Global.Microsoft.VisualBasic.ChrW(9) & "TRANSFER THE SOFTWARE (COMPLETE WITH AL" & _
            "L ITS ASSOCIATED DOCUMENTATION) AND THIS LICENCE TO ANOTHER PERSON, PROVIDED HE H" & _
            "AS AGREED TO ACCEPT THE TERMS OF THIS AGREEMENT AND YOU CONTEMPORANEOUSLY TRANSFE" & _
            "R ALL COPIES OF THE SOFTWARE YOU HAVE MADE TO THAT PERSON OR DESTROY ALL COPIES N" & _
            "OT TRANSFERRED.  IF ANY TRANSFEREE DOES NOT ACCEPT SUCH TERMS THEN THIS LICENCE SH" & _
            "ALL AUTOMATICALLY TERMINATE.  THE TRANSFEROR DOES NOT RETAIN ANY RIGHTS UNDER THI" & _
            "S AGREEMENT IN RESPECT OF THE TRANSFERRED SOFTWARE OR LICENCE." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(5) " & _
            Global.Microsoft.VisualBasic.ChrW(9) & "IF YOU HAVE PURCHASED A SITE LICENCE THEN YOU CAN INSTALL THIS SOFTWARE ON A MA" & _
            "XIMUM OF 3 COMPUTERS." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "YOU ARE NOT PERMITTED:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "(A)" & Global.Microsoft.VisualBasic.ChrW(9) & "TO SHARE THIS SOFTWARE WITH OTHER VIDEO STORES;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(B)" & Global.Microsoft.VisualBasic.ChrW(9) & "TO RENT, LEASE, SUB-LICENSE, LOAN, COPY (EXCEPT AS EXPRESSLY PROVIDED IN THIS A" & _
            "GREEMENT), MODIFY ADAPT, MERGE, TRANSLATE, REVERSE ENGINEER, DECOMPILE, DISASSEMB" & _
            "LE OR CREATE DERIVATIVE WORKS BASED ON THE WHOLE OR ANY PART OF THE SOFTWARE OR I" & _
            "TS ASSOCIATED DOCUMENTATION EXCEPT AS PERMITTED BY LAW;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(C)" & Global.Microsoft.VisualBasic.ChrW(9) & "EXCEPT AS EXPRESSLY PROVIDED IN TH" & _
            "IS AGREEMENT, TO USE, REPRODUCE OR DEAL IN THE SOFTWARE IN ANY WAY." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TERM" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "THE LICENCE IS " & _
            "EFFECTIVE UNTIL YOU TERMINATE IT BY DESTROYING THE SOFTWARE AND ITS DOCUMENTATION " & _
            "TOGETHER WITH ALL COPIES.  IT WILL ALSO TERMINATE IF YOU FAIL TO ABIDE BY THIS AG" & _
            "REEMENT.  UPON TERMINATION YOU AGREE TO DESTROY ALL COPIES OF THE SOFTWARE AND IT" & _
            "S DOCUMENTATION INCLUDING ANY SOFTWARE STORED ON THE HARD DISK OF ANY COMPUTER UN" & _
            "DER YOUR CONTROL. IF YOU ARE USING THE TRIAL VERSION OF THE SOFTWARE THEN ANY RIG" & _
            "HTS TO USE THE SOFTWARE OR DATA CREATED WITH IT TERMINATES WITH THE EXPIRATION OF" & _
            " THE TRIAL PERIOD." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OWNERSHIP" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "YOU OWN ONLY ANY CD-ROM (OR AUTHORISED REPLACEMENT) UPON WHICH T" & _
            "HE SOFTWARE WAS SUPPLIED WHERE IT WAS NOT DOWNLOADED.  YOU MAY RETAIN SUCH CD-ROM" & _
            " ON TERMINATION PROVIDED THE SOFTWARE HAS BEEN ERASED. JOHN DOE SHALL AT AL" & _
            "L TIMES RETAIN OWNERSHIP OF THE SOFTWARE AS RECORDED ON THE ORIGINAL CD-ROM AND A" & _
            "LL SUBSEQUENT COPIES THEREOF REGARDLESS OF FORM.  THIS AGREEMENT APPLIES TO THE GR" & _
            "ANT OF THE LICENCE ONLY AND NOT TO THE CONTRACT OF SALE OF THE CD-ROM. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WARRANTIES AND REM" & _
            "EDIES" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1" & Global.Microsoft.VisualBasic.ChrW(9) & "JOHN DOE WARRANTS THAT THE STORAGE MEDIA, ON WHICH THE SOFTWARE MAY HAVE BEEN " & _
            "SUPPLIED, WILL BE FREE FROM DEFECTS IN MATERIALS AND WORKMANSHIP UNDER NORMAL USE" & _
            " FOR A PERIOD OF 90 DAYS AFTER THE DATE OF ORIGINAL PURCHASE. IF A DEFECT IN ANY " & _
            "CD OCCURS DURING SUCH PERIOD YOU MAY RETURN IT WITH PROOF OF PURCHASE TO YOUR SUP" & _
            "PLIER WHO WILL REPLACE IT FREE OF CHARGE." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2" & Global.Microsoft.VisualBasic.ChrW(9) & "JOHN DOE WARRANTS THAT THE " & _
            "SOFTWARE WILL PERFORM SUBSTANTIALLY IN ACCORDANCE WITH ITS ACCOMPANYING DOCUMENT" & _
            "ATION (PROVIDED THAT THE SOFTWARE IS PROPERLY USED ON THE COMPUTER AND WITH THE O" & _
            "PERATING SYSTEM FOR WHICH IT WAS DESIGNED) AND THAT THE DOCUMENTATION CORRECTLY D" & _
            "ESCRIBES THE OPERATION OF THE SOFTWARE IN ALL MATERIAL RESPECTS. IF JOHN DO" & _
            "E IS NOTIFIED OF ANY SIGNIFICANT ERROR IN THE SOFTWARE DURING THE PERIOD OF 90 DA" & _
            "YS AFTER THE DATE OF ORIGINAL PURCHASE, HE WILL CORRECT ANY SUCH ERROR WITHIN A R" & _
            "EASONABLE TIME (BY REPLACEMENT HE CHOOSES) OR, AT HIS OPTION, REFUND THE PRICE OF " & _
            "THE SOFTWARE (AGAINST RETURN OF THE SOFTWARE AND ITS DOCUMENTATION)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3" & Global.Microsoft.VisualBasic.ChrW(9) & "THE" & _
            " WARRANTIES SET OUT IN PARAGRAPHS 1 AND 2 ABOVE ARE YOUR SOLE WARRANTIES AND ARE " & _
            "IN PLACE OF ALL WARRANTIES CONDITIONS OR OTHER TERMS EXPRESSED OR IMPLIED BY STAT" & _
            "UTE OR OTHERWISE, ALL OF WHICH ARE HEREBY EXCLUDED TO THE FULLEST EXTENT PERMITTE" & _
            "D BY LAW. PARAGRAPHS 1 AND 2 ALSO SET OUT YOUR SOLE REMEDIES FOR ANY BREACH OF JO" & _
            "HN DOE’S WARRANTIES" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4" & Global.Microsoft.VisualBasic.ChrW(9) & "IN PARTICULAR JOHN DOE DOES NOT WARRANT THAT THE SOFTWARE WILL MEET YOUR REQUIREM" & _
            "ENTS OR THAT THE OPERATION OF THE SOFTWARE WILL BE UNINTERRUPTED OR ERROR FREE OR " & _
            "THAT ALL ERRORS IN THE SOFTWARE CAN BE CORRECTED. YOU LOAD AND USE THE SOFTWARE A" & _
            "T YOUR OWN RISK AND IN NO EVENT WILL JOHN DOE BE LIABLE TO YOU FOR ANY LOSS" & _
            " OR DAMAGE OF ANY KIND INCLUDING LOST PROFITS OR ANY INDIRECT OR CONSEQUENTIAL LO" & _
            "SS ARISING FROM THE USE OF OR INABILITY TO USE THE SOFTWARE OR FROM ERRORS OR DEF" & _
            "ICIENCIES IN IT WHETHER CAUSED BY NEGLIGENCE OR OTHERWISE, EXCEPT AS EXPRESSLY PR" & _
            "OVIDED IN THIS AGREEMENT." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5." & Global.Microsoft.VisualBasic.ChrW(9) & "THE DEVELOPER WILL NOT BE HELP RESPONSIBLE FOR A" & _
            "NY FORM OF LOSS OR CORRUPTION OF DATA CAPTURED WITH VIDEO JUNKY 2006." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CONSUMERS" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NOTHING IN THIS AGREEMENT SHALL AFFECT YOUR STATUTORY RIGHTS AS A CONSUM" & _
            "ER." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "LAW" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "THIS AGREEMENT SHALL BE GOVERNED BY ENGLISH LAW." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IF YOU HAVE " & _
            "ANY QUESTIONS CONCERNING THIS AGREEMENT PLEASE CONTACT JOHN DOE ON +27 00 0" & _
            "00 0001 OR +27 00 000 0002"
        '
        'frmEULA
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(570, 408)
        Me.Controls.Add(Me.tbxEULA)
        Me.Controls.Add(Me.CommandBar1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEULA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Video Junky Licence Agreement"
        CType(Me.CommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
