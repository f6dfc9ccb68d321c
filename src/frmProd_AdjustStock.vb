Imports System.Data.OleDb
''' <summary>
''' Sets the stock level of one product in VJ_PRODUCTS. frmProd_ReceiveStock is the same form with
''' AddToStock set, so the quantity is added to the stock instead.
''' </summary>
Public Class frmProd_AdjustStock

    ''' <summary>
    ''' Product key; the caller sets it together with GetProductDetails.
    ''' </summary>
    Friend Prod_ID As String
    ''' <summary>
    ''' When True, cmdSave adds numQty to CURRENT_STOCK and GetProductDetails leaves numQty as it
    ''' is; when False, numQty starts at the current stock and saving overwrites it.
    ''' </summary>
    Protected AddToStock As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmProd_AdjustStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StyleXP(Me)
        SetColourScheme()
    End Sub

    Friend Sub SetColourScheme()
        Try
            Dim ConfigForm As New clsConfigSettingClass
            ConfigForm.DocumentName = Application.StartupPath & "\Video_Junky.config"
            ' The scheme applies only when EnableColourScheme reads exactly "TRUE"; a colour
            ' string that fails to parse throws and is reported through the Catch.
            If ConfigForm.MyGet("EnableColourScheme") = "TRUE" Then
                Dim ctrl As Control
                For Each ctrl In BlendPanel1.Controls
                    ctrl.ForeColor = ColorTranslator.FromHtml(ConfigForm.MyGet("FontColour"))
                Next
                ' An unrecognised BlendDir keeps the designer's blend.
                Select Case ConfigForm.MyGet("BlendDir")
                    Case "Horizontal", "Vertical", "ForwardDiagonal", "BackwardDiagonal"
                        ' Enum.Parse is reached only for the four names listed in the Case, so it
                        ' always finds a matching BlendStyle.
                        BlendPanel1.Blend = New VbPowerPack.BlendFill(CType([Enum].Parse(GetType(VbPowerPack.BlendStyle), ConfigForm.MyGet("BlendDir")), VbPowerPack.BlendStyle), ColorTranslator.FromHtml(ConfigForm.MyGet("StartColour")), ColorTranslator.FromHtml(ConfigForm.MyGet("EndColour")))
                End Select
                Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    Friend Sub GetProductDetails(ByVal ProductId As String)
        WaitCursor()
        Try
            Dim adapter As New OleDbDataAdapter("SELECT PROD_NAME, PROD_REF, CURRENT_STOCK FROM VJ_PRODUCTS WHERE PROD_ID = ?", VJDBConn)
            adapter.SelectCommand.Parameters.AddWithValue("@PROD_ID", ProductId)
            Dim ProductsDS As New DataSet
            adapter.Fill(ProductsDS)
            ' Rows(0) throws when no product has this key; the Catch reports it and the labels
            ' keep their previous text.
            With ProductsDS.Tables(0).Rows(0)
                lblProdName.Text = NullHelper(.Item("PROD_NAME")) & " (" & NullHelper(.Item("PROD_REF")) & ")"
                lblCurrStock.Text = "Current stock: " & NullHelper(.Item("CURRENT_STOCK"))
                ' NumericUpDown rejects a value outside its Minimum and Maximum, so such a stock
                ' level lands in the Catch.
                If Not AddToStock Then numQty.Value = .Item("CURRENT_STOCK")
            End With
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Loading Product Details", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        WaitCursor()
        Try
            ' IIf picks the SET clause: with AddToStock, a stock of 10 and a quantity of 4 save as
            ' 14; without it, they save as 4. OleDb binds the ? markers by position, so the
            ' parameters below must stay in this order.
            Dim cmd As New OleDbCommand("UPDATE VJ_PRODUCTS SET CURRENT_STOCK = " & IIf(AddToStock, "CURRENT_STOCK + ", "") & "?, LAST_UPD_DTE = ?, LAST_UPD_PSN = ? WHERE PROD_ID = ?", VJDBConn)
            cmd.Parameters.AddWithValue("@CURRENT_STOCK", CInt(numQty.Value))
            cmd.Parameters.AddWithValue("@LAST_UPD_DTE", Now)
            cmd.Parameters.AddWithValue("@LAST_UPD_PSN", If(CurrUser, ""))
            cmd.Parameters.AddWithValue("@PROD_ID", Prod_ID)
            ' The form closes only when a row was updated; an unknown Prod_ID leaves it open with
            ' no message.
            If cmd.ExecuteNonQuery() > 0 Then Me.Close()
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Saving Stock Level", Me.Name.ToString)
        Finally
            RestoreCursor()
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
