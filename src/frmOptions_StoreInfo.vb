' Shows and edits the single store-information record held in the VJ_STORE_INFO table of a
' password-protected Jet database. On load it applies the colour scheme from Video_Junky.config
' beside the executable, then copies the table's first row into the text boxes and the logo label.
' Saving replaces the whole table inside one transaction: existing rows are deleted and one row is
' inserted from the current field values. Choosing a logo stores the file path in the label and
' shows an in-memory copy of the image. Errors in each step go to AppErrors instead of being
' raised.
Imports System.data.OleDb
Imports System.configuration
Imports System.Drawing.Drawing2D
Imports System.ComponentModel

Public Class frmOptions_StoreInfo
    ''' <summary>
    ''' Logo image currently shown in picLogo, kept here so the previous one can be disposed when
    ''' another logo is picked.
    ''' </summary>
    Dim m_Bitmap As Bitmap
   
   
    ''' <summary>
    ''' Styling runs before the data load, so the fields are already coloured when their values
    ''' appear.
    ''' </summary>
    Private Sub frmOptions_StoreInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubMain.StyleXP(Me)
        SetColourScheme()
        LoadStoreInfo()
    End Sub

    Private Sub frmOptions_StoreInfo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub
    Friend Sub SetColourScheme()
        Try
            Dim clsConfigSetting As New clsConfigSettingClass
            clsConfigSetting.DocumentName = Application.StartupPath & "\Video_Junky.config"
            ' The scheme is applied only when the setting equals "TRUE"; any other value leaves
            ' the designer colours in place.
            If clsConfigSetting.MyGet("EnableColourScheme") = "TRUE" Then
                If clsConfigSetting.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(clsConfigSetting.MyGet("ToolbarColour"))
                Else
                    'set to default system colour
                    CommandBar1.CustomBackground = False

                End If
                Dim aControle As Control
                ' Only direct children of BlendPanel1 get the font colour; controls nested inside
                ' those children are not visited.
                For Each aControle In Me.BlendPanel1.Controls
                    aControle.ForeColor = System.Drawing.ColorTranslator.FromHtml(clsConfigSetting.MyGet("FontColour"))
                Next
                Dim BlendDir As String
                BlendDir = clsConfigSetting.MyGet("BlendDir")
                ' A BlendDir value other than these four names leaves the panel's existing blend
                ' unchanged.
                If BlendDir = "Horizontal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, System.Drawing.ColorTranslator.FromHtml(clsConfigSetting.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(clsConfigSetting.MyGet("EndColour")))

                ElseIf BlendDir = "Vertical" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, System.Drawing.ColorTranslator.FromHtml(clsConfigSetting.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(clsConfigSetting.MyGet("EndColour")))

                ElseIf BlendDir = "ForwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(clsConfigSetting.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(clsConfigSetting.MyGet("EndColour")))

                ElseIf BlendDir = "BackwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(clsConfigSetting.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(clsConfigSetting.MyGet("EndColour")))

                End If
                ' Repaints at once so the new blend and colours show without waiting for another
                ' paint.
                Me.Refresh()
            End If
           
        Catch myex As Exception
            AppErrors(myex.Message, myex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try

    End Sub
   
    Private Sub LoadStoreInfo()
        Dim DB_CNX As New OleDbConnection

        Try

            ' The database file path comes from GetConSet(10) and its password from GetConSet(3);
            ' Save builds the same string.
            DB_CNX.ConnectionString _
            = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" _
            & SubMain.GetConSet(10) _
            & ";Jet OLEDB:Database Password=" _
            & SubMain.GetConSet(3) & ";"

            DB_CNX.Open()


            Dim DB_SQL As String
            DB_SQL = "SELECT * FROM VJ_STORE_INFO"


            Dim DB_ADP As OleDbDataAdapter
            Dim DB_DTS As DataSet


            ' Load Data from Table
            DB_ADP = New OleDbDataAdapter(DB_SQL, DB_CNX)
            DB_DTS = New DataSet
            DB_ADP.Fill(DB_DTS)

            ' Load Data into respective fields.
            If DB_DTS.Tables(0).Rows.Count > 0 Then
                tbxName.Text = NullHelper(DB_DTS.Tables(0).Rows(0).Item("STORE_NAME"))
                tbxAddress.Text = NullHelper(DB_DTS.Tables(0).Rows(0).Item("ADDRESS"))
                tbxContactPsn.Text = NullHelper(DB_DTS.Tables(0).Rows(0).Item("CONTCT_PSN"))
                tbxEMail.Text = NullHelper(DB_DTS.Tables(0).Rows(0).Item("EMAIL"))
                ' The label receives the stored path only; picLogo is not loaded from it here.
                lblLogo.Text = NullHelper(DB_DTS.Tables(0).Rows(0).Item("LOGO"))
                tbxFax.Text = NullHelper(DB_DTS.Tables(0).Rows(0).Item("FAX_TEL"))
                tbxCell.Text = NullHelper(DB_DTS.Tables(0).Rows(0).Item("CELL_TEL"))
                tbxOffice.Text = NullHelper(DB_DTS.Tables(0).Rows(0).Item("OFFICE_TEL"))
            End If
        Catch err As Exception
            AppErrors(err.Message, err.Source.ToString, "Loading Settings", Me.Name.ToString)

        Finally
            ' Runs even when Open failed; closing a connection that never opened does nothing.
            DB_CNX.Close()
            RestoreCursor()
        End Try

    End Sub

    Private Sub LoadUnlockedPhoto(ByVal file_name As String)
        ' Reading the whole file into memory means the Bitmap does not hold the file open.
        Dim bm As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(file_name)))
        If Not m_Bitmap Is Nothing Then m_Bitmap.Dispose()
        ' Drawing into a new bitmap of the same size makes m_Bitmap independent of bm and its
        ' stream, so bm can be disposed straight after.
        m_Bitmap = New Bitmap(bm.Width, bm.Height)
        Dim gr As Graphics = Graphics.FromImage(m_Bitmap)
        gr.DrawImage(bm, 0, 0, bm.Width, bm.Height)
        gr.Dispose()
        bm.Dispose()
        picLogo.Image = m_Bitmap
    End Sub

    Private Sub Save()
        WaitCursor()
        Dim DB_CNX As New OleDbConnection
        Dim DB_tran As OleDbTransaction
        Dim IQ_CMB As OleDbCommand
        Dim ID_CMB As OleDbCommand


        ' Open Connection to DB.
        Try
            Dim DB_RVL As Short
            Dim DB_SQL As String
            Dim iCount As Integer

            DB_CNX.ConnectionString _
            = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" _
            & SubMain.GetConSet(10) _
            & ";Jet OLEDB:Database Password=" _
            & SubMain.GetConSet(3) & ";"

            DB_CNX.Open()
            ' Delete and insert share this transaction, so a failure rolls back to the old row
            ' instead of leaving the table empty.
            DB_tran = DB_CNX.BeginTransaction()

            ' Check if Store_Name Exists, if Update, ifNot Add.
            Dim cmd As New OleDbCommand("SELECT Count(STORE_NAME) FROM VJ_STORE_INFO", DB_CNX)
            cmd.Transaction = DB_tran
            ' Count(STORE_NAME) counts only rows whose STORE_NAME is not null, so a table holding
            ' only rows with null names skips the delete.
            iCount = CType(cmd.ExecuteScalar(), Integer)
            If iCount > 0 Then
                ' With no WHERE clause every row is removed, keeping the table to at most one
                ' record after the insert.
                ID_CMB = New OleDbCommand("DELETE FROM VJ_STORE_INFO", DB_CNX)
                ID_CMB.Transaction = DB_tran
                iCount = ID_CMB.ExecuteNonQuery()
            End If

            ' Build Insert Statement  with CoA Data to be Saved.
            DB_SQL = "INSERT INTO VJ_STORE_INFO " _
            & "(STORE_NAME, ADDRESS, CONTCT_PSN, OFFICE_TEL, " _
            & "CELL_TEL, FAX_TEL, LOGO, EMAIL " _
            & ") " _
            & "VALUES (?, ?, ?, ?, ?, ?, ?, ?)"


            ' OleDb parameters are positional, so the order of these calls must match the column
            ' list; for example the fourth value, tbxOffice, lands in OFFICE_TEL.
            IQ_CMB = New OleDbCommand(DB_SQL, DB_CNX)
            IQ_CMB.Parameters.AddWithValue("?", tbxName.Text)
            IQ_CMB.Parameters.AddWithValue("?", tbxAddress.Text)
            IQ_CMB.Parameters.AddWithValue("?", tbxContactPsn.Text)
            IQ_CMB.Parameters.AddWithValue("?", tbxOffice.Text)
            ' A space is appended, so "0821234567" is stored as "0821234567 ".
            IQ_CMB.Parameters.AddWithValue("?", tbxCell.Text & " ")
            IQ_CMB.Parameters.AddWithValue("?", tbxFax.Text)
            IQ_CMB.Parameters.AddWithValue("?", lblLogo.Text)
            IQ_CMB.Parameters.AddWithValue("?", tbxEMail.Text)
            IQ_CMB.Transaction = DB_tran
            DB_RVL = IQ_CMB.ExecuteNonQuery()

            DB_tran.Commit()

            ' Editing is switched off only after a successful commit; on failure the group stays
            ' enabled.
            grpStoreInfo.Enabled = False
           
        Catch err As Exception
            ' DB_tran is Nothing when the error happened before BeginTransaction, so there is
            ' nothing to roll back.
            If Not DB_tran Is Nothing Then DB_tran.Rollback()
            AppErrors(err.Message, err.Source.ToString, "Saving Settings", Me.Name.ToString)
        Finally
            DB_CNX.Close()
            RestoreCursor()
        End Try


    End Sub



    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click

        Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub


    Private Sub cmdAddLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddLogo.Click
      
        WaitCursor()
        Try

            OpenFileDialog1.InitialDirectory = "c:\"
            OpenFileDialog1.Filter = "(*.BMP;*.JPG;*.GIF;*.PNG)|*.BMP;*.JPG;*.GIF;*.PNG"
            ' 1 is DialogResult.OK, so a cancelled dialog changes nothing.
            If OpenFileDialog1.ShowDialog() = 1 Then
                ' The path kept in the label is what Save writes to the LOGO column.
                lblLogo.Text = OpenFileDialog1.FileName
                LoadUnlockedPhoto(OpenFileDialog1.FileName)
            End If


        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Browsing for Logo", Me.Name.ToString)
        End Try
    End Sub
End Class
