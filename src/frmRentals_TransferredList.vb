' Lists products joined to their rental items, showing only products whose STATUS is null. On load
' the form styles itself, applies colours from a config file and fills the list view. The Refresh
' button reruns the same fill, and Close shuts the form. SetColourScheme and LoadProducts both
' catch their own exceptions and pass them to AppErrors instead of raising them.
Imports System.Data.OleDb
Imports System.ComponentModel

Partial Public Class frmRentals_TransferredList
    Inherits System.Windows.Forms.Form
    '*********************************************************************
    'Purpose      :   This form will be used to to view the currently 
    '                 transfered rentals form one branch to another.
    '*********************************************************************

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " Declarations "
    Friend OperationType As String
#End Region

    Private Sub frmRentals_TransferredList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        StyleXP(Me)

        SetColourScheme()

        ' The colour scheme is applied before the list is filled, so the list is populated on an
        ' already-styled form.
        LoadProducts()

    End Sub

    Private Sub frmRentals_TransferredList_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

    End Sub

    Friend Sub SetColourScheme()
        Try
            'Set the background colour based on the value
            'in the config file
            Dim clsConfig As New clsConfigSettingClass
            ' Settings are read from Video_Junky.config in the folder the executable started from.
            clsConfig.DocumentName = Application.StartupPath & "\Video_Junky.config"

            ' The match is exact and case-sensitive, so a value such as "True" or "true" leaves
            ' the whole scheme off.
            If clsConfig.MyGet("EnableColourScheme") = "TRUE" Then
                If clsConfig.MyGet("CustomerToolBar") = "TRUE" Then
                    'Checks if the user has enabled custom toolbar colour
                    Me.CommandBar1.CustomBackground = True
                    Me.CommandBar1.EnableCustomize = True
                    ' FromHtml throws on a malformed colour string. The Catch then skips every
                    ' remaining scheme step, including the panel colours and the blend.
                    Me.CommandBar1.BackColor = Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("ToolbarColour"))
                Else
                    Me.CommandBar1.CustomBackground = False
                End If

                'Control the ForeColour of the controls on the BlendPanel
                Dim bpControl As Control
                ' Only direct children of BlendPanel1 get the font colour. Controls nested inside
                ' those children keep their own ForeColor.
                For Each bpControl In Me.BlendPanel1.Controls
                    bpControl.ForeColor = Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("FontColour"))
                Next

                'Set the blend direction of the BlendPanel
                Dim sControl As String = clsConfig.MyGet("BlendDir")
                ' Any BlendDir value other than these four leaves the panel's existing blend
                ' unchanged.
                If sControl = "Horizontal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Horizontal, Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("EndColour")))
                ElseIf sControl = "Vertical" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.Vertical, Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("EndColour")))
                ElseIf sControl = "ForwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.ForwardDiagonal, Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("EndColour")))
                ElseIf sControl = "BackwardDiagonal" Then
                    Me.BlendPanel1.Blend = New VbPowerPack.BlendFill(VbPowerPack.BlendStyle.BackwardDiagonal, Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("StartColour")), Drawing.ColorTranslator.FromHtml(clsConfig.MyGet("EndColour")))
                End If

                'refresh the form
                Me.Refresh()
            End If
        Catch ex As Exception
            AppErrors(ex.Message, ex.Source.ToString, "Setting Colour Scheme", Me.Name.ToString)
        End Try
    End Sub

    Friend Sub LoadProducts()
        WaitCursor()
        Try
            Dim sSQL As String
            Dim intLoop As Integer

            'Clear all products in the listview
            lstviewProducts.Items.Clear()

            'Make a SQL
            'get all the active records
            sSQL = "SELECT VJ_PRODUCTS.PROD_ID, " _
                      & "VJ_PRODUCTS.ITEM_ID, " _
                      & "VJ_PRODUCTS.PROD_NAME, " _
                      & "VJ_PRODUCTS.PROD_REF, " _
                      & "VJ_PRODUCTS.PROD_TYPE, " _
                      & "VJ_PRODUCTS.CURRENT_STOCK, " _
                      & "VJ_PRODUCTS.SELLING_PRICE, " _
                      & "VJ_RENTAL_ITEMS.ITEM_STATUS, " _
                      & "VJ_PRODUCTS.STATUS " _
                      & " FROM VJ_PRODUCTS INNER JOIN VJ_RENTAL_ITEMS " _
                      & "ON VJ_PRODUCTS.ITEM_ID = VJ_RENTAL_ITEMS.ITEM_ID " _
                      & " WHERE ((VJ_PRODUCTS.STATUS) Is Null )"

            ' The query runs on the shared VJDBConn connection. Fill opens the connection itself
            ' if it is closed, and closes it again afterwards.
            Dim da As New OleDbDataAdapter(sSQL, VJDBConn)
            Dim ds As New DataSet
            da.Fill(ds)

            'Check the number of rows
            If ds.Tables(0).Rows.Count > 0 Then
                ' Row intLoop becomes list item intLoop. The sub-items must be added in this order
                ' to line up with the list view's columns: name, reference, type, stock, price,
                ' then status.
                For intLoop = 0 To ds.Tables(0).Rows.Count - 1
                    With lstviewProducts
                        .Items.Add(ds.Tables(0).Rows(intLoop)("PROD_ID"))
                        .Items(intLoop).SubItems.Add(NullHelper(ds.Tables(0).Rows(intLoop)("PROD_NAME")))
                        .Items(intLoop).SubItems.Add(NullHelper(ds.Tables(0).Rows(intLoop)("PROD_REF")))
                        .Items(intLoop).SubItems.Add(NullHelper(ds.Tables(0).Rows(intLoop)("PROD_TYPE")))
                        .Items(intLoop).SubItems.Add(NullHelper(ds.Tables(0).Rows(intLoop)("CURRENT_STOCK")))
                        ' A null price shows as blank. Otherwise it is formatted with two decimals
                        ' in the current culture's currency, so 3.5 shows as 3.50 with the local
                        ' currency symbol.
                        .Items(intLoop).SubItems.Add(If(IsDBNull(ds.Tables(0).Rows(intLoop)("SELLING_PRICE")), "", FormatCurrency(ds.Tables(0).Rows(intLoop)("SELLING_PRICE"), 2)))
                        ' Only a value equal to True is shown as "Active". Every other value is
                        ' shown as "In-Active".
                        If ds.Tables(0).Rows(intLoop)("ITEM_STATUS") = True Then
                            .Items(intLoop).SubItems.Add("Active")
                        Else
                            .Items(intLoop).SubItems.Add("In-Active")
                        End If
                        ' Image 0 marks real product rows, while image 1 marks the empty-result
                        ' placeholder.
                        .Items(intLoop).ImageIndex = 0
                    End With
                Next intLoop
            Else
                ' The placeholder row has a blank first column and puts the message in the second
                ' column, where product names normally appear.
                lstviewProducts.Items.Add(" ")
                lstviewProducts.Items(0).ImageIndex = 1
                lstviewProducts.Items(0).SubItems.Add("No Products Found!")
            End If
        Catch ex As Exception
            ' If the failure happens partway through the loop, the rows added before it stay in
            ' the list.
            AppErrors(ex.Message, ex.Source.ToString, "Loading Products", Me.Name.ToString)
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        ' Refresh repeats the whole query and rebuilds the list from scratch.
        LoadProducts()
    End Sub


End Class
