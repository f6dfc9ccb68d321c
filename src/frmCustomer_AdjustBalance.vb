' Lets a user replace one customer's account balance with a new amount and keep a record of the
' change. A caller loads the customer through GetCustDetails, which fills the labels and photo,
' and also sets the CustRef field, because Save uses that field rather than the parameter. Save
' writes the new balance and an audit row inside one transaction on the shared VJDBConn
' connection. It then reloads the details and locks the inputs. The amount box clears on Enter,
' restores its earlier value on Leave and is currency-formatted on Validating.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Data
Imports System.Data.OleDb
Imports System.IO

Public Class frmCustomer_AdjustBalance
    ''' <summary>
    ''' Holds the photo shown in picCustPhoto, kept as a field so the previous bitmap can be
    ''' disposed when another is loaded.
    ''' </summary>
    Private m_Bitmap As Bitmap

    ''' <summary>
    ''' Customer reference used by Save for both the update and the audit insert; GetCustDetails has
    ''' a parameter of the same name that hides this field inside that method.
    ''' </summary>
    Friend CustRef As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmCustomer_AdjustBalance_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        SetColourScheme()
        ' Starts the amount at a currency-formatted zero so that Enter and Save, which parse it
        ' with CDbl, get numeric text.
        tbxAmount.Text = FormatCurrency(0)
    End Sub


    Private Sub frmCustomer_AdjustBalance_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub


    Friend Sub SetColourScheme()
        Try
            Dim cConfig As New clsConfigSettingClass
            Dim [Object] As Windows.Forms.Control
            cConfig.DocumentName = Application.StartupPath & "\Video_Junky.config"
            ' Nothing is restyled unless EnableColourScheme is exactly "TRUE" in the config file
            ' in the startup folder.
            If cConfig.MyGet("EnableColourScheme") = "TRUE" Then
                If cConfig.MyGet("CustomerToolBar") = "TRUE" Then
                    CommandBar1.CustomBackground = True
                    CommandBar1.EnableCustomize = True
                    CommandBar1.BackColor = System.Drawing.ColorTranslator.FromHtml(cConfig.MyGet("ToolbarColour"))
                Else
                    CommandBar1.CustomBackground = False
                End If
                ' Only direct children of BlendPanel1 get the font colour; controls nested inside
                ' them keep theirs.
                For Each [Object] In Me.BlendPanel1.Controls
                    [Object].ForeColor = System.Drawing.ColorTranslator.FromHtml(cConfig.MyGet("FontColour"))
                Next
                ' A BlendDir value other than the four listed leaves the existing blend untouched.
                Select Case cConfig.MyGet("BlendDir")
                    Case "Horizontal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BlendHorizontal, System.Drawing.ColorTranslator.FromHtml(cConfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(cConfig.MyGet("EndColour")))
                    Case "Vertical"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BlendVertical, System.Drawing.ColorTranslator.FromHtml(cConfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(cConfig.MyGet("EndColour")))
                    Case "ForwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BlendForwardDiagonal, System.Drawing.ColorTranslator.FromHtml(cConfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(cConfig.MyGet("EndColour")))
                    Case "BackwardDiagonal"
                        Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BlendBackwardDiagonal, System.Drawing.ColorTranslator.FromHtml(cConfig.MyGet("StartColour")), System.Drawing.ColorTranslator.FromHtml(cConfig.MyGet("EndColour")))
                End Select
                Me.Refresh()
            End If
        Catch ex As Exception
            ' A bad setting, such as an unparsable colour string, stops the method here, but steps
            ' already applied stay applied.
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    Public Sub GetCustDetails(ByVal CustRef As String)
        WaitCursor()
        Try
            ' The folder from GetConSet is joined to CUST_PHOTO by plain concatenation, with no
            ' separator added.
            Dim tmppath As String = CStr(GetConSet("1"))
            ' OleDb binds the ? placeholder by position, so the parameter name added below is only
            ' a label.
            Dim VJCustomer As New OleDb.OleDbDataAdapter("Select CUST_NAME,CUST_SURNAME,CUST_ADDRESS,CUST_ID_NO,ACC_BAL,PLAN_ID,CUST_PHOTO From VJ_CUSTOMERS Where (CUST_REF = ?)", VJDBConn)
            VJCustomer.SelectCommand.Parameters.AddWithValue("@CUST_REF", CustRef)
            Dim VJData As New DataSet
            VJCustomer.Fill(VJData)
            ' When no row matches, the labels keep whatever they showed before.
            If VJData.Tables(0).Rows.Count > 0 Then
                lblAccountHolder.Text = NullHelper(VJData.Tables(0).Rows(0).Item("CUST_NAME")) & " " & NullHelper(VJData.Tables(0).Rows(0).Item("CUST_SURNAME"))
                lblRefNo.Text = CustRef
                lblAddress.Text = NullHelper(VJData.Tables(0).Rows(0).Item("CUST_ADDRESS"))
                ' Save later parses this label back with CDbl as the old balance, so it must stay
                ' in currency format.
                lblBalance.Text = FormatCurrency(VJData.Tables(0).Rows(0).Item("ACC_BAL"))
                lblIDNO.Text = NullHelper(VJData.Tables(0).Rows(0).Item("CUST_ID_NO"))
                ' If the photo file is missing, the previous picture stays in picCustPhoto.
                If IO.File.Exists(tmppath & VJData.Tables(0).Rows(0).Item("CUST_PHOTO")) Then
                    LoadUnlockedPhoto(tmppath & VJData.Tables(0).Rows(0).Item("CUST_PHOTO"))
                End If
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading the customers details", Me.Name.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the file fully into memory and copies it onto a fresh bitmap, so the displayed image
    ''' depends on neither the file nor the memory stream.
    ''' </summary>
    Private Sub LoadUnlockedPhoto(ByVal file_name As String)
        ' Load the image from the file.
        Dim bm_temp As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(file_name)))

        ' Dispose of the old m_Bitmap (if any) to free resources.
        If Not (m_Bitmap Is Nothing) Then m_Bitmap.Dispose()

        ' Make a new bitmap at the same resolution.
        m_Bitmap = New Bitmap(bm_temp.Width, bm_temp.Height)

        ' Make a Graphics object to draw on the m_Bitmap.
        Dim gr_temp As Graphics = Graphics.FromImage(m_Bitmap)

        ' Draw the image onto the m_Bitmap.
        gr_temp.DrawImage(bm_temp, 0, 0, bm_temp.Width, bm_temp.Height)
        gr_temp.Dispose()

        ' Dispose of the image.
        bm_temp.Dispose()

        ' Display the result.
        picCustPhoto.Image = m_Bitmap

    End Sub

    Private Sub Save()
        WaitCursor()
        Try
            ' Only an empty reason blocks saving; a reason of spaces passes.
            If tbxAdjReason.Text = "" Then
                tbxAdjReason.Focus()
                BallonError("Video Junky", "Please enter a reason for adjusting the balance", tbxAdjReason)
                Exit Sub
            End If
            ' Both statements run on this transaction so that the balance change and its audit row
            ' are kept or discarded together.
            Dim Trans As OleDb.OleDbTransaction = VJDBConn.BeginTransaction
            Try
                Dim SqlStr As String = "UPDATE VJ_CUSTOMERS SET ACC_BAL = ? WHERE CUST_REF = ?"
                Dim cmdCust As New OleDb.OleDbCommand(SqlStr, VJDBConn)
                ' The typed amount replaces the balance rather than adding to it: with a balance
                ' of 20 and an entry of 50, the balance becomes 50, and the audit row records
                ' OLDBAL 20 and NEWBAL 50.
                cmdCust.Parameters.AddWithValue("@ACC_BAL", CDbl(tbxAmount.Text))
                cmdCust.Parameters.AddWithValue("@CUST_REF", CustRef)
                ' A command on a connection with an open transaction must be enlisted in it, or
                ' OleDb refuses to execute it.
                cmdCust.Transaction = Trans
                Dim Rowsaffected As Short = cmdCust.ExecuteNonQuery
                SqlStr = "INSERT INTO VJ_CUST_BALANCE_ADJUSTMENTS (CUST_REF, CUST_NAME, OLDBAL, NEWBAL, REASON,LAST_UPD_PSN) " & _
                    " VALUES(?, ?, ?, ?, ?, ?)"
                Dim cmdInsert As New OleDb.OleDbCommand(SqlStr, VJDBConn)
                cmdInsert.Parameters.AddWithValue("@CUST_REF", CustRef)
                cmdInsert.Parameters.AddWithValue("@CUST_NAME", lblAccountHolder.Text)
                cmdInsert.Parameters.AddWithValue("@OLDBAL", CDbl(lblBalance.Text))
                cmdInsert.Parameters.AddWithValue("@NEWBAL", CDbl(tbxAmount.Text))
                cmdInsert.Parameters.AddWithValue("@REASON", tbxAdjReason.Text)
                cmdInsert.Parameters.AddWithValue("@LAST_UPD_PSN", CStr(CurrUser))
                cmdInsert.Transaction = Trans
                Rowsaffected = cmdInsert.ExecuteNonQuery
                ' Commit happens only after both statements succeed; any failure before this point
                ' reaches the Rollback below and undoes the update.
                Trans.Commit()
                ' Reloading shows the stored balance; disabling the inputs allows one adjustment
                ' per opening of the form.
                GetCustDetails(CustRef)
                cmdSave.Enabled = False
                tbxAmount.Enabled = False
                tbxAdjReason.Enabled = False
            Catch ex As Exception
                Trans.Rollback()
                AppErrors("Unable to process database transaction: " & ex.Message, ex.Source.ToString, "Saving Balance Adjustment", Me.Name.ToString)
            End Try
        Catch ex As Exception
            ' Catches failures raised before the transaction exists, such as BeginTransaction
            ' itself failing.
            AppErrors(ex.Message, ex.Source.ToString, "Saving Balance Adjustment", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub

    ''' <summary>
    ''' The last numeric amount captured on Enter, which Leave puts back if the box is left blank or
    ''' non-numeric.
    ''' </summary>
    Private tempval As Double
    Private Sub tbxAmount_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxAmount.Validating
        Try
            ' Only reformats; it never cancels the focus change, so non-numeric text can remain.
            If IsNumeric(tbxAmount.Text) Then tbxAmount.Text = FormatCurrency(tbxAmount.Text)
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Amount", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxAmount_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxAmount.Enter
        Try
            ' For example, "$12.50" stores 12.5 and empties the box for fresh typing.
            If IsNumeric(tbxAmount.Text) Then tempval = CDbl(tbxAmount.Text)
            tbxAmount.Text = ""
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Amount", Me.Name.ToString)
        End Try
    End Sub

    Private Sub tbxAmount_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxAmount.Leave
        Try
            ' Leave fires before Validating, so text like "abc" becomes "12.5" here, and
            ' Validating then formats it as currency.
            If tbxAmount.Text = "" Or Not IsNumeric(tbxAmount.Text) Then tbxAmount.Text = CStr(tempval)
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Validating Amount", Me.Name.ToString)
        End Try
    End Sub
End Class
